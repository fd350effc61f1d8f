' Holds the main form's editor, file, print and run-control handlers, plus helpers for the step
' chart and the variable tables. The editor keeps an undo history in UndoBoard, UndoPointer and
' RedoTask. TextChanged adds each edit to it, and loading, New, Undo and Redo set UndoUnAddFlug
' around their own writes so those do not add entries. RunState decides which controls can be used
' through Menu_Enabled, which finds toolbar buttons by tooltip text in ToolBar_Enabled.
' ToolBar1_ButtonClick sends each button to its menu item, so the toolbar follows the menu state.
' The chart panels and the full flowchart window both read the nine count tables, and a stored
' value n draws image n - 1.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Imports System.IO

Partial Friend Class Form1
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' An r of 1 moves the six-row window one entry down and -1 moves it one entry up; any other
	''' value, such as the 0 from chart2, redraws in place. chart_p is not clamped here, so callers
	''' must keep indexes chart_p - 1 through chart_p + 4 inside every table.
	''' </summary>
	Private Sub chart(ByVal r As Integer)
		Dim i As Integer
		Dim w As Integer

		
		Select Case r
			Case 1
				chart_p = chart_p + 1
			Case - 1
				chart_p = chart_p - 1
		End Select
		
		' Each row shows six consecutive entries starting at index chart_p - 1. A stored count of
		' n draws image n - 1. Each Graphics is released here: Mono crashes when the finalizer
		' thread frees the Graphics of a window.
		w = chart_p - 1
		' Example: with chart_p = 3, each of the nine panel columns shows entries 2 to 7, and its
		' panel 0 shows entry 2.
		For i = 0 To 5
			Picture1(i).BackgroundImage = Nothing
			Using g As Graphics = Picture1(i).CreateGraphics() : g.DrawImage(Imagelist2(A_COUNT1(w) - 1), 0, 0) : End Using
			w = w + 1
		Next i
		w = chart_p - 1
		For i = 0 To 5
			Picture2(i).BackgroundImage = Nothing
			Using g As Graphics = Picture2(i).CreateGraphics() : g.DrawImage(Imagelist2(A_COUNT2(w) - 1), 0, 0) : End Using
			w = w + 1
		Next i
		w = chart_p - 1
		For i = 0 To 5
			Picture3(i).BackgroundImage = Nothing
			Using g As Graphics = Picture3(i).CreateGraphics() : g.DrawImage(Imagelist2(A_COUNT3(w) - 1), 0, 0) : End Using
			w = w + 1
		Next i
		w = chart_p - 1
		For i = 0 To 5
			Picture4(i).BackgroundImage = Nothing
			' The L_COUNT tables fill Picture4, 6 and 8, and the R_COUNT tables below fill
			' Picture5, 7 and 9, matching the left, chart and right order of the full flowchart
			' view.
			Using g As Graphics = Picture4(i).CreateGraphics() : g.DrawImage(Imagelist2(L_COUNT1(w) - 1), 0, 0) : End Using
			w = w + 1
		Next i
		w = chart_p - 1
		For i = 0 To 5
			Picture6(i).BackgroundImage = Nothing
			Using g As Graphics = Picture6(i).CreateGraphics() : g.DrawImage(Imagelist2(L_COUNT2(w) - 1), 0, 0) : End Using
			w = w + 1
		Next i
		w = chart_p - 1
		For i = 0 To 5
			Picture8(i).BackgroundImage = Nothing
			Using g As Graphics = Picture8(i).CreateGraphics() : g.DrawImage(Imagelist2(L_COUNT3(w) - 1), 0, 0) : End Using
			w = w + 1
		Next i
		
		w = chart_p - 1
		For i = 0 To 5
			Picture5(i).BackgroundImage = Nothing
			Using g As Graphics = Picture5(i).CreateGraphics() : g.DrawImage(Imagelist2(R_COUNT1(w) - 1), 0, 0) : End Using
			w = w + 1
		Next i
		w = chart_p - 1
		For i = 0 To 5
			Picture7(i).BackgroundImage = Nothing
			Using g As Graphics = Picture7(i).CreateGraphics() : g.DrawImage(Imagelist2(R_COUNT2(w) - 1), 0, 0) : End Using
			w = w + 1
		Next i
		w = chart_p - 1
		For i = 0 To 5
			Picture9(i).BackgroundImage = Nothing
			Using g As Graphics = Picture9(i).CreateGraphics() : g.DrawImage(Imagelist2(R_COUNT3(w) - 1), 0, 0) : End Using
			w = w + 1
		Next i
	End Sub
	''' <summary>
	''' The eight overlay panels at chart_LR are hidden before the redraw and the ones at the new
	''' chart_LR are shown after it.
	''' </summary>
	Private Sub chart2(ByVal r As Integer)
		
		' 一度非表示にする
		Picture15(chart_LR).Visible = False
		Picture16(chart_LR).Visible = False
		Picture17(chart_LR).Visible = False
		Picture18(chart_LR).Visible = False
		Picture19(chart_LR).Visible = False
		Picture20(chart_LR).Visible = False
		Picture21(chart_LR).Visible = False
		Picture22(chart_LR).Visible = False
		
		' Redraws the six rows at the current chart_p while no overlay is visible.
		Call chart(0)
		
		' 再表示（配列のシフト）
		Select Case r
			Case 1
				chart_LR = chart_LR + 1
			' Any r other than 1, including 0, moves chart_LR back by one.
			Case Else
				chart_LR = chart_LR - 1
		End Select
		
		Picture15(chart_LR).Visible = True
		Picture16(chart_LR).Visible = True
		Picture17(chart_LR).Visible = True
		Picture18(chart_LR).Visible = True
		Picture19(chart_LR).Visible = True
		Picture20(chart_LR).Visible = True
		Picture21(chart_LR).Visible = True
		Picture22(chart_LR).Visible = True
		
	End Sub

    ''' <summary>
    ''' Searches D_NAME at first index 0, i from 0 to 512 and j from 0 to 5, with i as the outer
    ''' loop, and returns the P_TABLE value at the first matching slot. It returns -1 when nothing
    ''' matches: a finished inner loop leaves j at 6 and a finished outer loop leaves i at 513.
    ''' </summary>
    Private Function GetHensuAddress(ByVal strHensuName As String) As Integer
        Dim i As Integer
        Dim j As Integer

        For i = 0 To 512
            For j = 0 To 5
                If D_NAME(0, j, i) = strHensuName Then Exit For
            Next j
            ' j can only be 5 or less if the inner loop stopped early on a match.
            If j <= 5 Then Exit For
        Next i
        If i = 513 And j = 6 Then
            GetHensuAddress = -1
        Else
            GetHensuAddress = P_TABLE(0, j, i)
        End If

    End Function

    ''' <summary>
    ''' Reverse of GetHensuAddress: returns the D_NAME at the first slot whose P_TABLE equals the
    ''' address, or the string "-1" when none does.
    ''' </summary>
    Private Function Address2HensuName(ByVal intAddress As Integer) As String
        Dim i As Integer
        Dim j As Integer

        For i = 0 To 512
            For j = 0 To 5
                If P_TABLE(0, j, i) = intAddress Then Exit For
            Next j
            If j <= 5 Then Exit For
        Next i
        If i = 513 And j = 6 Then
            Address2HensuName = "-1"
        Else
            Address2HensuName = D_NAME(0, j, i)
        End If
    End Function

    ''' <summary>
    ''' The toolbar button is found by its tooltip, so these strings must match the tooltips
    ''' exactly. "all" switches only the five top-level menus and not the toolbar, and an unknown
    ''' key changes nothing.
    ''' </summary>
    Private Sub Menu_Enabled(ByVal strText As String, ByVal blStat As Boolean)
        Select Case strText
            Case "run"
                Call ToolBar_Enabled("実行 / 中断", blStat)
                MnuRun_Run.Enabled = blStat
            Case "koma"
                Call ToolBar_Enabled("コマ送り", blStat)
                MnuRun_KomaRun.Enabled = blStat
            Case "stop"
                Call ToolBar_Enabled("停止", blStat)
                MnuRun_Stop.Enabled = blStat
            Case "all"
                Mnu_File.Enabled = blStat
                Mnu_Edit.Enabled = blStat
                Mnu_Tool.Enabled = blStat
                Mnu_View.Enabled = blStat
                Mnu_Help.Enabled = blStat
        End Select
    End Sub

    ''' <summary>
    ''' 0 is an empty editor, 1 is editable text, and 2 is a running program, where the list view
    ''' replaces the editor and only stop is enabled. Case 0 leaves the visibility of Text1 and
    ''' List1 unchanged, and other values change nothing.
    ''' </summary>
    Private Sub RunState(ByVal intStat As Integer)
        Select Case intStat
            Case 0
                Menu_Enabled("run", False)
                Menu_Enabled("koma", False)
                Menu_Enabled("stop", False)
                Menu_Enabled("all", True)
                Mnu_Edit_AllSelect.Enabled = False
            Case 1
                Text1.Visible = True
                List1.Visible = False
                Menu_Enabled("run", True)
                Menu_Enabled("koma", True)
                Menu_Enabled("stop", False)
                Menu_Enabled("all", True)
                Mnu_Edit_AllSelect.Enabled = True
            Case 2
                Text1.Visible = False
                List1.Visible = True
                Menu_Enabled("run", False)
                Menu_Enabled("koma", False)
                Menu_Enabled("stop", True)
                Menu_Enabled("all", False)
                Mnu_Edit_AllSelect.Enabled = False
        End Select
    End Sub

    ''' <summary>
    ''' Empty input logs one line. Non-empty input logs the typed value and its assignment only when
    ''' ErrorFlag is False, and nothing when it is True.
    ''' </summary>
    Private Sub InputTextMessage(ByVal strInputText As String, ByVal strHensuName As String, ByVal ErrorFlag As Boolean)
        ' 入力された文字の大きさを取得
        If Len(strInputText) = 0 Then
            Recent_TextOut("キーボードから何も入力されませんした")
            Exit Sub
        Else
            If ErrorFlag = False Then
                Recent_TextOut("「" & strInputText & "」 がキーボードから入力されました")
                Recent_TextOut("値 「" & strInputText & "」 が " & strHensuName & " に代入されました")
                Exit Sub
            End If
        End If
    End Sub

    ''' <summary>
    ''' DimFlug stays True while the old window at intNum is closed and its replacement is created,
    ''' so code that runs during the close sees it set.
    ''' </summary>
    Private Sub Form_Reload(ByVal intNum As Integer)
        DimFlug = True
        HensuFrm(intNum).Close()
        HensuFrm(intNum) = New Form2
        DimFlug = False
    End Sub

    ''' <summary>
    ''' Nothing is written while UnTextOutFlug is set. The kind picks a prefix: 0 indents, 1 also
    ''' shows the text in Label2, 2 is a starred heading, 3 marks a circle and 4 a cross
    ''' (ErrorMessage uses 4). Any other kind adds the text unchanged.
    ''' </summary>
    Private Sub Recent_TextOut(ByVal strText As String, _
                      Optional ByVal intNum As Integer = 0)
        If UnTextOutFlug = True Then Exit Sub
        Select Case intNum
            Case 0
                strText = "　　" & strText
            Case 1
                Label2.Text = strText
                strText = "■" & strText
            Case 2
                ' A heading is framed by blank lines, but the blank before it is left out when the
                ' list is empty, so the log never starts with a blank line.
                If RecentFrm.ListBox1.Items.Count = 0 Then
                Else
                    RecentFrm.ListBox1.Items.Add("")
                End If
                strText = "★ " & strText & " ★"
            Case 3
                strText = "○" & strText
            Case 4
                strText = "×　" & strText
        End Select
        RecentFrm.ListBox1.Items.Add(strText)
        If intNum = 2 Then
            RecentFrm.ListBox1.Items.Add("")
        End If
    End Sub

    ''' <summary>
    ''' F1 takes the word around the caret, bounded by line breaks, spaces, parentheses, commas and
    ''' angle brackets, and opens the viewer executable beside the assembly with it.
    ''' </summary>
    Private Sub Text1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Text1.KeyDown
        Dim a As Integer
        Dim c As Integer
        Dim d As Integer
        Dim Moji As String
        Dim strChar As String
        Try
            If e.KeyCode = Keys.F1 Then

                ' SelectionStart counts the characters before the caret, so as a 1-based Mid
                ' position, c is the character just left of the caret; the scan runs leftwards
                ' from there.
                c = Text1.SelectionStart
                Moji = Text1.Text
                For d = c To 1 Step -1
                    strChar = Mid(Moji, d, 1)
                    Select Case strChar
                        Case vbLf, vbCr, " ", "(", ")", ",", "<", ">"
                            ' The word starts after the delimiter. When that delimiter is the
                            ' character right before the caret (d becomes c + 1), c moves too so
                            ' the forward scan starts after it. Example: in f(x with the caret
                            ' after (, c = 2, d = 3, c becomes 3, and the word is x.
                            d = d + 1
                            If c < d Then
                                c = c + 1
                            End If
                            Exit For
                    End Select
                Next
                ' With no delimiter to the left, the loop ends with d at 0, so the word starts at
                ' the first character.
                If d = 0 Then
                    d = 1
                End If
                ' The scan stops one character before the next delimiter; with none, For leaves a
                ' at Len + 1 and Mid takes the rest of the text. Example: printf(x) with the caret
                ' after pri gives d = 1, a stops at ( (position 7) and becomes 6, and the word is
                ' printf.
                For a = c To Len(Moji)
                    strChar = Mid(Moji, a, 1)
                    Select Case strChar
                        Case vbLf, vbCr, " ", "(", ")", ",", "<", ">", ""
                            a = a - 1
                            Exit For
                    End Select
                Next
                Moji = Mid(Moji, d, a - d + 1)
                ' The word is passed as a command-line argument, and Shell returns without waiting
                ' for the viewer.
                Shell(GetAppPath() & "/FunctionViewer.exe" & " " & Moji, AppWinStyle.NormalFocus)
            End If
        Catch
            MessageBox.Show("取得に失敗しました")
        End Try

    End Sub
    ''' <summary>
    ''' Each change updates the run state (0 when empty, 1 otherwise) and, unless suppressed,
    ''' records a snapshot of the text and caret.
    ''' </summary>
    Private Sub Text1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Text1.TextChanged
        If Text1.Text = "" Then
            Call RunState(0)
        Else
            Call RunState(1)
        End If

        On Error Resume Next
        ' Clears the TextBox's own one-step undo, so only the UndoBoard history is used.
        Text1.ClearUndo()
        ' Loading, New, Undo and Redo set UndoUnAddFlug around their Text assignments, so those
        ' writes do not become history entries.
        If UndoUnAddFlug = False Then
            UndoPointer = UndoPointer + 1
            With UndoBoard(UndoPointer)
                .strText = Text1.Text
                .selStart = Text1.SelectionStart
            End With
            ' RedoTask is kept one below the newest entry, and redo runs only while UndoPointer <=
            ' RedoTask, so a fresh edit leaves nothing to redo. Example: an edit moves the pointer
            ' from 2 to 3, RedoTask becomes 2, and redo exits because 3 > 2.
            RedoTask = UndoPointer - 1
            Mnu_Edit_Undo.Enabled = True
            Call ToolBar_Enabled("元に戻す", True)
        End If
    End Sub

    ''' <summary>
    ''' The name is compared exactly with the five item texts, and a name already listed keeps its
    ''' place rather than moving to the top.
    ''' </summary>
    Private Sub Recent_Add(ByVal strFileName As String)
        ' すでに最近使用したファイルに含まれているか？
        ' （含まれている場合は何もない）

        ' 最近使用したファイルに含まれていない場合
        '　→追加（ななめ挿入）
        ' （最後のは消える）

        Select Case strFileName
            Case Mnu_File_Recent_1.Text, Mnu_File_Recent_2.Text, _
                 Mnu_File_Recent_3.Text, Mnu_File_Recent_4.Text, _
                 Mnu_File_Recent_5.Text ' すでに含まれている
                ' 何もしない

            Case Else ' 新規追加

                ' 表示していないものがある場合は、表示する
                If Mnu_File_Recent_1.Visible = False Then
                    Mnu_File_Recent_1.Visible = True
                ElseIf Mnu_File_Recent_2.Visible = False Then
                    Mnu_File_Recent_2.Visible = True
                ElseIf Mnu_File_Recent_3.Visible = False Then
                    Mnu_File_Recent_3.Visible = True
                ElseIf Mnu_File_Recent_4.Visible = False Then
                    Mnu_File_Recent_4.Visible = True
                ElseIf Mnu_File_Recent_5.Visible = False Then
                    Mnu_File_Recent_5.Visible = True
                End If

                ' 中一は全部表示している
                Mnu_File_Recent_5.Text = Mnu_File_Recent_4.Text
                Mnu_File_Recent_4.Text = Mnu_File_Recent_3.Text
                Mnu_File_Recent_3.Text = Mnu_File_Recent_2.Text
                Mnu_File_Recent_2.Text = Mnu_File_Recent_1.Text
                ' The names shift down one slot, starting from the bottom, so each is read before
                ' it is overwritten. The name in slot 5 is dropped, and the new one takes slot 1.
                Mnu_File_Recent_1.Text = strFileName

        End Select
    End Sub

    ''' <summary>
    ''' Loads the whole file into the editor with the system default ANSI encoding, makes it the
    ''' current file, resets the undo history and adds the file to the recent list.
    ''' </summary>
    Private Sub File_Open(ByVal strFileName As String)
        Dim a As StreamReader
        On Error GoTo L0
        a = New StreamReader(strFileName, System.Text.Encoding.Default) ' Shift-JISで読み込む
        ' Suppresses the history entry for the load; TextChanged still runs and updates the run
        ' state.
        UndoUnAddFlug = True
        Text1.Text = a.ReadToEnd
        UndoUnAddFlug = False
        a.Close()
        FileName = strFileName
        Call Caption_Change()

        ' The history restarts as one entry, the loaded text, with both pointers at 0, so undo and
        ' redo are both unavailable.
        Dim i As Integer = 0
        With UndoBoard(i)
            .strText = Text1.Text
            .selStart = Text1.SelectionStart
        End With
        UndoPointer = 0
        RedoTask = 0
        Mnu_Edit_Undo.Enabled = False
        Mnu_Edit_Redo.Enabled = False
        Call ToolBar_Enabled("元に戻す", False)
        Call ToolBar_Enabled("やり直し", False)

        Call Recent_Add(strFileName)
        Exit Sub
' An error at any step above lands here; steps before the failing one have already taken effect.
L0:     MessageBox.Show("ファイルの読み込みに失敗しました", "ファイルロード", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

    ''' <summary>
    ''' Print raises PrintPage once per page until the handler sets HasMorePages to False.
    ''' </summary>
    Private Sub PrintText()
        Dim Ppd As System.Drawing.Printing.PrintDocument
        Ppd = New System.Drawing.Printing.PrintDocument
        AddHandler Ppd.PrintPage, New System.Drawing.Printing.PrintPageEventHandler(AddressOf pd_PrintPage)
        Ppd.Print()
    End Sub

    Private Sub pd_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        ' Static keeps the read position between the pages of one job, and it is reset to 0 after
        ' the last page so the next job starts at the top.
        Static startIndex As Integer = 0
        ' 印刷するフォント
        Dim printFont As System.Drawing.Font
        printFont = New System.Drawing.Font("ＭＳ Ｐゴシック", 10)

        ' 印刷する文字列
        Dim printString As String = Text1.Text

        ' CRLF is replaced before a lone CR so each line break becomes one LF; in the other order,
        ' a CRLF would become two breaks.
        printString = printString.Replace(ControlChars.CrLf, Chr(10))
        printString = printString.Replace(ControlChars.Cr, Chr(10))

        Dim X As Integer = e.MarginBounds.Left
        Dim Y As Integer = e.MarginBounds.Top

        '印刷する領域に入りきるだけ印刷
        Do While e.MarginBounds.Bottom > Y + printFont.Height AndAlso startIndex < printString.Length
            Dim stringForPage As String = ""
            Do
                ' An LF or the end of the text ends the line, and startIndex steps past the LF so
                ' the next line starts after it.
                If startIndex >= printString.Length OrElse printString.Chars(startIndex) = vbLf Then
                    startIndex += 1
                    Exit Do
                End If

                '印刷するかどうかをチェックする文字列をバッファに追加
                stringForPage += printString.Chars(startIndex)

                'チェックする文字列の幅を測定
                Dim sz As SizeF
                sz = e.Graphics.MeasureString(stringForPage, printFont)

                'チェックする文字列の幅が印刷する領域の幅を超えたか調べる
                If sz.Width > e.MarginBounds.Width Then
                    '超えたときは、バッファの最後の文字を削除し、ループを抜ける
                    stringForPage = stringForPage.Substring(0, stringForPage.Length - 1)
                    ' The character that made the line too wide is not consumed: startIndex still
                    ' points at it, so it begins the next line.
                    Exit Do
                End If
                '印字する文字列のインデックスをインクリメント
                startIndex += 1
            Loop
            e.Graphics.DrawString(stringForPage, printFont, Brushes.Black, X, Y)
            ' Line spacing is measured in the page Graphics' units; with Option Strict Off, the
            ' Integer Y takes it rounded.
            Y += printFont.GetHeight(e.Graphics)
        Loop
        ' Another page is requested only while text is left; the next PrintPage call continues
        ' from startIndex.
        If startIndex >= printString.Length Then
            e.HasMorePages = False
            startIndex = 0
        Else
            e.HasMorePages = True
        End If
    End Sub
    ''' <summary>
    ''' Disabled icons sit 8 places after their enabled ones, and indexes of 11 and up count as
    ''' disabled. Example: disabling icon 5 shows 13, and enabling 13 shows 5 again. A button
    ''' already in the target state is left alone.
    ''' </summary>
    Private Sub ToolBar_Enabled(ByVal strText As String, ByVal blStat As Boolean)
        Dim i As Integer
        For i = 0 To ToolBar1.Buttons.Count - 1
            If strText = ToolBar1.Buttons(i).ToolTipText Then
                If blStat = False Then
                    If ToolBar1.Buttons(i).ImageIndex < 11 Then
                        ToolBar1.Buttons(i).ImageIndex = ToolBar1.Buttons(i).ImageIndex + 8
                    End If
                Else
                    If blStat = True Then
                        If ToolBar1.Buttons(i).ImageIndex >= 11 Then
                            ToolBar1.Buttons(i).ImageIndex = ToolBar1.Buttons(i).ImageIndex - 8
                        End If
                    End If
                End If
                ' Only the first button with that tooltip is changed.
                Exit For
            End If
        Next i
    End Sub

    ''' <summary>
    ''' Waits the given milliseconds scaled by Speed while keeping the window responsive.
    ''' </summary>
    Sub sleeps(ByVal st As Integer)

        Dim t As Long
        t = Environment.TickCount
        ' Example: st = 500 with Speed = 50 waits 250 ms; Speed = 0 makes st 0, so there is no
        ' wait.
        st = st * Speed / 100
        Do While Environment.TickCount - t < st
            Threading.Thread.Sleep(10)    '10ms待つ
            ' DoEvents lets clicks such as stop and interrupt be handled during the wait.
            Application.DoEvents()
        Loop
    End Sub

    ''' <summary>
    ''' Counts non-overlapping matches by restarting the search just past each one. Example: aa in
    ''' aaaa gives 2, not 3.
    ''' </summary>
    Private Function CntStr(ByVal strText As String, _
               ByVal strSearchText As String) As Long
        Dim intlen As Integer
        Dim p As Integer
        Dim r As Integer

        intlen = Len(strSearchText)
        p = 1
        r = 0
        Do
            p = InStr(p, strText, strSearchText)
            If p > 0 Then
                p = p + intlen
                r = r + 1
            End If
        Loop Until p = 0
        CntStr = r
    End Function

    ''' <summary>
    ''' Directory of the running assembly, used for the viewer executable and the default source
    ''' folder.
    ''' </summary>
    Private Function GetAppPath() As String
        Return System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly.Location)
    End Function

    ''' <summary>
    ''' Returns 0 for text made only of digits and minus signs, 1 when it also holds exactly one
    ''' dot, and -1 otherwise. Example: -12.5 gives 0 at the minus sign, stays 0 through the digits,
    ''' becomes 1 at the dot and stays 1; 1.2.3 gives -1 at the second dot.
    ''' </summary>
    Private Function CheckHensuKind(ByVal strText As String) As Integer
        Dim strChar As String
        Dim i As Integer
        Dim intCnt As Integer
        Dim intFlug As Integer

        intFlug = -1
        intCnt = 0
        For i = 0 To Len(strText) - 1

            strChar = Mid(strText, i + 1, 1)
            ' 45 is the minus sign, 48 to 57 the digits and 46 the dot; any other character ends
            ' the scan with -1.
            Select Case Asc(LCase(strChar))
                ' 特殊文字
                Case 45  ' -
                    If intFlug = -1 Then
                        intFlug = 0
                    End If
                Case 48 To 57 ' 数字
                    If intFlug = -1 Then
                        intFlug = 0
                    End If
                Case 46
                    intCnt = intCnt + 1
                    If intCnt = 2 Then
                        intFlug = -1
                        Exit For
                    Else
                        intFlug = 1
                        ' もし既に数字が入っている場合
                        ' →double
                    End If
                Case Else
                    intFlug = -1
                    Exit For
            End Select
        Next i
        ' An empty string never enters the loop and returns -1.
        CheckHensuKind = intFlug
        '有効 = 0
        'double = 1
        '無効 = -1

    End Function

    ''' <summary>
    ''' Warns through ErrorMessage unless the header name appears exactly in IncludeTable.
    ''' </summary>
    Private Sub IncludeCheck(ByVal strHeadFileName As String)
        Dim i As Integer
        For i = 0 To IncludeTable.GetUpperBound(0)
            If IncludeTable(i) = strHeadFileName Then
                Exit Sub
            End If
        Next i
        Call ErrorMessage("この関数を使用するには「" & strHeadFileName & "」をincludeする必要があります")
    End Sub

    ''' <summary>
    ''' Shows a warning dialog and logs the same text in the history list with the cross prefix.
    ''' </summary>
    Private Sub ErrorMessage(ByVal strErrMessage As String)
        MessageBox.Show(strErrMessage, "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Call Recent_TextOut(strErrMessage, 4)
    End Sub
    ''' <summary>
    ''' The title shows the current file name after the application name, or the name alone when
    ''' there is no file.
    ''' </summary>
    Private Sub Caption_Change()
        If FileName = "" Then
            Me.Text = APPNAME
        Else
            Me.Text = APPNAME & " - " & FileName
        End If
    End Sub
    ''' <summary>
    ''' The dialog starts in the source folder under the application directory and accepts only
    ''' existing files.
    ''' </summary>
    Private Sub Mnu_File_Open_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu_File_Open.Click
        With OpenFileDialog1
            .CheckFileExists = True
            .RestoreDirectory = True
            .InitialDirectory = GetAppPath() & "\ソース"
            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                Call File_Open(.FileName)
            End If

        End With
    End Sub

    ''' <summary>
    ''' Always asks for a name, writes with the default ANSI encoding and replaces the file's
    ''' contents. It makes the chosen file current without touching the undo history.
    ''' </summary>
    Private Sub Mnu_File_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu_File_Save.Click
        Dim a As StreamWriter
        With SaveFileDialog1
            .RestoreDirectory = True
            .OverwritePrompt = True
            .InitialDirectory = GetAppPath() & "\ソース"
            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                a = New StreamWriter(.FileName, False, System.Text.Encoding.Default) ' Shift-JISで書き込む
                a.Write(Text1.Text)
                a.Close()
                FileName = .FileName
                Call Caption_Change()
                Call Recent_Add(.FileName)
            End If
        End With

    End Sub

    Private Sub Mnu_File_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu_File_Exit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Resets the editor and history as File_Open does, except that entry 0 holds Nothing and the
    ''' file name is cleared.
    ''' </summary>
    Private Sub Mnu_File_New_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu_File_New.Click
        UndoUnAddFlug = True
        Text1.Text = ""
        UndoUnAddFlug = False
        FileName = ""
        Call Caption_Change()
        Dim i As Integer = 0
        With UndoBoard(i)
            .strText = Nothing
            .selStart = 0
        End With
        UndoPointer = 0
        RedoTask = 0
        Mnu_Edit_Undo.Enabled = False
        Mnu_Edit_Redo.Enabled = False
        Call ToolBar_Enabled("元に戻す", False)
        Call ToolBar_Enabled("やり直し", False)

    End Sub

    ''' <summary>
    ''' Writes to the current file, or falls back to the save dialog when there is none yet.
    ''' </summary>
    Private Sub Mnu_File_OverSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu_File_OverSave.Click
        Dim a As StreamWriter
        If FileName <> "" Then
            a = New StreamWriter(FileName, False, System.Text.Encoding.Default) ' Shift-JISで書き込む
            a.Write(Text1.Text)
            a.Close()
        Else
            Mnu_File_Save_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Each recent item reopens the path shown as its text.
    ''' </summary>
    Private Sub Mnu_File_Recent_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu_File_Recent_1.Click
        Call File_Open(Mnu_File_Recent_1.Text)
    End Sub

    Private Sub Mnu_File_Recent_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu_File_Recent_2.Click
        Call File_Open(Mnu_File_Recent_2.Text)
    End Sub

    Private Sub Mnu_File_Recent_3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu_File_Recent_3.Click
        Call File_Open(Mnu_File_Recent_3.Text)
    End Sub

    Private Sub Mnu_File_Recent_4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu_File_Recent_4.Click
        Call File_Open(Mnu_File_Recent_4.Text)
    End Sub

    Private Sub Mnu_File_Recent_5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu_File_Recent_5.Click
        Call File_Open(Mnu_File_Recent_5.Text)
    End Sub
    ''' <summary>
    ''' Steps back one entry and restores its text and caret.
    ''' </summary>
    Private Sub Mnu_Edit_Undo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu_Edit_Undo.Click
        '　ポインタが１以上の場合

        If UndoPointer < 1 Then Exit Sub

        UndoPointer = UndoPointer - 1
        With UndoBoard(UndoPointer)
            UndoUnAddFlug = True

            ' Suppresses a new history entry for this restore.
            Text1.Text = .strText
            UndoUnAddFlug = False
            Text1.SelectionStart = .selStart
            ' ヒントキャレットの表示に戻す
            Text1.ScrollToCaret()
        End With
        Mnu_Edit_Redo.Enabled = True
        Call ToolBar_Enabled("やり直し", True)

        ' ポインタが0の場合undoがこれ以上ないという意味
        If UndoPointer <> 0 Then Exit Sub
        ' Entry 0 is the loaded or new text, so reaching it disables undo.
        Mnu_Edit_Undo.Enabled = False
        Call ToolBar_Enabled("元に戻す", False)
    End Sub

    ''' <summary>
    ''' Moves forward while UndoPointer &lt;= RedoTask. Example: with entries 0 to 3 and RedoTask 2,
    ''' after one undo (pointer 2), redo restores entry 3 and then disables itself because 3 &gt; 2.
    ''' </summary>
    Private Sub Mnu_Edit_Redo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu_Edit_Redo.Click

        If UndoPointer > RedoTask Then Exit Sub
        UndoPointer = UndoPointer + 1
        With UndoBoard(UndoPointer)
            UndoUnAddFlug = True
            Text1.Text = .strText
            UndoUnAddFlug = False
            Text1.SelectionStart = .selStart
            ' ヒントキャレットの表示に戻す
            Text1.ScrollToCaret()
        End With
        Mnu_Edit_Undo.Enabled = True
        Call ToolBar_Enabled("元に戻す", True)

        ' redoがこれ以上ないという意味なので、
        If UndoPointer <= RedoTask Then Exit Sub
        Mnu_Edit_Redo.Enabled = False
        Call ToolBar_Enabled("やり直し", False)

    End Sub

    Private Sub Mnu_Edit_Cut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu_Edit_Cut.Click
        Text1.Cut()
    End Sub

    Private Sub Mnu_Edit_Paste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu_Edit_Paste.Click
        Text1.Paste()
    End Sub

    Private Sub Mnu_Edit_Copy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu_Edit_Copy.Click
        Text1.Copy()
    End Sub

    Private Sub Mnu_Edit_AllSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu_Edit_AllSelect.Click
        Text1.Focus()
        Text1.SelectAll()
    End Sub

    ''' <summary>
    ''' Sets step mode before starting, so Execution runs one step at a time.
    ''' </summary>
    Private Sub MnuRun_KomaRun_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuRun_KomaRun.Click
        StepFlug = True
        Call Execution(0)
    End Sub

    ''' <summary>
    ''' Clearing RunFlug signals a running program to stop, and the editor controls return to state
    ''' 1.
    ''' </summary>
    Sub endrun_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuRun_Stop.Click
        RunFlug = False
        Call RunState(1)
    End Sub

    ''' <summary>
    ''' While the editor is visible this starts a run; while the list view is shown, a program is
    ''' running and clearing RunFlug interrupts it.
    ''' </summary>
    Sub run_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuRun_Run.Click
        StepFlug = False
        If Text1.Visible = True Then
            Call Execution(0)
        Else
            If RunFlug = True Then RunFlug = False
        End If
    End Sub

    ''' <summary>
    ''' The menu check mark follows the history window's visibility after the toggle.
    ''' </summary>
    Private Sub Mnu_Tool_Recent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu_Tool_Recent.Click
        If RecentFrm.Visible Then
            RecentFrm.Hide()
        Else
            RecentFrm.Show()
            RecentFrm.ReLocate()
        End If
        Mnu_Tool_Recent.Checked = RecentFrm.Visible
    End Sub

    Private Sub MNU_VIEW_MemoryView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MNU_VIEW_MemoryView.Click
        MemoryViewFrm.Show()
    End Sub

    Private Sub MNU_VIEW_HENSU_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MNU_VIEW_HENSU.Click
        HensuViewFrm.Show()
        HensuViewFrm.ReLocate()
    End Sub

    Private Sub Mnu_View_Printf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu_View_Printf.Click
        PrintfFrm.Show()
        PrintfFrm.ReLocate()
    End Sub

    ''' <summary>
    ''' Draws every non-empty row of the nine tables into one bitmap in a scrolling window, where
    ''' chart shows only six rows at a time.
    ''' </summary>
    Private Sub Mnu_View_FlowChart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu_View_FlowChart.Click
        ' The nine tables with the panels that show them in chart(), left to right as the panels
        ' stand: the left mark, the chart and the right mark of each of the three columns.
        Dim Tables()() As Short = {L_COUNT1, A_COUNT1, R_COUNT1, L_COUNT2, A_COUNT2, R_COUNT2, L_COUNT3, A_COUNT3, R_COUNT3}
        Dim Cells() As Panel = {Picture4(0), Picture1(0), Picture5(0), Picture6(0), Picture2(0), Picture7(0), Picture8(0), Picture3(0), Picture9(0)}
        Dim RowHeight As Integer = Picture1(1).Top - Picture1(0).Top
        Dim Rows As New List(Of Integer)
        Dim i, j As Integer

        ' Only a listed program has filled the tables; a row is empty when all nine cells are 100.
        If List1.Items.Count > 0 Then
            ' A row is kept when any of its nine cells differs from 100, so empty rows are skipped
            ' and the used rows are packed together.
            For i = 0 To A_COUNT1.GetUpperBound(0)
                For j = 0 To 8
                    If Tables(j)(i) <> 100 Then
                        Rows.Add(i)
                        Exit For
                    End If
                Next j
            Next i
        End If

        ' The width spans from the first panel's left edge to the last panel's right edge. The
        ' height is at least 1 because a Bitmap cannot have zero size. Example: 7 kept rows with
        ' panels 20 apart give a height of 140.
        Dim Chart As New Bitmap(Cells(8).Right - Cells(0).Left, Math.Max(1, Rows.Count * RowHeight))
        Using g As Graphics = Graphics.FromImage(Chart)
            g.Clear(Color.White)
            For i = 0 To Rows.Count - 1
                For j = 0 To 8
                    ' Uses the same n - 1 image rule as chart, and offsets each cell from the
                    ' first panel so the spacing matches the form's panels.
                    g.DrawImage(Imagelist2(Tables(j)(Rows(i)) - 1), Cells(j).Left - Cells(0).Left, i * RowHeight)
                Next j
            Next i
        End Using

        Dim Frm As New Form
        Dim Pic As New PictureBox
        Pic.Image = Chart
        Pic.Size = Chart.Size
        Frm.Controls.Add(Pic)
        Frm.AutoScroll = True
        Frm.FormBorderStyle = FormBorderStyle.SizableToolWindow
        Frm.Text = "フローチャート全体表示"
        ' The width adds room for a vertical scroll bar, and the height is capped just under the
        ' screen's working area.
        Frm.ClientSize = New Size(Chart.Width + SystemInformation.VerticalScrollBarWidth, Math.Min(Chart.Height, Screen.PrimaryScreen.WorkingArea.Height - 40))
        Frm.Show()
    End Sub

    ''' <summary>
    ''' A blank answer, as from Cancel, keeps the old speed; any numeric value becomes the
    ''' percentage used by sleeps.
    ''' </summary>
    Private Sub Mnu_Speed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu_Speed.Click
        Dim strSpeed As String
        strSpeed = InputBox("動作速度を入力してください（％）" & vbCrLf & "100 が標準、0 で待ち時間なし", "動作速度", CStr(Speed))
        ' キャンセル
        If strSpeed = "" Then Exit Sub
        If IsNumeric(strSpeed) Then
            Speed = CDbl(strSpeed)
        Else
            Call ErrorMessage("動作速度には数値を入力してください")
        End If
    End Sub

    ''' <summary>
    ''' The chosen font is applied to both the editor and the running-program list.
    ''' </summary>
    Private Sub Mnu_Tool_Font_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu_Tool_Font.Click
        FontDialog1.Font = Text1.Font
        If FontDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Text1.Font = FontDialog1.Font
            List1.Font = FontDialog1.Font
        End If
    End Sub

    ''' <summary>
    ''' Opens the viewer with no word, unlike the F1 key.
    ''' </summary>
    Private Sub Mnu_Help_FuncView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu_Help_FuncView.Click
        Shell(GetAppPath() & "/FunctionViewer.exe", AppWinStyle.NormalFocus)
    End Sub

    Private Sub Mnu_Help_Help_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu_Help_Help.Click
        MessageBox.Show("エディタにCのプログラムを書いてください。" & vbCrLf & vbCrLf & _
                        "F5 : 最初から実行" & vbCrLf & _
                        "F6 : ステップ実行（1行ずつ実行）" & vbCrLf & _
                        "F7 : 停止" & vbCrLf & _
                        "F1 : カーソル位置の語を Function Viewer で調べる", APPNAME)
    End Sub

    ''' <summary>
    ''' Shows the version of the running assembly.
    ''' </summary>
    Private Sub Mnu_Help_About_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu_Help_About.Click
        MessageBox.Show(APPNAME & vbCrLf & "バージョン " & System.Reflection.Assembly.GetExecutingAssembly.GetName.Version.ToString(), "バージョン情報")
    End Sub

    ''' <summary>
    ''' The menu item is taken from the button's tooltip text, so tooltips must match these strings.
    ''' </summary>
    Private Sub ToolBar1_ButtonClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles ToolBar1.ButtonClick
        ' Each button does what the menu item of its tooltip does, while that item can be chosen;
        ' while a program runs, 実行 / 中断 goes to run_Click, which interrupts it.
        Dim Item As MenuItem
        Select Case e.Button.ToolTipText
            Case "新規作成" : Item = Mnu_File_New
            Case "開く" : Item = Mnu_File_Open
            Case "上書き保存" : Item = Mnu_File_OverSave
            Case "元に戻す" : Item = Mnu_Edit_Undo
            Case "やり直し" : Item = Mnu_Edit_Redo
            ' During a run, RunState 2 disables the run menu item, so PerformClick would be
            ' skipped; calling run_Click directly still interrupts the program.
            Case "実行 / 中断" : Item = MnuRun_Run : If RunFlug Then Call run_Click(sender, e) : Exit Sub
            Case "停止" : Item = MnuRun_Stop
            Case "コマ送り" : Item = MnuRun_KomaRun
            Case "切り取り" : Item = Mnu_Edit_Cut
            Case "コピー" : Item = Mnu_Edit_Copy
            Case "貼り付け" : Item = Mnu_Edit_Paste
            Case "MemoryView" : Item = MNU_VIEW_MemoryView
            Case "履歴" : Item = Mnu_Tool_Recent
            Case "変数状態詳細表示" : Item = MNU_VIEW_HENSU
            Case "標準出力" : Item = Mnu_View_Printf
            ' Hides all four sub-windows and clears the history menu check to match.
            Case "サブウインドウ非表示"
                RecentFrm.Hide()
                HensuViewFrm.Hide()
                PrintfFrm.Hide()
                MemoryViewFrm.Hide()
                Mnu_Tool_Recent.Checked = False
                Exit Sub
            Case Else
                Exit Sub
        End Select
        ' A button works only when both its item and that item's parent menu are enabled, so
        ' Menu_Enabled("all", False) during a run also blocks the matching buttons.
        If Item.Enabled And CType(Item.Parent, MenuItem).Enabled Then Item.PerformClick()
    End Sub
End Class
