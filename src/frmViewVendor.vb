' Vendor lookup window that fills the grid d from the spTools procedure with function loadVendor,
' filtered by the text in txtVenName, once on load and again on each Load click or Enter key.
' Double-clicking a row while FrmName equals "FRMpo" copies that vendor's code, name, address,
' contact person and number into FRMpo's fields and closes this form. Both loading routines share
' the str, cmd and i fields, and each opens and disposes its own connection.
Imports System.Data.SqlClient
Namespace InventorySystem
Public Class frmViewVendor

    Private str As String = ""
    Private cmd As New SqlCommand
    ''' <summary>
    ''' Row index into d while filling; reset to 0 before each load.
    ''' </summary>
    Private i As Integer

    Private Sub frmViewVendor_Load(sender As Object, e As EventArgs) Handles Me.Load

        txtVenName.Focus()
        ' A new connection is always Closed, so the open always runs.
        Dim cn As New SqlConnection(cnStrLive)
        If cn.State = ConnectionState.Closed Then cn.Open()
        str = "EXEC spTools @function ='loadVendor',@cardname =@cardname "
        cmd = New SqlCommand(str, cn)
        ' Single quotes are stripped before binding @cardname, so a'b is sent as ab.
        cmd.Parameters.AddWithValue("@cardname", If(Replace(txtVenName.Text, "'", ""), ""))
        ' A timeout of 0 lets the query run without a time limit.
        cmd.CommandTimeout = 0
        Dim dr As SqlDataReader = cmd.ExecuteReader
        i = 0
        ' Clearing first keeps earlier results from mixing with the new ones, and lets i match
        ' each newly added row's index.
        d.Rows.Clear()
        If dr.HasRows Then
            While dr.Read
                d.Rows.Add()
                ' On the first load Ln shows the record's docentry, while btnLoad_Click fills it
                ' with a running number.
                d.Item("Ln", i).Value = dr.Item("docentry")
                d.Item("venCode", i).Value = dr.Item("cardCode")
                d.Item("sName", i).Value = dr.Item("cardName")
                d.Item("address", i).Value = dr.Item("_address")
                d.Item("person", i).Value = dr.Item("person")
                d.Item("number", i).Value = dr.Item("number")
                i += 1
            End While

        Else
            MsgBox("No Items found.", MsgBoxStyle.Information)
        End If
        ' The reader is closed before its command and connection are released.
        dr.Close()
        cmd.Dispose()
        cn.Dispose()
    End Sub

    Private Sub pbclose_Click(sender As Object, e As EventArgs) Handles pbclose.Click
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub btnLoad_Click(sender As Object, e As EventArgs) Handles btnLoad.Click
        Dim cn As New SqlConnection(cnStrLive)
        If cn.State = ConnectionState.Closed Then cn.Open()
        str = "EXEC spTools @function ='loadVendor',@cardname =@cardname "
        cmd = New SqlCommand(str, cn)
        cmd.Parameters.AddWithValue("@cardname", If(Replace(txtVenName.Text, "'", ""), ""))
        cmd.CommandTimeout = 0
        Dim dr As SqlDataReader = cmd.ExecuteReader
        i = 0
        d.Rows.Clear()
        If dr.HasRows Then
            While dr.Read
                d.Rows.Add()
                ' Ln is 1-based here: the first row shows 1, the third shows 3.
                d.Item("Ln", i).Value = i + 1
                d.Item("venCode", i).Value = dr.Item("cardCode")
                d.Item("sName", i).Value = dr.Item("cardName")
                d.Item("address", i).Value = dr.Item("_address")
                d.Item("person", i).Value = dr.Item("person")
                d.Item("number", i).Value = dr.Item("number")
                i += 1
            End While

        Else
            MsgBox("No Items found.", MsgBoxStyle.Information)
        End If
        dr.Close()
        cmd.Dispose()
        cn.Dispose()
    End Sub


    ''' <summary>
    ''' Enter in the name box runs the same search as clicking Load.
    ''' </summary>
    Private Sub txtVenName_KeyDown(sender As Object, e As KeyEventArgs) Handles txtVenName.KeyDown
        If e.KeyCode = Keys.Enter Then btnLoad.PerformClick()
    End Sub

    Private Sub d_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles d.CellContentClick

    End Sub

    Private Sub d_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles d.MouseDoubleClick
        ' Acts only when FrmName equals "FRMpo" and a row is selected; otherwise the double-click
        ' does nothing.
        If FrmName = "FRMpo" AndAlso d.CurrentRow IsNot Nothing Then

            ' The selected row's values go straight into FRMpo's vendor fields, then this form
            ' closes.
            FRMpo.txtVenCode.Text = d.Item("venCode", d.CurrentRow.Index).Value
            FRMpo.txtVenName.Text = d.Item("sName", d.CurrentRow.Index).Value
            FRMpo.txtVenAdd.Text = d.Item("address", d.CurrentRow.Index).Value
            FRMpo.txtVenConPerson.Text = d.Item("person", d.CurrentRow.Index).Value
            FRMpo.VenConNum.Text = d.Item("number", d.CurrentRow.Index).Value

            Me.Close()
            Me.Dispose()
        End If

    End Sub

End Class
End Namespace
