''' <summary>
''' 実行 > ステップ実行 (F6) and 停止 (F7).
''' </summary>
Public Class StepRunTests

    <Fact>
    Public Sub StepRunAsksAfterEachLineAndNoEndsTheRun()
        Dim frm = NewMainForm()
        frm.Text1.Text = "int a;" & vbCrLf & "a=1;" & vbCrLf & "int b;" & vbCrLf
        Dim answers = Click(frm.MnuRun_KomaRun, New Dialogs())
        ' One question a listed line: the three lines and the text after the last line break.
        Assert.Equal(4, answers.Captions.Where(Function(c) c = "インタプリタ").Count())
        Assert.True(IsDeclared("b"))

        answers = New Dialogs() With {.StepAnswer = DialogResult.No}
        Click(frm.MnuRun_KomaRun, answers)
        Assert.Equal({"インタプリタ"}, answers.Captions)
        Assert.True(IsDeclared("a"))
        Assert.False(IsDeclared("b"))
        Assert.True(frm.Text1.Visible)
        Finish(frm)
    End Sub

    <Fact>
    Public Sub StopEndsTheRunAfterTheCurrentLine()
        Dim frm = NewMainForm()
        ' With waits, the run lets the window work between its steps, and 停止 is clicked then.
        SetField(frm, "Speed", 1.0)
        Dim ticker As New Timer With {.Interval = 1}
        AddHandler ticker.Tick, Sub()
                                    If Not Module1.RunFlug Then Return
                                    ticker.Stop()
                                    Assert.True(frm.MnuRun_Stop.Enabled)
                                    frm.MnuRun_Stop.PerformClick()
                                End Sub
        ticker.Start()
        RunProgram(frm, "int a;", "int b;", "int c;")
        ticker.Dispose()

        Assert.True(IsDeclared("a"))
        Assert.False(IsDeclared("b"))
        Assert.True(frm.MnuRun_Run.Enabled)
        Assert.False(frm.MnuRun_Stop.Enabled)
        Finish(frm)
    End Sub
End Class
