''' <summary>
''' Main runs this window, whose buttons open the products or suppliers form as a modal dialog owned
''' by it and dispose that dialog once it closes.
''' </summary>
Friend Class frmMain
    Inherits System.Windows.Forms.Form

    <STAThread()> Shared Sub Main()
        Application.Run(New frmMain)
    End Sub

    Private Sub cmdProducts_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdProducts.Click
        Using f As New frmProducts
            f.ShowDialog(Me)
        End Using
    End Sub

    Private Sub cmdSuppliers_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSuppliers.Click
        Using f As New frmSuppliers
            f.ShowDialog(Me)
        End Using
    End Sub

End Class
