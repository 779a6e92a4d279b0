''' <summary>Start, startup failure and 終了 / closing, from the program's own start.</summary>
Public Class StartTests
    <Fact>
    Sub Start_opens_insert_mode_with_the_next_slip_number()
        ' A counter of 41 makes insert mode open with 42. Nothing is marked changed at that point,
        ' which lets 終了 close without asking.
        ResetDb("update t_slipno set no_slip = 41 where id = 7")
        RunMain(Sub(f)
                    Assert.Equal("ins", f.txt_mode.Text)
                    Assert.Equal("42", f.txt_no_sale.Text)
                    Assert.Equal("", f.txt_changed.Text)
                End Sub)
    End Sub

    <Fact>
    Sub Startup_with_the_database_unreachable_shows_the_error()
        Dim setting = ConfigurationManager.ConnectionStrings("z0database")
        Dim reachable = setting.ConnectionString
        ' Port 1 with a 3-second timeout makes the startup connection fail quickly. The original
        ' string is restored in Finally so that later tests reach the database.
        setting.ConnectionString = reachable & ";Port=1;Connection Timeout=3"
        Try
            Box("OK")
            StartProgram()
        Finally
            setting.ConnectionString = reachable
        End Try
        ' The failed startup shows exactly one non-empty box and leaves no main form open.
        Assert.Single(Shown)
        Assert.NotEqual("", Shown(0))
        Assert.Empty(Application.OpenForms.OfType(Of NSF0070MainForm)())
    End Sub

    <Fact>
    Sub End_closes_an_unchanged_form_without_asking()
        ResetDb()
        ' The step is queued before StartProgram because StartProgram returns only once the main
        ' form has closed.
        OnForm(Of NSF0070MainForm)(Sub(f) f.cmd_end.PerformClick())
        StartProgram()
        Assert.Empty(Shown)
    End Sub

    <Fact>
    Sub Closing_after_typing_asks_and_stays_open_on_No()
        ResetDb()
        OnForm(Of NSF0070MainForm)(
            Sub(f)
                f.txt_note.Text = "メモ"
                ' Typing in the note marks the form changed, so Close asks query.changedend, and
                ' No keeps the form visible.
                Box("No")
                f.Close()
                Assert.True(f.Visible)
                Box("Yes")
                f.cmd_end.PerformClick()
            End Sub)
        StartProgram()
        Dim ask = Msg("common", "query.changedend")
        Assert.Equal({ask, ask}, Shown)
    End Sub
End Class
