Namespace InventorySystem
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMain))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.pbmaximize = New System.Windows.Forms.PictureBox
        Me.pbminimize = New System.Windows.Forms.PictureBox
        Me.pbclose = New System.Windows.Forms.PictureBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.HOMEToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LogoutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MaintenanceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.UserToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ItemToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VendorMaintenanceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CustomerMaintenanceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PriceMaintenanceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GrandFatherMaintenanceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DeliveryToMaintenanceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.InventoryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PickOrderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ConsignmentTransferToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PurchaseOrderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PickOrderToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ConsignmentTransferToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.receivingReport = New System.Windows.Forms.ToolStripMenuItem
        Me.POSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SalesOrderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ConsignmentOrderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.InvoicingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SalesInvoiceToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ConsignmentLiquidationToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.LogisticsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TransactionHistoryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ReportsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AOP = New System.Windows.Forms.ToolStripMenuItem
        Me.Panel1.SuspendLayout()
        CType(Me.pbmaximize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbminimize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbclose, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.Panel1.Controls.Add(Me.pbmaximize)
        Me.Panel1.Controls.Add(Me.pbminimize)
        Me.Panel1.Controls.Add(Me.pbclose)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1362, 64)
        Me.Panel1.TabIndex = 11
        '
        'pbmaximize
        '
        Me.pbmaximize.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbmaximize.BackgroundImage = CType(resources.GetObject("pbmaximize.BackgroundImage"), System.Drawing.Image)
        Me.pbmaximize.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pbmaximize.Location = New System.Drawing.Point(1280, 17)
        Me.pbmaximize.Name = "pbmaximize"
        Me.pbmaximize.Size = New System.Drawing.Size(31, 31)
        Me.pbmaximize.TabIndex = 15
        Me.pbmaximize.TabStop = False
        '
        'pbminimize
        '
        Me.pbminimize.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbminimize.BackgroundImage = CType(resources.GetObject("pbminimize.BackgroundImage"), System.Drawing.Image)
        Me.pbminimize.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pbminimize.Location = New System.Drawing.Point(1243, 17)
        Me.pbminimize.Name = "pbminimize"
        Me.pbminimize.Size = New System.Drawing.Size(31, 31)
        Me.pbminimize.TabIndex = 14
        Me.pbminimize.TabStop = False
        '
        'pbclose
        '
        Me.pbclose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbclose.BackgroundImage = CType(resources.GetObject("pbclose.BackgroundImage"), System.Drawing.Image)
        Me.pbclose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pbclose.Location = New System.Drawing.Point(1317, 17)
        Me.pbclose.Name = "pbclose"
        Me.pbclose.Size = New System.Drawing.Size(31, 31)
        Me.pbclose.TabIndex = 13
        Me.pbclose.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(6, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(83, 38)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "BELLATIX"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(83, 14)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(190, 38)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "Dashboard"
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox1.Location = New System.Drawing.Point(12, 108)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1338, 628)
        Me.PictureBox1.TabIndex = 13
        Me.PictureBox1.TabStop = False
        '
        'Panel3
        '
        Me.Panel3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel3.Controls.Add(Me.MenuStrip1)
        Me.Panel3.Location = New System.Drawing.Point(0, 65)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1362, 37)
        Me.Panel3.TabIndex = 26
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MenuStrip1.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HOMEToolStripMenuItem, Me.MaintenanceToolStripMenuItem, Me.InventoryToolStripMenuItem, Me.POSToolStripMenuItem, Me.InvoicingToolStripMenuItem, Me.LogisticsToolStripMenuItem, Me.TransactionHistoryToolStripMenuItem, Me.ReportsToolStripMenuItem, Me.AOP})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1362, 37)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'HOMEToolStripMenuItem
        '
        Me.HOMEToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LogoutToolStripMenuItem})
        Me.HOMEToolStripMenuItem.Name = "HOMEToolStripMenuItem"
        Me.HOMEToolStripMenuItem.Size = New System.Drawing.Size(67, 33)
        Me.HOMEToolStripMenuItem.Text = "Home"
        '
        'LogoutToolStripMenuItem
        '
        Me.LogoutToolStripMenuItem.Margin = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.LogoutToolStripMenuItem.Name = "LogoutToolStripMenuItem"
        Me.LogoutToolStripMenuItem.Size = New System.Drawing.Size(132, 22)
        Me.LogoutToolStripMenuItem.Text = "Logout"
        '
        'MaintenanceToolStripMenuItem
        '
        Me.MaintenanceToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UserToolStripMenuItem, Me.ItemToolStripMenuItem, Me.VendorMaintenanceToolStripMenuItem, Me.CustomerMaintenanceToolStripMenuItem, Me.PriceMaintenanceToolStripMenuItem, Me.GrandFatherMaintenanceToolStripMenuItem, Me.DeliveryToMaintenanceToolStripMenuItem})
        Me.MaintenanceToolStripMenuItem.Name = "MaintenanceToolStripMenuItem"
        Me.MaintenanceToolStripMenuItem.Padding = New System.Windows.Forms.Padding(10, 0, 4, 0)
        Me.MaintenanceToolStripMenuItem.Size = New System.Drawing.Size(129, 33)
        Me.MaintenanceToolStripMenuItem.Text = "Maintenance"
        '
        'UserToolStripMenuItem
        '
        Me.UserToolStripMenuItem.Margin = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.UserToolStripMenuItem.Name = "UserToolStripMenuItem"
        Me.UserToolStripMenuItem.Size = New System.Drawing.Size(284, 22)
        Me.UserToolStripMenuItem.Text = "User Maintenance"
        '
        'ItemToolStripMenuItem
        '
        Me.ItemToolStripMenuItem.Margin = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.ItemToolStripMenuItem.Name = "ItemToolStripMenuItem"
        Me.ItemToolStripMenuItem.Size = New System.Drawing.Size(284, 22)
        Me.ItemToolStripMenuItem.Text = "Item Maintenance"
        '
        'VendorMaintenanceToolStripMenuItem
        '
        Me.VendorMaintenanceToolStripMenuItem.Margin = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.VendorMaintenanceToolStripMenuItem.Name = "VendorMaintenanceToolStripMenuItem"
        Me.VendorMaintenanceToolStripMenuItem.Size = New System.Drawing.Size(284, 22)
        Me.VendorMaintenanceToolStripMenuItem.Text = "Vendor Maintenance"
        '
        'CustomerMaintenanceToolStripMenuItem
        '
        Me.CustomerMaintenanceToolStripMenuItem.Margin = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.CustomerMaintenanceToolStripMenuItem.Name = "CustomerMaintenanceToolStripMenuItem"
        Me.CustomerMaintenanceToolStripMenuItem.Size = New System.Drawing.Size(284, 22)
        Me.CustomerMaintenanceToolStripMenuItem.Text = "Customer Maintenance"
        '
        'PriceMaintenanceToolStripMenuItem
        '
        Me.PriceMaintenanceToolStripMenuItem.Margin = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.PriceMaintenanceToolStripMenuItem.Name = "PriceMaintenanceToolStripMenuItem"
        Me.PriceMaintenanceToolStripMenuItem.Size = New System.Drawing.Size(284, 22)
        Me.PriceMaintenanceToolStripMenuItem.Text = "Price Maintenance"
        '
        'GrandFatherMaintenanceToolStripMenuItem
        '
        Me.GrandFatherMaintenanceToolStripMenuItem.Margin = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.GrandFatherMaintenanceToolStripMenuItem.Name = "GrandFatherMaintenanceToolStripMenuItem"
        Me.GrandFatherMaintenanceToolStripMenuItem.Size = New System.Drawing.Size(284, 22)
        Me.GrandFatherMaintenanceToolStripMenuItem.Text = "GrandFather Maintenance"
        '
        'DeliveryToMaintenanceToolStripMenuItem
        '
        Me.DeliveryToMaintenanceToolStripMenuItem.Margin = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.DeliveryToMaintenanceToolStripMenuItem.Name = "DeliveryToMaintenanceToolStripMenuItem"
        Me.DeliveryToMaintenanceToolStripMenuItem.Size = New System.Drawing.Size(284, 22)
        Me.DeliveryToMaintenanceToolStripMenuItem.Text = "Delivery To Maintenance"
        '
        'InventoryToolStripMenuItem
        '
        Me.InventoryToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PickOrderToolStripMenuItem, Me.ConsignmentTransferToolStripMenuItem, Me.PurchaseOrderToolStripMenuItem, Me.receivingReport})
        Me.InventoryToolStripMenuItem.Name = "InventoryToolStripMenuItem"
        Me.InventoryToolStripMenuItem.Size = New System.Drawing.Size(98, 33)
        Me.InventoryToolStripMenuItem.Text = "Inventory"
        '
        'PickOrderToolStripMenuItem
        '
        Me.PickOrderToolStripMenuItem.Margin = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.PickOrderToolStripMenuItem.Name = "PickOrderToolStripMenuItem"
        Me.PickOrderToolStripMenuItem.Size = New System.Drawing.Size(269, 22)
        Me.PickOrderToolStripMenuItem.Text = "Purchase Order"
        '
        'ConsignmentTransferToolStripMenuItem
        '
        Me.ConsignmentTransferToolStripMenuItem.Margin = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.ConsignmentTransferToolStripMenuItem.Name = "ConsignmentTransferToolStripMenuItem"
        Me.ConsignmentTransferToolStripMenuItem.Size = New System.Drawing.Size(269, 22)
        Me.ConsignmentTransferToolStripMenuItem.Text = "Receive Purchase Order"
        '
        'PurchaseOrderToolStripMenuItem
        '
        Me.PurchaseOrderToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PickOrderToolStripMenuItem1, Me.ConsignmentTransferToolStripMenuItem1})
        Me.PurchaseOrderToolStripMenuItem.Margin = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.PurchaseOrderToolStripMenuItem.Name = "PurchaseOrderToolStripMenuItem"
        Me.PurchaseOrderToolStripMenuItem.Size = New System.Drawing.Size(269, 22)
        Me.PurchaseOrderToolStripMenuItem.Text = "Transfer Transaction"
        '
        'PickOrderToolStripMenuItem1
        '
        Me.PickOrderToolStripMenuItem1.Margin = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.PickOrderToolStripMenuItem1.Name = "PickOrderToolStripMenuItem1"
        Me.PickOrderToolStripMenuItem1.Size = New System.Drawing.Size(254, 22)
        Me.PickOrderToolStripMenuItem1.Text = "Pick Order"
        '
        'ConsignmentTransferToolStripMenuItem1
        '
        Me.ConsignmentTransferToolStripMenuItem1.Margin = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.ConsignmentTransferToolStripMenuItem1.Name = "ConsignmentTransferToolStripMenuItem1"
        Me.ConsignmentTransferToolStripMenuItem1.Size = New System.Drawing.Size(254, 22)
        Me.ConsignmentTransferToolStripMenuItem1.Text = "Consignment Transfer"
        '
        'receivingReport
        '
        Me.receivingReport.Margin = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.receivingReport.Name = "receivingReport"
        Me.receivingReport.Size = New System.Drawing.Size(269, 22)
        Me.receivingReport.Text = "Receiving Report"
        '
        'POSToolStripMenuItem
        '
        Me.POSToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SalesOrderToolStripMenuItem, Me.ToolStripMenuItem1, Me.ConsignmentOrderToolStripMenuItem})
        Me.POSToolStripMenuItem.Name = "POSToolStripMenuItem"
        Me.POSToolStripMenuItem.Size = New System.Drawing.Size(53, 33)
        Me.POSToolStripMenuItem.Text = "POS"
        '
        'SalesOrderToolStripMenuItem
        '
        Me.SalesOrderToolStripMenuItem.Margin = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.SalesOrderToolStripMenuItem.Name = "SalesOrderToolStripMenuItem"
        Me.SalesOrderToolStripMenuItem.Size = New System.Drawing.Size(234, 22)
        Me.SalesOrderToolStripMenuItem.Text = "Sales Order"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Margin = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(234, 22)
        Me.ToolStripMenuItem1.Text = "Consignment Order"
        '
        'ConsignmentOrderToolStripMenuItem
        '
        Me.ConsignmentOrderToolStripMenuItem.Margin = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.ConsignmentOrderToolStripMenuItem.Name = "ConsignmentOrderToolStripMenuItem"
        Me.ConsignmentOrderToolStripMenuItem.Size = New System.Drawing.Size(234, 22)
        Me.ConsignmentOrderToolStripMenuItem.Text = "View Sales Orders"
        '
        'InvoicingToolStripMenuItem
        '
        Me.InvoicingToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SalesInvoiceToolStripMenuItem1, Me.ConsignmentLiquidationToolStripMenuItem1})
        Me.InvoicingToolStripMenuItem.Name = "InvoicingToolStripMenuItem"
        Me.InvoicingToolStripMenuItem.Size = New System.Drawing.Size(94, 33)
        Me.InvoicingToolStripMenuItem.Text = "Invoicing"
        '
        'SalesInvoiceToolStripMenuItem1
        '
        Me.SalesInvoiceToolStripMenuItem1.Margin = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.SalesInvoiceToolStripMenuItem1.Name = "SalesInvoiceToolStripMenuItem1"
        Me.SalesInvoiceToolStripMenuItem1.Size = New System.Drawing.Size(280, 22)
        Me.SalesInvoiceToolStripMenuItem1.Text = "Sales Invoice"
        '
        'ConsignmentLiquidationToolStripMenuItem1
        '
        Me.ConsignmentLiquidationToolStripMenuItem1.Margin = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.ConsignmentLiquidationToolStripMenuItem1.Name = "ConsignmentLiquidationToolStripMenuItem1"
        Me.ConsignmentLiquidationToolStripMenuItem1.Size = New System.Drawing.Size(280, 22)
        Me.ConsignmentLiquidationToolStripMenuItem1.Text = "Consignment Liquidation"
        '
        'LogisticsToolStripMenuItem
        '
        Me.LogisticsToolStripMenuItem.Name = "LogisticsToolStripMenuItem"
        Me.LogisticsToolStripMenuItem.Size = New System.Drawing.Size(92, 33)
        Me.LogisticsToolStripMenuItem.Text = "Logistics"
        '
        'TransactionHistoryToolStripMenuItem
        '
        Me.TransactionHistoryToolStripMenuItem.Name = "TransactionHistoryToolStripMenuItem"
        Me.TransactionHistoryToolStripMenuItem.Size = New System.Drawing.Size(177, 33)
        Me.TransactionHistoryToolStripMenuItem.Text = "Transaction History"
        '
        'ReportsToolStripMenuItem
        '
        Me.ReportsToolStripMenuItem.Name = "ReportsToolStripMenuItem"
        Me.ReportsToolStripMenuItem.Size = New System.Drawing.Size(83, 33)
        Me.ReportsToolStripMenuItem.Text = "Reports"
        '
        'AOP
        '
        Me.AOP.Name = "AOP"
        Me.AOP.Size = New System.Drawing.Size(54, 33)
        Me.AOP.Text = "AOP"
        '
        'FrmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.ClientSize = New System.Drawing.Size(1362, 756)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FrmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FrmMain"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.pbmaximize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbminimize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbclose, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents pbmaximize As System.Windows.Forms.PictureBox
    Friend WithEvents pbminimize As System.Windows.Forms.PictureBox
    Friend WithEvents pbclose As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents HOMEToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MaintenanceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UserToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ItemToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VendorMaintenanceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CustomerMaintenanceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PriceMaintenanceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InventoryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PickOrderToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ConsignmentTransferToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents POSToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InvoicingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LogisticsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TransactionHistoryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReportsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PurchaseOrderToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PickOrderToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ConsignmentTransferToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SalesOrderToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ConsignmentOrderToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SalesInvoiceToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ConsignmentLiquidationToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LogoutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents receivingReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AOP As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GrandFatherMaintenanceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeliveryToMaintenanceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
End Namespace
