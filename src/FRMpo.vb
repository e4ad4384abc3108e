' Declares, as a designer-generated partial form class, the controls the form holds: text boxes,
' combo boxes, labels, two buttons and two sets of eight grid columns each. Each control field is
' WithEvents, so a method in the class can bind to its events with a Handles clause, and assigning
' a new control to the field moves that binding to the new control. The Imports bring ADO.NET SQL
' Server types and Crystal Reports engine types into scope in this file.
Imports System.Data.SqlClient
Imports System.Object
Imports System.Data
Imports CrystalDecisions.CrystalReports.Engine
Namespace InventorySystem
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FRMpo
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend access lets any code in the same assembly reach these controls directly, not only the
    ''' form itself.
    ''' </summary>
    Friend WithEvents txtVenCode1 As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtSkuCode As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents cboBrand As System.Windows.Forms.ComboBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents txtEncodedDate As System.Windows.Forms.TextBox
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnDuplicate As System.Windows.Forms.Button
    Friend WithEvents cboPrepBy As System.Windows.Forms.ComboBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents txtNotedBy1 As System.Windows.Forms.TextBox
    Friend WithEvents cboNotedBy1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtNotedBy As System.Windows.Forms.TextBox
    Friend WithEvents cboNotedBy As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtPrepBy As System.Windows.Forms.TextBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents txtApprovedBy As System.Windows.Forms.TextBox
    Friend WithEvents cboApprovedBy As System.Windows.Forms.ComboBox
    Friend WithEvents cboStockClass As System.Windows.Forms.ComboBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    ''' <summary>
    ''' The eight columns from Ln1 to remarks and the eight from ln2 to remarks2 pair up by
    ''' position, with Ln1 matching ln2 and remarks matching remarks2, so keep that pairing in mind
    ''' when adding, removing or reordering columns in either set.
    ''' </summary>
    Friend WithEvents Ln1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Itemcode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents itemname As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents skuCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents U_qty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uPrice As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tPrice As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents remarks As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ln2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents itemcode2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents itemname2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents skucode2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents qty2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents srp2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents linetotal2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents remarks2 As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' Dim at class level declares Private fields, so x, y and i are visible only inside this
    ''' class, across all its partial parts, and each starts at zero.
    ''' </summary>
    Dim x As Integer
    Dim y As Integer
    Dim i As Integer

End Class
End Namespace
