Namespace InventorySystem
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmVendorMaintenance
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVendorMaintenance))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtVenName = New System.Windows.Forms.TextBox()
        Me.chkByVencode = New System.Windows.Forms.CheckBox()
        Me.btnLoad = New System.Windows.Forms.Button()
        Me.txtSearch = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.lblResultsFound = New System.Windows.Forms.Label()
        Me.d2 = New System.Windows.Forms.DataGridView()
        Me.VendorCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VendorName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Status = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtVenCode = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnNew = New System.Windows.Forms.Button()
        Me.btnAddAddrss = New System.Windows.Forms.Button()
        Me.dDet = New System.Windows.Forms.DataGridView()
        Me.chkStat = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.pbminimize = New System.Windows.Forms.PictureBox()
        Me.pbclose = New System.Windows.Forms.PictureBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Docentry = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Addrss = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cboContPerson = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.ContN = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cboBrand = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.Email = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnDelete = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.GroupBox2.SuspendLayout()
        CType(Me.d2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.dDet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbminimize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbclose, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(53, Byte), Integer), CType(CType(152, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.btnSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSave.ForeColor = System.Drawing.Color.Transparent
        Me.btnSave.Location = New System.Drawing.Point(8, 253)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(90, 27)
        Me.btnSave.TabIndex = 56
        Me.btnSave.Text = "SAVE"
        Me.btnSave.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(210, 28)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(89, 17)
        Me.Label3.TabIndex = 42
        Me.Label3.Text = "Vendor Name"
        '
        'txtVenName
        '
        Me.txtVenName.BackColor = System.Drawing.Color.White
        Me.txtVenName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtVenName.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVenName.ForeColor = System.Drawing.Color.Gray
        Me.txtVenName.Location = New System.Drawing.Point(212, 48)
        Me.txtVenName.Margin = New System.Windows.Forms.Padding(4)
        Me.txtVenName.Name = "txtVenName"
        Me.txtVenName.Size = New System.Drawing.Size(527, 27)
        Me.txtVenName.TabIndex = 41
        Me.txtVenName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'chkByVencode
        '
        Me.chkByVencode.AutoSize = True
        Me.chkByVencode.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkByVencode.Location = New System.Drawing.Point(541, 51)
        Me.chkByVencode.Name = "chkByVencode"
        Me.chkByVencode.Size = New System.Drawing.Size(122, 21)
        Me.chkByVencode.TabIndex = 58
        Me.chkByVencode.Text = "by Vendor Code"
        Me.chkByVencode.UseVisualStyleBackColor = True
        '
        'btnLoad
        '
        Me.btnLoad.BackColor = System.Drawing.Color.FromArgb(CType(CType(53, Byte), Integer), CType(CType(152, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.btnLoad.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLoad.ForeColor = System.Drawing.Color.Transparent
        Me.btnLoad.Location = New System.Drawing.Point(665, 48)
        Me.btnLoad.Name = "btnLoad"
        Me.btnLoad.Size = New System.Drawing.Size(90, 27)
        Me.btnLoad.TabIndex = 57
        Me.btnLoad.Text = "LOAD"
        Me.btnLoad.UseVisualStyleBackColor = False
        '
        'txtSearch
        '
        Me.txtSearch.BackColor = System.Drawing.Color.White
        Me.txtSearch.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSearch.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSearch.ForeColor = System.Drawing.Color.Gray
        Me.txtSearch.Location = New System.Drawing.Point(8, 48)
        Me.txtSearch.Margin = New System.Windows.Forms.Padding(4)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(527, 27)
        Me.txtSearch.TabIndex = 43
        Me.txtSearch.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(5, 28)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(85, 17)
        Me.Label15.TabIndex = 40
        Me.Label15.Text = "Vendor Code"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.lblResultsFound)
        Me.GroupBox2.Controls.Add(Me.d2)
        Me.GroupBox2.Controls.Add(Me.chkByVencode)
        Me.GroupBox2.Controls.Add(Me.btnLoad)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.txtSearch)
        Me.GroupBox2.Location = New System.Drawing.Point(13, 364)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Size = New System.Drawing.Size(1353, 395)
        Me.GroupBox2.TabIndex = 18
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "VIEW USER"
        '
        'lblResultsFound
        '
        Me.lblResultsFound.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblResultsFound.AutoSize = True
        Me.lblResultsFound.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResultsFound.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblResultsFound.Location = New System.Drawing.Point(6, 372)
        Me.lblResultsFound.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblResultsFound.Name = "lblResultsFound"
        Me.lblResultsFound.Size = New System.Drawing.Size(0, 21)
        Me.lblResultsFound.TabIndex = 148
        '
        'd2
        '
        Me.d2.AllowUserToAddRows = False
        Me.d2.AllowUserToDeleteRows = False
        Me.d2.AllowUserToOrderColumns = True
        Me.d2.AllowUserToResizeRows = False
        Me.d2.BackgroundColor = System.Drawing.SystemColors.ButtonFace
        Me.d2.ColumnHeadersHeight = 30
        Me.d2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.VendorCode, Me.VendorName, Me.Status})
        Me.d2.Location = New System.Drawing.Point(8, 83)
        Me.d2.Margin = New System.Windows.Forms.Padding(4)
        Me.d2.Name = "d2"
        Me.d2.ReadOnly = True
        Me.d2.RowHeadersVisible = False
        Me.d2.Size = New System.Drawing.Size(1337, 285)
        Me.d2.TabIndex = 147
        '
        'VendorCode
        '
        Me.VendorCode.HeaderText = "Vendor Code"
        Me.VendorCode.Name = "VendorCode"
        Me.VendorCode.ReadOnly = True
        '
        'VendorName
        '
        Me.VendorName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.VendorName.HeaderText = "Vendor Name"
        Me.VendorName.Name = "VendorName"
        Me.VendorName.ReadOnly = True
        '
        'Status
        '
        Me.Status.HeaderText = "Status"
        Me.Status.Name = "Status"
        Me.Status.ReadOnly = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(6, 28)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(121, 17)
        Me.Label6.TabIndex = 44
        Me.Label6.Text = "Vendor Information"
        '
        'txtVenCode
        '
        Me.txtVenCode.BackColor = System.Drawing.Color.White
        Me.txtVenCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtVenCode.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVenCode.ForeColor = System.Drawing.Color.Gray
        Me.txtVenCode.Location = New System.Drawing.Point(7, 48)
        Me.txtVenCode.Margin = New System.Windows.Forms.Padding(4)
        Me.txtVenCode.Name = "txtVenCode"
        Me.txtVenCode.ReadOnly = True
        Me.txtVenCode.Size = New System.Drawing.Size(197, 27)
        Me.txtVenCode.TabIndex = 39
        Me.txtVenCode.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnNew)
        Me.GroupBox1.Controls.Add(Me.btnAddAddrss)
        Me.GroupBox1.Controls.Add(Me.dDet)
        Me.GroupBox1.Controls.Add(Me.chkStat)
        Me.GroupBox1.Controls.Add(Me.btnSave)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtVenName)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.txtVenCode)
        Me.GroupBox1.Location = New System.Drawing.Point(13, 69)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Size = New System.Drawing.Size(1353, 287)
        Me.GroupBox1.TabIndex = 17
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "ADD VENDOR"
        '
        'btnNew
        '
        Me.btnNew.BackColor = System.Drawing.Color.FromArgb(CType(CType(53, Byte), Integer), CType(CType(152, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.btnNew.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNew.ForeColor = System.Drawing.Color.Transparent
        Me.btnNew.Location = New System.Drawing.Point(810, 49)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(64, 27)
        Me.btnNew.TabIndex = 150
        Me.btnNew.Text = "New"
        Me.btnNew.UseVisualStyleBackColor = False
        '
        'btnAddAddrss
        '
        Me.btnAddAddrss.BackColor = System.Drawing.Color.FromArgb(CType(CType(53, Byte), Integer), CType(CType(152, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.btnAddAddrss.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAddAddrss.ForeColor = System.Drawing.Color.Transparent
        Me.btnAddAddrss.Location = New System.Drawing.Point(1213, 49)
        Me.btnAddAddrss.Name = "btnAddAddrss"
        Me.btnAddAddrss.Size = New System.Drawing.Size(132, 27)
        Me.btnAddAddrss.TabIndex = 149
        Me.btnAddAddrss.Text = "&Add Address"
        Me.btnAddAddrss.UseVisualStyleBackColor = False
        '
        'dDet
        '
        Me.dDet.AllowUserToAddRows = False
        Me.dDet.AllowUserToDeleteRows = False
        Me.dDet.AllowUserToOrderColumns = True
        Me.dDet.AllowUserToResizeRows = False
        Me.dDet.BackgroundColor = System.Drawing.SystemColors.ButtonFace
        Me.dDet.ColumnHeadersHeight = 30
        Me.dDet.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Docentry, Me.Addrss, Me.cboContPerson, Me.ContN, Me.cboBrand, Me.Email, Me.btnDelete})
        Me.dDet.Location = New System.Drawing.Point(7, 83)
        Me.dDet.Margin = New System.Windows.Forms.Padding(4)
        Me.dDet.Name = "dDet"
        Me.dDet.RowHeadersVisible = False
        Me.dDet.Size = New System.Drawing.Size(1338, 163)
        Me.dDet.TabIndex = 148
        '
        'chkStat
        '
        Me.chkStat.AutoSize = True
        Me.chkStat.Location = New System.Drawing.Point(746, 53)
        Me.chkStat.Name = "chkStat"
        Me.chkStat.Size = New System.Drawing.Size(58, 17)
        Me.chkStat.TabIndex = 57
        Me.chkStat.Text = "Status"
        Me.chkStat.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(53, Byte), Integer), CType(CType(152, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(11, 7)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(131, 32)
        Me.Label1.TabIndex = 18
        Me.Label1.Text = "VENDOR"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(135, 7)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(215, 32)
        Me.Label2.TabIndex = 19
        Me.Label2.Text = "MAINTENANCE"
        '
        'pbminimize
        '
        Me.pbminimize.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbminimize.BackgroundImage = CType(resources.GetObject("pbminimize.BackgroundImage"), System.Drawing.Image)
        Me.pbminimize.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pbminimize.Location = New System.Drawing.Point(1293, 13)
        Me.pbminimize.Margin = New System.Windows.Forms.Padding(4)
        Me.pbminimize.Name = "pbminimize"
        Me.pbminimize.Size = New System.Drawing.Size(29, 26)
        Me.pbminimize.TabIndex = 17
        Me.pbminimize.TabStop = False
        '
        'pbclose
        '
        Me.pbclose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbclose.BackgroundImage = CType(resources.GetObject("pbclose.BackgroundImage"), System.Drawing.Image)
        Me.pbclose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pbclose.Location = New System.Drawing.Point(1323, 15)
        Me.pbclose.Margin = New System.Windows.Forms.Padding(4)
        Me.pbclose.Name = "pbclose"
        Me.pbclose.Size = New System.Drawing.Size(26, 24)
        Me.pbclose.TabIndex = 16
        Me.pbclose.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Black
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.pbminimize)
        Me.Panel1.Controls.Add(Me.pbclose)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(6)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1364, 50)
        Me.Panel1.TabIndex = 16
        '
        'Docentry
        '
        Me.Docentry.HeaderText = "Docentry"
        Me.Docentry.Name = "Docentry"
        Me.Docentry.Visible = False
        '
        'Addrss
        '
        Me.Addrss.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Addrss.HeaderText = "Address"
        Me.Addrss.MaxInputLength = 200
        Me.Addrss.Name = "Addrss"
        '
        'cboContPerson
        '
        Me.cboContPerson.DisplayStyle = System.Windows.Forms.DataGridViewComboBoxDisplayStyle.ComboBox
        Me.cboContPerson.DisplayStyleForCurrentCellOnly = True
        Me.cboContPerson.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboContPerson.HeaderText = "Contact Person"
        Me.cboContPerson.Name = "cboContPerson"
        Me.cboContPerson.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.cboContPerson.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.cboContPerson.Width = 300
        '
        'ContN
        '
        Me.ContN.HeaderText = "Contact Number "
        Me.ContN.MaxInputLength = 200
        Me.ContN.Name = "ContN"
        Me.ContN.Width = 300
        '
        'cboBrand
        '
        Me.cboBrand.DisplayStyle = System.Windows.Forms.DataGridViewComboBoxDisplayStyle.ComboBox
        Me.cboBrand.DisplayStyleForCurrentCellOnly = True
        Me.cboBrand.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboBrand.HeaderText = "BRAND"
        Me.cboBrand.Name = "cboBrand"
        Me.cboBrand.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.cboBrand.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'Email
        '
        Me.Email.HeaderText = "Email"
        Me.Email.MaxInputLength = 200
        Me.Email.Name = "Email"
        Me.Email.Width = 200
        '
        'btnDelete
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Firebrick
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.White
        Me.btnDelete.DefaultCellStyle = DataGridViewCellStyle1
        Me.btnDelete.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDelete.HeaderText = "Delete"
        Me.btnDelete.Name = "btnDelete"
        '
        'frmVendorMaintenance
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1364, 749)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmVendorMaintenance"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmVendorMaintenance"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.d2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.dDet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbminimize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbclose, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtVenName As System.Windows.Forms.TextBox
    Friend WithEvents chkByVencode As System.Windows.Forms.CheckBox
    Friend WithEvents btnLoad As System.Windows.Forms.Button
    Friend WithEvents txtSearch As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents d2 As System.Windows.Forms.DataGridView
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtVenCode As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents pbminimize As System.Windows.Forms.PictureBox
    Friend WithEvents pbclose As System.Windows.Forms.PictureBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents dDet As System.Windows.Forms.DataGridView
    Friend WithEvents chkStat As System.Windows.Forms.CheckBox
    Friend WithEvents btnAddAddrss As System.Windows.Forms.Button
    Friend WithEvents btnNew As System.Windows.Forms.Button
    Friend WithEvents lblResultsFound As System.Windows.Forms.Label
    Friend WithEvents VendorCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VendorName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Status As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Docentry As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Addrss As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cboContPerson As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents ContN As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cboBrand As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents Email As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnDelete As System.Windows.Forms.DataGridViewButtonColumn
End Class
End Namespace
