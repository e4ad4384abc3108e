' Closes and disposes this form when its close button is clicked.
Namespace InventorySystem
Public Class frmCM
    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Dispose()
    End Sub
End Class
End Namespace
