' Form helpers: exporting a DataTable to an Excel workbook in the user's Documents folder through
' Office interop, summing a DataGridView column, and mapping DataTable rows onto objects by
' reflection. ExportExcel drives Excel through COM, saves, quits, then hands each COM object to
' releaseObject so Excel can exit. The mapping functions create T through its public parameterless
' constructor and copy each column into the public property of the same name, ignoring case.
Imports System.Data.SqlClient
Imports Microsoft.Office.Interop
Imports System.IO
Imports System.Reflection
Namespace InventorySystem
Public Class Tool

    ''' <summary>
    ''' Row 1 holds the column names and each DataRow goes one row lower, because Excel cells are
    ''' 1-based. A table with 2 columns and 3 rows fills A1:B1 with headers and A2:B4 with data. The
    ''' header loop runs while i is still 0.
    ''' </summary>
    Sub ExportExcel(ByVal dt As DataTable, Optional ByVal _FileName As String = "")
        Dim xlApp As Excel.Application
        Dim xlWorkBook As Excel.Workbook
        Dim xlWorkSheet As Excel.Worksheet
        Dim i As Integer
        Dim j As Integer

        Try
            xlApp = New Excel.ApplicationClass
            xlWorkBook = xlApp.Workbooks.Add(1)
            xlWorkSheet = xlWorkBook.Sheets(1)

            With dt
                For j = 0 To dt.Columns.Count - 1
                    xlWorkSheet.Cells(i + 1, j + 1) = dt.Columns(j).ColumnName
                Next

                For i = 0 To dt.Rows.Count - 1
                    For j = 0 To dt.Columns.Count - 1
                        xlWorkSheet.Cells(i + 2, j + 1) = dt.Rows(i)(j)
                    Next
                Next

                xlWorkSheet.Columns.EntireColumn.AutoFit()
                xlWorkSheet.Rows.EntireRow.AutoFit()
            End With
            Dim path As String = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)

            Dim _Name As String = "Export_" & Format(Date.Now(), "MM_dd_yyyy")

            ' Without _FileName the name is "Export_" plus the current date in MM_dd_yyyy form.
            ' ".xlsx" is appended either way, so _FileName should omit the extension.
            Dim FileName As String = If(String.IsNullOrEmpty(_FileName), _Name, _FileName) & ".xlsx"

            path &= "\" + FileName
            xlWorkSheet.SaveAs(path)

            ' Close and Quit run before releaseObject, since a released wrapper can no longer be
            ' called.
            xlWorkBook.Close()
            xlApp.Quit()

            releaseObject(xlApp)
            releaseObject(xlWorkBook)
            releaseObject(xlWorkSheet)
            xlApp = Nothing

            Dim Answer As DialogResult = MessageBox.Show("Successfully Exported!. You can locate the file to " + path & vbCr & vbCr & "Would you like to open the file?", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            ' Yes opens the saved file with whatever program the shell associates with .xlsx.
            If Answer = vbYes Then
                System.Diagnostics.Process.Start(path)
            End If
        Catch ex As Exception
            ' A failed export closes its unsaved workbook and quits Excel, so no hidden Excel stays
            ' running.
            If xlApp IsNot Nothing Then
                If xlWorkBook IsNot Nothing Then xlWorkBook.Close(False)
                xlApp.Quit()
                releaseObject(xlApp)
                releaseObject(xlWorkBook)
                releaseObject(xlWorkSheet)
            End If
            MsgBox("An error occured! Maybe the file is open." & vbNewLine & "Original Error: " & ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Drops the runtime's reference to a COM object so the Excel process can end; failures are
    ''' ignored and GC.Collect runs either way to finalize leftover wrappers.
    ''' </summary>
    Private Sub releaseObject(ByVal obj As Object)
        Try
            System.Runtime.InteropServices.Marshal.ReleaseComObject(obj)
            obj = Nothing

        Catch ex As Exception
            obj = Nothing
        Finally
            GC.Collect()
        End Try
    End Sub

    ''' <summary>
    ''' Sums one column across every grid row, counting empty or non-numeric cells as 0: cells "5",
    ''' "", "abc" and "2.5" give 7.5.
    ''' </summary>
    Public Function getTotal(ByVal d As DataGridView, ByVal ColumnIndex As Integer) As Double
        Dim total As Double = 0.0
        Dim value As String

        Dim Rowcount As Integer = d.Rows.Count

        i = 0
        While i < Rowcount
            value = d.Item(ColumnIndex, i).Value
            If String.IsNullOrEmpty(value) Then
                value = 0
            End If
            If Not IsNumeric(value) Then
                value = 0
            End If
            total += value
            i += 1
        End While

        Return total
    End Function

    ''' <summary>
    ''' Returns one T per row in row order, so an empty table gives an empty list.
    ''' </summary>
    Public Shared Function ConvertDtToList(Of T)(ByVal dt As DataTable) As List(Of T)
        Dim col As New List(Of T)()

        For Each dr As DataRow In dt.Rows
            Dim item As T = GetItem(Of T)(dr)
            col.Add(item)
        Next

        Return col
    End Function
    ''' <summary>
    ''' Copies a column only to a public property whose name matches, ignoring case. Unmatched
    ''' columns are ignored. A value the property type can't accept, DBNull included, makes SetValue
    ''' throw.
    ''' </summary>
    Private Shared Function GetItem(Of T)(ByVal dr As DataRow) As T
        Dim temp As Type = GetType(T)
        Dim obj As T = Activator.CreateInstance(Of T)()

        ' Every column is compared with every property, so the work grows as columns times
        ' properties.
        For Each column As DataColumn In dr.Table.Columns
            For Each pro As PropertyInfo In temp.GetProperties()
                If String.Equals(pro.Name, column.ColumnName, StringComparison.OrdinalIgnoreCase) Then
                    pro.SetValue(obj, dr(column.ColumnName), Nothing)
                Else
                    Continue For
                End If
            Next
        Next
        Return obj
    End Function
    ''' <summary>
    ''' Maps only the first row, using the same matching as GetItem, so a 3-row table yields an
    ''' object for row 0 alone. A table with no rows returns Nothing, which becomes the default
    ''' value when T is a value type.
    ''' </summary>
    Public Shared Function ConvertToModel(Of T)(ByVal dt As DataTable) As T
        If dt.Rows.Count = 0 Then Return Nothing
        Dim dr As DataRow = dt.Rows(0)
        Dim temp As Type = GetType(T)
        Dim obj As T = Activator.CreateInstance(Of T)()

        For Each column As DataColumn In dr.Table.Columns
            For Each pro As PropertyInfo In temp.GetProperties()
                If String.Equals(pro.Name, column.ColumnName, StringComparison.OrdinalIgnoreCase) Then
                    pro.SetValue(obj, dr(column.ColumnName), Nothing)
                Else
                    Continue For
                End If
            Next
        Next
        Return obj
    End Function
    Public Function ConvertToDictionary(Of T)() As Dictionary(Of String, String)
        Dim List As New Dictionary(Of String, String)
        Dim temp As Type = GetType(T)
        For Each pro As PropertyInfo In temp.GetProperties()
        Next
        Return List
    End Function

End Class
End Namespace
