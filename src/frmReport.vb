' Shows the purchase order report in a Crystal Reports viewer when the form loads. It loads
' rptPO.rpt from the Report folder beside the executable, logs on to the database and passes two
' parameters: @function fixed to "printPO" and @docEntry from the public field, which must be set
' before the form loads.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Namespace InventorySystem
Public Class frmReport
    ''' <summary>
    ''' Identifies which document the report prints; an empty value is passed through unchanged.
    ''' </summary>
    Public docEntry As String = ""
    Private Sub frmReport_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim param As New ParameterField
        Dim paramValue As New ParameterDiscreteValue
        Dim params As New ParameterFields

        ' Any other FrmName leaves the viewer empty.
        If FrmName = "FRMpo" Then
            Dim report As New ReportDocument
            Dim filePath As String = Application.StartupPath & "\Report\rptPO.rpt"
            report.Load(filePath)
            report.SetDatabaseLogon("sapdb", "YOUR_DB_PASSWORD")
            param.ParameterFieldName = "@function"
            paramValue.Value = "printPO"
            param.CurrentValues.Add(paramValue)
            params.Add(param)

            ' New objects are needed here, since changing the first ones would alter the parameter
            ' already added.
            param = New ParameterField
            paramValue = New ParameterDiscreteValue
            param.ParameterFieldName = "@docEntry"
            paramValue.Value = docEntry
            param.CurrentValues.Add(paramValue)
            params.Add(param)
            CrystalReportViewer1.ParameterFieldInfo = params
            CrystalReportViewer1.ReportSource = report
            CrystalReportViewer1.Refresh()
            CrystalReportViewer1.Show()
        End If

    End Sub
End Class
End Namespace
