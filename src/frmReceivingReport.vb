' Handles the base class's Load event with an empty handler, so loading runs no extra code.
Namespace InventorySystem
Public Class frmReceivingReport

    Private Sub frmReceivingReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
End Namespace
