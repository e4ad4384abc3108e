' Stand-in for Excel (a host program; there is no COM here). It holds only what Tool.ExportExcel
' calls, keeps the cells in memory and SaveAs writes them to the named file as tab-separated text.
Imports System.Collections.Generic
Imports System.Linq

Namespace Microsoft.Office.Interop.Excel
    Public Class Application
        ''' <summary>How many Excel instances are started and not yet quit.</summary>
        Public Shared Property Running As Integer
        ''' <summary>
        ''' Running has no counterpart in Excel; it lets tests check that every started instance
        ''' reached Quit.
        ''' </summary>
        Public ReadOnly Property Workbooks As New Workbooks

        Public Sub New()
            Running += 1
        End Sub

        Public Sub Quit()
            Running -= 1
        End Sub
    End Class

    Public Class ApplicationClass
        Inherits Application
    End Class

    Public Class Workbooks
        Public Function Add(Optional ByVal template As Object = Nothing) As Workbook
            Return New Workbook
        End Function
    End Class

    Public Class Workbook
        Private ReadOnly sheetList As New List(Of Worksheet) From {New Worksheet}

        Public ReadOnly Property Sheets(ByVal index As Integer) As Worksheet
            Get
                Return sheetList(index - 1)
            End Get
        End Property

        ''' <summary>
        ''' Close does nothing here, whatever saveChanges says, while Excel closes the workbook.
        ''' </summary>
        Public Sub Close(Optional ByVal saveChanges As Object = Nothing)
        End Sub
    End Class

    Public Class Worksheet
        Friend ReadOnly Values As New Dictionary(Of Tuple(Of Integer, Integer), Object)
        Public ReadOnly Property Cells As Range
        Public ReadOnly Property Columns As Range
        Public ReadOnly Property Rows As Range

        ''' <summary>
        ''' Cells, Columns and Rows are one range over the whole sheet, and EntireColumn and
        ''' EntireRow return it unchanged, unlike Excel; AutoFit does nothing.
        ''' </summary>
        Public Sub New()
            Cells = New Range(Me)
            Columns = Cells
            Rows = Cells
        End Sub

        Public Sub SaveAs(ByVal filename As String)
            Dim lastRow = If(Values.Count = 0, 0, Values.Keys.Max(Function(k) k.Item1))
            Dim lastCol = If(Values.Count = 0, 0, Values.Keys.Max(Function(k) k.Item2))
            Using w As New IO.StreamWriter(filename)
                For r = 1 To lastRow
                    Dim cells As New List(Of String)
                    For c = 1 To lastCol
                        Dim v As Object = Nothing
                        Values.TryGetValue(Tuple.Create(r, c), v)
                        cells.Add(Convert.ToString(v))
                    Next
                    w.WriteLine(String.Join(vbTab, cells))
                Next
            End Using
        End Sub
    End Class

    Public Class Range
        Private ReadOnly sheet As Worksheet

        Friend Sub New(ByVal sheet As Worksheet)
            Me.sheet = sheet
        End Sub

        Default Public Property Item(ByVal row As Object, ByVal column As Object) As Object
            Get
                Dim v As Object = Nothing
                sheet.Values.TryGetValue(Tuple.Create(CInt(row), CInt(column)), v)
                Return v
            End Get
            Set(ByVal value As Object)
                sheet.Values(Tuple.Create(CInt(row), CInt(column))) = value
            End Set
        End Property

        Public ReadOnly Property EntireColumn As Range
            Get
                Return Me
            End Get
        End Property

        Public ReadOnly Property EntireRow As Range
            Get
                Return Me
            End Get
        End Property

        Public Sub AutoFit()
        End Sub
    End Class
End Namespace
