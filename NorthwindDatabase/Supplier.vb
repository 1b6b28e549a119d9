Public Class Supplier
    ''' <summary>0 until the supplier is first saved.</summary>
    Friend Property ID As Integer
    Public Property Name As String

    ''' <summary>Adds a new supplier, or stores the new name of one that is saved already.</summary>
    Public Sub Save()
        If ID = 0 Then
            ID = CInt(Query("INSERT INTO suppliers (name) VALUES (@p0) RETURNING id", Name)(0)(0))
        Else
            Query("UPDATE suppliers SET name = @p0 WHERE id = @p1", Name, ID)
        End If
    End Sub

    ''' <summary>False while a product has this supplier.</summary>
    Public ReadOnly Property IsDeletable As Boolean
        Get
            Return Query("SELECT 1 FROM products WHERE supplier_id = @p0 LIMIT 1", ID).Count = 0
        End Get
    End Property
End Class

''' <summary>The suppliers, where a name finds its supplier whatever its case.</summary>
Public Class SupplierCollection
    Inherits ObjectModel.KeyedCollection(Of String, Supplier)

    Public Sub New()
        MyBase.New(StringComparer.OrdinalIgnoreCase)
    End Sub

    Public Function Exists(ByVal name As String) As Boolean
        Return Contains(name)
    End Function

    Public Sub Delete(ByVal supplier As Supplier)
        Query("DELETE FROM suppliers WHERE id = @p0", supplier.ID)
    End Sub

    Protected Overrides Function GetKeyForItem(ByVal item As Supplier) As String
        Return item.Name
    End Function
End Class
