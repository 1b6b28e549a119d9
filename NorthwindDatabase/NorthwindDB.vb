Imports Npgsql

''' <summary>
''' The Northwind database. Each list is read afresh when it is asked for, so a save or a delete shows
''' when a form loads it again.
''' </summary>
Public Module NorthwindDB
    Public ReadOnly Property Categories As CategoryCollection
        Get
            Dim result As New CategoryCollection
            For Each row As Object() In Query("SELECT id, name FROM categories ORDER BY name")
                result.Add(New Category With {.ID = CInt(row(0)), .Name = CStr(row(1))})
            Next
            Return result
        End Get
    End Property

    Public ReadOnly Property Products As NorthwindDatabase.Products
        Get
            Return ReadProducts("")
        End Get
    End Property

    Public ReadOnly Property Suppliers As SupplierCollection
        Get
            Dim result As New SupplierCollection
            For Each row As Object() In Query("SELECT id, name FROM suppliers ORDER BY name")
                result.Add(New Supplier With {.ID = CInt(row(0)), .Name = CStr(row(1))})
            Next
            Return result
        End Get
    End Property

    ''' <summary>Reads the products, each with its supplier, that a WHERE clause on p selects.</summary>
    Friend Function ReadProducts(ByVal where As String, ByVal ParamArray values() As Object) As NorthwindDatabase.Products
        Dim result As New NorthwindDatabase.Products
        For Each row As Object() In Query("SELECT p.name, s.id, s.name, p.unit_price, p.quantity_per_unit FROM products p JOIN suppliers s ON s.id = p.supplier_id " & where & " ORDER BY p.name", values)
            result.Add(New Product With {.Name = CStr(row(0)), .Supplier = New Supplier With {.ID = CInt(row(1)), .Name = CStr(row(2))}, .UnitPrice = CDec(row(3)), .QuantityPerUnit = CStr(row(4))})
        Next
        Return result
    End Function

    ''' <summary>Runs a statement, whose values stand in it as @p0, @p1 and so on, and returns its rows.</summary>
    Friend Function Query(ByVal sql As String, ByVal ParamArray values() As Object) As List(Of Object())
        Dim rows As New List(Of Object())
        Using connection As New NpgsqlConnection(Configuration.ConfigurationManager.ConnectionStrings("Northwind").ConnectionString)
            connection.Open()
            Using command As New NpgsqlCommand(sql, connection)
                For i As Integer = 0 To values.Length - 1
                    command.Parameters.AddWithValue("p" & i, values(i))
                Next
                Using reader As NpgsqlDataReader = command.ExecuteReader()
                    While reader.Read()
                        Dim row(reader.FieldCount - 1) As Object
                        reader.GetValues(row)
                        rows.Add(row)
                    End While
                End Using
            End Using
        End Using
        Return rows
    End Function
End Module
