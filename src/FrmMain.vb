' Acts as the main window of the inventory system. Each menu item or button opens another form
' modally through ShowDialog, so the dashboard stays inactive until that form closes. Panel1 works
' as a drag handle: MouseDown records the cursor's offset from the form's top-left corner in the x
' and y fields, and MouseMove moves the form by that offset. Picture boxes for minimize, maximize
' and close change WindowState or end the session, and closing or logging out disposes this form
' before FrmLogin is shown.
Namespace InventorySystem
Public Class FrmMain

    ''' <summary>
    ''' Horizontal and vertical offsets in screen pixels between the cursor and the form's top-left
    ''' corner. They are set on each Panel1 MouseDown and are zero until the first one, and
    ''' MouseMove reads them to keep the grabbed point under the cursor.
    ''' </summary>
    Dim x As Integer
    Dim y As Integer
    ''' <summary>
    ''' Holds a scratch position reused by every MouseMove. Point is a structure, so assigning
    ''' Control.MousePosition copies the coordinates before they are adjusted.
    ''' </summary>
    Private newpoint As New Point()
    Private Sub Panel1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel1.MouseDown
        ' Both values are screen coordinates. For example, with the form at (100,50) and a press
        ' at (130,60), x becomes 30 and y becomes 10.
        x = Control.MousePosition.X - Me.Location.X
        y = Control.MousePosition.Y - Me.Location.Y
    End Sub
    Private Sub pbminimize_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbminimize.Click
        ' This button minimizes only from the normal state. From maximized it restores instead, so
        ' reaching the minimized state takes two clicks. A minimized window matches neither branch
        ' and is left unchanged.
        If Me.WindowState = FormWindowState.Normal Then
            Me.WindowState = FormWindowState.Minimized
        ElseIf Me.WindowState = FormWindowState.Maximized Then
            Me.WindowState = FormWindowState.Normal
        End If
    End Sub

    Private Sub pbmaximize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbmaximize.Click
        ' Toggles between maximized and normal. The minimized state matches neither branch, so a
        ' click then does nothing.
        If Me.WindowState = FormWindowState.Normal Then
            Me.WindowState = FormWindowState.Maximized

        ElseIf Me.WindowState = FormWindowState.Maximized Then
            Me.WindowState = FormWindowState.Normal
        End If
    End Sub

    ''' <summary>
    ''' Closes the dashboard before showing the sign-in form, as Logout does.
    ''' </summary>
    Private Sub pbclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbclose.Click
        Me.Close()
        Me.Dispose()
        FrmLogin.Show()
    End Sub

    Private Sub FrmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Opens the same selector as the Transaction History menu item.
        frmSelectHist.ShowDialog()
    End Sub


    Private Sub btnPO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Opens the same dialog as PickOrderToolStripMenuItem_Click.
        FRMpo.ShowDialog()
    End Sub

    Private Sub btnInvoice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        frmInvoice.ShowDialog()
    End Sub

    Private Sub btnSalesOrderRequest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        frmSalesOrder.ShowDialog()
    End Sub

    Private Sub btnSalesOrderApproval_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        frmSalesViewTransaction.ShowDialog()
    End Sub

    Private Sub btnIssuance_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        frmTransfer.ShowDialog()
    End Sub

    Private Sub btnUserMaintenance_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        frmUserMaintenance.ShowDialog()
    End Sub


    Private Sub btnItemMaintenance_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FrmItemMaintenance.ShowDialog()
    End Sub

    Private Sub btnCustomer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        frmCustomerMaintenance.ShowDialog()
    End Sub

    Private Sub btnMenuSalesInvoice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        frmSalesInvoice.ShowDialog()
    End Sub

    Private Sub ItemToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ItemToolStripMenuItem.Click
        FrmItemMaintenance.ShowDialog()
    End Sub

    Private Sub CustomerMaintenanceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CustomerMaintenanceToolStripMenuItem.Click
        frmCustomerMaintenance.ShowDialog()
    End Sub

    Private Sub btnBranchMaintenance_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub PickOrderToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PickOrderToolStripMenuItem.Click
        FRMpo.ShowDialog()
    End Sub

    Private Sub ConsignmentTransferToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConsignmentTransferToolStripMenuItem.Click
        ' Opens the invoice dialog that btnInvoice_Click also opens, whatever the menu item's
        ' caption suggests.
        frmInvoice.ShowDialog()
    End Sub

    Private Sub PickOrderToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PickOrderToolStripMenuItem1.Click
        ' Opens the transfer dialog shared with btnIssuance_Click.
        frmTransfer.ShowDialog()
    End Sub

    Private Sub SalesOrderToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SalesOrderToolStripMenuItem.Click
        frmSalesOrder.ShowDialog()
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        frmConsignmentLiquidation.ShowDialog()
    End Sub

    Private Sub UserToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserToolStripMenuItem.Click
        frmUserMaintenance.ShowDialog()
    End Sub

    Private Sub VendorMaintenanceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VendorMaintenanceToolStripMenuItem.Click
        frmVendorMaintenance.ShowDialog()
    End Sub

    Private Sub ConsignmentOrderToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConsignmentOrderToolStripMenuItem.Click
        ' Shares frmSalesViewTransaction with btnSalesOrderApproval_Click.
        frmSalesViewTransaction.ShowDialog()
    End Sub

    Private Sub LogoutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LogoutToolStripMenuItem.Click
        ' Runs the same close, dispose and show sequence as pbclose_Click, so both routes leave
        ' the dashboard the same way.
        Me.Close()
        Me.Dispose()
        FrmLogin.Show()
    End Sub

    Private Sub SalesInvoiceToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SalesInvoiceToolStripMenuItem1.Click
        frmSalesInvoice.ShowDialog()
    End Sub

    Private Sub ConsignmentLiquidationToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConsignmentLiquidationToolStripMenuItem1.Click
        frmConsignmentLiquidation.ShowDialog()
    End Sub

    Private Sub ConsignmentTransferToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConsignmentTransferToolStripMenuItem1.Click

    End Sub

    Private Sub receivingReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles receivingReport.Click
        frmReceivingReport.ShowDialog()
    End Sub

    Private Sub TransactionHistoryToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TransactionHistoryToolStripMenuItem.Click
        frmSelectHist.ShowDialog()
    End Sub

    Private Sub MenuStrip1_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles MenuStrip1.ItemClicked

    End Sub    

    Private Sub AOP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AOP.Click
        frmAOP.ShowDialog()
    End Sub

    Private Sub Panel1_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel1.MouseMove
        ' The form is dragged only while the left button is held. Moving over Panel1 without it
        ' leaves the form where it is.
        If e.Button = Windows.Forms.MouseButtons.Left Then
            newpoint = Control.MousePosition
            ' Subtracting the stored offset turns the cursor position into the form's new corner.
            ' Continuing the example, a cursor at (200,90) puts the form at (170,80).
            newpoint.X -= x
            newpoint.Y -= y
            Me.Location = newpoint
            ' DoEvents processes pending window messages so the form repaints at each position
            ' during the drag rather than after it ends.
            Application.DoEvents()
        End If
    End Sub

    Private Sub GrandFatherMaintenanceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GrandFatherMaintenanceToolStripMenuItem.Click
        ' The GrandFather menu entry leads to the group-code maintenance dialog.
        frmGroupCodeMaint.ShowDialog()
    End Sub

    Private Sub MaintenanceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MaintenanceToolStripMenuItem.Click

    End Sub

    Private Sub DeliveryToMaintenanceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeliveryToMaintenanceToolStripMenuItem.Click
        ' The delivery destination master opens modally, like the other maintenance entries.
        frmDeliveryDestinationMaster.ShowDialog()
    End Sub

    Private Sub BranchMaintenanceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
End Class
End Namespace
