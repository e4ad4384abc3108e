Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs test code as the program runs: on an STA thread that pumps messages, with message boxes
''' answered and dialogs handled as a user would while the code under test waits on them.
''' </summary>
Public Module UI
    ''' <summary>Texts of the message boxes shown during the last Run, in order.</summary>
    Public ReadOnly Messages As New List(Of String)
    ''' <summary>Answers for the next Yes/No message boxes; Yes (or OK) when empty.</summary>
    Public ReadOnly Answers As New Queue(Of DialogResult)
    Private ReadOnly handlers As New Dictionary(Of String, Action(Of Form))
    Private ReadOnly handled As New HashSet(Of Form)

    ''' <summary>When a form of this type name is shown, handler runs once with it.</summary>
    Public Sub OnShow(ByVal formName As String, ByVal handler As Action(Of Form))
        handlers(formName) = handler
    End Sub

    Public Sub Run(ByVal body As Action)
        Messages.Clear()
        Dim err As Exception = Nothing
        Dim t As New Thread(Sub()
                                Dim timer As New System.Windows.Forms.Timer With {.Interval = 50}
                                AddHandler timer.Tick, AddressOf Tick
                                timer.Start()
                                Try
                                    body()
                                Catch ex As Exception
                                    err = ex
                                End Try
                                timer.Stop()
                                For Each f In Application.OpenForms.Cast(Of Form).ToList()
                                    f.Dispose()
                                Next
                            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        t.Join()
        handlers.Clear()
        handled.Clear()
        Answers.Clear()
        If err IsNot Nothing Then ExceptionDispatchInfo.Capture(err).Throw()
    End Sub

    Private Sub Tick(ByVal sender As Object, ByVal e As EventArgs)
        For Each f In Application.OpenForms.Cast(Of Form).ToList()
            If Not f.Visible OrElse handled.Contains(f) Then Continue For
            Dim t = f.GetType()
            If t.Name = "MessageBoxForm" Then
                handled.Add(f)
                Messages.Add(CStr(t.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                Dim buttons = CType(t.GetField("msgbox_buttons", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f), MessageBoxButtons)
                Dim answer = If(Answers.Count > 0, Answers.Dequeue(), DialogResult.Yes)
                If buttons = MessageBoxButtons.OK Then answer = DialogResult.OK
                f.DialogResult = answer
            ElseIf handlers.ContainsKey(t.Name) Then
                handled.Add(f)
                handlers(t.Name)(f)
            ElseIf f.Modal Then
                handled.Add(f)
                Messages.Add("unhandled dialog " & t.Name)
                f.Close()
            End If
        Next
    End Sub

    ''' <summary>Runs a private method of the program by name, as its event would.</summary>
    Public Function Invoke(ByVal target As Object, ByVal method As String, ParamArray args() As Object) As Object
        Try
            Return target.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).Invoke(target, args)
        Catch ex As TargetInvocationException
            ExceptionDispatchInfo.Capture(ex.InnerException).Throw()
            Return Nothing
        End Try
    End Function

    ''' <summary>Runs SQL on the program's database with @p0, @p1, ... bound to args; returns its rows.</summary>
    Public Function Rows(ByVal sql As String, ParamArray args() As Object) As DataTable
        Using cn As New SqlConnection(cnStrLive)
            cn.Open()
            Dim cmd As New SqlCommand(sql, cn)
            For k = 0 To args.Length - 1
                cmd.Parameters.AddWithValue("@p" & k, args(k))
            Next
            Dim dt As New DataTable
            dt.Load(cmd.ExecuteReader())
            Return dt
        End Using
    End Function
End Module
