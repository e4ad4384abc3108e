' Cancels or duplicates the purchase order named in txtPoNumber by running functions of the spPO
' stored procedure over a new connection built from cnStrLive. Each action asks for Yes/No
' confirmation first and shows any exception message in a box instead of rethrowing it.
' Duplication chains three calls, each feeding its returned value into the next, then opens
' frmReport on the new document.
Namespace InventorySystem
Partial Public Class FRMpo
    Inherits System.Windows.Forms.Form


    Private Sub btnCancel_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        If txtPoNumber.Text = "" Then
            MsgBox("Please select PO.", MsgBoxStyle.Information)
            Exit Sub
        End If
        If MsgBox("Are you sure you want to cancel this PO?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        Using cn As New SqlClient.SqlConnection(cnStrLive)
            If cn.State = ConnectionState.Closed Then cn.Open()
            Try
                str = "EXEC spPO @function ='cancelPO',@PO =@PO "
                cmd = New SqlClient.SqlCommand(str, cn)
                cmd.Parameters.AddWithValue("@PO", txtPoNumber.Text)
                ' Zero removes the command timeout, so a slow procedure call waits without limit.
                cmd.CommandTimeout = 0
                cmd.ExecuteNonQuery()
                MsgBox("P.O. successfully canceled.", MsgBoxStyle.Information)
                ' Clicking the clear button resets the form only after a successful cancel; on
                ' failure the fields keep their values.
                btnClear1.PerformClick()
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation)
            End Try
        End Using
    End Sub

    Private Sub btnDuplicate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDuplicate.Click
        If MsgBox("Are you sure you want to duplicate this PO?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub

        Using cn As New SqlClient.SqlConnection(cnStrLive)
            If cn.State = ConnectionState.Closed Then cn.Open()
            Try
                str = "EXEC spPO @function ='duplicatePOHdr',@PO =@PO "
                cmd = New SqlClient.SqlCommand(str, cn)
                cmd.Parameters.AddWithValue("@PO", txtPoNumber.Text)
                cmd.CommandTimeout = 0
                ' The header copy returns an entry value, which updatePONumber turns into the
                ' document number used by the detail copy and the report.
                docEntry = CStr(cmd.ExecuteScalar)
                str = "EXEC spPO @function ='updatePONumber', @docentry = @docentry "
                cmd = New SqlClient.SqlCommand(str, cn)
                cmd.Parameters.AddWithValue("@docentry", docEntry)
                cmd.CommandTimeout = 0
                Dim docNum As String = CStr(cmd.ExecuteScalar)
                str = "EXEC spPO @function ='duplicatePODtl',@docentry =@docentry,@PO=@PO "
                cmd = New SqlClient.SqlCommand(str, cn)
                ' The detail copy is keyed by docNum, not by the docEntry from the header step,
                ' while @PO still names the source order.
                cmd.Parameters.AddWithValue("@docentry", docNum)
                cmd.Parameters.AddWithValue("@PO", txtPoNumber.Text)
                cmd.CommandTimeout = 0
                cmd.ExecuteNonQuery()
                MsgBox("P.O. successfully duplicated.", MsgBoxStyle.Information)
                frmReport.docEntry = docNum
                FrmName = "FRMpo"
                ' Both report values are assigned before ShowDialog, which blocks until the report
                ' closes.
                frmReport.ShowDialog()
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation)
            End Try
        End Using
    End Sub

    Private Sub FRMpo_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Disposing here means this form instance cannot be shown again once it closes.
        Me.Dispose()
    End Sub


End Class
End Namespace
