''' <summary>
''' A category with an ID and a name, whose Products are read afresh on each access by the
''' category's ID, and a collection that finds a category by its exact, case-sensitive name.
''' </summary>
Public Class Category
    Friend Property ID As Integer
    Public Property Name As String

    Public ReadOnly Property Products As Products
        Get
            ' Query binds ID to @p0, so only products of this category come back, sorted by name.
            Return ReadProducts("WHERE p.category_id = @p0", ID)
        End Get
    End Property
End Class

''' <summary>The categories, where Item(name) finds the category of that name.</summary>
Public Class CategoryCollection
    Inherits ObjectModel.KeyedCollection(Of String, Category)

    ''' <summary>
    ''' The key is the name, so adding two categories of the same name throws.
    ''' </summary>
    Protected Overrides Function GetKeyForItem(ByVal item As Category) As String
        Return item.Name
    End Function
End Class
