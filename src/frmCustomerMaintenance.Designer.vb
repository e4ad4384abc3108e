Namespace InventorySystem
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCustomerMaintenance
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.btnSearch = New System.Windows.Forms.Button
        Me.Label7 = New System.Windows.Forms.Label
        Me.btnSelect = New System.Windows.Forms.Button
        Me.txtSearch = New System.Windows.Forms.TextBox
        Me.d = New System.Windows.Forms.DataGridView
        Me.Code = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Desc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.chkAddStat = New System.Windows.Forms.CheckBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.txttelNo = New System.Windows.Forms.TextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.txtMobile = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.txtEmail = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.txtPosName = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtAddrss = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.txtSL = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.txtReqSL = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.txtCheckLim = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.txtCredLimit = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.cboTerms = New System.Windows.Forms.ComboBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.btnAddAdd = New System.Windows.Forms.Button
        Me.cboOrdType = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.cboSalesPerson = New System.Windows.Forms.ComboBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.cboDivision = New System.Windows.Forms.ComboBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.cboPayerName = New System.Windows.Forms.ComboBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.txtOwner = New System.Windows.Forms.TextBox
        Me.txtTradename = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtRemarks = New System.Windows.Forms.TextBox
        Me.btnNewAdd = New System.Windows.Forms.Button
        Me.btnSearchAddress = New System.Windows.Forms.Button
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtSearchBr = New System.Windows.Forms.TextBox
        Me.dBR = New System.Windows.Forms.DataGridView
        Me.Dtlcode = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AddName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DtlName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.txtAddcode = New System.Windows.Forms.TextBox
        Me.btnSave = New System.Windows.Forms.Button
        Me.txtCUSTNAME = New System.Windows.Forms.TextBox
        Me.txtCUSTID = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.btnNew = New System.Windows.Forms.Button
        Me.cboGroupCode = New System.Windows.Forms.ComboBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.chkStat = New System.Windows.Forms.CheckBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        CType(Me.d, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.dBR, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.btnSearch)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.btnSelect)
        Me.GroupBox1.Controls.Add(Me.txtSearch)
        Me.GroupBox1.Controls.Add(Me.d)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 46)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(619, 746)
        Me.GroupBox1.TabIndex = 66
        Me.GroupBox1.TabStop = False
        '
        'btnSearch
        '
        Me.btnSearch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSearch.BackColor = System.Drawing.Color.DodgerBlue
        Me.btnSearch.FlatAppearance.BorderSize = 0
        Me.btnSearch.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSearch.ForeColor = System.Drawing.Color.White
        Me.btnSearch.Location = New System.Drawing.Point(517, 16)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(96, 28)
        Me.btnSearch.TabIndex = 51
        Me.btnSearch.Text = "Search"
        Me.btnSearch.UseVisualStyleBackColor = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(18, 21)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(47, 13)
        Me.Label7.TabIndex = 50
        Me.Label7.Text = "Search :"
        '
        'btnSelect
        '
        Me.btnSelect.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSelect.BackColor = System.Drawing.Color.DodgerBlue
        Me.btnSelect.FlatAppearance.BorderSize = 0
        Me.btnSelect.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSelect.ForeColor = System.Drawing.Color.White
        Me.btnSelect.Location = New System.Drawing.Point(6, 705)
        Me.btnSelect.Name = "btnSelect"
        Me.btnSelect.Size = New System.Drawing.Size(96, 35)
        Me.btnSelect.TabIndex = 40
        Me.btnSelect.Text = "Select"
        Me.btnSelect.UseVisualStyleBackColor = False
        '
        'txtSearch
        '
        Me.txtSearch.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSearch.Location = New System.Drawing.Point(78, 18)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(433, 22)
        Me.txtSearch.TabIndex = 48
        '
        'd
        '
        Me.d.AllowUserToAddRows = False
        Me.d.AllowUserToDeleteRows = False
        Me.d.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.d.BackgroundColor = System.Drawing.Color.White
        Me.d.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.d.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.d.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Code, Me.Desc})
        Me.d.Location = New System.Drawing.Point(6, 49)
        Me.d.Name = "d"
        Me.d.ReadOnly = True
        Me.d.RowHeadersVisible = False
        Me.d.RowTemplate.Height = 24
        Me.d.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.d.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.d.Size = New System.Drawing.Size(607, 650)
        Me.d.TabIndex = 39
        '
        'Code
        '
        Me.Code.HeaderText = "Code"
        Me.Code.Name = "Code"
        Me.Code.ReadOnly = True
        '
        'Desc
        '
        Me.Desc.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Desc.HeaderText = "Details"
        Me.Desc.Name = "Desc"
        Me.Desc.ReadOnly = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.chkAddStat)
        Me.GroupBox2.Controls.Add(Me.Label24)
        Me.GroupBox2.Controls.Add(Me.GroupBox3)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.txtAddrss)
        Me.GroupBox2.Controls.Add(Me.Label18)
        Me.GroupBox2.Controls.Add(Me.txtSL)
        Me.GroupBox2.Controls.Add(Me.Label19)
        Me.GroupBox2.Controls.Add(Me.txtReqSL)
        Me.GroupBox2.Controls.Add(Me.Label17)
        Me.GroupBox2.Controls.Add(Me.txtCheckLim)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.txtCredLimit)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.cboTerms)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.btnAddAdd)
        Me.GroupBox2.Controls.Add(Me.cboOrdType)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.cboSalesPerson)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.cboDivision)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.cboPayerName)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.txtOwner)
        Me.GroupBox2.Controls.Add(Me.txtTradename)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.txtRemarks)
        Me.GroupBox2.Controls.Add(Me.btnNewAdd)
        Me.GroupBox2.Controls.Add(Me.btnSearchAddress)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.txtSearchBr)
        Me.GroupBox2.Controls.Add(Me.dBR)
        Me.GroupBox2.Controls.Add(Me.txtAddcode)
        Me.GroupBox2.Location = New System.Drawing.Point(640, 114)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(896, 678)
        Me.GroupBox2.TabIndex = 67
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Customer Details"
        '
        'chkAddStat
        '
        Me.chkAddStat.AutoSize = True
        Me.chkAddStat.Checked = True
        Me.chkAddStat.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAddStat.Location = New System.Drawing.Point(500, 134)
        Me.chkAddStat.Name = "chkAddStat"
        Me.chkAddStat.Size = New System.Drawing.Size(15, 14)
        Me.chkAddStat.TabIndex = 73
        Me.chkAddStat.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(452, 132)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(45, 13)
        Me.Label24.TabIndex = 72
        Me.Label24.Text = "Status :"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label22)
        Me.GroupBox3.Controls.Add(Me.txttelNo)
        Me.GroupBox3.Controls.Add(Me.Label23)
        Me.GroupBox3.Controls.Add(Me.txtMobile)
        Me.GroupBox3.Controls.Add(Me.Label21)
        Me.GroupBox3.Controls.Add(Me.txtEmail)
        Me.GroupBox3.Controls.Add(Me.Label20)
        Me.GroupBox3.Controls.Add(Me.txtPosName)
        Me.GroupBox3.Enabled = False
        Me.GroupBox3.Location = New System.Drawing.Point(97, 179)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(704, 90)
        Me.GroupBox3.TabIndex = 95
        Me.GroupBox3.TabStop = False
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(349, 48)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(42, 13)
        Me.Label22.TabIndex = 82
        Me.Label22.Text = "TelNo :"
        '
        'txttelNo
        '
        Me.txttelNo.Location = New System.Drawing.Point(403, 44)
        Me.txttelNo.Name = "txttelNo"
        Me.txttelNo.Size = New System.Drawing.Size(273, 22)
        Me.txttelNo.TabIndex = 81
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(5, 48)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(49, 13)
        Me.Label23.TabIndex = 80
        Me.Label23.Text = "Mobile :"
        '
        'txtMobile
        '
        Me.txtMobile.Location = New System.Drawing.Point(64, 44)
        Me.txtMobile.Name = "txtMobile"
        Me.txtMobile.Size = New System.Drawing.Size(273, 22)
        Me.txtMobile.TabIndex = 79
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(349, 20)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(40, 13)
        Me.Label21.TabIndex = 78
        Me.Label21.Text = "Email :"
        '
        'txtEmail
        '
        Me.txtEmail.Location = New System.Drawing.Point(403, 16)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(273, 22)
        Me.txtEmail.TabIndex = 77
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(5, 20)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(55, 13)
        Me.Label20.TabIndex = 76
        Me.Label20.Text = "Position :"
        '
        'txtPosName
        '
        Me.txtPosName.Location = New System.Drawing.Point(64, 16)
        Me.txtPosName.Name = "txtPosName"
        Me.txtPosName.Size = New System.Drawing.Size(273, 22)
        Me.txtPosName.TabIndex = 75
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(13, 79)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(54, 13)
        Me.Label12.TabIndex = 94
        Me.Label12.Text = "Address :"
        '
        'txtAddrss
        '
        Me.txtAddrss.Location = New System.Drawing.Point(97, 76)
        Me.txtAddrss.Multiline = True
        Me.txtAddrss.Name = "txtAddrss"
        Me.txtAddrss.Size = New System.Drawing.Size(705, 49)
        Me.txtAddrss.TabIndex = 93
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(418, 333)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(24, 13)
        Me.Label18.TabIndex = 92
        Me.Label18.Text = "SL :"
        '
        'txtSL
        '
        Me.txtSL.Location = New System.Drawing.Point(502, 330)
        Me.txtSL.Name = "txtSL"
        Me.txtSL.Size = New System.Drawing.Size(300, 22)
        Me.txtSL.TabIndex = 91
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(13, 333)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(38, 13)
        Me.Label19.TabIndex = 90
        Me.Label19.Text = "ReqSL"
        '
        'txtReqSL
        '
        Me.txtReqSL.Location = New System.Drawing.Point(97, 330)
        Me.txtReqSL.Name = "txtReqSL"
        Me.txtReqSL.Size = New System.Drawing.Size(301, 22)
        Me.txtReqSL.TabIndex = 89
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(416, 305)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(71, 13)
        Me.Label17.TabIndex = 88
        Me.Label17.Text = "Check Limit :"
        '
        'txtCheckLim
        '
        Me.txtCheckLim.Location = New System.Drawing.Point(502, 302)
        Me.txtCheckLim.Name = "txtCheckLim"
        Me.txtCheckLim.Size = New System.Drawing.Size(300, 22)
        Me.txtCheckLim.TabIndex = 87
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(13, 305)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(71, 13)
        Me.Label16.TabIndex = 86
        Me.Label16.Text = "Credit Limit :"
        '
        'txtCredLimit
        '
        Me.txtCredLimit.Location = New System.Drawing.Point(97, 302)
        Me.txtCredLimit.Name = "txtCredLimit"
        Me.txtCredLimit.Size = New System.Drawing.Size(301, 22)
        Me.txtCredLimit.TabIndex = 85
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(418, 278)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(42, 13)
        Me.Label10.TabIndex = 84
        Me.Label10.Text = "Terms :"
        '
        'cboTerms
        '
        Me.cboTerms.FormattingEnabled = True
        Me.cboTerms.Location = New System.Drawing.Point(502, 275)
        Me.cboTerms.Name = "cboTerms"
        Me.cboTerms.Size = New System.Drawing.Size(300, 21)
        Me.cboTerms.TabIndex = 83
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(13, 278)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(68, 13)
        Me.Label6.TabIndex = 82
        Me.Label6.Text = "Order type :"
        '
        'btnAddAdd
        '
        Me.btnAddAdd.BackColor = System.Drawing.Color.DodgerBlue
        Me.btnAddAdd.FlatAppearance.BorderSize = 0
        Me.btnAddAdd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAddAdd.ForeColor = System.Drawing.Color.White
        Me.btnAddAdd.Location = New System.Drawing.Point(733, 420)
        Me.btnAddAdd.Name = "btnAddAdd"
        Me.btnAddAdd.Size = New System.Drawing.Size(69, 28)
        Me.btnAddAdd.TabIndex = 40
        Me.btnAddAdd.Text = "Save"
        Me.btnAddAdd.UseVisualStyleBackColor = False
        '
        'cboOrdType
        '
        Me.cboOrdType.FormattingEnabled = True
        Me.cboOrdType.Location = New System.Drawing.Point(97, 275)
        Me.cboOrdType.Name = "cboOrdType"
        Me.cboOrdType.Size = New System.Drawing.Size(300, 21)
        Me.cboOrdType.TabIndex = 81
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(13, 161)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(77, 13)
        Me.Label5.TabIndex = 80
        Me.Label5.Text = "Sales Person :"
        '
        'cboSalesPerson
        '
        Me.cboSalesPerson.FormattingEnabled = True
        Me.cboSalesPerson.Location = New System.Drawing.Point(97, 158)
        Me.cboSalesPerson.Name = "cboSalesPerson"
        Me.cboSalesPerson.Size = New System.Drawing.Size(300, 21)
        Me.cboSalesPerson.TabIndex = 79
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(13, 134)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(54, 13)
        Me.Label15.TabIndex = 78
        Me.Label15.Text = "Division :"
        '
        'cboDivision
        '
        Me.cboDivision.FormattingEnabled = True
        Me.cboDivision.Location = New System.Drawing.Point(97, 131)
        Me.cboDivision.Name = "cboDivision"
        Me.cboDivision.Size = New System.Drawing.Size(300, 21)
        Me.cboDivision.TabIndex = 77
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(418, 54)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(69, 13)
        Me.Label14.TabIndex = 76
        Me.Label14.Text = "PayerName :"
        '
        'cboPayerName
        '
        Me.cboPayerName.FormattingEnabled = True
        Me.cboPayerName.Location = New System.Drawing.Point(502, 50)
        Me.cboPayerName.Name = "cboPayerName"
        Me.cboPayerName.Size = New System.Drawing.Size(300, 21)
        Me.cboPayerName.TabIndex = 75
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(13, 53)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(48, 13)
        Me.Label13.TabIndex = 74
        Me.Label13.Text = "Owner :"
        '
        'txtOwner
        '
        Me.txtOwner.Location = New System.Drawing.Point(97, 49)
        Me.txtOwner.Name = "txtOwner"
        Me.txtOwner.Size = New System.Drawing.Size(301, 22)
        Me.txtOwner.TabIndex = 73
        '
        'txtTradename
        '
        Me.txtTradename.Location = New System.Drawing.Point(221, 22)
        Me.txtTradename.Name = "txtTradename"
        Me.txtTradename.Size = New System.Drawing.Size(517, 22)
        Me.txtTradename.TabIndex = 72
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(13, 361)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(56, 13)
        Me.Label9.TabIndex = 56
        Me.Label9.Text = "Remarks :"
        '
        'txtRemarks
        '
        Me.txtRemarks.Location = New System.Drawing.Point(97, 358)
        Me.txtRemarks.Multiline = True
        Me.txtRemarks.Name = "txtRemarks"
        Me.txtRemarks.Size = New System.Drawing.Size(705, 56)
        Me.txtRemarks.TabIndex = 54
        '
        'btnNewAdd
        '
        Me.btnNewAdd.BackColor = System.Drawing.Color.DodgerBlue
        Me.btnNewAdd.FlatAppearance.BorderSize = 0
        Me.btnNewAdd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNewAdd.ForeColor = System.Drawing.Color.White
        Me.btnNewAdd.Location = New System.Drawing.Point(744, 16)
        Me.btnNewAdd.Name = "btnNewAdd"
        Me.btnNewAdd.Size = New System.Drawing.Size(58, 28)
        Me.btnNewAdd.TabIndex = 52
        Me.btnNewAdd.Text = "New"
        Me.btnNewAdd.UseVisualStyleBackColor = False
        '
        'btnSearchAddress
        '
        Me.btnSearchAddress.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSearchAddress.BackColor = System.Drawing.Color.DodgerBlue
        Me.btnSearchAddress.FlatAppearance.BorderSize = 0
        Me.btnSearchAddress.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSearchAddress.ForeColor = System.Drawing.Color.White
        Me.btnSearchAddress.Location = New System.Drawing.Point(794, 469)
        Me.btnSearchAddress.Name = "btnSearchAddress"
        Me.btnSearchAddress.Size = New System.Drawing.Size(96, 28)
        Me.btnSearchAddress.TabIndex = 51
        Me.btnSearchAddress.Text = "Search"
        Me.btnSearchAddress.UseVisualStyleBackColor = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(13, 476)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(47, 13)
        Me.Label8.TabIndex = 50
        Me.Label8.Text = "Search :"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(13, 25)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(82, 13)
        Me.Label4.TabIndex = 63
        Me.Label4.Text = "Address code :"
        '
        'txtSearchBr
        '
        Me.txtSearchBr.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSearchBr.Location = New System.Drawing.Point(66, 473)
        Me.txtSearchBr.Name = "txtSearchBr"
        Me.txtSearchBr.Size = New System.Drawing.Size(722, 22)
        Me.txtSearchBr.TabIndex = 48
        '
        'dBR
        '
        Me.dBR.AllowUserToAddRows = False
        Me.dBR.AllowUserToDeleteRows = False
        Me.dBR.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.dBR.BackgroundColor = System.Drawing.Color.White
        Me.dBR.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dBR.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dBR.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Dtlcode, Me.AddName, Me.DtlName})
        Me.dBR.Location = New System.Drawing.Point(6, 501)
        Me.dBR.Name = "dBR"
        Me.dBR.ReadOnly = True
        Me.dBR.RowHeadersVisible = False
        Me.dBR.RowTemplate.Height = 24
        Me.dBR.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dBR.Size = New System.Drawing.Size(884, 171)
        Me.dBR.TabIndex = 39
        '
        'Dtlcode
        '
        Me.Dtlcode.HeaderText = "Code"
        Me.Dtlcode.Name = "Dtlcode"
        Me.Dtlcode.ReadOnly = True
        '
        'AddName
        '
        Me.AddName.HeaderText = "Address name"
        Me.AddName.Name = "AddName"
        Me.AddName.ReadOnly = True
        Me.AddName.Width = 200
        '
        'DtlName
        '
        Me.DtlName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DtlName.HeaderText = "Desc"
        Me.DtlName.Name = "DtlName"
        Me.DtlName.ReadOnly = True
        '
        'txtAddcode
        '
        Me.txtAddcode.Location = New System.Drawing.Point(97, 22)
        Me.txtAddcode.Name = "txtAddcode"
        Me.txtAddcode.ReadOnly = True
        Me.txtAddcode.Size = New System.Drawing.Size(121, 22)
        Me.txtAddcode.TabIndex = 60
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSave.BackColor = System.Drawing.Color.DodgerBlue
        Me.btnSave.FlatAppearance.BorderSize = 0
        Me.btnSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSave.ForeColor = System.Drawing.Color.White
        Me.btnSave.Location = New System.Drawing.Point(1161, 54)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(96, 31)
        Me.btnSave.TabIndex = 56
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = False
        '
        'txtCUSTNAME
        '
        Me.txtCUSTNAME.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCUSTNAME.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCUSTNAME.Location = New System.Drawing.Point(861, 59)
        Me.txtCUSTNAME.Name = "txtCUSTNAME"
        Me.txtCUSTNAME.Size = New System.Drawing.Size(260, 22)
        Me.txtCUSTNAME.TabIndex = 55
        '
        'txtCUSTID
        '
        Me.txtCUSTID.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCUSTID.Enabled = False
        Me.txtCUSTID.Location = New System.Drawing.Point(755, 59)
        Me.txtCUSTID.Name = "txtCUSTID"
        Me.txtCUSTID.Size = New System.Drawing.Size(100, 22)
        Me.txtCUSTID.TabIndex = 54
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(637, 62)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(92, 13)
        Me.Label2.TabIndex = 53
        Me.Label2.Text = "Customer Code :"
        '
        'btnNew
        '
        Me.btnNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNew.BackColor = System.Drawing.Color.DodgerBlue
        Me.btnNew.FlatAppearance.BorderSize = 0
        Me.btnNew.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNew.ForeColor = System.Drawing.Color.White
        Me.btnNew.Location = New System.Drawing.Point(1127, 55)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(28, 30)
        Me.btnNew.TabIndex = 59
        Me.btnNew.Text = "N"
        Me.btnNew.UseVisualStyleBackColor = False
        '
        'cboGroupCode
        '
        Me.cboGroupCode.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboGroupCode.FormattingEnabled = True
        Me.cboGroupCode.Location = New System.Drawing.Point(755, 87)
        Me.cboGroupCode.Name = "cboGroupCode"
        Me.cboGroupCode.Size = New System.Drawing.Size(265, 21)
        Me.cboGroupCode.TabIndex = 68
        '
        'Label11
        '
        Me.Label11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(637, 90)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(81, 13)
        Me.Label11.TabIndex = 69
        Me.Label11.Text = "Grand Father :"
        '
        'chkStat
        '
        Me.chkStat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkStat.AutoSize = True
        Me.chkStat.Checked = True
        Me.chkStat.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkStat.Location = New System.Drawing.Point(1079, 92)
        Me.chkStat.Name = "chkStat"
        Me.chkStat.Size = New System.Drawing.Size(15, 14)
        Me.chkStat.TabIndex = 71
        Me.chkStat.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(1031, 90)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(45, 13)
        Me.Label3.TabIndex = 70
        Me.Label3.Text = "Status :"
        '
        'frmCustomerMaintenance
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1548, 798)
        Me.Controls.Add(Me.chkStat)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.txtCUSTNAME)
        Me.Controls.Add(Me.txtCUSTID)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btnNew)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.cboGroupCode)
        Me.Controls.Add(Me.Label11)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmCustomerMaintenance"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Customer Maintenance"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.d, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.dBR, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents btnSelect As System.Windows.Forms.Button
    Friend WithEvents txtSearch As System.Windows.Forms.TextBox
    Friend WithEvents d As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btnNewAdd As System.Windows.Forms.Button
    Friend WithEvents btnSearchAddress As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents btnAddAdd As System.Windows.Forms.Button
    Friend WithEvents txtSearchBr As System.Windows.Forms.TextBox
    Friend WithEvents dBR As System.Windows.Forms.DataGridView
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtAddcode As System.Windows.Forms.TextBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents txtCUSTNAME As System.Windows.Forms.TextBox
    Friend WithEvents txtCUSTID As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnNew As System.Windows.Forms.Button
    Friend WithEvents cboGroupCode As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Code As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Desc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents chkStat As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtTradename As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtRemarks As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cboSalesPerson As System.Windows.Forms.ComboBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents cboDivision As System.Windows.Forms.ComboBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents cboPayerName As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtOwner As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txtSL As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txtReqSL As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtCheckLim As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtCredLimit As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents cboTerms As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cboOrdType As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtAddrss As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txtEmail As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents txtPosName As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents txttelNo As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents txtMobile As System.Windows.Forms.TextBox
    Friend WithEvents chkAddStat As System.Windows.Forms.CheckBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Dtlcode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AddName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DtlName As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
End Namespace
