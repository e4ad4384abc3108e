' Stand-in for the Crystal Reports runtime (a report renderer, not rebuilt here). It holds only
' what frmReport uses; the viewer renders nothing and shows which report file and which
' parameter values it was given.
Imports System.Collections.Generic
Imports System.Windows.Forms

Namespace CrystalDecisions.CrystalReports.Engine
    Public Class ReportDocument
        Public Property FileName As String = ""
        Public Property LogonUser As String = ""

        Public Sub Load(ByVal filename As String)
            If Not IO.File.Exists(filename) Then Throw New IO.FileNotFoundException("Report file not found.", filename)
            Me.FileName = filename
        End Sub

        ''' <summary>
        ''' The password is ignored and only the user is kept, whereas Crystal's SetDatabaseLogon
        ''' applies both to the report's database connections.
        ''' </summary>
        Public Sub SetDatabaseLogon(ByVal user As String, ByVal password As String)
            LogonUser = user
        End Sub
    End Class
End Namespace

Namespace CrystalDecisions.Shared
    Public Class ParameterDiscreteValue
        Public Property Value As Object
    End Class

    Public Class ParameterValues
        Inherits List(Of ParameterDiscreteValue)
    End Class

    Public Class ParameterField
        Public Property ParameterFieldName As String = ""
        Public ReadOnly Property CurrentValues As New ParameterValues
    End Class

    Public Class ParameterFields
        Inherits List(Of ParameterField)
    End Class
End Namespace

Namespace CrystalDecisions.Windows.Forms
    Public Class CrystalReportViewer
        Inherits UserControl

        Private ReadOnly lbl As New Label With {.Dock = DockStyle.Fill, .Name = "lblReport"}
        Public Property ActiveViewIndex As Integer
        Public Property ParameterFieldInfo As CrystalDecisions.Shared.ParameterFields
        Public Property ReportSource As Object

        Public Sub New()
            Controls.Add(lbl)
        End Sub

        ''' <summary>What the viewer was given: the report file, then each parameter and its values.</summary>
        Public ReadOnly Property Description As String
            Get
                ' Description and the label have no counterpart in the real viewer; tests read the
                ' report file and the parameters from them.
                Dim text As String = "Report: " & If(TryCast(ReportSource, CrystalDecisions.CrystalReports.Engine.ReportDocument)?.FileName, "")
                If ParameterFieldInfo IsNot Nothing Then
                    For Each p In ParameterFieldInfo
                        For Each v In p.CurrentValues
                            text &= Environment.NewLine & p.ParameterFieldName & " = " & Convert.ToString(v.Value)
                        Next
                    Next
                End If
                Return text
            End Get
        End Property

        Public Overrides Sub Refresh()
            lbl.Text = Description
            MyBase.Refresh()
        End Sub
    End Class
End Namespace
