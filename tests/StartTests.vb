''' <summary>
''' Runs Form1.Main as the program starts and checks the main window it opens. Main blocks in its
''' message loop, so a timer ticking inside that loop records the first Form1's title, 実行 state and
''' default-instance status and then closes that window. Closing it lets Main return, and only then
''' do the asserts read the saved values.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub MainWindowOpensWithMenuToolbarAndEmptyEditor()
        Dim seen As Form1 = Nothing
        Dim title As String = Nothing
        Dim runEnabled As Boolean = True
        Dim isDefault As Boolean = False
        Dim ticker As New Timer With {.Interval = 10}
        AddHandler ticker.Tick, Sub()
                                    seen = Application.OpenForms.OfType(Of Form1)().FirstOrDefault()
                                    If seen Is Nothing Then Return
                                    ticker.Stop()
                                    title = seen.Text
                                    runEnabled = seen.MnuRun_Run.Enabled
                                    isDefault = Form1.DefInstance Is seen
                                    seen.Close()
                                End Sub
        ticker.Start()
        ' Sub Main's Form1 becomes the default instance by itself, as in the program.
        Form1.DefInstance = Nothing
        Form1.Main()

        Assert.Equal("Cインタプリタ（可視化）", title)
        Assert.True(isDefault)
        Assert.Equal("", seen.Text1.Text)
        ' 実行 starts disabled because the editor is empty.
        Assert.False(runEnabled)
        ' The window has six top-level menus and 21 toolbar buttons.
        Assert.Equal(6, seen.MainMenu1.MenuItems.Count)
        Assert.Equal(21, seen.ToolBar1.Buttons.Count)
        ' Form1_Load has loaded every picture the chart, the animation and the variable windows use.
        Assert.All(Enumerable.Range(0, 100), Sub(i) Assert.NotNull(Module1.Imagelist2(i)))
        ' Imagelist32 is filled from index 1 to 100, and Imagelist4 from 0 to 45.
        Assert.All(Enumerable.Range(1, 100), Sub(i) Assert.NotNull(Module1.Imagelist32(i)))
        Assert.All(Enumerable.Range(0, 46), Sub(i) Assert.NotNull(Module1.Imagelist4(i)))
    End Sub
End Class
