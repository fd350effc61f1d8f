''' <summary>
''' 表示 > 履歴 / MemoryView / 変数状態詳細表示 / 標準出力 / フローチャート全体表示.
''' </summary>
Public Class ViewMenuTests

    <Fact>
    Public Sub HistoryIsCheckedWhileShownAndTheOtherItemsShowTheirWindows()
        Dim frm = NewMainForm()
        frm.Mnu_Tool_Recent.PerformClick()
        Assert.True(frm.RecentFrm.Visible)
        Assert.True(frm.Mnu_Tool_Recent.Checked)
        frm.Mnu_Tool_Recent.PerformClick()
        Assert.False(frm.RecentFrm.Visible)
        Assert.False(frm.Mnu_Tool_Recent.Checked)

        ' Closing the history window only hides it and takes the check away.
        frm.Mnu_Tool_Recent.PerformClick()
        frm.RecentFrm.Close()
        Assert.False(frm.RecentFrm.IsDisposed)
        Assert.False(frm.RecentFrm.Visible)
        Assert.False(frm.Mnu_Tool_Recent.Checked)

        frm.MNU_VIEW_MemoryView.PerformClick()
        frm.MNU_VIEW_HENSU.PerformClick()
        frm.Mnu_View_Printf.PerformClick()
        Assert.True(frm.MemoryViewFrm.Visible)
        Assert.True(frm.HensuViewFrm.Visible)
        Assert.True(frm.PrintfFrm.Visible)
        ' Beside the main window: the variable grid below the history, the output below the grid.
        Assert.Equal(frm.Right, frm.PrintfFrm.Left)
        Assert.True(frm.PrintfFrm.Top > frm.HensuViewFrm.Top)
        Finish(frm)
    End Sub

    <Fact>
    Public Sub TheWholeFlowchartHasADrawnRowForEveryRowOfTheChartThatIsNotEmpty()
        Dim frm = NewMainForm()
        RunProgram(frm, "int a;", "a=0;", "while(a<2){", "a++;", "}", "a=5;")
        Dim tables = {Module1.L_COUNT1, Module1.A_COUNT1, Module1.R_COUNT1, Module1.L_COUNT2, Module1.A_COUNT2, Module1.R_COUNT2, Module1.L_COUNT3, Module1.A_COUNT3, Module1.R_COUNT3}
        Dim rows = Enumerable.Range(0, Module1.A_COUNT1.Length).Where(Function(i) tables.Any(Function(t) t(i) <> 100)).Count()
        ' The loop's rows: the chart codes of the while start and end, and its marks beside them.
        Assert.Contains(CShort(21), Module1.A_COUNT1)
        Assert.Contains(CShort(42), Module1.A_COUNT1)
        Assert.True(rows >= 6)

        frm.Mnu_View_FlowChart.PerformClick()
        Dim chart = OpenForm("フローチャート全体表示")
        Dim picture = chart.Controls.OfType(Of PictureBox)().Single()
        Dim rowHeight = frm._Picture1_1.Top - frm._Picture1_0.Top
        Assert.Equal(rows * rowHeight, picture.Image.Height)
        Assert.Equal(frm._Picture9_0.Right - frm._Picture4_0.Left, picture.Image.Width)
        Assert.True(chart.AutoScroll)
        chart.Close()
        Finish(frm)
    End Sub

    <Fact>
    Public Sub TheWholeFlowchartIsEmptyBeforeAProgramIsListed()
        Dim frm = NewMainForm()
        frm.Mnu_View_FlowChart.PerformClick()
        Dim chart = OpenForm("フローチャート全体表示")
        Assert.Equal(1, chart.Controls.OfType(Of PictureBox)().Single().Image.Height)
        chart.Close()
        Finish(frm)
    End Sub
End Class
