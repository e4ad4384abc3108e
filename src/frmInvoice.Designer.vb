Namespace InventorySystem
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInvoice
    Inherits System.Windows.Forms.Form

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.txtPoNumber = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtVenName = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtStatus = New System.Windows.Forms.TextBox
        Me.btnPost = New System.Windows.Forms.Button
        Me.btnClear = New System.Windows.Forms.Button
        Me.d1 = New System.Windows.Forms.DataGridView
        Me.Ln1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.lineNum = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Itemcode = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.itemname = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.skuCode = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.U_qty = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.openQty = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.recQty = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GroupBox2.SuspendLayout()
        CType(Me.d1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.txtPoNumber)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.txtVenName)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.txtStatus)
        Me.GroupBox2.Controls.Add(Me.btnPost)
        Me.GroupBox2.Controls.Add(Me.btnClear)
        Me.GroupBox2.Controls.Add(Me.d1)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(1084, 560)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.WindowFrame
        Me.Label1.Location = New System.Drawing.Point(7, 20)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(66, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "PO NUMBER"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Maroon
        Me.Label14.Location = New System.Drawing.Point(76, 20)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(131, 13)
        Me.Label14.TabIndex = 2
        Me.Label14.Text = "(F5 TO VIEW LIST OF PO)"
        '
        'txtPoNumber
        '
        Me.txtPoNumber.BackColor = System.Drawing.Color.White
        Me.txtPoNumber.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPoNumber.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPoNumber.ForeColor = System.Drawing.Color.Black
        Me.txtPoNumber.Location = New System.Drawing.Point(10, 37)
        Me.txtPoNumber.Margin = New System.Windows.Forms.Padding(4)
        Me.txtPoNumber.Name = "txtPoNumber"
        Me.txtPoNumber.ReadOnly = True
        Me.txtPoNumber.Size = New System.Drawing.Size(198, 23)
        Me.txtPoNumber.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.WindowFrame
        Me.Label2.Location = New System.Drawing.Point(211, 20)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "VENDOR NAME"
        '
        'txtVenName
        '
        Me.txtVenName.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtVenName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtVenName.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVenName.ForeColor = System.Drawing.Color.Black
        Me.txtVenName.Location = New System.Drawing.Point(214, 37)
        Me.txtVenName.Margin = New System.Windows.Forms.Padding(4)
        Me.txtVenName.Name = "txtVenName"
        Me.txtVenName.ReadOnly = True
        Me.txtVenName.Size = New System.Drawing.Size(560, 23)
        Me.txtVenName.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.WindowFrame
        Me.Label3.Location = New System.Drawing.Point(777, 20)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(44, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "STATUS"
        '
        'txtStatus
        '
        Me.txtStatus.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtStatus.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStatus.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStatus.ForeColor = System.Drawing.Color.Black
        Me.txtStatus.Location = New System.Drawing.Point(780, 37)
        Me.txtStatus.Margin = New System.Windows.Forms.Padding(4)
        Me.txtStatus.Name = "txtStatus"
        Me.txtStatus.ReadOnly = True
        Me.txtStatus.Size = New System.Drawing.Size(294, 23)
        Me.txtStatus.TabIndex = 7
        '
        'd1
        '
        Me.d1.AllowUserToAddRows = False
        Me.d1.AllowUserToDeleteRows = False
        Me.d1.AllowUserToResizeRows = False
        Me.d1.BackgroundColor = System.Drawing.SystemColors.ButtonFace
        Me.d1.ColumnHeadersHeight = 30
        Me.d1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.d1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Ln1, Me.lineNum, Me.Itemcode, Me.itemname, Me.skuCode, Me.U_qty, Me.openQty, Me.recQty})
        Me.d1.Location = New System.Drawing.Point(10, 67)
        Me.d1.Margin = New System.Windows.Forms.Padding(4)
        Me.d1.Name = "d1"
        Me.d1.RowHeadersVisible = False
        Me.d1.Size = New System.Drawing.Size(1064, 431)
        Me.d1.TabIndex = 8
        '
        'Ln1
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Ln1.DefaultCellStyle = DataGridViewCellStyle1
        Me.Ln1.HeaderText = "#"
        Me.Ln1.Name = "Ln1"
        Me.Ln1.ReadOnly = True
        Me.Ln1.Width = 60
        '
        'lineNum
        '
        Me.lineNum.HeaderText = "lineNum"
        Me.lineNum.Name = "lineNum"
        Me.lineNum.ReadOnly = True
        Me.lineNum.Visible = False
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
        Me.skuCode.ReadOnly = True
        Me.skuCode.Width = 160
        '
        'U_qty
        '
        Me.U_qty.HeaderText = "PO QTY"
        Me.U_qty.Name = "U_qty"
        Me.U_qty.ReadOnly = True
        Me.U_qty.Width = 110
        '
        'openQty
        '
        Me.openQty.HeaderText = "OPEN QTY"
        Me.openQty.Name = "openQty"
        Me.openQty.ReadOnly = True
        Me.openQty.Width = 110
        '
        'recQty
        '
        Me.recQty.HeaderText = "REC QTY"
        Me.recQty.Name = "recQty"
        Me.recQty.Width = 110
        '
        'btnPost
        '
        Me.btnPost.BackColor = System.Drawing.Color.FromArgb(CType(CType(53, Byte), Integer), CType(CType(152, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.btnPost.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPost.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPost.ForeColor = System.Drawing.Color.White
        Me.btnPost.Location = New System.Drawing.Point(10, 507)
        Me.btnPost.Name = "btnPost"
        Me.btnPost.Size = New System.Drawing.Size(124, 41)
        Me.btnPost.TabIndex = 9
        Me.btnPost.Text = "RECEIVE"
        Me.btnPost.UseVisualStyleBackColor = False
        '
        'btnClear
        '
        Me.btnClear.BackColor = System.Drawing.Color.Silver
        Me.btnClear.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClear.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClear.ForeColor = System.Drawing.Color.Black
        Me.btnClear.Location = New System.Drawing.Point(140, 507)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(103, 41)
        Me.btnClear.TabIndex = 10
        Me.btnClear.Text = "CLEAR"
        Me.btnClear.UseVisualStyleBackColor = False
        '
        'frmInvoice
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1108, 584)
        Me.Controls.Add(Me.GroupBox2)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MaximizeBox = False
        Me.Name = "frmInvoice"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "RECEIVE PURCHASE ORDER"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.d1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtPoNumber As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtVenName As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtStatus As System.Windows.Forms.TextBox
    Friend WithEvents btnPost As System.Windows.Forms.Button
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents d1 As System.Windows.Forms.DataGridView
    Friend WithEvents Ln1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lineNum As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Itemcode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents itemname As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents skuCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents U_qty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents openQty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents recQty As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
End Namespace
