Imports System.Data.SqlClient
Namespace InventorySystem
''' <summary>
''' Receives a posted PO: each line's REC QTY comes off its open quantity, and the PO becomes
''' RECEIVED once none of its lines has anything open.
''' </summary>
Public Class frmInvoice
    ''' <summary>
    ''' F5 in the PO box opens frmViewPostedPO, which must write the chosen number into po. loadData
    ''' then fills grid d1 with that PO's lines from OPOR and POR1. btnPost checks each line's
    ''' recQty. Inside one SQL transaction it subtracts that quantity from the line's openQty and
    ''' marks the header RECEIVED once nothing is left open, and it rolls everything back if any
    ''' line update fails. The form-level str and cmd fields are reused by every query, and po is
    ''' public so the lookup form can set it.
    ''' </summary>
    Public po As String = ""
    Private str As String = ""
    Private cmd As New SqlCommand

    Private Sub txtPoNumber_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPoNumber.KeyDown
        If e.KeyCode = Keys.F5 Then
            ' po is cleared first, so closing the lookup without a choice loads nothing.
            po = ""
            frmViewPostedPO.frmName = "frmInvoice"
            frmViewPostedPO.ShowDialog()
            If po <> "" Then loadData(po)
        End If
    End Sub

    Private Sub loadData(ByVal PoNo As String)
        Dim cn As New SqlConnection(cnStrLive)
        Try
            If cn.State = ConnectionState.Closed Then
                cn.Open()
            End If
            ' The LEFT JOIN keeps lines whose item has no ItemMaster row. Header columns repeat on
            ' every line, so only the first row's values fill the header boxes.
            str = "SELECT h.po, h.status, ISNULL(h.cardName, '') cardname, d.lineNum, ISNULL(d.itemCode, '') itemcode, " & _
                  "ISNULL(d.itemName, '') itemname, ISNULL(i.SKUCODE, '') skuCode, d.u_Qty, d.openQty " & _
                  "FROM OPOR h JOIN POR1 d ON d.docentry = h.po LEFT JOIN ItemMaster i ON i.itemcode = d.itemCode " & _
                  "WHERE h.po = @PO ORDER BY d.lineNum"
            cmd = New SqlCommand(str, cn)
            cmd.CommandTimeout = 0
            cmd.Parameters.AddWithValue("@PO", PoNo)
            Dim dt As New DataTable
            dt.Load(cmd.ExecuteReader)
            d1.Rows.Clear()
            If dt.Rows.Count > 0 Then
                txtPoNumber.Text = dt.Rows(0)("po")
                txtVenName.Text = dt.Rows(0)("cardname")
                txtStatus.Text = dt.Rows(0)("status")
                For i = 0 To dt.Rows.Count - 1
                    d1.Rows.Add()
                    ' Ln1 is the 1-based display number; lineNum is the PO line key that btnPost's
                    ' update matches on.
                    d1.Item("Ln1", i).Value = i + 1
                    d1.Item("lineNum", i).Value = dt.Rows(i)("lineNum")
                    d1.Item("Itemcode", i).Value = dt.Rows(i)("itemcode")
                    d1.Item("itemname", i).Value = dt.Rows(i)("itemname")
                    d1.Item("skuCode", i).Value = dt.Rows(i)("skuCode")
                    d1.Item("U_qty", i).Value = dt.Rows(i)("u_Qty")
                    d1.Item("openQty", i).Value = dt.Rows(i)("openQty")
                Next
            Else
                MsgBox("No data found", vbExclamation)
            End If
            cmd.Dispose()
            cn.Dispose()
        Catch ex As Exception
            cn.Dispose()
            MsgBox(ex.Message, vbExclamation)
        End Try
    End Sub

    Private Sub btnPost_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPost.Click
        If txtPoNumber.Text = "" Then
            MsgBox("Please select PO.", vbInformation)
            Exit Sub
        ElseIf txtStatus.Text <> "OPEN" Then
            MsgBox("Only an open PO can be received.", vbInformation)
            Exit Sub
        End If

        Dim total As Double = 0
        For i = 0 To d1.Rows.Count - 1
            ' Val gives 0 for blank or non-numeric cells, so untouched lines count as zero.
            ' Negative and fractional entries are refused: 2.5 fails because Int(2.5) is 2.
            Dim qty As Double = Val(Convert.ToString(d1.Item("recQty", i).Value))
            If qty < 0 Or qty <> Int(qty) Then
                MsgBox("Please input a valid received quantity.", vbInformation)
                Exit Sub
            ElseIf qty > d1.Item("openQty", i).Value Then
                MsgBox("Received quantity cannot be more than the open quantity.", vbInformation)
                Exit Sub
            End If
            total += qty
        Next
        ' At least one line must receive a quantity.
        If total = 0 Then
            MsgBox("Please input received quantity.", vbInformation)
            Exit Sub
        End If
        If MsgBox("Are you sure you want to receive this PO?", vbYesNo) = MsgBoxResult.No Then
            Exit Sub
        End If

        Dim cn As New SqlConnection(cnStrLive)
        If cn.State = ConnectionState.Closed Then
            cn.Open()
        End If
        Try
            ' The transaction is opened with plain SQL on this connection, so every later command
            ' must run on cn to be part of it.
            cmd = New SqlCommand("BEGIN TRAN", cn)
            cmd.ExecuteNonQuery()

            For i = 0 To d1.Rows.Count - 1
                ' The earlier checks allow only whole numbers, so CInt drops nothing.
                Dim qty As Integer = CInt(Val(Convert.ToString(d1.Item("recQty", i).Value)))
                If qty > 0 Then
                    ' The openQty >= @qty condition checks again at write time. If no row is
                    ' affected, the line no longer has that much open, and the throw rolls back
                    ' every line already updated.
                    str = "UPDATE POR1 SET openQty = openQty - @qty WHERE lineNum = @lineNum AND openQty >= @qty"
                    cmd = New SqlCommand(str, cn)
                    cmd.CommandTimeout = 0
                    cmd.Parameters.AddWithValue("@qty", qty)
                    cmd.Parameters.AddWithValue("@lineNum", d1.Item("lineNum", i).Value)
                    If cmd.ExecuteNonQuery() = 0 Then
                        Throw New Exception("Received quantity cannot be more than the open quantity.")
                    End If
                End If
            Next

            ' The header becomes RECEIVED only when no line of this PO has openQty above zero; a
            ' partial receipt leaves the status as it was.
            str = "UPDATE OPOR SET status = 'RECEIVED' WHERE po = @PO " & _
                  "AND NOT EXISTS (SELECT 1 FROM POR1 WHERE docentry = @PO AND openQty > 0)"
            cmd = New SqlCommand(str, cn)
            cmd.CommandTimeout = 0
            cmd.Parameters.AddWithValue("@PO", txtPoNumber.Text)
            cmd.ExecuteNonQuery()

            ' The @@TRANCOUNT test keeps COMMIT, and ROLLBACK below, from running when no
            ' transaction is open.
            cmd = New SqlCommand("IF @@TRANCOUNT > 0 COMMIT TRAN", cn)
            cmd.ExecuteNonQuery()
            cmd.Dispose()
            cn.Dispose()
        Catch ex As Exception
            cmd = New SqlCommand("IF @@TRANCOUNT > 0 ROLLBACK TRAN", cn)
            cmd.ExecuteNonQuery()
            cn.Dispose()
            MsgBox(ex.Message, vbExclamation)
            Exit Sub
        End Try

        MsgBox("PO successfully received.", vbInformation)
        ' Reloading rebuilds d1, which shows the reduced open quantities and any new status and
        ' also empties the recQty cells.
        loadData(txtPoNumber.Text)
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        po = ""
        txtPoNumber.Text = ""
        txtVenName.Text = ""
        txtStatus.Text = ""
        d1.Rows.Clear()
    End Sub
End Class
End Namespace
