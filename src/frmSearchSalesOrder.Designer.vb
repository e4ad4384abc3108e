Namespace InventorySystem
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSearchSalesOrder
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
        Me.d = New System.Windows.Forms.DataGridView()
        Me.SONO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Customer = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DateEncoded = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Encoder = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Warehouse = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtcustomer = New System.Windows.Forms.TextBox()
        Me.sdate = New System.Windows.Forms.DateTimePicker()
        Me.edate = New System.Windows.Forms.DateTimePicker()
        Me.btnFind = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtEncoder = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        CType(Me.d, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'd
        '
        Me.d.AllowUserToAddRows = False
        Me.d.AllowUserToDeleteRows = False
        Me.d.AllowUserToResizeColumns = False
        Me.d.AllowUserToResizeRows = False
        Me.d.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.d.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.d.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SONO, Me.Customer, Me.DateEncoded, Me.Encoder, Me.Warehouse})
        Me.d.Location = New System.Drawing.Point(12, 85)
        Me.d.Name = "d"
        Me.d.ReadOnly = True
        Me.d.RowHeadersVisible = False
        Me.d.Size = New System.Drawing.Size(652, 269)
        Me.d.TabIndex = 0
        '
        'SONO
        '
        Me.SONO.HeaderText = "SONo"
        Me.SONO.Name = "SONO"
        Me.SONO.ReadOnly = True
        Me.SONO.Width = 70
        '
        'Customer
        '
        Me.Customer.HeaderText = "Customer"
        Me.Customer.Name = "Customer"
        Me.Customer.ReadOnly = True
        Me.Customer.Width = 180
        '
        'DateEncoded
        '
        Me.DateEncoded.HeaderText = "DateEncoded"
        Me.DateEncoded.Name = "DateEncoded"
        Me.DateEncoded.ReadOnly = True
        '
        'Encoder
        '
        Me.Encoder.HeaderText = "Encoder"
        Me.Encoder.Name = "Encoder"
        Me.Encoder.ReadOnly = True
        Me.Encoder.Width = 180
        '
        'Warehouse
        '
        Me.Warehouse.HeaderText = "Warehouse"
        Me.Warehouse.Name = "Warehouse"
        Me.Warehouse.ReadOnly = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(19, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(54, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Customer:"
        '
        'txtcustomer
        '
        Me.txtcustomer.Location = New System.Drawing.Point(83, 9)
        Me.txtcustomer.Name = "txtcustomer"
        Me.txtcustomer.Size = New System.Drawing.Size(223, 20)
        Me.txtcustomer.TabIndex = 3
        '
        'sdate
        '
        Me.sdate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.sdate.Location = New System.Drawing.Point(397, 12)
        Me.sdate.Name = "sdate"
        Me.sdate.Size = New System.Drawing.Size(83, 20)
        Me.sdate.TabIndex = 4
        '
        'edate
        '
        Me.edate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.edate.Location = New System.Drawing.Point(486, 12)
        Me.edate.Name = "edate"
        Me.edate.Size = New System.Drawing.Size(83, 20)
        Me.edate.TabIndex = 5
        '
        'btnFind
        '
        Me.btnFind.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnFind.Location = New System.Drawing.Point(589, 10)
        Me.btnFind.Name = "btnFind"
        Me.btnFind.Size = New System.Drawing.Size(75, 23)
        Me.btnFind.TabIndex = 6
        Me.btnFind.Text = "Find"
        Me.btnFind.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(313, 15)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(78, 13)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Date encoded:"
        '
        'txtEncoder
        '
        Me.txtEncoder.Location = New System.Drawing.Point(83, 40)
        Me.txtEncoder.Name = "txtEncoder"
        Me.txtEncoder.Size = New System.Drawing.Size(223, 20)
        Me.txtEncoder.TabIndex = 10
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(19, 43)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(50, 13)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "Encoder:"
        '
        'frmSearchSalesOrder
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(676, 366)
        Me.Controls.Add(Me.txtEncoder)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btnFind)
        Me.Controls.Add(Me.edate)
        Me.Controls.Add(Me.sdate)
        Me.Controls.Add(Me.txtcustomer)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.d)
        Me.Name = "frmSearchSalesOrder"
        Me.Text = "frmSearchSalesOrder"
        CType(Me.d, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents d As System.Windows.Forms.DataGridView
    Friend WithEvents SONO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Customer As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DateEncoded As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Encoder As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Warehouse As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtcustomer As System.Windows.Forms.TextBox
    Friend WithEvents sdate As System.Windows.Forms.DateTimePicker
    Friend WithEvents edate As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnFind As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtEncoder As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
End Class
End Namespace
