' Lists delivery destinations in the grid d and lets the user add or edit one through the
' grpAction panel. Rows come from clsDeliveryDestinationMaster.GetDestination, filtered by search
' text and the active-only checkbox. The shared field id links the grid and the save. New sets it
' to 0, and a double-click on a row copies that row's DestinationId into it. After a successful
' save, setDefault reloads the grid and locks the panel again.
Imports System.Windows
Namespace InventorySystem
Public Class frmDeliveryDestinationMaster
    ''' <summary>
    ''' Zero marks a new record. Otherwise it holds the DestinationId chosen by double-clicking a
    ''' grid row, and btnSave passes it to the save.
    ''' </summary>
    Dim id As Integer = 0
    Private Sub frmDeliveryDestinationMaster_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        setDefault()
        LoadDestination()
    End Sub

    Private Sub btnLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoad.Click
        LoadDestination(txtSearch.Text)
    End Sub
    Public Sub LoadDestination(Optional SearchString = "")
        Dim destinationMaster As New clsDeliveryDestinationMaster
        Dim dt As DataTable
        dt = destinationMaster.GetDestination(SearchString, chkFilterActiveOnly.Checked)
        d.Rows.Clear()

        Dim i As Integer
        For Each r As DataRow In dt.Rows
            d.Rows.Add()
            ' This is the index of the row just added. For example, the third data row gets i = 2
            ' and its No cell shows 3.
            i = d.Rows.Count - 1
            d.Item("No", i).Value = i + 1
            d.Item("DestinationId", i).Value = r.Item("DestinationId")
            d.Item("Destination", i).Value = r.Item("DestinationDesc")
            d.Item("CreatedBy", i).Value = r.Item("CreatedBy")
            d.Item("CreatedDate", i).Value = r.Item("CreatedDate")
            d.Item("UpdateBy", i).Value = r.Item("UpdateBy")
            d.Item("UpdateDate", i).Value = r.Item("UpdateDate")
            ' An IsActive of 1 shows as "Active" and any other value as "Deactivated". The
            ' double-click handler reads this text back to set the radio buttons.
            d.Item("Status", i).Value = IIf(r.Item("IsActive") = 1, "Active", "Deactivated")
        Next
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim ans As DialogResult = MessageBox.Show(clsConstant.SAVE_DATA_QUESTION, Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If ans = Windows.Forms.DialogResult.No Then Exit Sub
        Dim destinationMaster As New clsDeliveryDestinationMaster
        destinationMaster.DestinationId = id
        destinationMaster.DestinationDesc = txtDestination.Text
        ' Stores 1 when Active is selected and 0 otherwise.
        destinationMaster.Status = IIf(rbActive.Checked = True, 1, 0)
        If Not destinationMaster.isValid() Then Exit Sub
        ' The form resets only when Save succeeds. On failure the entered values stay in place for
        ' correction.
        If destinationMaster.Save() Then
            Call setDefault()
        End If
    End Sub

  
    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        id = 0
        grpAction.Enabled = True
        grpAction.Text = "Action - New"
        txtDestination.Focus()
        rbActive.Checked = True
        ' A new destination must start out active.
        rbDeactivate.Enabled = False
    End Sub
    Public Sub setDefault()
        ' Passing no argument loads with an empty search string, regardless of what txtSearch
        ' holds.
        LoadDestination()
        txtDestination.Text = ""
        id = 0
        grpAction.Text = "Action"
        grpAction.Enabled = False
    End Sub

    Private Sub d_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles d.CellDoubleClick
        If d.Rows.Count = 0 Then Exit Sub
        ' A RowIndex of -1 means the header row was double-clicked.
        If e.RowIndex = -1 Then Exit Sub
        txtDestination.Text = d.Item("Destination", e.RowIndex).Value
        id = d.Item("DestinationId", e.RowIndex).Value
        grpAction.Enabled = True
        rbActive.Checked = d.Item("Status", e.RowIndex).Value = "Active"
        rbDeactivate.Checked = d.Item("Status", e.RowIndex).Value <> "Active"
        rbDeactivate.Enabled = True
        grpAction.Text = "Action - Edit"
        txtDestination.Focus()
    End Sub

    Private Sub txtSearch_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSearch.KeyDown
        ' Only the Enter key runs the search.
        If Not e.KeyCode = Keys.Enter Then Exit Sub
        LoadDestination(txtSearch.Text)
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Dim ans As DialogResult = MessageBox.Show(clsConstant.CANCEL_DATA_QUESTION, Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If ans = Windows.Forms.DialogResult.No Then Exit Sub

        setDefault()
    End Sub
End Class
End Namespace
