' Lets the user list, add, rename and delete suppliers from a list box and buttons. LoadSuppliers
' fills the list with supplier names from Suppliers, and it runs when the form loads and after
' each change. Rename and delete look up the selected supplier by the list's text through
' Suppliers.Item, so the list holds names rather than objects. New or renamed names are refused
' when Suppliers.Exists reports them.
Imports NorthwindDatabase
Imports NorthwindDatabase.NorthwindDB

Friend Class frmSuppliers
    Inherits System.Windows.Forms.Form
    Private Sub LoadSuppliers()
        With lstSuppliers
            Dim s As Supplier
            ' Clearing first makes each reload show only the current suppliers instead of
            ' appending to the old entries.
            .Items.Clear()

            For Each s In Suppliers
                .Items.Add(s.Name)
            Next
        End With
    End Sub

    Private Sub cmdNew_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdNew.Click
        Dim s As Supplier
        Dim newName As String = Interaction.InputBox("Please enter the name of the new supplier:", "", "")
        ' InputBox returns an empty string on Cancel, and VB compares Nothing with a String as "",
        ' so Cancel or blank input ends here.
        If newName = Nothing Then Exit Sub

        If Suppliers.Exists(newName) Then
            MessageBox.Show("Supplier '" & newName & "' already exists.", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        s = New Supplier
        s.Name = newName
        s.Save()

        LoadSuppliers()
    End Sub

    Private Sub cmdRename_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdRename.Click
        Dim s As Supplier
        Dim newName As String
        If lstSuppliers.SelectedIndex < 0 Then
            MessageBox.Show("Please select a supplier to rename.", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        s = Suppliers.Item(lstSuppliers.Text)

        newName = Interaction.InputBox("Please enter the new supplier name for '" & s.Name & "'.", "", s.Name)
        ' Trimming before the empty check makes input of only spaces count as a cancel.
        newName = newName.Trim()

        If newName = Nothing Then Exit Sub
        ' The comparison ignores case, so renaming "Acme" to "ACME" returns here and a change of
        ' case alone is never saved.
        If String.Compare(newName, s.Name, True) = 0 Then Exit Sub

        If Suppliers.Exists(newName) Then
            MessageBox.Show("This supplier name already exists.", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        s.Name = newName
        s.Save()
        LoadSuppliers()
    End Sub


    Private Sub cmdDelete_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDelete.Click
        Dim s As Supplier
        If lstSuppliers.SelectedIndex < 0 Then
            MessageBox.Show("Please select a supplier to delete.", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        s = Suppliers.Item(lstSuppliers.Text)
        ' This check runs before the confirmation, so the user is not asked about a supplier that
        ' cannot be removed.
        If Not s.IsDeletable Then
            MessageBox.Show("Supplier '" & s.Name & "' cannot be deleted, because it is a supplier of an existing product.", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        If MessageBox.Show("Are you sure you want to delete supplier '" & s.Name & "'.", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.No Then Exit Sub
        Suppliers.Delete(s)
        LoadSuppliers()
    End Sub

    Private Sub frmSuppliers_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        LoadSuppliers()
    End Sub

    Private Sub cmdClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

End Class
