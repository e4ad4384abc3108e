Namespace InventorySystem
Partial Class FRMpo
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.AddNewItem = New System.Windows.Forms.TabPage()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.cboStockClass = New System.Windows.Forms.ComboBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.txtApprovedBy = New System.Windows.Forms.TextBox()
        Me.cboApprovedBy = New System.Windows.Forms.ComboBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.txtNotedBy1 = New System.Windows.Forms.TextBox()
        Me.cboNotedBy1 = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtNotedBy = New System.Windows.Forms.TextBox()
        Me.cboNotedBy = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtPrepBy = New System.Windows.Forms.TextBox()
        Me.cboPrepBy = New System.Windows.Forms.ComboBox()
        Me.cboBrand = New System.Windows.Forms.ComboBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtSkuCode = New System.Windows.Forms.TextBox()
        Me.txtDiscount = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txtGross = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.btnClear = New System.Windows.Forms.Button()
        Me.txtNet = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtQty1 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtItemCode1 = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtItemName1 = New System.Windows.Forms.TextBox()
        Me.btnPost = New System.Windows.Forms.Button()
        Me.d1 = New System.Windows.Forms.DataGridView()
        Me.Ln1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Itemcode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.itemname = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.skuCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.U_qty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uPrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tPrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.remarks = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.VenConNum = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.txtVenConPerson = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtRemarks = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.cboDeliver = New System.Windows.Forms.ComboBox()
        Me.txtVenAdd = New System.Windows.Forms.TextBox()
        Me.txtVenName = New System.Windows.Forms.TextBox()
        Me.txtVenCode = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtdocEntry = New System.Windows.Forms.TextBox()
        Me.viewPOTab = New System.Windows.Forms.TabPage()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.btnDuplicate = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.txtEncodedDate = New System.Windows.Forms.TextBox()
        Me.btnClear1 = New System.Windows.Forms.Button()
        Me.d2 = New System.Windows.Forms.DataGridView()
        Me.ln2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.itemcode2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.itemname2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.skucode2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.qty2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.srp2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.linetotal2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.remarks2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.txtDiscount1 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtGross1 = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtNet1 = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.txtPostedby = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtConNumber = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txtConPerson = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.cboWarehouse = New System.Windows.Forms.ComboBox()
        Me.txtVenAdd1 = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.txtVenName1 = New System.Windows.Forms.TextBox()
        Me.txtVenCode1 = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.txtStatus = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtRemarks1 = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.txtPoNumber = New System.Windows.Forms.TextBox()
        Me.TabControl1.SuspendLayout()
        Me.AddNewItem.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.d1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.viewPOTab.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.d2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.AddNewItem)
        Me.TabControl1.Controls.Add(Me.viewPOTab)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(4)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1487, 784)
        Me.TabControl1.TabIndex = 14
        '
        'AddNewItem
        '
        Me.AddNewItem.BackColor = System.Drawing.Color.White
        Me.AddNewItem.Controls.Add(Me.GroupBox2)
        Me.AddNewItem.Controls.Add(Me.GroupBox1)
        Me.AddNewItem.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AddNewItem.Location = New System.Drawing.Point(4, 29)
        Me.AddNewItem.Margin = New System.Windows.Forms.Padding(4)
        Me.AddNewItem.Name = "AddNewItem"
        Me.AddNewItem.Padding = New System.Windows.Forms.Padding(4)
        Me.AddNewItem.Size = New System.Drawing.Size(1479, 751)
        Me.AddNewItem.TabIndex = 0
        Me.AddNewItem.Text = "CREATE NEW PO"
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.cboStockClass)
        Me.GroupBox2.Controls.Add(Me.Label38)
        Me.GroupBox2.Controls.Add(Me.Label36)
        Me.GroupBox2.Controls.Add(Me.txtApprovedBy)
        Me.GroupBox2.Controls.Add(Me.cboApprovedBy)
        Me.GroupBox2.Controls.Add(Me.Label35)
        Me.GroupBox2.Controls.Add(Me.txtNotedBy1)
        Me.GroupBox2.Controls.Add(Me.cboNotedBy1)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.txtNotedBy)
        Me.GroupBox2.Controls.Add(Me.cboNotedBy)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.txtPrepBy)
        Me.GroupBox2.Controls.Add(Me.cboPrepBy)
        Me.GroupBox2.Controls.Add(Me.cboBrand)
        Me.GroupBox2.Controls.Add(Me.Label30)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.txtSkuCode)
        Me.GroupBox2.Controls.Add(Me.txtDiscount)
        Me.GroupBox2.Controls.Add(Me.Label22)
        Me.GroupBox2.Controls.Add(Me.txtGross)
        Me.GroupBox2.Controls.Add(Me.Label21)
        Me.GroupBox2.Controls.Add(Me.Label17)
        Me.GroupBox2.Controls.Add(Me.btnClear)
        Me.GroupBox2.Controls.Add(Me.txtNet)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.txtQty1)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.txtItemCode1)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.txtItemName1)
        Me.GroupBox2.Controls.Add(Me.btnPost)
        Me.GroupBox2.Controls.Add(Me.d1)
        Me.GroupBox2.Location = New System.Drawing.Point(10, 181)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(1461, 558)
        Me.GroupBox2.TabIndex = 126
        Me.GroupBox2.TabStop = False
        '
        'cboStockClass
        '
        Me.cboStockClass.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboStockClass.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboStockClass.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboStockClass.ForeColor = System.Drawing.Color.Black
        Me.cboStockClass.FormattingEnabled = True
        Me.cboStockClass.Items.AddRange(New Object() {"WEST AVE WAREHOUSE", "CUBAO WAREHOUSE", "OTHER WAREHOUSE"})
        Me.cboStockClass.Location = New System.Drawing.Point(215, 36)
        Me.cboStockClass.Name = "cboStockClass"
        Me.cboStockClass.Size = New System.Drawing.Size(160, 24)
        Me.cboStockClass.TabIndex = 163
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.SystemColors.WindowFrame
        Me.Label38.Location = New System.Drawing.Point(212, 20)
        Me.Label38.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(88, 13)
        Me.Label38.TabIndex = 162
        Me.Label38.Text = "CLASSIFICATION"
        '
        'Label36
        '
        Me.Label36.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.SystemColors.WindowFrame
        Me.Label36.Location = New System.Drawing.Point(955, 460)
        Me.Label36.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(77, 13)
        Me.Label36.TabIndex = 161
        Me.Label36.Text = "APPROVED BY"
        '
        'txtApprovedBy
        '
        Me.txtApprovedBy.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtApprovedBy.BackColor = System.Drawing.Color.White
        Me.txtApprovedBy.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtApprovedBy.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtApprovedBy.ForeColor = System.Drawing.Color.Black
        Me.txtApprovedBy.Location = New System.Drawing.Point(958, 511)
        Me.txtApprovedBy.Margin = New System.Windows.Forms.Padding(4)
        Me.txtApprovedBy.Name = "txtApprovedBy"
        Me.txtApprovedBy.ReadOnly = True
        Me.txtApprovedBy.Size = New System.Drawing.Size(238, 23)
        Me.txtApprovedBy.TabIndex = 160
        '
        'cboApprovedBy
        '
        Me.cboApprovedBy.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboApprovedBy.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboApprovedBy.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboApprovedBy.ForeColor = System.Drawing.Color.Black
        Me.cboApprovedBy.FormattingEnabled = True
        Me.cboApprovedBy.Items.AddRange(New Object() {"WEST AVE WAREHOUSE", "CUBAO WAREHOUSE", "OTHER WAREHOUSE"})
        Me.cboApprovedBy.Location = New System.Drawing.Point(957, 480)
        Me.cboApprovedBy.Name = "cboApprovedBy"
        Me.cboApprovedBy.Size = New System.Drawing.Size(239, 24)
        Me.cboApprovedBy.TabIndex = 159
        '
        'Label35
        '
        Me.Label35.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.SystemColors.WindowFrame
        Me.Label35.Location = New System.Drawing.Point(710, 460)
        Me.Label35.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(58, 13)
        Me.Label35.TabIndex = 158
        Me.Label35.Text = "NOTED BY"
        '
        'txtNotedBy1
        '
        Me.txtNotedBy1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNotedBy1.BackColor = System.Drawing.Color.White
        Me.txtNotedBy1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNotedBy1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNotedBy1.ForeColor = System.Drawing.Color.Black
        Me.txtNotedBy1.Location = New System.Drawing.Point(713, 511)
        Me.txtNotedBy1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtNotedBy1.Name = "txtNotedBy1"
        Me.txtNotedBy1.ReadOnly = True
        Me.txtNotedBy1.Size = New System.Drawing.Size(238, 23)
        Me.txtNotedBy1.TabIndex = 157
        '
        'cboNotedBy1
        '
        Me.cboNotedBy1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboNotedBy1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboNotedBy1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboNotedBy1.ForeColor = System.Drawing.Color.Black
        Me.cboNotedBy1.FormattingEnabled = True
        Me.cboNotedBy1.Items.AddRange(New Object() {"WEST AVE WAREHOUSE", "CUBAO WAREHOUSE", "OTHER WAREHOUSE"})
        Me.cboNotedBy1.Location = New System.Drawing.Point(712, 480)
        Me.cboNotedBy1.Name = "cboNotedBy1"
        Me.cboNotedBy1.Size = New System.Drawing.Size(239, 24)
        Me.cboNotedBy1.TabIndex = 156
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.WindowFrame
        Me.Label2.Location = New System.Drawing.Point(471, 460)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(58, 13)
        Me.Label2.TabIndex = 155
        Me.Label2.Text = "NOTED BY"
        '
        'txtNotedBy
        '
        Me.txtNotedBy.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNotedBy.BackColor = System.Drawing.Color.White
        Me.txtNotedBy.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNotedBy.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNotedBy.ForeColor = System.Drawing.Color.Black
        Me.txtNotedBy.Location = New System.Drawing.Point(474, 511)
        Me.txtNotedBy.Margin = New System.Windows.Forms.Padding(4)
        Me.txtNotedBy.Name = "txtNotedBy"
        Me.txtNotedBy.ReadOnly = True
        Me.txtNotedBy.Size = New System.Drawing.Size(232, 23)
        Me.txtNotedBy.TabIndex = 154
        '
        'cboNotedBy
        '
        Me.cboNotedBy.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboNotedBy.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboNotedBy.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboNotedBy.ForeColor = System.Drawing.Color.Black
        Me.cboNotedBy.FormattingEnabled = True
        Me.cboNotedBy.Items.AddRange(New Object() {"WEST AVE WAREHOUSE", "CUBAO WAREHOUSE", "OTHER WAREHOUSE"})
        Me.cboNotedBy.Location = New System.Drawing.Point(473, 480)
        Me.cboNotedBy.Name = "cboNotedBy"
        Me.cboNotedBy.Size = New System.Drawing.Size(233, 24)
        Me.cboNotedBy.TabIndex = 153
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.WindowFrame
        Me.Label1.Location = New System.Drawing.Point(236, 460)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(73, 13)
        Me.Label1.TabIndex = 152
        Me.Label1.Text = "PREPARED BY"
        '
        'txtPrepBy
        '
        Me.txtPrepBy.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPrepBy.BackColor = System.Drawing.Color.White
        Me.txtPrepBy.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPrepBy.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrepBy.ForeColor = System.Drawing.Color.Black
        Me.txtPrepBy.Location = New System.Drawing.Point(239, 511)
        Me.txtPrepBy.Margin = New System.Windows.Forms.Padding(4)
        Me.txtPrepBy.Name = "txtPrepBy"
        Me.txtPrepBy.ReadOnly = True
        Me.txtPrepBy.Size = New System.Drawing.Size(226, 23)
        Me.txtPrepBy.TabIndex = 151
        '
        'cboPrepBy
        '
        Me.cboPrepBy.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboPrepBy.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPrepBy.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPrepBy.ForeColor = System.Drawing.Color.Black
        Me.cboPrepBy.FormattingEnabled = True
        Me.cboPrepBy.Items.AddRange(New Object() {"WEST AVE WAREHOUSE", "CUBAO WAREHOUSE", "OTHER WAREHOUSE"})
        Me.cboPrepBy.Location = New System.Drawing.Point(238, 480)
        Me.cboPrepBy.Name = "cboPrepBy"
        Me.cboPrepBy.Size = New System.Drawing.Size(227, 24)
        Me.cboPrepBy.TabIndex = 150
        '
        'cboBrand
        '
        Me.cboBrand.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboBrand.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBrand.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBrand.ForeColor = System.Drawing.Color.Black
        Me.cboBrand.FormattingEnabled = True
        Me.cboBrand.Items.AddRange(New Object() {"WEST AVE WAREHOUSE", "CUBAO WAREHOUSE", "OTHER WAREHOUSE"})
        Me.cboBrand.Location = New System.Drawing.Point(10, 36)
        Me.cboBrand.Name = "cboBrand"
        Me.cboBrand.Size = New System.Drawing.Size(198, 24)
        Me.cboBrand.TabIndex = 149
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.SystemColors.WindowFrame
        Me.Label30.Location = New System.Drawing.Point(7, 20)
        Me.Label30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(44, 13)
        Me.Label30.TabIndex = 148
        Me.Label30.Text = "BRAND"
        '
        'Label13
        '
        Me.Label13.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.WindowFrame
        Me.Label13.Location = New System.Drawing.Point(1096, 21)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(60, 13)
        Me.Label13.TabIndex = 147
        Me.Label13.Text = "SKU CODE"
        '
        'txtSkuCode
        '
        Me.txtSkuCode.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSkuCode.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtSkuCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSkuCode.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSkuCode.ForeColor = System.Drawing.Color.Black
        Me.txtSkuCode.Location = New System.Drawing.Point(1100, 36)
        Me.txtSkuCode.Margin = New System.Windows.Forms.Padding(4)
        Me.txtSkuCode.Multiline = True
        Me.txtSkuCode.Name = "txtSkuCode"
        Me.txtSkuCode.ReadOnly = True
        Me.txtSkuCode.Size = New System.Drawing.Size(205, 24)
        Me.txtSkuCode.TabIndex = 146
        '
        'txtDiscount
        '
        Me.txtDiscount.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDiscount.BackColor = System.Drawing.Color.White
        Me.txtDiscount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDiscount.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDiscount.ForeColor = System.Drawing.Color.Black
        Me.txtDiscount.Location = New System.Drawing.Point(1312, 489)
        Me.txtDiscount.Margin = New System.Windows.Forms.Padding(4)
        Me.txtDiscount.Name = "txtDiscount"
        Me.txtDiscount.Size = New System.Drawing.Size(139, 23)
        Me.txtDiscount.TabIndex = 145
        Me.txtDiscount.Text = "0"
        '
        'Label22
        '
        Me.Label22.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.SystemColors.WindowFrame
        Me.Label22.Location = New System.Drawing.Point(1210, 493)
        Me.Label22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(94, 13)
        Me.Label22.TabIndex = 144
        Me.Label22.Text = "DISCOUNT PRICE"
        '
        'txtGross
        '
        Me.txtGross.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtGross.BackColor = System.Drawing.Color.White
        Me.txtGross.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGross.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGross.ForeColor = System.Drawing.Color.Black
        Me.txtGross.Location = New System.Drawing.Point(1312, 459)
        Me.txtGross.Margin = New System.Windows.Forms.Padding(4)
        Me.txtGross.Name = "txtGross"
        Me.txtGross.ReadOnly = True
        Me.txtGross.Size = New System.Drawing.Size(139, 23)
        Me.txtGross.TabIndex = 143
        '
        'Label21
        '
        Me.Label21.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.SystemColors.WindowFrame
        Me.Label21.Location = New System.Drawing.Point(1210, 463)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(75, 13)
        Me.Label21.TabIndex = 142
        Me.Label21.Text = "GROSS PRICE"
        '
        'Label17
        '
        Me.Label17.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Maroon
        Me.Label17.Location = New System.Drawing.Point(692, 21)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(106, 13)
        Me.Label17.TabIndex = 141
        Me.Label17.Text = "(F5 TO VIEW ITEMS)"
        '
        'btnClear
        '
        Me.btnClear.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnClear.BackColor = System.Drawing.Color.Silver
        Me.btnClear.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClear.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClear.ForeColor = System.Drawing.Color.Black
        Me.btnClear.Location = New System.Drawing.Point(119, 480)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(103, 45)
        Me.btnClear.TabIndex = 140
        Me.btnClear.Text = "CLEAR"
        Me.btnClear.UseVisualStyleBackColor = False
        '
        'txtNet
        '
        Me.txtNet.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNet.BackColor = System.Drawing.Color.White
        Me.txtNet.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNet.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNet.ForeColor = System.Drawing.Color.Black
        Me.txtNet.Location = New System.Drawing.Point(1312, 519)
        Me.txtNet.Margin = New System.Windows.Forms.Padding(4)
        Me.txtNet.Name = "txtNet"
        Me.txtNet.ReadOnly = True
        Me.txtNet.Size = New System.Drawing.Size(139, 23)
        Me.txtNet.TabIndex = 139
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.WindowFrame
        Me.Label5.Location = New System.Drawing.Point(1210, 523)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(59, 13)
        Me.Label5.TabIndex = 138
        Me.Label5.Text = "NET PRICE"
        '
        'Label15
        '
        Me.Label15.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.WindowFrame
        Me.Label15.Location = New System.Drawing.Point(1309, 21)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(59, 13)
        Me.Label15.TabIndex = 136
        Me.Label15.Text = "QUANTITY"
        '
        'txtQty1
        '
        Me.txtQty1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtQty1.BackColor = System.Drawing.Color.White
        Me.txtQty1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtQty1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQty1.ForeColor = System.Drawing.Color.Black
        Me.txtQty1.Location = New System.Drawing.Point(1312, 36)
        Me.txtQty1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtQty1.Multiline = True
        Me.txtQty1.Name = "txtQty1"
        Me.txtQty1.Size = New System.Drawing.Size(139, 24)
        Me.txtQty1.TabIndex = 135
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.WindowFrame
        Me.Label9.Location = New System.Drawing.Point(379, 21)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(64, 13)
        Me.Label9.TabIndex = 130
        Me.Label9.Text = "ITEM CODE"
        '
        'txtItemCode1
        '
        Me.txtItemCode1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtItemCode1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtItemCode1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtItemCode1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtItemCode1.ForeColor = System.Drawing.Color.Black
        Me.txtItemCode1.Location = New System.Drawing.Point(382, 36)
        Me.txtItemCode1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtItemCode1.Multiline = True
        Me.txtItemCode1.Name = "txtItemCode1"
        Me.txtItemCode1.Size = New System.Drawing.Size(198, 24)
        Me.txtItemCode1.TabIndex = 129
        '
        'Label12
        '
        Me.Label12.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.WindowFrame
        Me.Label12.Location = New System.Drawing.Point(586, 21)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(103, 13)
        Me.Label12.TabIndex = 128
        Me.Label12.Text = "ITEM DESCRIPTION"
        '
        'txtItemName1
        '
        Me.txtItemName1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtItemName1.BackColor = System.Drawing.Color.White
        Me.txtItemName1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtItemName1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtItemName1.ForeColor = System.Drawing.Color.Black
        Me.txtItemName1.Location = New System.Drawing.Point(587, 36)
        Me.txtItemName1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtItemName1.Multiline = True
        Me.txtItemName1.Name = "txtItemName1"
        Me.txtItemName1.Size = New System.Drawing.Size(505, 24)
        Me.txtItemName1.TabIndex = 127
        '
        'btnPost
        '
        Me.btnPost.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnPost.BackColor = System.Drawing.Color.FromArgb(CType(CType(53, Byte), Integer), CType(CType(152, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.btnPost.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPost.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPost.ForeColor = System.Drawing.Color.Transparent
        Me.btnPost.Location = New System.Drawing.Point(10, 480)
        Me.btnPost.Name = "btnPost"
        Me.btnPost.Size = New System.Drawing.Size(103, 45)
        Me.btnPost.TabIndex = 126
        Me.btnPost.Text = "POST"
        Me.btnPost.UseVisualStyleBackColor = False
        '
        'd1
        '
        Me.d1.AllowUserToAddRows = False
        Me.d1.AllowUserToDeleteRows = False
        Me.d1.AllowUserToOrderColumns = True
        Me.d1.AllowUserToResizeRows = False
        Me.d1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.d1.BackgroundColor = System.Drawing.SystemColors.ButtonFace
        Me.d1.ColumnHeadersHeight = 30
        Me.d1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.d1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Ln1, Me.Itemcode, Me.itemname, Me.skuCode, Me.U_qty, Me.uPrice, Me.tPrice, Me.remarks})
        Me.d1.Location = New System.Drawing.Point(10, 67)
        Me.d1.Margin = New System.Windows.Forms.Padding(4)
        Me.d1.Name = "d1"
        Me.d1.RowHeadersVisible = False
        Me.d1.Size = New System.Drawing.Size(1441, 384)
        Me.d1.TabIndex = 125
        '
        'Ln1
        '
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Ln1.DefaultCellStyle = DataGridViewCellStyle29
        Me.Ln1.HeaderText = "#"
        Me.Ln1.Name = "Ln1"
        Me.Ln1.Width = 60
        '
        'Itemcode
        '
        Me.Itemcode.HeaderText = "ITEM CODE"
        Me.Itemcode.Name = "Itemcode"
        Me.Itemcode.ReadOnly = True
        Me.Itemcode.Width = 150
        '
        'itemname
        '
        Me.itemname.HeaderText = "ITEM DESCRIPTION"
        Me.itemname.Name = "itemname"
        Me.itemname.ReadOnly = True
        Me.itemname.Width = 350
        '
        'skuCode
        '
        Me.skuCode.HeaderText = "SKU CODE"
        Me.skuCode.Name = "skuCode"
        Me.skuCode.Width = 160
        '
        'U_qty
        '
        Me.U_qty.HeaderText = "PO QTY"
        Me.U_qty.Name = "U_qty"
        Me.U_qty.ReadOnly = True
        Me.U_qty.Width = 80
        '
        'uPrice
        '
        Me.uPrice.HeaderText = "P.O. COST"
        Me.uPrice.Name = "uPrice"
        Me.uPrice.ReadOnly = True
        Me.uPrice.Width = 120
        '
        'tPrice
        '
        Me.tPrice.HeaderText = "TOTAL PRICE"
        Me.tPrice.Name = "tPrice"
        Me.tPrice.ReadOnly = True
        Me.tPrice.Width = 150
        '
        'remarks
        '
        Me.remarks.HeaderText = "REMARKS"
        Me.remarks.Name = "remarks"
        Me.remarks.Width = 300
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.VenConNum)
        Me.GroupBox1.Controls.Add(Me.Label32)
        Me.GroupBox1.Controls.Add(Me.txtVenConPerson)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.txtRemarks)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.cboDeliver)
        Me.GroupBox1.Controls.Add(Me.txtVenAdd)
        Me.GroupBox1.Controls.Add(Me.txtVenName)
        Me.GroupBox1.Controls.Add(Me.txtVenCode)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtdocEntry)
        Me.GroupBox1.Location = New System.Drawing.Point(10, 7)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1461, 168)
        Me.GroupBox1.TabIndex = 125
        Me.GroupBox1.TabStop = False
        '
        'VenConNum
        '
        Me.VenConNum.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.VenConNum.BackColor = System.Drawing.Color.WhiteSmoke
        Me.VenConNum.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.VenConNum.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VenConNum.ForeColor = System.Drawing.Color.Black
        Me.VenConNum.Location = New System.Drawing.Point(1170, 81)
        Me.VenConNum.Margin = New System.Windows.Forms.Padding(4)
        Me.VenConNum.Name = "VenConNum"
        Me.VenConNum.ReadOnly = True
        Me.VenConNum.Size = New System.Drawing.Size(281, 23)
        Me.VenConNum.TabIndex = 140
        '
        'Label32
        '
        Me.Label32.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.SystemColors.WindowFrame
        Me.Label32.Location = New System.Drawing.Point(1167, 65)
        Me.Label32.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(104, 13)
        Me.Label32.TabIndex = 139
        Me.Label32.Text = "CONTACT NUMBER"
        '
        'txtVenConPerson
        '
        Me.txtVenConPerson.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtVenConPerson.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtVenConPerson.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtVenConPerson.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVenConPerson.ForeColor = System.Drawing.Color.Black
        Me.txtVenConPerson.Location = New System.Drawing.Point(805, 81)
        Me.txtVenConPerson.Margin = New System.Windows.Forms.Padding(4)
        Me.txtVenConPerson.Name = "txtVenConPerson"
        Me.txtVenConPerson.ReadOnly = True
        Me.txtVenConPerson.Size = New System.Drawing.Size(360, 23)
        Me.txtVenConPerson.TabIndex = 138
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.WindowFrame
        Me.Label8.Location = New System.Drawing.Point(802, 65)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(99, 13)
        Me.Label8.TabIndex = 137
        Me.Label8.Text = "CONTACT PERSON"
        '
        'Label18
        '
        Me.Label18.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Maroon
        Me.Label18.Location = New System.Drawing.Point(498, 16)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(126, 13)
        Me.Label18.TabIndex = 136
        Me.Label18.Text = "(F5 TO VIEW VENDORS)"
        '
        'txtRemarks
        '
        Me.txtRemarks.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtRemarks.BackColor = System.Drawing.Color.White
        Me.txtRemarks.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtRemarks.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtRemarks.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRemarks.ForeColor = System.Drawing.Color.Black
        Me.txtRemarks.Location = New System.Drawing.Point(11, 131)
        Me.txtRemarks.Margin = New System.Windows.Forms.Padding(4)
        Me.txtRemarks.Name = "txtRemarks"
        Me.txtRemarks.Size = New System.Drawing.Size(1440, 23)
        Me.txtRemarks.TabIndex = 135
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.WindowFrame
        Me.Label16.Location = New System.Drawing.Point(8, 114)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(57, 13)
        Me.Label16.TabIndex = 134
        Me.Label16.Text = "REMARKS"
        '
        'cboDeliver
        '
        Me.cboDeliver.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboDeliver.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDeliver.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDeliver.ForeColor = System.Drawing.Color.Black
        Me.cboDeliver.FormattingEnabled = True
        Me.cboDeliver.Items.AddRange(New Object() {"WEST AVE WAREHOUSE", "CUBAO WAREHOUSE", "OTHER WAREHOUSE"})
        Me.cboDeliver.Location = New System.Drawing.Point(1170, 32)
        Me.cboDeliver.Name = "cboDeliver"
        Me.cboDeliver.Size = New System.Drawing.Size(281, 24)
        Me.cboDeliver.TabIndex = 133
        '
        'txtVenAdd
        '
        Me.txtVenAdd.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtVenAdd.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtVenAdd.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtVenAdd.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVenAdd.ForeColor = System.Drawing.Color.Black
        Me.txtVenAdd.Location = New System.Drawing.Point(10, 81)
        Me.txtVenAdd.Margin = New System.Windows.Forms.Padding(4)
        Me.txtVenAdd.Multiline = True
        Me.txtVenAdd.Name = "txtVenAdd"
        Me.txtVenAdd.ReadOnly = True
        Me.txtVenAdd.Size = New System.Drawing.Size(790, 23)
        Me.txtVenAdd.TabIndex = 132
        '
        'txtVenName
        '
        Me.txtVenName.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtVenName.BackColor = System.Drawing.Color.White
        Me.txtVenName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtVenName.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVenName.ForeColor = System.Drawing.Color.Black
        Me.txtVenName.Location = New System.Drawing.Point(414, 32)
        Me.txtVenName.Margin = New System.Windows.Forms.Padding(4)
        Me.txtVenName.Multiline = True
        Me.txtVenName.Name = "txtVenName"
        Me.txtVenName.ReadOnly = True
        Me.txtVenName.Size = New System.Drawing.Size(751, 24)
        Me.txtVenName.TabIndex = 131
        '
        'txtVenCode
        '
        Me.txtVenCode.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtVenCode.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtVenCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtVenCode.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVenCode.ForeColor = System.Drawing.Color.Black
        Me.txtVenCode.Location = New System.Drawing.Point(212, 32)
        Me.txtVenCode.Margin = New System.Windows.Forms.Padding(4)
        Me.txtVenCode.Multiline = True
        Me.txtVenCode.Name = "txtVenCode"
        Me.txtVenCode.ReadOnly = True
        Me.txtVenCode.Size = New System.Drawing.Size(198, 24)
        Me.txtVenCode.TabIndex = 130
        '
        'Label11
        '
        Me.Label11.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.WindowFrame
        Me.Label11.Location = New System.Drawing.Point(7, 65)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(102, 13)
        Me.Label11.TabIndex = 127
        Me.Label11.Text = "VENDOR ADDRESS"
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.WindowFrame
        Me.Label10.Location = New System.Drawing.Point(1167, 16)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(66, 13)
        Me.Label10.TabIndex = 126
        Me.Label10.Text = "DELIVER TO"
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.WindowFrame
        Me.Label6.Location = New System.Drawing.Point(209, 16)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(83, 13)
        Me.Label6.TabIndex = 125
        Me.Label6.Text = "VENDOR CODE"
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.WindowFrame
        Me.Label7.Location = New System.Drawing.Point(412, 16)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(85, 13)
        Me.Label7.TabIndex = 123
        Me.Label7.Text = "VENDOR NAME"
        '
        'Label3
        '
        Me.Label3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.WindowFrame
        Me.Label3.Location = New System.Drawing.Point(7, 16)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(70, 13)
        Me.Label3.TabIndex = 121
        Me.Label3.Text = "PO NUMBER"
        '
        'txtdocEntry
        '
        Me.txtdocEntry.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtdocEntry.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtdocEntry.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtdocEntry.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtdocEntry.ForeColor = System.Drawing.Color.Black
        Me.txtdocEntry.Location = New System.Drawing.Point(11, 32)
        Me.txtdocEntry.Margin = New System.Windows.Forms.Padding(4)
        Me.txtdocEntry.Multiline = True
        Me.txtdocEntry.Name = "txtdocEntry"
        Me.txtdocEntry.Size = New System.Drawing.Size(197, 24)
        Me.txtdocEntry.TabIndex = 120
        '
        'viewPOTab
        '
        Me.viewPOTab.Controls.Add(Me.GroupBox4)
        Me.viewPOTab.Controls.Add(Me.GroupBox3)
        Me.viewPOTab.Location = New System.Drawing.Point(4, 29)
        Me.viewPOTab.Name = "viewPOTab"
        Me.viewPOTab.Padding = New System.Windows.Forms.Padding(3)
        Me.viewPOTab.Size = New System.Drawing.Size(1479, 751)
        Me.viewPOTab.TabIndex = 1
        Me.viewPOTab.Text = "VIEW POSTED PO"
        Me.viewPOTab.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox4.Controls.Add(Me.btnDuplicate)
        Me.GroupBox4.Controls.Add(Me.btnCancel)
        Me.GroupBox4.Controls.Add(Me.txtEncodedDate)
        Me.GroupBox4.Controls.Add(Me.btnClear1)
        Me.GroupBox4.Controls.Add(Me.d2)
        Me.GroupBox4.Controls.Add(Me.txtDiscount1)
        Me.GroupBox4.Controls.Add(Me.Label4)
        Me.GroupBox4.Controls.Add(Me.txtGross1)
        Me.GroupBox4.Controls.Add(Me.Label19)
        Me.GroupBox4.Controls.Add(Me.txtNet1)
        Me.GroupBox4.Controls.Add(Me.Label33)
        Me.GroupBox4.Controls.Add(Me.Button2)
        Me.GroupBox4.Controls.Add(Me.Label37)
        Me.GroupBox4.Controls.Add(Me.txtPostedby)
        Me.GroupBox4.Controls.Add(Me.Label29)
        Me.GroupBox4.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(10, 181)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(1461, 552)
        Me.GroupBox4.TabIndex = 127
        Me.GroupBox4.TabStop = False
        '
        'btnDuplicate
        '
        Me.btnDuplicate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnDuplicate.BackColor = System.Drawing.Color.FromArgb(CType(CType(53, Byte), Integer), CType(CType(152, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.btnDuplicate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDuplicate.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDuplicate.ForeColor = System.Drawing.Color.Transparent
        Me.btnDuplicate.Location = New System.Drawing.Point(115, 499)
        Me.btnDuplicate.Name = "btnDuplicate"
        Me.btnDuplicate.Size = New System.Drawing.Size(103, 41)
        Me.btnDuplicate.TabIndex = 152
        Me.btnDuplicate.Text = "DUPLICATE"
        Me.btnDuplicate.UseVisualStyleBackColor = False
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.BackColor = System.Drawing.Color.Coral
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCancel.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.ForeColor = System.Drawing.Color.Transparent
        Me.btnCancel.Location = New System.Drawing.Point(224, 499)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(103, 41)
        Me.btnCancel.TabIndex = 149
        Me.btnCancel.Text = "CANCEL"
        Me.btnCancel.UseVisualStyleBackColor = False
        '
        'txtEncodedDate
        '
        Me.txtEncodedDate.BackColor = System.Drawing.Color.White
        Me.txtEncodedDate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtEncodedDate.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEncodedDate.ForeColor = System.Drawing.Color.Black
        Me.txtEncodedDate.Location = New System.Drawing.Point(398, 37)
        Me.txtEncodedDate.Margin = New System.Windows.Forms.Padding(4)
        Me.txtEncodedDate.Name = "txtEncodedDate"
        Me.txtEncodedDate.ReadOnly = True
        Me.txtEncodedDate.Size = New System.Drawing.Size(197, 23)
        Me.txtEncodedDate.TabIndex = 148
        '
        'btnClear1
        '
        Me.btnClear1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnClear1.BackColor = System.Drawing.Color.Silver
        Me.btnClear1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClear1.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClear1.ForeColor = System.Drawing.Color.Black
        Me.btnClear1.Location = New System.Drawing.Point(333, 499)
        Me.btnClear1.Name = "btnClear1"
        Me.btnClear1.Size = New System.Drawing.Size(103, 41)
        Me.btnClear1.TabIndex = 147
        Me.btnClear1.Text = "CLEAR"
        Me.btnClear1.UseVisualStyleBackColor = False
        '
        'd2
        '
        Me.d2.AllowUserToAddRows = False
        Me.d2.AllowUserToDeleteRows = False
        Me.d2.AllowUserToOrderColumns = True
        Me.d2.AllowUserToResizeRows = False
        Me.d2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.d2.BackgroundColor = System.Drawing.SystemColors.ButtonFace
        Me.d2.ColumnHeadersHeight = 30
        Me.d2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ln2, Me.itemcode2, Me.itemname2, Me.skucode2, Me.qty2, Me.srp2, Me.linetotal2, Me.remarks2})
        Me.d2.Location = New System.Drawing.Point(10, 67)
        Me.d2.Margin = New System.Windows.Forms.Padding(4)
        Me.d2.Name = "d2"
        Me.d2.RowHeadersVisible = False
        Me.d2.Size = New System.Drawing.Size(1441, 414)
        Me.d2.TabIndex = 146
        '
        'ln2
        '
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.ln2.DefaultCellStyle = DataGridViewCellStyle30
        Me.ln2.HeaderText = "#"
        Me.ln2.Name = "ln2"
        Me.ln2.Width = 60
        '
        'itemcode2
        '
        Me.itemcode2.HeaderText = "ITEM CODE"
        Me.itemcode2.Name = "itemcode2"
        Me.itemcode2.ReadOnly = True
        Me.itemcode2.Width = 150
        '
        'itemname2
        '
        Me.itemname2.HeaderText = "ITEM DESCRIPTION"
        Me.itemname2.Name = "itemname2"
        Me.itemname2.ReadOnly = True
        Me.itemname2.Width = 350
        '
        'skucode2
        '
        Me.skucode2.HeaderText = "SKU CODE"
        Me.skucode2.Name = "skucode2"
        Me.skucode2.ReadOnly = True
        '
        'qty2
        '
        Me.qty2.HeaderText = "PO QTY"
        Me.qty2.Name = "qty2"
        Me.qty2.ReadOnly = True
        Me.qty2.Width = 80
        '
        'srp2
        '
        Me.srp2.HeaderText = "P.O. COST"
        Me.srp2.Name = "srp2"
        Me.srp2.ReadOnly = True
        Me.srp2.Width = 120
        '
        'linetotal2
        '
        Me.linetotal2.HeaderText = "TOTAL PRICE"
        Me.linetotal2.Name = "linetotal2"
        Me.linetotal2.ReadOnly = True
        Me.linetotal2.Width = 150
        '
        'remarks2
        '
        Me.remarks2.HeaderText = "REMARKS"
        Me.remarks2.Name = "remarks2"
        Me.remarks2.Width = 300
        '
        'txtDiscount1
        '
        Me.txtDiscount1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDiscount1.BackColor = System.Drawing.Color.White
        Me.txtDiscount1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDiscount1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDiscount1.ForeColor = System.Drawing.Color.Black
        Me.txtDiscount1.Location = New System.Drawing.Point(1068, 512)
        Me.txtDiscount1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtDiscount1.Name = "txtDiscount1"
        Me.txtDiscount1.ReadOnly = True
        Me.txtDiscount1.Size = New System.Drawing.Size(131, 23)
        Me.txtDiscount1.TabIndex = 145
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.WindowFrame
        Me.Label4.Location = New System.Drawing.Point(1065, 498)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(94, 13)
        Me.Label4.TabIndex = 144
        Me.Label4.Text = "DISCOUNT PRICE"
        '
        'txtGross1
        '
        Me.txtGross1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtGross1.BackColor = System.Drawing.Color.White
        Me.txtGross1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGross1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGross1.ForeColor = System.Drawing.Color.Black
        Me.txtGross1.Location = New System.Drawing.Point(929, 512)
        Me.txtGross1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtGross1.Name = "txtGross1"
        Me.txtGross1.ReadOnly = True
        Me.txtGross1.Size = New System.Drawing.Size(131, 23)
        Me.txtGross1.TabIndex = 143
        '
        'Label19
        '
        Me.Label19.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.WindowFrame
        Me.Label19.Location = New System.Drawing.Point(926, 498)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(75, 13)
        Me.Label19.TabIndex = 142
        Me.Label19.Text = "GROSS PRICE"
        '
        'txtNet1
        '
        Me.txtNet1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNet1.BackColor = System.Drawing.Color.White
        Me.txtNet1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNet1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNet1.ForeColor = System.Drawing.Color.Black
        Me.txtNet1.Location = New System.Drawing.Point(1204, 512)
        Me.txtNet1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtNet1.Name = "txtNet1"
        Me.txtNet1.ReadOnly = True
        Me.txtNet1.Size = New System.Drawing.Size(247, 23)
        Me.txtNet1.TabIndex = 139
        '
        'Label33
        '
        Me.Label33.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.SystemColors.WindowFrame
        Me.Label33.Location = New System.Drawing.Point(1201, 498)
        Me.Label33.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(59, 13)
        Me.Label33.TabIndex = 138
        Me.Label33.Text = "NET PRICE"
        '
        'Button2
        '
        Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button2.BackColor = System.Drawing.Color.FromArgb(CType(CType(53, Byte), Integer), CType(CType(152, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.Transparent
        Me.Button2.Location = New System.Drawing.Point(10, 499)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(99, 41)
        Me.Button2.TabIndex = 137
        Me.Button2.Text = "PRINT"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.SystemColors.InfoText
        Me.Label37.Location = New System.Drawing.Point(8, 21)
        Me.Label37.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(63, 13)
        Me.Label37.TabIndex = 130
        Me.Label37.Text = "POSTED BY"
        '
        'txtPostedby
        '
        Me.txtPostedby.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.txtPostedby.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPostedby.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPostedby.ForeColor = System.Drawing.Color.Black
        Me.txtPostedby.Location = New System.Drawing.Point(10, 37)
        Me.txtPostedby.Margin = New System.Windows.Forms.Padding(4)
        Me.txtPostedby.Name = "txtPostedby"
        Me.txtPostedby.Size = New System.Drawing.Size(383, 23)
        Me.txtPostedby.TabIndex = 129
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label29.Location = New System.Drawing.Point(395, 21)
        Me.Label29.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(87, 13)
        Me.Label29.TabIndex = 124
        Me.Label29.Text = "ENCODED DATE"
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.Controls.Add(Me.txtConNumber)
        Me.GroupBox3.Controls.Add(Me.Label23)
        Me.GroupBox3.Controls.Add(Me.txtConPerson)
        Me.GroupBox3.Controls.Add(Me.Label26)
        Me.GroupBox3.Controls.Add(Me.cboWarehouse)
        Me.GroupBox3.Controls.Add(Me.txtVenAdd1)
        Me.GroupBox3.Controls.Add(Me.Label27)
        Me.GroupBox3.Controls.Add(Me.Label28)
        Me.GroupBox3.Controls.Add(Me.txtVenName1)
        Me.GroupBox3.Controls.Add(Me.txtVenCode1)
        Me.GroupBox3.Controls.Add(Me.Label25)
        Me.GroupBox3.Controls.Add(Me.Label34)
        Me.GroupBox3.Controls.Add(Me.txtStatus)
        Me.GroupBox3.Controls.Add(Me.Label20)
        Me.GroupBox3.Controls.Add(Me.txtRemarks1)
        Me.GroupBox3.Controls.Add(Me.Label24)
        Me.GroupBox3.Controls.Add(Me.Label31)
        Me.GroupBox3.Controls.Add(Me.txtPoNumber)
        Me.GroupBox3.Location = New System.Drawing.Point(10, 7)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(1461, 168)
        Me.GroupBox3.TabIndex = 126
        Me.GroupBox3.TabStop = False
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Maroon
        Me.Label14.Location = New System.Drawing.Point(76, 16)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(131, 13)
        Me.Label14.TabIndex = 151
        Me.Label14.Text = "(F5 TO VIEW LIST OF PO)"
        '
        'txtConNumber
        '
        Me.txtConNumber.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtConNumber.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.txtConNumber.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtConNumber.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtConNumber.ForeColor = System.Drawing.Color.Black
        Me.txtConNumber.Location = New System.Drawing.Point(1170, 81)
        Me.txtConNumber.Margin = New System.Windows.Forms.Padding(4)
        Me.txtConNumber.Name = "txtConNumber"
        Me.txtConNumber.ReadOnly = True
        Me.txtConNumber.Size = New System.Drawing.Size(281, 23)
        Me.txtConNumber.TabIndex = 150
        '
        'Label23
        '
        Me.Label23.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label23.Location = New System.Drawing.Point(1167, 65)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(104, 13)
        Me.Label23.TabIndex = 149
        Me.Label23.Text = "CONTACT NUMBER"
        '
        'txtConPerson
        '
        Me.txtConPerson.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtConPerson.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.txtConPerson.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtConPerson.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtConPerson.ForeColor = System.Drawing.Color.Black
        Me.txtConPerson.Location = New System.Drawing.Point(805, 81)
        Me.txtConPerson.Margin = New System.Windows.Forms.Padding(4)
        Me.txtConPerson.Name = "txtConPerson"
        Me.txtConPerson.ReadOnly = True
        Me.txtConPerson.Size = New System.Drawing.Size(357, 23)
        Me.txtConPerson.TabIndex = 148
        '
        'Label26
        '
        Me.Label26.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label26.Location = New System.Drawing.Point(802, 65)
        Me.Label26.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(99, 13)
        Me.Label26.TabIndex = 147
        Me.Label26.Text = "CONTACT PERSON"
        '
        'cboWarehouse
        '
        Me.cboWarehouse.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboWarehouse.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboWarehouse.ForeColor = System.Drawing.Color.Black
        Me.cboWarehouse.FormattingEnabled = True
        Me.cboWarehouse.Location = New System.Drawing.Point(1239, 31)
        Me.cboWarehouse.Name = "cboWarehouse"
        Me.cboWarehouse.Size = New System.Drawing.Size(212, 24)
        Me.cboWarehouse.TabIndex = 146
        '
        'txtVenAdd1
        '
        Me.txtVenAdd1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtVenAdd1.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.txtVenAdd1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtVenAdd1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVenAdd1.ForeColor = System.Drawing.Color.Black
        Me.txtVenAdd1.Location = New System.Drawing.Point(10, 81)
        Me.txtVenAdd1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtVenAdd1.Name = "txtVenAdd1"
        Me.txtVenAdd1.ReadOnly = True
        Me.txtVenAdd1.Size = New System.Drawing.Size(787, 23)
        Me.txtVenAdd1.TabIndex = 145
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label27.Location = New System.Drawing.Point(7, 65)
        Me.Label27.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(102, 13)
        Me.Label27.TabIndex = 144
        Me.Label27.Text = "VENDOR ADDRESS"
        '
        'Label28
        '
        Me.Label28.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label28.Location = New System.Drawing.Point(1236, 15)
        Me.Label28.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(66, 13)
        Me.Label28.TabIndex = 143
        Me.Label28.Text = "DELIVER TO"
        '
        'txtVenName1
        '
        Me.txtVenName1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtVenName1.BackColor = System.Drawing.Color.White
        Me.txtVenName1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtVenName1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVenName1.ForeColor = System.Drawing.Color.Black
        Me.txtVenName1.Location = New System.Drawing.Point(618, 32)
        Me.txtVenName1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtVenName1.Name = "txtVenName1"
        Me.txtVenName1.ReadOnly = True
        Me.txtVenName1.Size = New System.Drawing.Size(614, 23)
        Me.txtVenName1.TabIndex = 142
        '
        'txtVenCode1
        '
        Me.txtVenCode1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtVenCode1.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.txtVenCode1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtVenCode1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVenCode1.ForeColor = System.Drawing.Color.Black
        Me.txtVenCode1.Location = New System.Drawing.Point(415, 32)
        Me.txtVenCode1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtVenCode1.Name = "txtVenCode1"
        Me.txtVenCode1.ReadOnly = True
        Me.txtVenCode1.Size = New System.Drawing.Size(198, 23)
        Me.txtVenCode1.TabIndex = 141
        '
        'Label25
        '
        Me.Label25.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label25.Location = New System.Drawing.Point(412, 16)
        Me.Label25.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(83, 13)
        Me.Label25.TabIndex = 140
        Me.Label25.Text = "VENDOR CODE"
        '
        'Label34
        '
        Me.Label34.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label34.Location = New System.Drawing.Point(615, 16)
        Me.Label34.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(85, 13)
        Me.Label34.TabIndex = 139
        Me.Label34.Text = "VENDOR NAME"
        '
        'txtStatus
        '
        Me.txtStatus.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtStatus.BackColor = System.Drawing.Color.White
        Me.txtStatus.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStatus.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStatus.ForeColor = System.Drawing.Color.Black
        Me.txtStatus.Location = New System.Drawing.Point(213, 32)
        Me.txtStatus.Margin = New System.Windows.Forms.Padding(4)
        Me.txtStatus.Name = "txtStatus"
        Me.txtStatus.ReadOnly = True
        Me.txtStatus.Size = New System.Drawing.Size(197, 23)
        Me.txtStatus.TabIndex = 138
        '
        'Label20
        '
        Me.Label20.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label20.Location = New System.Drawing.Point(210, 16)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(44, 13)
        Me.Label20.TabIndex = 137
        Me.Label20.Text = "STATUS"
        '
        'txtRemarks1
        '
        Me.txtRemarks1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtRemarks1.BackColor = System.Drawing.Color.White
        Me.txtRemarks1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtRemarks1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtRemarks1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRemarks1.ForeColor = System.Drawing.Color.Black
        Me.txtRemarks1.Location = New System.Drawing.Point(11, 131)
        Me.txtRemarks1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtRemarks1.Name = "txtRemarks1"
        Me.txtRemarks1.Size = New System.Drawing.Size(1440, 23)
        Me.txtRemarks1.TabIndex = 135
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.SystemColors.InfoText
        Me.Label24.Location = New System.Drawing.Point(8, 114)
        Me.Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(57, 13)
        Me.Label24.TabIndex = 134
        Me.Label24.Text = "REMARKS"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label31.Location = New System.Drawing.Point(7, 16)
        Me.Label31.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(70, 13)
        Me.Label31.TabIndex = 121
        Me.Label31.Text = "PO NUMBER"
        '
        'txtPoNumber
        '
        Me.txtPoNumber.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPoNumber.BackColor = System.Drawing.Color.White
        Me.txtPoNumber.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPoNumber.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPoNumber.ForeColor = System.Drawing.Color.Black
        Me.txtPoNumber.Location = New System.Drawing.Point(11, 32)
        Me.txtPoNumber.Margin = New System.Windows.Forms.Padding(4)
        Me.txtPoNumber.Name = "txtPoNumber"
        Me.txtPoNumber.Size = New System.Drawing.Size(197, 23)
        Me.txtPoNumber.TabIndex = 120
        '
        'FRMpo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1487, 784)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "FRMpo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TabControl1.ResumeLayout(False)
        Me.AddNewItem.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.d1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.viewPOTab.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.d2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
