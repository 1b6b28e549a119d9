Imports Northwind
Imports NorthwindDatabase
Imports NorthwindDatabase.NorthwindDB

''' <summary>
''' The jobs of shared/JOBS.md on the rows of NorthwindDatabase/schema.sql, which the test command
''' loads afresh. The tests of one class run one after another, so no test sees another's supplier.
''' </summary>
Public Class JobTests
    ''' <summary>
    ''' Each button must open a modal dialog owned by the main window that closes by its Cancel
    ''' button.
    ''' </summary>
    <Fact> Public Sub MainWindowOpensEachFormAsADialogThatClosesByItsCancelButton()
        Using main As New frmMain
            main.Show()
            Assert.IsType(Of frmProducts)(DialogOpenedBy(main.cmdProducts))
            Assert.IsType(Of frmSuppliers)(DialogOpenedBy(main.cmdSuppliers))
        End Using
    End Sub

    <Fact> Public Sub ProductsListsEveryProductThenThoseOfTheSelectedCategory()
        Using f As New frmProducts
            f.Show()
            Dim all As TreeNode = f.tvwCategories.Nodes(0)
            Assert.Equal("All", all.Text)
            Assert.Equal({"Beverages", "Condiments", "Seafood"}, From node As TreeNode In all.Nodes Select node.Text)
            Assert.Equal({"Aniseed Syrup", "Chai", "Chang", "Chef Anton's Cajun Seasoning", "Ikura"}, ProductNames(f))
            ' Items(1) is Chai, the second product by name; its subitems hold supplier, price and
            ' quantity per unit.
            Assert.Equal({"Chai", "Exotic Liquids", "18.00", "10 boxes x 20 bags"}, From item As ListViewItem.ListViewSubItem In f.lvwProducts.Items(1).SubItems Select item.Text)

            f.tvwCategories.SelectedNode = all.Nodes(1)
            Assert.Equal({"Aniseed Syrup", "Chef Anton's Cajun Seasoning"}, ProductNames(f))
            f.tvwCategories.SelectedNode = all
            Assert.Equal(5, f.lvwProducts.Items.Count)

            ' The form was shown with Show rather than ShowDialog, so closing it disposes it.
            f.cmdClose.PerformClick()
            Assert.True(f.IsDisposed)
        End Using
    End Sub

    <Fact> Public Sub SuppliersListsTheSupplierNames()
        Using f As New frmSuppliers
            f.Show()
            Assert.Equal({"Exotic Liquids", "New Orleans Cajun Delights", "Pavlova, Ltd.", "Tokyo Traders"}, f.lstSuppliers.Items.Cast(Of String)())
        End Using
    End Sub

    <Fact> Public Sub NewSupplierIsSavedRenamedAndDeleted()
        ' The suppliers compare names with OrdinalIgnoreCase, so a differently cased name still
        ' matches.
        Assert.True(Suppliers.Exists("exotic LIQUIDS"))

        Dim s As New Supplier With {.Name = "Grandma Kelly's Homestead"}
        ' The new supplier's ID is 0, so Save inserts a row and takes the id it returns.
        s.Save()
        ' The suppliers are read afresh, so this copy carries the database ID and the next Save
        ' updates that row.
        s = Suppliers.Item("Grandma Kelly's Homestead")
        s.Name = "Grandma Kelly's"
        s.Save()
        ' The rename updated the same row, so the old name is gone rather than kept beside the new
        ' one.
        Assert.False(Suppliers.Exists("Grandma Kelly's Homestead"))

        s = Suppliers.Item("Grandma Kelly's")
        ' No product refers to the new supplier yet.
        Assert.True(s.IsDeletable)
        Suppliers.Delete(s)
        Assert.False(Suppliers.Exists("Grandma Kelly's"))
    End Sub

    <Fact> Public Sub SupplierOfAProductIsNotDeletable()
        Assert.False(Suppliers.Item("Tokyo Traders").IsDeletable)
    End Sub

    ''' <summary>
    ''' An item's Text is its first column, the product name.
    ''' </summary>
    Private Function ProductNames(ByVal f As frmProducts) As IEnumerable(Of String)
        Return From item As ListViewItem In f.lvwProducts.Items Select item.Text
    End Function

    ''' <summary>
    ''' Clicks a button of the main window and then, in the dialog that it opens, the Cancel button (Esc).
    ''' Returns that dialog, once closed, when it was a modal dialog of the main window.
    ''' </summary>
    Private Function DialogOpenedBy(ByVal button As Button) As Form
        Dim dialog As Form = Nothing
        ' ShowDialog blocks inside PerformClick, so this timer acts on the dialog from within the
        ' dialog's own message loop.
        Dim timer As New Timer With {.Interval = 200}
        AddHandler timer.Tick, Sub()
                                   timer.Stop()
                                   ' The dialog that was opened last is the one at the end of
                                   ' OpenForms.
                                   Dim shown As Form = Application.OpenForms(Application.OpenForms.Count - 1)
                                   ' If the form is not modal or not owned by the button's window,
                                   ' dialog stays Nothing and the caller's type check fails.
                                   If shown.Modal AndAlso shown.Owner Is button.FindForm() Then dialog = shown
                                   ' If the form has no Cancel button, CType gives Nothing and
                                   ' PerformClick throws.
                                   CType(shown.CancelButton, Button).PerformClick()
                               End Sub
        timer.Start()
        ' This returns only after the timer has closed the dialog.
        button.PerformClick()
        timer.Dispose()
        Return dialog
    End Function
End Class
