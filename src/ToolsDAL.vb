' Fills combo lists and a few lookups from the database, most of them through the spTools stored
' procedure, where @function names the list wanted. Each method opens its own connection and runs
' with no command timeout. The methods share the str, cmd and dt fields, so each call replaces
' what the previous one left there. Errors appear in a message box instead of being thrown: table
' methods return whatever was loaded, and the two date methods return Nothing.
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Configuration


Namespace InventorySystem
Public Class ToolsDAL
    Dim str As String = ""
    Dim cmd As New SqlCommand
    Dim i As Integer = 0
    Dim dt As New DataTable
    Dim BELLATIXConnection As String = ConfigurationManager.ConnectionStrings("BELLATIXConnection").ConnectionString


#Region "COMBO"
    ''' <summary>
    ''' A Nothing input is sent as an empty string. On any error the message is shown and the table
    ''' is returned as far as it was loaded.
    ''' </summary>
    Function getAccessLevel(ByVal input As String) As DataTable
        dt = New DataTable
        Using sqlConn As New SqlConnection(BELLATIXConnection)
            sqlConn.Open()
            Try
                str = "EXEC spTools @function ='getAccessLevel', @AccessStat = @AccessStat "
                cmd = New SqlCommand(str, sqlConn)
                cmd.Parameters.AddWithValue("@AccessStat", If(input, ""))
                cmd.CommandTimeout = 0
                dt.Load(cmd.ExecuteReader)
                Return dt
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation)
                Return dt
            End Try
        End Using
    End Function
    ''' <summary>
    ''' Returns an empty or partly loaded table rather than Nothing when the procedure fails.
    ''' </summary>
    Function getDeliveryTo() As DataTable
        dt = New DataTable
        Using sqlConn As New SqlConnection(BELLATIXConnection)
            sqlConn.Open()
            Try
                str = "EXEC spTools @function ='getDeliveryDestination' "
                cmd = New SqlCommand(str, sqlConn)
                cmd.CommandTimeout = 0
                dt.Load(cmd.ExecuteReader)
                Return dt
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation)
                Return dt
            End Try
        End Using
    End Function

    Function getStockClassification() As DataTable
        dt = New DataTable
        Using sqlConn As New SqlConnection(BELLATIXConnection)
            sqlConn.Open()
            Try
                str = "EXEC spTools @function ='getStockClassification'    "
                cmd = New SqlCommand(str, sqlConn)
                cmd.CommandTimeout = 0
                dt.Load(cmd.ExecuteReader)
                Return dt
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation)
                Return dt
            End Try
        End Using
    End Function
#End Region

    Function getBrand() As DataTable
        dt = New DataTable
        Using sqlConn As New SqlConnection(BELLATIXConnection)
            sqlConn.Open()
            Try
                str = "EXEC spTools @function ='getBrand' "
                cmd = New SqlCommand(str, sqlConn)
                cmd.CommandTimeout = 0
                dt.Load(cmd.ExecuteReader)
                Return dt
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation)
                Return dt
            End Try
        End Using
    End Function
    ''' <summary>
    ''' Declared without a return type, so it returns Object. The DateTime scalar is stored into the
    ''' String field str and returned as text in the current culture's format. After an error
    ''' nothing is returned, so the result is Nothing.
    ''' </summary>
    Function getFirstDay()
        Using sqlConn As New SqlConnection(BELLATIXConnection)
            sqlConn.Open()
            Try
                ' DATEDIFF counts whole months from date 0, and DATEADD adds them back onto date
                ' 0. The result is midnight on day 1 of the current month, so the 17th, or any
                ' other day, maps to the 1st.
                str = "select DATEADD(MONTH,DATEDIFF(MONTH,0,GETDATE()),0) as startofMonth"
                cmd = New SqlCommand(str, sqlConn)
                cmd.CommandTimeout = 0
                str = cmd.ExecuteScalar
                Return str
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation)
            End Try
        End Using
    End Function

    Function getLastDay()
        Using sqlConn As New SqlConnection(BELLATIXConnection)
            sqlConn.Open()
            Try
                ' Adding one extra month gives day 1 of next month, and stepping back one day
                ' gives the last day of this month: 30 in a 30-day month, and 28 or 29 in
                ' February.
                str = "select DATEADD(DAY,-1,DATEADD(MONTH,DATEDIFF(MONTH,0,GETDATE())+1,0)) as lastofMonth"
                cmd = New SqlCommand(str, sqlConn)
                cmd.CommandTimeout = 0
                str = cmd.ExecuteScalar
                Return str
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation)
            End Try
        End Using
    End Function

    Function getUsers(ByVal empname As String) As DataTable
        dt = New DataTable
        Using sqlConn As New SqlConnection(BELLATIXConnection)
            sqlConn.Open()
            Try
                str = "EXEC spTools @function ='getUsers', @empname = @empname "
                cmd = New SqlCommand(str, sqlConn)
                ' A Nothing name is sent as an empty string; spTools decides how the name filters
                ' the users.
                cmd.Parameters.AddWithValue("@empname", If(empname, ""))
                cmd.CommandTimeout = 0
                dt.Load(cmd.ExecuteReader)
                Return dt
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation)
                Return dt
            End Try
        End Using
    End Function

End Class
End Namespace
