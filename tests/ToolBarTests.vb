''' <summary>
''' The toolbar: each button does what its tooltip's menu item does, while that item is enabled.
''' </summary>
Public Class ToolBarTests

    <Fact>
    Public Sub ButtonsDoWhatTheirMenuItemsDo()
        Dim frm = NewMainForm()
        frm.Text1.Text = "int a;" & vbCrLf & "a=4;" & vbCrLf
        ClickButton(frm, "実行 / 中断", New Dialogs())
        Assert.Equal(4, IntValue("a"))

        ClickButton(frm, "履歴", New Dialogs())
        ClickButton(frm, "MemoryView", New Dialogs())
        ClickButton(frm, "変数状態詳細表示", New Dialogs())
        ClickButton(frm, "標準出力", New Dialogs())
        Assert.True(frm.Mnu_Tool_Recent.Checked)
        Assert.True(frm.RecentFrm.Visible And frm.MemoryViewFrm.Visible And frm.HensuViewFrm.Visible And frm.PrintfFrm.Visible)

        ClickButton(frm, "サブウインドウ非表示", New Dialogs())
        Assert.False(frm.RecentFrm.Visible Or frm.MemoryViewFrm.Visible Or frm.HensuViewFrm.Visible Or frm.PrintfFrm.Visible)
        Assert.False(frm.Mnu_Tool_Recent.Checked)

        ClickButton(frm, "元に戻す", New Dialogs())
        Assert.Equal("", frm.Text1.Text)
        ClickButton(frm, "やり直し", New Dialogs())
        Assert.Equal("int a;" & vbCrLf & "a=4;" & vbCrLf, frm.Text1.Text)

        ClickButton(frm, "新規作成", New Dialogs())
        Assert.Equal("", frm.Text1.Text)
        Finish(frm)
    End Sub

    <Fact>
    Public Sub AButtonWhoseMenuItemIsDisabledDoesNothing()
        Dim frm = NewMainForm()
        ' An empty editor disables 実行 and ステップ実行; a run disables the file menu.
        Dim answers = ClickButton(frm, "コマ送り", New Dialogs())
        Assert.Empty(answers.Captions)
        ' 実行 / 中断 starts no run here either; only a running program takes its 中断 half.
        Assert.Empty(ClickButton(frm, "実行 / 中断", New Dialogs()).Captions)
        Assert.True(frm.Text1.Visible)

        frm.Text1.Text = "int a;" & vbCrLf
        Dim ticker As New Timer With {.Interval = 1}
        AddHandler ticker.Tick, Sub()
                                    If Not Module1.RunFlug Then Return
                                    ticker.Stop()
                                    ClickButton(frm, "新規作成", New Dialogs())
                                End Sub
        ticker.Start()
        SetField(frm, "Speed", 1.0)
        ClickButton(frm, "実行 / 中断", New Dialogs())
        ticker.Dispose()
        Assert.Equal("int a;" & vbCrLf, frm.Text1.Text)
        Finish(frm)
    End Sub

    <Fact>
    Public Sub RunButtonInterruptsARunningProgram()
        Dim frm = NewMainForm()
        ' 実行 is disabled during a run, but its button still reaches run_Click's 中断 half.
        SetField(frm, "Speed", 1.0)
        Dim ticker As New Timer With {.Interval = 1}
        AddHandler ticker.Tick, Sub()
                                    If Not Module1.RunFlug Then Return
                                    ticker.Stop()
                                    Assert.False(frm.MnuRun_Run.Enabled)
                                    ClickButton(frm, "実行 / 中断", New Dialogs())
                                End Sub
        ticker.Start()
        RunProgram(frm, "int a;", "int b;", "int c;")
        ticker.Dispose()

        Assert.True(IsDeclared("a"))
        Assert.False(IsDeclared("b"))
        Assert.True(frm.Text1.Visible)
        Finish(frm)
    End Sub
End Class
