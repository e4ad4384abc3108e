Namespace InventorySystem
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReceivingReport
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.cboBrand = New System.Windows.Forms.ComboBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.txtSkuCode = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtQty1 = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtItemCode1 = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtItemName1 = New System.Windows.Forms.TextBox
        Me.btnPost = New System.Windows.Forms.Button
        Me.d1 = New System.Windows.Forms.DataGridView
        Me.cboDeliver = New System.Windows.Forms.ComboBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Ln1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Itemcode = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.itemname = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.skuCode = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.U_qty = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uPrice = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tPrice = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.remarks = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GroupBox2.SuspendLayout()
        CType(Me.d1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cboBrand)
        Me.GroupBox2.Controls.Add(Me.Label30)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.txtSkuCode)
        Me.GroupBox2.Controls.Add(Me.Label17)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.txtQty1)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.txtItemCode1)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.txtItemName1)
        Me.GroupBox2.Controls.Add(Me.btnPost)
        Me.GroupBox2.Controls.Add(Me.d1)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 56)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(1384, 580)
        Me.GroupBox2.TabIndex = 128
        Me.GroupBox2.TabStop = False
        '
        'cboBrand
        '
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
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.WindowFrame
        Me.Label13.Location = New System.Drawing.Point(982, 21)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(60, 13)
        Me.Label13.TabIndex = 147
        Me.Label13.Text = "SKU CODE"
        '
        'txtSkuCode
        '
        Me.txtSkuCode.BackColor = System.Drawing.Color.White
        Me.txtSkuCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSkuCode.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSkuCode.ForeColor = System.Drawing.Color.Black
        Me.txtSkuCode.Location = New System.Drawing.Point(985, 37)
        Me.txtSkuCode.Margin = New System.Windows.Forms.Padding(4)
        Me.txtSkuCode.Name = "txtSkuCode"
        Me.txtSkuCode.Size = New System.Drawing.Size(263, 23)
        Me.txtSkuCode.TabIndex = 146
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Maroon
        Me.Label17.Location = New System.Drawing.Point(517, 21)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(106, 13)
        Me.Label17.TabIndex = 141
        Me.Label17.Text = "(F5 TO VIEW ITEMS)"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.WindowFrame
        Me.Label15.Location = New System.Drawing.Point(1253, 21)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(50, 13)
        Me.Label15.TabIndex = 136
        Me.Label15.Text = "REC QTY"
        '
        'txtQty1
        '
        Me.txtQty1.BackColor = System.Drawing.Color.White
        Me.txtQty1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtQty1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQty1.ForeColor = System.Drawing.Color.Black
        Me.txtQty1.Location = New System.Drawing.Point(1252, 37)
        Me.txtQty1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtQty1.Name = "txtQty1"
        Me.txtQty1.Size = New System.Drawing.Size(122, 23)
        Me.txtQty1.TabIndex = 135
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.WindowFrame
        Me.Label9.Location = New System.Drawing.Point(209, 21)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(64, 13)
        Me.Label9.TabIndex = 130
        Me.Label9.Text = "ITEM CODE"
        '
        'txtItemCode1
        '
        Me.txtItemCode1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtItemCode1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtItemCode1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtItemCode1.ForeColor = System.Drawing.Color.Black
        Me.txtItemCode1.Location = New System.Drawing.Point(212, 37)
        Me.txtItemCode1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtItemCode1.Name = "txtItemCode1"
        Me.txtItemCode1.Size = New System.Drawing.Size(198, 23)
        Me.txtItemCode1.TabIndex = 129
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.WindowFrame
        Me.Label12.Location = New System.Drawing.Point(411, 21)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(103, 13)
        Me.Label12.TabIndex = 128
        Me.Label12.Text = "ITEM DESCRIPTION"
        '
        'txtItemName1
        '
        Me.txtItemName1.BackColor = System.Drawing.Color.White
        Me.txtItemName1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtItemName1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtItemName1.ForeColor = System.Drawing.Color.Black
        Me.txtItemName1.Location = New System.Drawing.Point(414, 37)
        Me.txtItemName1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtItemName1.Name = "txtItemName1"
        Me.txtItemName1.Size = New System.Drawing.Size(567, 23)
        Me.txtItemName1.TabIndex = 127
        '
        'btnPost
        '
        Me.btnPost.BackColor = System.Drawing.Color.FromArgb(CType(CType(53, Byte), Integer), CType(CType(152, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.btnPost.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPost.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPost.ForeColor = System.Drawing.Color.Transparent
        Me.btnPost.Location = New System.Drawing.Point(10, 527)
        Me.btnPost.Name = "btnPost"
        Me.btnPost.Size = New System.Drawing.Size(124, 41)
        Me.btnPost.TabIndex = 126
        Me.btnPost.Text = "RECEIVE"
        Me.btnPost.UseVisualStyleBackColor = False
        '
        'd1
        '
        Me.d1.AllowUserToAddRows = False
        Me.d1.AllowUserToDeleteRows = False
        Me.d1.AllowUserToOrderColumns = True
        Me.d1.AllowUserToResizeRows = False
        Me.d1.BackgroundColor = System.Drawing.SystemColors.ButtonFace
        Me.d1.ColumnHeadersHeight = 30
        Me.d1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.d1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Ln1, Me.Itemcode, Me.itemname, Me.skuCode, Me.U_qty, Me.uPrice, Me.tPrice, Me.remarks})
        Me.d1.Location = New System.Drawing.Point(10, 67)
        Me.d1.Margin = New System.Windows.Forms.Padding(4)
        Me.d1.Name = "d1"
        Me.d1.RowHeadersVisible = False
        Me.d1.Size = New System.Drawing.Size(1364, 451)
        Me.d1.TabIndex = 125
        '
        'cboDeliver
        '
        Me.cboDeliver.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDeliver.ForeColor = System.Drawing.Color.Black
        Me.cboDeliver.FormattingEnabled = True
        Me.cboDeliver.Items.AddRange(New Object() {"WEST AVE WAREHOUSE", "CUBAO WAREHOUSE", "OTHER WAREHOUSE"})
        Me.cboDeliver.Location = New System.Drawing.Point(22, 26)
        Me.cboDeliver.Name = "cboDeliver"
        Me.cboDeliver.Size = New System.Drawing.Size(211, 24)
        Me.cboDeliver.TabIndex = 135
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.WindowFrame
        Me.Label10.Location = New System.Drawing.Point(19, 10)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(38, 13)
        Me.Label10.TabIndex = 134
        Me.Label10.Text = "FROM"
        '
        'ComboBox1
        '
        Me.ComboBox1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox1.ForeColor = System.Drawing.Color.Black
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"WEST AVE WAREHOUSE", "CUBAO WAREHOUSE", "OTHER WAREHOUSE"})
        Me.ComboBox1.Location = New System.Drawing.Point(239, 26)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(211, 24)
        Me.ComboBox1.TabIndex = 137
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.WindowFrame
        Me.Label1.Location = New System.Drawing.Point(236, 10)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(21, 13)
        Me.Label1.TabIndex = 136
        Me.Label1.Text = "TO"
        '
        'Ln1
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Ln1.DefaultCellStyle = DataGridViewCellStyle1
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
        Me.U_qty.HeaderText = "REC QTY"
        Me.U_qty.Name = "U_qty"
        Me.U_qty.ReadOnly = True
        Me.U_qty.Width = 80
        '
        'uPrice
        '
        Me.uPrice.HeaderText = "SRP"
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
        'frmReceivingReport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1408, 648)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cboDeliver)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.GroupBox2)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MaximizeBox = False
        Me.Name = "frmReceivingReport"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "RECEIVING REPORT"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.d1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents cboBrand As System.Windows.Forms.ComboBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtSkuCode As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtQty1 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtItemCode1 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtItemName1 As System.Windows.Forms.TextBox
    Friend WithEvents btnPost As System.Windows.Forms.Button
    Friend WithEvents d1 As System.Windows.Forms.DataGridView
    Friend WithEvents cboDeliver As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Ln1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Itemcode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents itemname As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents skuCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents U_qty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uPrice As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tPrice As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents remarks As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
End Namespace
