' Reads and inserts rows of the Brand table for the IBrand interface. Each method opens its own
' sqlHelper in a Using block, so the helper is disposed as soon as the query returns. Lookups map
' table columns onto brand objects, and saves report failure with a message box and a False
' result.
Namespace InventorySystem
Public Class BrandDAL
    Implements IBrand

    Public Function GetBrandList() As DataTable Implements IBrand.GetBrandList
        Using sqlq As New sqlHelper
            Return sqlq.getdt("Select * from Brand")

        End Using
    End Function


    Public Function GetBrandByID(ByVal ID As Integer) As brand Implements IBrand.GetBrandByID
        Dim _brand As New brand

        Using sql As New sqlHelper
            Dim dt As DataTable = sql.getdt("Select * from Brand where [cardcode] = " & ID)
            ' Only the first row is read; when nothing matches, the brand is returned with its
            ' fields unset rather than Nothing.
            If dt.Rows.Count > 0 Then
                Dim dr As DataRow = dt.Rows(0)
                _brand.cardcode = dr.Item("Cardcode")
                _brand.brandName = dr.Item("brand")
            End If
            Return _brand
        End Using

    End Function


    Public Function SaveBrand(ByVal _brand As brand) As Boolean Implements IBrand.SaveBrand
        Using sql As New sqlHelper
            ' Single quotes are doubled to keep each value inside its SQL literal; values are
            ' positional, so cardcode then name must match the table's column order.
            sql.ExecNonQry("Insert into Brand values(" & "'" & Replace(_brand.cardcode, "'", "''") & "'" & "," & "'" & Replace(_brand.brandName, "'", "''") & "'" & ")")

            ' sqlHelper signals failure through hasError instead of throwing, so the user sees the
            ' message and the caller gets False.
            If sql.hasError = True Then
                MsgBox(sql.ERROR_MESSAGE)
                Return False
            Else

                Return True
            End If
        End Using
    End Function
End Class
End Namespace
