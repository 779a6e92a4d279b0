<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the program as a user would: the database reset to db/, the program started through
''' NSP0070Action as Main joins it, and a queue of steps run by a WinForms timer while the forms
''' and their message boxes are open.
''' </summary>
Friend Module Ui
    Private ReadOnly steps As New Queue(Of KeyValuePair(Of Func(Of Form), Action(Of Form)))
    Private failure As Exception
    ''' <summary>The texts of the message boxes answered, in order.</summary>
    Public ReadOnly Shown As New List(Of String)

    Public Sub ResetDb(ParamArray extraSql() As String)
        Dim root = AppDomain.CurrentDomain.BaseDirectory
        While Not File.Exists(Path.Combine(root, "db", "schema.sql"))
            root = Path.GetDirectoryName(root.TrimEnd("/"c))
        End While
        Dim script = File.ReadAllText(Path.Combine(root, "db", "schema.sql")) & File.ReadAllText(Path.Combine(root, "db", "sample.sql")) & String.Concat(extraSql.Select(Function(s) s & ";"))
        Sql(script)
    End Sub

    Public Function Sql(text As String) As Object
        Using con As New MySqlConnection(ConfigurationManager.ConnectionStrings("z0database").ConnectionString)
            con.Open()
            Using cmd As New MySqlCommand(text, con)
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function

    ''' <summary>Answers the next message box with the button of that text ("OK", "Yes", "No").</summary>
    Public Sub Box(button As String)
        steps.Enqueue(New KeyValuePair(Of Func(Of Form), Action(Of Form))(
            Function() OpenForms().FirstOrDefault(Function(f) f.GetType().Name = "MessageBoxForm" AndAlso f.Visible),
            Sub(f)
                Shown.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                f.Controls.OfType(Of Button)().First(Function(b) b.Text = button).PerformClick()
            End Sub))
    End Sub

    ''' <summary>Runs act on the form of type T once it is shown.</summary>
    Public Sub OnForm(Of T As Form)(act As Action(Of T))
        steps.Enqueue(New KeyValuePair(Of Func(Of Form), Action(Of Form))(
            Function() OpenForms().FirstOrDefault(Function(f) TypeOf f Is T AndAlso f.Visible),
            Sub(f) act(DirectCast(f, T))))
    End Sub

    ''' <summary>Starts the program with the steps queued; returns once its main form has closed.</summary>
    Public Sub StartProgram()
        failure = Nothing
        Shown.Clear()
        Dim app = NSP0070Main.gvcls_thisApp
        Dim timers As New List(Of Timer)
        Drive(timers)
        Try
            If app.startup() Then app.openFormMain()
        Finally
            timers.ForEach(Sub(t) t.Dispose())
            ' The dialogs are the program's default instances: a new run gets new ones.
            Global.KSP.My.MyProject.Forms.NSF0070SubForm = Nothing
            Global.KSP.My.MyProject.Forms.NSF0071MainForm = Nothing
        End Try
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
        Assert.Empty(steps)
    End Sub

    ' Mono does not tick a timer again while its Tick runs, so each step that runs hands the
    ' queue to a new timer first: a step that opens a modal box or dialog leaves the next steps
    ' running.
    Private Sub Drive(timers As List(Of Timer))
        Dim ticks = 0
        Dim timer As New Timer With {.Interval = 20}
        timers.Add(timer)
        AddHandler timer.Tick,
            Sub()
                ticks += 1
                If steps.Count > 0 Then
                    Dim form = steps.Peek().Key.Invoke()
                    If form IsNot Nothing Then
                        Dim act = steps.Dequeue().Value
                        timer.Stop()
                        Drive(timers)
                        Try
                            act(form)
                        Catch ex As Exception
                            If failure Is Nothing Then failure = ex
                        End Try
                        Exit Sub
                    End If
                End If
                If ticks > 250 Then
                    ' Nothing to do for 5 s: record what is stuck and close the innermost form, one each time
                    ' (Mono's loop of a main form closed under a modal box never ends).
                    ticks = 0
                    If failure Is Nothing Then failure = New Exception("stuck with " & steps.Count & " steps left; open: " & String.Join(", ", OpenForms().Select(Function(f) f.GetType().Name & " " & f.Text)))
                    steps.Clear()
                    Dim inner = OpenForms().LastOrDefault(Function(x) x.Visible)
                    If inner Is Nothing Then Exit Sub
                    If inner.GetType().Name = "MessageBoxForm" Then
                        inner.Controls.OfType(Of Button)().Last().PerformClick()
                    Else
                        Dim changed = inner.Controls.Find("txt_changed", True)
                        If changed.Length > 0 Then changed(0).Text = ""
                        inner.Close()
                    End If
                End If
            End Sub
        timer.Start()
    End Sub

    ''' <summary>Starts the program, runs body on its main form, then closes it as 終了 does (answering Yes if asked,
    ''' and keeping in Shown only what the body was shown).</summary>
    Public Sub RunMain(body As Action(Of NSF0070MainForm))
        Dim asked = 0
        OnForm(Of NSF0070MainForm)(
            Sub(f)
                body(f)
                asked = Shown.Count
                If f.txt_changed.Text <> "" Then Box("Yes")
                f.cmd_end.PerformClick()
            End Sub)
        StartProgram()
        Shown.RemoveRange(asked, Shown.Count - asked)
    End Sub

    ''' <summary>Moves the focus off a control as the user does, raising its Leave event.</summary>
    Public Sub LeaveControl(ctl As Control)
        GetType(Control).GetMethod("OnLeave", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(ctl, {EventArgs.Empty})
    End Sub

    ''' <summary>The text of a message of message.ini.</summary>
    Public Function Msg(section As String, key As String, Optional arg As String = Nothing) As String
        Return New z0lib.z0message().getMessage(section, key, arg IsNot Nothing, arg)
    End Function

    Private Function OpenForms() As List(Of Form)
        Return Application.OpenForms.Cast(Of Form)().ToList()
    End Function
End Module
