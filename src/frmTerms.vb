' Lists payment terms from the Terms table in the grid d and lets the user create or edit one
' through the text boxes. LoadTbl fills the grid on load, on search and after each successful
' save, filtering by description when the search box has text. Clicking a grid cell copies that
' row into the edit fields. btnAdd writes the fields back, inserting when the code box is empty
' and otherwise updating the row with that DocEntry. btnNew clears the fields so the next save
' inserts.
Imports System.Data.SqlClient
Namespace InventorySystem
Public Class frmTerms

    Private Sub btnClose_Click(sender As System.Object, e As System.EventArgs) Handles btnClose.Click
        Me.Close()
        Me.Dispose()
    End Sub
    Private Sub frmTerms_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Call LoadTbl()
    End Sub
    ''' <summary>
    ''' Rebuilds the grid from scratch: rows are cleared, then one grid row is added per record, so
    ''' grid row i holds the i-th record read.
    ''' </summary>
    Public Sub LoadTbl()
        Dim cn As New SqlConnection(cnStrLive)
        If cn.State = ConnectionState.Closed Then
            cn.Open()
        End If
        Dim str As String = String.Empty
        str = "Select DocEntry,TermsDesc,NumOfDays,        " & _
                        "stat,CreateBy,Createdate from Terms (nolock) " & _
                        "Where 1=1 "
        ' The LIKE clause is appended only for non-empty search text. The wildcards are joined in
        ' SQL so the text travels as a parameter; for example, "Net" matches "Net 30".
        If Me.txtSearch.Text <> "" Then
            str = str & " and TermsDesc like '%' + @Search + '%' "
        End If
        Dim cmd As New SqlCommand(str, cn)
        ' Always added; when the filter is absent the query simply never references it.
        cmd.Parameters.AddWithValue("@Search", Me.txtSearch.Text)
        Dim i As Integer = 0
        Dim reader As SqlDataReader
        reader = cmd.ExecuteReader
        Me.d.Rows.Clear()
        If reader.HasRows Then
            Do While reader.Read()
                Me.d.Rows.Add()
                Me.d("Code", i).Value = reader("DocEntry")
                Me.d("Desc", i).Value = reader("TermsDesc")
                Me.d("NumOfDays", i).Value = reader("NumOfDays")
                Me.d("Stat", i).Value = reader("Stat")
                i = i + 1
            Loop
        End If
        cmd.Dispose()
        cn.Dispose()
    End Sub

    Private Sub btnSearch_Click(sender As System.Object, e As System.EventArgs) Handles btnSearch.Click
        Call LoadTbl()
    End Sub

    Private Sub d_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles d.CellContentClick
        If Me.d.CurrentRow Is Nothing Then Exit Sub
        Me.txtTermsCode.Text = Me.d("Code", Me.d.CurrentRow.Index).Value
        Me.txtTermsName.Text = Me.d("Desc", Me.d.CurrentRow.Index).Value
        Me.txtNumOfDays.Text = Me.d("NumOfDays", Me.d.CurrentRow.Index).Value
        Me.chkStat.Checked = False
        ' Only a stored value of 1 ticks the box; any other value leaves it cleared by the line
        ' above.
        If Me.d("Stat", Me.d.CurrentRow.Index).Value = 1 Then
            Me.chkStat.Checked = True
        End If
    End Sub

    Private Sub btnAdd_Click(sender As System.Object, e As System.EventArgs) Handles btnAdd.Click
        If Me.txtTermsName.Text = "" Then
            Exit Sub
        End If
        If MsgBox("Are you sure to add?", vbYesNo) = vbNo Then
            Exit Sub
        End If
        Dim cn As New SqlConnection(cnStrLive)
        If cn.State = ConnectionState.Closed Then
            cn.Open()
        End If
        Dim str As String = ""
        Dim cmd As New SqlCommand(str, cn)
        ' The checkbox maps to 1 or 0, which is sent as a string.
        Dim stat As Integer = 0
        If Me.chkStat.Checked = True Then
            stat = 1
        End If
        ' An empty code means a new term, so it is inserted and its new DocEntry is read back into
        ' the code box; otherwise the row with that DocEntry is updated.
        If Me.txtTermsCode.Text = "" Then
            str = "insert into Terms (TermsDesc,NumOfDays,stat,CreateBy," & _
                  "Createdate) values(@TermsDesc,@NumOfDays,@stat,@CreateBy,getdate()) select SCOPE_IDENTITY()"
        Else
            str = "update Terms set TermsDesc = @TermsDesc,NumOfDays = @NumOfDays,stat = @stat" & _
                  " where DocEntry = @DocEntry "
        End If
        cmd = New SqlCommand(str, cn)
        cmd.Parameters.AddWithValue("@TermsDesc", Me.txtTermsName.Text)
        cmd.Parameters.AddWithValue("@NumOfDays", Me.txtNumOfDays.Text)
        cmd.Parameters.AddWithValue("@stat", CStr(stat))
        cmd.Parameters.AddWithValue("@CreateBy", "" & empName)
        ' Both statements get the full parameter set, and each uses only the names it references.
        cmd.Parameters.AddWithValue("@DocEntry", Me.txtTermsCode.Text)
        cmd.CommandTimeout = 0
        Try
            If Me.txtTermsCode.Text = "" Then
                ' The insert batch ends with SELECT SCOPE_IDENTITY(), so the scalar is the new
                ' DocEntry. Storing it in the code box makes a second save of the same term update
                ' the row instead of inserting it again.
                Me.txtTermsCode.Text = cmd.ExecuteScalar
            Else
                cmd.ExecuteNonQuery()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
            ' A failure skips the "Saved" message and the reload, while Finally still disposes the
            ' command and connection.
            Exit Sub
        Finally
            cmd.Dispose()
            cn.Dispose()
        End Try
        MsgBox("Saved")
        Call LoadTbl()
    End Sub
    Public Sub clrflds()
        Me.txtNumOfDays.Text = ""
        Me.txtTermsCode.Text = ""
        Me.txtTermsName.Text = ""
        ' A new term defaults to the ticked status.
        Me.chkStat.Checked = True
    End Sub


    Private Sub btnNew_Click(sender As System.Object, e As System.EventArgs) Handles btnNew.Click
        clrflds()
    End Sub
End Class
End Namespace
