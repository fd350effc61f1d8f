''' <summary>
''' 設定 > 動作速度 / エディタのフォント, ヘルプ > Function Viewer / ヘルプ / バージョン情報, and F1.
''' </summary>
Public Class SettingsAndHelpTests

    <Fact>
    Public Sub SpeedTakesANumberAndRefusesAnythingElse()
        Dim frm = NewMainForm()
        ' Dialogs types 50 into the speed input box, and Speed is a Double field read through
        ' reflection.
        Dim answers = Click(frm.Mnu_Speed, New Dialogs("50"))
        Assert.Equal({"動作速度"}, answers.Captions)
        Assert.Equal(50.0, GetField(frm, "Speed"))

        ' Text that is not a number opens a 注意 warning after the input box and leaves the speed at
        ' 50.
        answers = Click(frm.Mnu_Speed, New Dialogs("abc"))
        Assert.Equal({"動作速度", "注意"}, answers.Captions)
        Assert.Equal(50.0, GetField(frm, "Speed"))
        Assert.Equal({"動作速度には数値を入力してください"}, Warnings(frm))
        Finish(frm)
    End Sub

    <Fact>
    Public Sub TheFontDialogSetsTheEditorFont()
        Dim frm = NewMainForm()
        ' Dialogs writes 20 into the size box and selects it in the size list; the editor and
        ' List1 both take the new size.
        Dim answers = Click(frm.Mnu_Tool_Font, New Dialogs("20"))
        Assert.Equal({"Font"}, answers.Captions)
        Assert.Equal(20.0F, frm.Text1.Font.Size)
        Assert.Equal(20.0F, frm.List1.Font.Size)
        Finish(frm)
    End Sub

    ''' <summary>
    ''' The command lines of the FunctionViewer.exe processes running now.
    ''' </summary>
    Private Shared Function Viewers() As Dictionary(Of Integer, String)
        ' Each process's /proc/<id>/cmdline is read with its NUL-separated arguments joined by
        ' spaces, so a Linux /proc is needed. A process that has ended or cannot be read raises
        ' IOException and is skipped.
        Dim found As New Dictionary(Of Integer, String)
        For Each process In System.Diagnostics.Process.GetProcesses()
            Dim cmdline = "/proc/" & process.Id & "/cmdline"
            Try
                Dim args = File.ReadAllText(cmdline).Replace(ChrW(0), " ").Trim()
                If args.Contains("FunctionViewer.exe") Then found(process.Id) = args
            Catch ex As IOException
            End Try
        Next
        Return found
    End Function

    ''' <summary>
    ''' The command line of the FunctionViewer.exe started since before, once it shows; the process
    ''' is ended, as it would keep the test run's output open.
    ''' </summary>
    Private Shared Function Started(ByVal before As Dictionary(Of Integer, String)) As String
        ' Polls 200 times at 50 ms, about 10 seconds in all, for a process id missing from before.
        ' Every new viewer is killed and the first one's command line is returned.
        For attempt As Integer = 1 To 200
            Dim added = Viewers().Where(Function(v) Not before.ContainsKey(v.Key)).ToArray()
            If added.Length > 0 Then
                For Each viewer In added
                    System.Diagnostics.Process.GetProcessById(viewer.Key).Kill()
                Next
                Return added(0).Value
            End If
            Threading.Thread.Sleep(50)
        Next
        Throw New Xunit.Sdk.XunitException("FunctionViewer.exe was not started")
    End Function

    <Fact>
    Public Sub FunctionViewerStartsFromTheMenuAndWithTheWordAtTheCaretOnF1()
        Dim frm = NewMainForm()
        Dim before = Viewers()
        frm.Mnu_Help_FuncView.PerformClick()
        Assert.EndsWith("/FunctionViewer.exe", Started(before))

        before = Viewers()
        frm.Text1.Text = "int a;" & vbCrLf & "printf(""%d"",a);"
        ' "int a;" plus CRLF is 8 characters, so offset 11 falls inside printf, the word that F1
        ' passes to the viewer.
        frm.Text1.SelectionStart = 11
        ' OnKeyDown is called through reflection so the editor's KeyDown handler sees F1 as if it
        ' came from the keyboard.
        GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(frm.Text1, {New KeyEventArgs(Keys.F1)})
        Assert.EndsWith("/FunctionViewer.exe printf", Started(before))
        Finish(frm)
    End Sub

    <Fact>
    Public Sub HelpAndAboutShowTheirMessages()
        Dim frm = NewMainForm()
        ' Each item opens one message box, and its caption is the only one recorded.
        Assert.Equal({"Cインタプリタ（可視化）"}, Click(frm.Mnu_Help_Help, New Dialogs()).Captions)
        Assert.Equal({"バージョン情報"}, Click(frm.Mnu_Help_About, New Dialogs()).Captions)
        Finish(frm)
    End Sub
End Class
