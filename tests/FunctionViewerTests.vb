''' <summary>
''' FunctionViewer started through Module1.Main, as Project1 and the user start it.
''' </summary>
Public Class FunctionViewerTests

    ''' <summary>
    ''' Runs Module1.Main with the arguments, does the check on the window once it is running, and
    ''' closes it.
    ''' </summary>
    Private Shared Sub StartViewer(ByVal args() As String, ByVal check As Action(Of FunctionViewer.Form1))
        ' An exception from the check is held here and rethrown after Main returns, so the failure
        ' reaches the test's own call instead of escaping inside the message loop.
        Dim failure As Exception = Nothing
        ' Main blocks until the window closes, so the check must run from this timer on the UI
        ' thread, polling every 10 ms until the loop is running.
        Dim ticker As New Timer With {.Interval = 10}
        AddHandler ticker.Tick, Sub()
                                    ' Main pumps messages once before Application.Run.
                                    If Not Application.MessageLoop Then Return
                                    ticker.Stop()
                                    ' Single fails the test unless exactly one viewer window is
                                    ' open.
                                    Dim viewer = Application.OpenForms.OfType(Of FunctionViewer.Form1)().Single()
                                    Try
                                        check(viewer)
                                    Catch ex As Exception
                                        failure = ex
                                    End Try
                                    ' Closing the viewer lets Main return, which the test needs to
                                    ' reach the rethrow below.
                                    viewer.Close()
                                End Sub
        ticker.Start()
        FunctionViewer.Module1.Main(args)
        ticker.Dispose()
        If failure IsNot Nothing Then Throw failure
    End Sub

    <Fact>
    Public Sub WithoutAWordItListsTheFunctionsAndShowsThePickedDescription()
        StartViewer({}, Sub(viewer)
                            ' The built-in data lists the functions in sorted order, with nothing
                            ' selected at the start.
                            Assert.Equal({"printf", "scanf"}, viewer.List1.Items.Cast(Of String)())
                            Assert.True(viewer.List1.Visible)
                            Assert.Equal(-1, viewer.List1.SelectedIndex)

                            ' Picking index 1 shows scanf's description, which opens with its
                            ' prototype and a line break and holds no '|' character.
                            viewer.List1.SelectedIndex = 1
                            Assert.StartsWith("int scanf(const char *format, ...);" & vbCrLf, viewer.TextTxt.Text)
                            Assert.DoesNotContain("|", viewer.TextTxt.Text)

                            ' A file out of order, with a name that has no "=", read into both lists.
                            Dim data = Path.GetTempFileName()
                            ' Lines are name=description. "puts" has no "=" and so gets an empty
                            ' description, and the entries come back sorted.
                            File.WriteAllLines(data, {"scanf=S", "puts", "printf=P"})
                            ' Both data names point at one file, so List1 and List2 get the same
                            ' entries.
                            FunctionViewer.Module1.INI_FILE_NAME = data
                            FunctionViewer.Module1.INI_FILE_NAME2 = data
                            ' The lists are cleared first, so only the file's entries remain after
                            ' File_Load.
                            viewer.List1.Items.Clear()
                            viewer.List2.Items.Clear()
                            viewer.File_Load()
                            File.Delete(data)
                            Assert.Equal({"printf", "puts", "scanf"}, viewer.List1.Items.Cast(Of String)())
                            viewer.List1.SelectedItem = "printf"
                            Assert.Equal("P", viewer.TextTxt.Text)
                            viewer.List1.SelectedItem = "puts"
                            Assert.Equal("", viewer.TextTxt.Text)
                            ' The concept option makes List2 the list that drives the description,
                            ' so scanf there shows "S" from the same file.
                            viewer.FuncOpt_1.Checked = True
                            viewer.List2.SelectedItem = "scanf"
                            Assert.Equal("S", viewer.TextTxt.Text)
                        End Sub)
    End Sub

    <Fact>
    Public Sub TheConceptOptionListsDataTwo()
        StartViewer({}, Sub(viewer)
                            ' Checking the concept option hides List1 and shows List2.
                            viewer.FuncOpt_1.Checked = True
                            Assert.False(viewer.List1.Visible)
                            Assert.True(viewer.List2.Visible)
                            Dim names = viewer.List2.Items.Cast(Of String)().ToArray()
                            ' The names are sorted ordinally before comparing, so this checks the
                            ' set of names and not the order the viewer keeps.
                            Assert.Equal({"#define", "#include", "for", "if", "while", "ポインタ", "変数", "配列"}, names.OrderBy(Function(n) n, StringComparer.Ordinal))
                            ' Each listed name shows its own description.
                            viewer.List2.SelectedItem = "配列"
                            Assert.StartsWith("同じ型の変数を番号(添え字)で並べたものです。", viewer.TextTxt.Text)
                            viewer.List2.SelectedItem = "while"
                            Assert.StartsWith("while(条件)", viewer.TextTxt.Text)

                            ' The two options act as a pair: checking FuncOpt_0 unchecks FuncOpt_1
                            ' and brings List1 back.
                            viewer.FuncOpt_0.Checked = True
                            Assert.True(viewer.List1.Visible)
                            Assert.False(viewer.FuncOpt_1.Checked)
                        End Sub)
    End Sub

    <Fact>
    Public Sub AWordAsArgumentSelectsTheItemWithTheLongestMatchingPrefix()
        ' The word arrives as a command-line argument and lands in Text1, which selects the item
        ' sharing the longest prefix with it. Here "pri" matches printf by three letters.
        StartViewer({"pri"}, Sub(viewer)
                                 Assert.Equal("pri", viewer.Text1.Text)
                                 Assert.Equal("printf", viewer.List1.SelectedItem)
                                 Assert.StartsWith("int printf(const char *format, ...);" & vbCrLf, viewer.TextTxt.Text)

                                 ' "sx" shares one letter with scanf and none with printf, so
                                 ' scanf is selected.
                                 viewer.Text1.Text = "sx"
                                 Assert.Equal("scanf", viewer.List1.SelectedItem)
                                 ' No prefix matches: the empty prefix picks the first item.
                                 viewer.Text1.Text = "zz"
                                 Assert.Equal("printf", viewer.List1.SelectedItem)
                             End Sub)
    End Sub
End Class
