''' <summary>
''' A product with its supplier, and the list type that holds products.
''' </summary>
Public Class Product
    Public Property Name As String
    Public Property Supplier As Supplier
    Public Property UnitPrice As Decimal
    Public Property QuantityPerUnit As String
End Class

Public Class Products
    Inherits List(Of Product)
End Class
