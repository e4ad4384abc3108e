' Declares the form's shared fields, builds its controls through InitializeComponent, and releases
' designer components when the form is disposed.
Imports System.Data.SqlClient

Namespace InventorySystem
Partial Public Class FRMpo
    Inherits System.Windows.Forms.Form

    Private newpoint As New System.Drawing.Point
    Private str As String = ""
    Private cmd As New SqlCommand
    Private docEntry As String = ""
    ''' <summary>
    ''' Public, so code holding a form instance can set or read these values.
    ''' </summary>
    Public po As String = ""
    Public itemCost As Double = 0
    Dim dt As New DataTable
    Private Tools As New ToolsDAL

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs in Finally so the base form is still disposed even if releasing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
End Namespace
