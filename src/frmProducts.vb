Friend Class frmProducts
  Inherits System.Windows.Forms.Form

  Public Sub New()
    MyBase.New()
    InitializeComponent()
  End Sub

  Private Sub LoadCategories()
    With tvwCategories.Nodes
      'Add the All node
      Dim tnAll As TreeNode = .Add("All")

      'Loop through all the categories, adding each as a subnode of the
      'All node
      Dim objCategory As NorthwindDatabase.Category
      For Each objCategory In NorthwindDatabase.NorthwindDB.Categories
        tnAll.Nodes.Add(objCategory.Name)
      Next
      tnAll.Expand()
    End With
  End Sub

  Private Sub LoadProducts(ByVal objProducts As NorthwindDatabase.Products)
    'Clear all rows of the ListView
    With lvwProducts.Items
      ' Clearing first makes each selection replace the rows instead of appending.
      .Clear()

      'Loop through all the products in the collection, adding the
      'appropriate LVItems and LVSubItems
      For Each objProduct As NorthwindDatabase.Product In objProducts
        With .Add(objProduct.Name)
          ' Subitems must follow the column order Supplier, Unit Price, Quantity Per Unit.
          .SubItems.Add(objProduct.Supplier.Name)
          .SubItems.Add(CStr(objProduct.UnitPrice))
          .SubItems.Add(objProduct.QuantityPerUnit)
        End With
      Next
    End With
  End Sub

  Private Sub frmProducts_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
    LoadCategories()
    ' Start with every product listed, matching the All node.
    LoadProducts(NorthwindDatabase.NorthwindDB.Products)
  End Sub

  Private Sub cmdClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdClose.Click
    Close()
  End Sub

  Private Sub tvwCategories_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tvwCategories.Click
  End Sub

  Private Sub tvwCategories_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvwCategories.AfterSelect
    'SelectedNode might be a subnode of All or it might be All
    'itself

    If e.Node.Parent Is Nothing Then
      ' Only the All node has no parent, so this shows every product.
      LoadProducts(NorthwindDatabase.NorthwindDB.Products)
    Else
      ' The node text is the category name added in LoadCategories, so this lookup depends on the
      ' two staying equal.
      LoadProducts(NorthwindDatabase.NorthwindDB.Categories.Item(e.Node.Text).Products)
    End If

  End Sub

End Class
