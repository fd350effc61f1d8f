' Runs a small interpreter for C-style source typed into Text1 and animates each step on a
' flowchart. Execution splits the text into indented lines in List1, resets the shared interpreter
' tables, and for a normal run calls MainLoop between RunState(2) and RunState(1). MainLoop moves
' ListCnt through List1 and sends each line to a handler chosen by its leading keyword. On a
' closing brace it reads the BLOCK stack to decide whether to jump back to a while or for header
' or to end an if chain. Form1_Load fills the image arrays that the animation draws from.
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class Form1
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Returns the shared form, and builds a new Form1 whenever none exists or the last one was
	''' disposed, so a disposed form is never handed out.
	''' </summary>
	Public Shared Property DefInstance() As Form1
		Get
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				' m_InitializingDefInstance is True only while this constructor call runs.
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New Form1()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As Form1)
			m_vb6FormDefInstance = Value
		End Set
	End Property
	
	''' <summary>
	''' ListCnt acts as the program counter here, and this loop carries on from whatever value
	''' ListCnt holds after each handler returns.
	''' </summary>
	Private Sub MainLoop()
		
		Dim A As String
		Dim A2 As String
		Dim I As Integer
		Dim J As Integer
		Dim LIST_CNT1 As Integer
		Dim BLOCK_LR As Integer
		Dim BLOCK_LC As Integer
		Dim BLOCK_LE As Integer
		
		Dim CHART_CNT As Integer
		Dim CNT1, CNT2, CNT3 As Integer
		
		Dim Ret As Integer
		Dim STATE_STEP As Integer
		

        Frame2.Visible = False
        Frame3.Visible = False
        Frame5.Visible = False
        Frame6.Visible = False

        Picture25.Visible = False
        Picture13.BackgroundImage = Nothing
		
        Label1.Text = ""
        Label3.Text = ""
        Label4.Text = ""
        Label5.Text = ""
        Label7.Text = ""

        ' MemoryViewFrm is forced visible only when RecentFrm is hidden; otherwise it keeps its
        ' current visibility.
        If RecentFrm.Visible = False Then
            If MemoryViewFrm.Visible = False Then MemoryViewFrm.Visible = True
        End If

        PrintfFrm.Show()
        PrintfFrm.ReLocate()

        HensuViewFrm.Show()
        HensuViewFrm.ReLocate()


        ' RunFlug is set before the loop because the loop exits as soon as it finds RunFlug False
        ' after a line.
        RunFlug = True

        RecentFrm.ListBox1.Items.Clear()
        Call Recent_TextOut("開始します", 2)

		' Starts one below the first item because the loop advances ListCnt before reading; the
		' test ListCnt < Count - 1 stops once the last item has run.
		ListCntSet(-1)
		
		Do While ListCnt < List1.Items.Count - 1
			ListCntAdd(1)
			
			A = List1.Items.Item(ListCnt)
			A = Clean(A)
			
			LIST_CNT1 = Len(A)
			
            ' Every line except an else{ line moves the flowchart forward one cell.
            If Strings.Left(A, 5) <> "else{" Then chart(1)

            sleeps(1000)

            ' The keyword tests come before the generic assignment test, so for(i=0;i<3;i++){,
            ' which contains both "=" and "++", still goes to F_LOOP.
            If Strings.Left(A, 6) = "while(" Then
				
				A = Strings.Right(A, LIST_CNT1 - 6)
				W_LOOP(A)
				
			ElseIf Strings.Left(A, 4) = "for(" Then

				A = Strings.Right(A, LIST_CNT1 - 4)
				' The second argument is 1 on first entry from here and 0 when a closing brace
				' jumps back to the header further down.
				F_LOOP(A, 1)
				
			ElseIf Strings.Left(A, 3) = "if(" Then
				
				A = Strings.Right(A, LIST_CNT1 - 3)
				IF_DIV(A)
				
			ElseIf Strings.Left(A, 7) = "elseif(" Then
				
				A = Strings.Right(A, LIST_CNT1 - 7)
				IF_DIV(A)
				
			ElseIf Strings.Left(A, 5) = "else{" Then
				
				ELSE_DIV(A)
				
			ElseIf Strings.Left(A, 4) = "int " Then
				
				A = Strings.Right(A, LIST_CNT1 - 4)
				' A parenthesis after "int " marks a function definition. The line is read again
				' from List1 because Execution stores such lines without Clean, so P_DEFINE
				' receives the raw text after "int ".
				If InStr(A, "(") <> 0 Then
                    A = List1.Items.Item(ListCnt)
                    LIST_CNT1 = Len(A)
                    A = Strings.Right(A, LIST_CNT1 - 4)
                    P_DEFINE(UserFunctionCnt, 0, A)
                Else
                    ' A leading asterisk marks a pointer, so int *p; becomes p; and is registered
                    ' under type code 5; a plain int uses code 0.
                    If Strings.Left(A, 1) = "*" Then
                        A = Mid(A, 2)
                        D_DEFINE(0, 5, A)
                    Else
                        D_DEFINE(0, 0, A)
                    End If
                    
                End If
				
			ElseIf Strings.Left(A, 6) = "float " Then
				
                A = Strings.Right(A, LIST_CNT1 - 6)
                D_DEFINE(0, 1, A)

            ElseIf Strings.Left(A, 7) = "double " Then

                A = Strings.Right(A, LIST_CNT1 - 7)
                D_DEFINE(0, 2, A)

            ElseIf Strings.Left(A, 5) = "char " Then

                A = Strings.Right(A, LIST_CNT1 - 5)
                D_DEFINE(0, 3, A)
			ElseIf Strings.Left(A, 7) = "printf(" Then
				
                ' Eight characters are dropped, so printf("a"); gives PRINT_F the text a"); .
                A = Strings.Right(A, LIST_CNT1 - 8)
                PRINT_F(A)
            ElseIf Strings.Left(A, 6) = "scanf(" Then

                ' Seven characters are dropped, so scanf("%d",&x); reaches SCAN_F as %d",&x); .
                A = Strings.Right(A, LIST_CNT1 - 7)
                SCAN_F(A)
				
            ElseIf Strings.Left(A, 8) = "#include" Then

                A = Strings.Right(A, LIST_CNT1 - 8)
                INCLUDE_DIV(A)

            ElseIf Strings.Left(A, 7) = "#define" Then

                ' As with function definitions, the line is read raw from List1; #define N 10
                ' reaches DEFINE_DIV as N 10.
                A = List1.Items.Item(ListCnt)
                LIST_CNT1 = Len(A)
                A = Strings.Right(A, LIST_CNT1 - 8)
                DEFINE_DIV(A)

            ElseIf InStr(1, A, "=") <> 0 Or InStr(A, "++") <> 0 Or InStr(A, "--") <> 0 Then

                Substitution(A, 0)

            Else

                ' A line ending in "}" closes the block whose type code is in BLOCK(0); all other
                ' lines fall through to the user-function check.
                If Strings.Right(A, 1) = "}" Then 'whileがきたら、ネストをチェックする

                    If BLOCK(0) = 1 Then ' while処理部
                        Ret = 0
                        Label2.Text = "whileループ"
                        Label7.Text = "whileまで戻ります。"

                        chart2(0)

                        sleeps(1000)

                        CHART_CNT = 0
                        CNT1 = 0
                        CNT2 = 0
                        CNT3 = 0
                        ' Walks upward from the closing brace. Ret counts "}" as +1 and "{" as -1,
                        ' so it returns to 0 on the matching header. For while(i<3){ / i++; / }
                        ' the walk reads three lines, which leaves CHART_CNT at 3 and ListCnt one
                        ' above the header.
                        Do
                            A = Clean(List1.Items.Item(ListCnt))

                            ' This test uses Ret before the current line's brace is counted, so a
                            ' nested while header met at Ret 2 or more adds two extra cells.
                            If Ret >= 2 And Strings.Left(A, 6) = "while(" Then CHART_CNT = CHART_CNT + 2

                            If Strings.Right(A, 1) = "{" Then Ret = Ret - 1
                            If Strings.Right(A, 1) = "}" Then Ret = Ret + 1


                            ListCntAdd(-1)
                            CHART_CNT = CHART_CNT + 1

                            ' The upward step has already passed this line, so STATE_STEP holds
                            ' the spot one above it. The code steps down one, counts lines forward
                            ' to the branch's closing brace into CNT2 (two extra for each while
                            ' line), and then restores the upward position.
                            If Strings.Left(A, 5) = "else{" Then

                                STATE_STEP = ListCnt
                                ListCntAdd(1)

                                Do
                                    A = Clean(List1.Items.Item(ListCnt))
                                    If Strings.Left(A, 6) = "while(" Then CNT2 = CNT2 + 2

                                    If Strings.Right(A, 1) = "{" Then BLOCK_LC = BLOCK_LC + 1
                                    If Strings.Right(A, 1) = "}" Then BLOCK_LC = BLOCK_LC - 1

                                    CNT2 = CNT2 + 1

                                    ListCntAdd(1)
                                Loop Until BLOCK_LC = 0

                                ListCntSet(STATE_STEP)

                            End If


                            ' The same forward count for an elseif branch goes into CNT3, after
                            ' which CNT2 and CNT3 each gain one more.
                            If Strings.Left(A, 7) = "elseif(" Then

                                STATE_STEP = ListCnt
                                ListCntAdd(1)

                                Do
                                    A = Clean(List1.Items.Item(ListCnt))
                                    If Strings.Left(A, 6) = "while(" Then CNT3 = CNT3 + 2

                                    If Strings.Right(A, 1) = "{" Then BLOCK_LE = BLOCK_LE + 1
                                    If Strings.Right(A, 1) = "}" Then BLOCK_LE = BLOCK_LE - 1

                                    ListCntAdd(1)

                                    CNT3 = CNT3 + 1

                                Loop Until BLOCK_LE = 0
                                ListCntSet(STATE_STEP)

                                CNT2 = CNT2 + 1
                                CNT3 = CNT3 + 1
                            End If

                            ' The same forward count for an if branch goes into CNT1.
                            If Strings.Left(A, 3) = "if(" Then
                                STATE_STEP = ListCnt
                                ListCntAdd(1)

                                Do
                                    A = Clean(List1.Items.Item(ListCnt))
                                    If Strings.Left(A, 6) = "while(" Then CNT1 = CNT1 + 2

                                    If Strings.Right(A, 1) = "{" Then BLOCK_LR = BLOCK_LR + 1
                                    If Strings.Right(A, 1) = "}" Then BLOCK_LR = BLOCK_LR - 1

                                    ListCntAdd(1)

                                    CNT1 = CNT1 + 1

                                Loop Until BLOCK_LR = 0
                                ListCntSet(STATE_STEP)
                            End If
                        Loop Until Ret = 0

                        ' Moves from one above the header back onto the header line.
                        ListCntAdd(1)

                        ' Subtracts one branch total, chosen by comparing the three. With CNT1 =
                        ' 5, CNT2 = 3 and CNT3 = 0, the first test and then CNT1 >= CNT2 hold, so
                        ' 3 is subtracted. With all three at zero nothing changes.
                        If CNT2 >= CNT3 Then
                            If CNT1 >= CNT2 Then
                                CHART_CNT = CHART_CNT - CNT2
                            Else
                                CHART_CNT = CHART_CNT - CNT1
                            End If
                        ElseIf CNT1 >= CNT3 Then
                            CHART_CNT = CHART_CNT - CNT3
                        Else
                            CHART_CNT = CHART_CNT - CNT1
                        End If

                        sleeps(1000)

                        ' Each rewind step plays Imagelist32 frames 85 to 88 at 100 ms each,
                        ' returns to the first frame, and moves the chart back one cell.
                        For I = 0 To CHART_CNT - 1
                            ' Frame index J equals the GIF file number, because Form1_Load stores
                            ' N.gif at Imagelist32(N).
                            For J = 85 To 88
                                Picture13.BackgroundImage = Imagelist32(J)
                                sleeps(100)
                            Next J
                            Picture13.BackgroundImage = Imagelist32(85)
                            chart(-1)


                        Next I

                        chart2(1)
                        sleeps(1000)

                        A = Clean(List1.Items.Item(ListCnt))
                        LIST_CNT1 = Len(A)
                        ' Strips the six-character while( prefix from the header before handing it
                        ' back to W_LOOP.
                        A = Strings.Right(A, LIST_CNT1 - 6)

                        Picture13.BackgroundImage = Nothing
                        Call W_LOOP(A)
                    ElseIf BLOCK(0) = 5 Then
                        ' Code 5 is a for block. Substitution runs on FOR_ZOUGEN in mode 2 before
                        ' the jump back, so its effect is already in place when F_LOOP(A, 0) sees
                        ' the header again.
                        Substitution(FOR_ZOUGEN, 2)

                        Ret = 0
                        Label2.Text = "forループ"
                        Label7.Text = "forまで戻ります。"

                        chart2(0)

                        sleeps(1000)

                        CHART_CNT = 0
                        CNT1 = 0
                        CNT2 = 0
                        CNT3 = 0
                        Do
                            A = Clean(List1.Items.Item(ListCnt))

                            ' This is the same upward walk as the while case, but here nested for(
                            ' headers earn the two extra cells; the branch scans still count
                            ' while( lines.
                            If Ret >= 2 And Strings.Left(A, 4) = "for(" Then CHART_CNT = CHART_CNT + 2

                            If Strings.Right(A, 1) = "{" Then Ret = Ret - 1
                            If Strings.Right(A, 1) = "}" Then Ret = Ret + 1


                            ListCntAdd(-1)
                            CHART_CNT = CHART_CNT + 1

                            If Strings.Left(A, 5) = "else{" Then

                                STATE_STEP = ListCnt
                                ListCntAdd(1)

                                Do
                                    A = Clean(List1.Items.Item(ListCnt))
                                    If Strings.Left(A, 6) = "while(" Then CNT2 = CNT2 + 2

                                    If Strings.Right(A, 1) = "{" Then BLOCK_LC = BLOCK_LC + 1
                                    If Strings.Right(A, 1) = "}" Then BLOCK_LC = BLOCK_LC - 1

                                    CNT2 = CNT2 + 1

                                    ListCntAdd(1)
                                Loop Until BLOCK_LC = 0

                                ListCntSet(STATE_STEP)

                            End If


                            If Strings.Left(A, 7) = "elseif(" Then

                                STATE_STEP = ListCnt
                                ListCntAdd(1)

                                Do
                                    A = Clean(List1.Items.Item(ListCnt))
                                    If Strings.Left(A, 6) = "while(" Then CNT3 = CNT3 + 2

                                    If Strings.Right(A, 1) = "{" Then BLOCK_LE = BLOCK_LE + 1
                                    If Strings.Right(A, 1) = "}" Then BLOCK_LE = BLOCK_LE - 1

                                    ListCntAdd(1)

                                    CNT3 = CNT3 + 1

                                Loop Until BLOCK_LE = 0
                                ListCntSet(STATE_STEP)

                                CNT2 = CNT2 + 1
                                CNT3 = CNT3 + 1
                            End If

                            If Strings.Left(A, 3) = "if(" Then
                                STATE_STEP = ListCnt
                                ListCntAdd(1)

                                Do
                                    A = Clean(List1.Items.Item(ListCnt))
                                    If Strings.Left(A, 6) = "while(" Then CNT1 = CNT1 + 2

                                    If Strings.Right(A, 1) = "{" Then BLOCK_LR = BLOCK_LR + 1
                                    If Strings.Right(A, 1) = "}" Then BLOCK_LR = BLOCK_LR - 1

                                    ListCntAdd(1)

                                    CNT1 = CNT1 + 1

                                Loop Until BLOCK_LR = 0
                                ListCntSet(STATE_STEP)
                            End If
                        Loop Until Ret = 0

                        ListCntAdd(1)

                        If CNT2 >= CNT3 Then
                            If CNT1 >= CNT2 Then
                                CHART_CNT = CHART_CNT - CNT2
                            Else
                                CHART_CNT = CHART_CNT - CNT1
                            End If
                        ElseIf CNT1 >= CNT3 Then
                            CHART_CNT = CHART_CNT - CNT3
                        Else
                            CHART_CNT = CHART_CNT - CNT1
                        End If

                        sleeps(1000)

                        For I = 0 To CHART_CNT - 1
                            For J = 93 To 96
                                Picture13.BackgroundImage = Imagelist32(J)
                                sleeps(100)
                            Next J
                            Picture13.BackgroundImage = Imagelist32(93)
                            chart(-1)


                        Next I

                        ' This moves one cell past the counted ones, and the chart(1) before
                        ' F_LOOP undoes it, so the net rewind equals CHART_CNT as on the while
                        ' path.
                        chart(-1)
                        chart2(1)
                        sleeps(1000)

                        A = Clean(List1.Items.Item(ListCnt))
                        LIST_CNT1 = Len(A)
                        A = Strings.Right(A, LIST_CNT1 - 4)

                        Picture13.BackgroundImage = Nothing
                        chart(1)
                        F_LOOP(A, 0)
                    ElseIf BLOCK(0) = 2 Then ' if処理部
                        ' Code 2 ends an if branch.
                        Label2.Text = "if分岐終了"
                        Label7.Text = "if文による分岐が終了しました。"
                        ' IF_FLAG keeps its value while an elseif( or else{ follows and is reset
                        ' to 0 only when the chain ends.
                        A2 = Clean(List1.Items.Item(ListCnt + 1))

                        If Not (Strings.Left(A2, 7) = "elseif(") And Not (Strings.Left(A2, 5) = "else{") Then IF_FLAG = 0

                        ' Calls chart2(0) once for each step of chart_LR above 1, half a second
                        ' apart; with chart_LR = 3 it runs twice.
                        For I = chart_LR To 2 Step -1
                            chart2(0)
                            sleeps(500)
                        Next I
                    End If

                    ' Pops the block stack: entries 1 to 3 move down to 0 to 2 and entry 3 is
                    ' zeroed, so BLOCK(0) then holds the enclosing block. This happens after every
                    ' closing brace, whatever the code.
                    For I = 0 To 2
                        BLOCK(I) = BLOCK(I + 1)
                    Next I
                    BLOCK(3) = 0
                Else

                    ' InStr returns a position and any nonzero value counts as True, so foo(x);
                    ' calls P_EXCUTE for the function named foo. A line naming two functions calls
                    ' both, in index order.
                    For I = 0 To UserFunctionCnt - 1
                        If InStr(A, UserFunction(I).Name & "(") Then Call P_EXCUTE(I, A)
                    Next I
                End If
            End If

            ' Checked only after a full line, so clearing RunFlug ends the run once the current
            ' handler returns.
            If RunFlug = False Then Exit Do

            ' In step mode each line needs confirmation; answering No goes straight to the
            ' end-of-run cleanup.
            If StepFlug = True Then
                Dim Ret1 As Long
                Ret1 = MessageBox.Show("1行実行しました。" & vbCrLf & "次の行を実行しますか？" & vbCrLf & "(ステップ実行の中断する場合は「いいえ」をクリックしてください)", "インタプリタ", MessageBoxButtons.YesNo)
                If Ret1 = DialogResult.No Then Exit Do
            End If

        Loop

		' Swaps List1 back for the Text1 editor and shows the finished state for two seconds
		' before restoring the idle message.
		RunFlug = False
		
		List1.Visible = False
		Text1.Visible = True
		
		InfoLbl.Text = "実行を終了しました"

		Label2.Text = "終了"
		Picture13.BackgroundImage = Nothing
        Picture25.Visible = True

		sleeps(2000)
		InfoLbl.Text = "フローチャート表示部" & vbNewLine & vbNewLine & "実行待ちです"
        Call Recent_TextOut("終了しました", 2)
	End Sub

    Private Sub Form1_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim A As String
        Dim I As Integer
        A = VB6.GetPath
        Top = 0
        Left = 0

        Mnu_File_Recent_1.Visible = False
        Mnu_File_Recent_2.Visible = False
        Mnu_File_Recent_3.Visible = False
        Mnu_File_Recent_4.Visible = False
        Mnu_File_Recent_5.Visible = False

        ' Creates eleven Form2 instances, indices 0 to 10, which Execution reloads one by one
        ' through Form_Reload.
        ReDim HensuFrm(10)

        For I = 0 To UBound(HensuFrm)
            HensuFrm(I) = New Form2
        Next I

        RunState(0)

        ' Imagelist2 and Imagelist4 store file N at index N - 1, while Imagelist32 stores file N
        ' at index N and leaves index 0 unset.
        For I = 1 To Imagelist2.GetUpperBound(0)
            Imagelist2(I - 1) = New System.Drawing.Bitmap(A & "/フローチャート/" & CStr(I) & ".gif")
        Next I


        For I = 1 To Imagelist32.GetUpperBound(0)
            Imagelist32(I) = New System.Drawing.Bitmap(A & "/アニメーション/" & CStr(I) & ".gif")
        Next I

        For I = 1 To Imagelist4.GetUpperBound(0)
            Imagelist4(I - 1) = New System.Drawing.Bitmap(A & "/ボール/" & CStr(I) & ".gif")
        Next I

        UndoPointer = 0
        RedoTask = 0
        Mnu_Edit_Undo.Enabled = False
        Mnu_Edit_Redo.Enabled = False
        ToolBar_Enabled("元に戻す", False)
        ToolBar_Enabled("やり直し", False)
        TB.Value = vbTab

        InfoLbl.Text = "フローチャート表示部" & vbNewLine & vbNewLine & "実行待ちです"

        Speed = 100

    End Sub
	
	''' <summary>
	''' Rebuilds List1 from Text1 and resets interpreter state. Only intStat = 0, the default, goes
	''' on to MainLoop; any other value stops after m_chart and the output panes are cleared.
	''' </summary>
	Public Sub Execution(Optional ByVal intStat As Integer = 0)
		
		Dim LIST_DATA As String
		Dim A As String
		Dim LIST_CNT As Integer
		Dim BRACKET As Integer
		Dim I As Integer
        Dim J As Integer
		
		Label1.Text = ""
        ' 2003/06/10追加 (実行ボタンを押した時のみに、ラベルテキスト変更)
        If intStat = 0 Then Label2.Text = "開始"
        ' 追加ここまで
        Label3.Text = ""
        Label4.Text = ""
        Label5.Text = ""
        Label7.Text = ""

		sleeps(100)

        BRACKET = 0
        W_COUNT = 0
        IF_FLAG = 0
        chart_LR = 1
        chart_p = 0
        h_count = 0

        ' Creates 256 function slots, indices 0 to 255, each reset by Initialize before the count
        ' restarts at zero.
        ReDim UserFunction(255)


        '関数自体の初期化
        For I = 0 To UserFunction.GetUpperBound(0)
            UserFunction(I).Initialize()
        Next I

        UserFunctionCnt = 0

        '変数関係の初期化
        For J = 0 To V_COUNT.GetUpperBound(1)
            ' Only row 0 of the first dimension is reset, here and in the declaration tables
            ' below.
            V_COUNT(0, J) = 0
        Next J

        For I = 0 To HensuFrm.Length - 1
            Call Form_Reload(I)
        Next I

        '変数宣言領域の初期化
        For I = 0 To D_NAME.GetUpperBound(1)
            ' Every name slot is emptied and its P_TABLE entry set to -1. The Select clears the
            ' value array for codes 0 to 5 (code 4 takes the string "0"), so D_DEFINE codes 0, 1,
            ' 2, 3 and 5 map to I_VALUE, F_VALUE, D_VALUE, CVALUE and P_VALUE.
            For J = 0 To D_NAME.GetUpperBound(2)
                D_NAME(0, I, J) = ""
                P_TABLE(0, I, J) = -1

                Select Case I
                    Case 0
                        I_VALUE(0, J) = 0
                    Case 1
                        F_VALUE(0, J) = 0
                    Case 2
                        D_VALUE(0, J) = 0
                    Case 3
                        CVALUE(0, J) = 0
                    Case 4
                        T_VALUE(0, J) = "0"
                    Case 5
                        P_VALUE(0, J) = 0
                End Select
            Next J
            V_COUNT(0, I) = 0
        Next I
        PointerCnt = 0


        '#include関係の初期化
        ReDim IncludeTable(16)
        IncludeTableCnt = 0

        For I = 0 To A_COUNT.GetUpperBound(0)
            A_COUNT(I) = 100
            A_COUNT1(I) = 100
            A_COUNT2(I) = 100
            A_COUNT3(I) = 100
            L_COUNT0(I) = 100
            L_COUNT1(I) = 100
            L_COUNT2(I) = 100
            L_COUNT3(I) = 100
            R_COUNT0(I) = 100
            R_COUNT1(I) = 100
            R_COUNT2(I) = 100
            R_COUNT3(I) = 100
        Next I

        For I = 0 To IF_BOX.GetUpperBound(0)
            IF_BOX(I) = 99
        Next I

        ' With BLOCK emptied, a stray closing brace matches none of codes 1, 5 or 2 and only pops.
        For I = 0 To BLOCK.GetUpperBound(0)
            BLOCK(I) = 0
        Next I

        List1.Items.Clear()
		' The editor ends a typed line with LF alone under Mono, so every line end is made CR+LF.
		A = Replace(Replace(Text1.Text, vbCrLf, vbLf), vbLf, vbCrLf)
		' LIST_CNT counts the characters left; each pass consumes either one character or one
		' CR+LF pair.
		LIST_CNT = Len(A)
		
		Do While LIST_CNT > 0
			
			' Splits on CR+LF.
			If Strings.Left(A, 2) <> vbCrLf Then
				LIST_DATA = LIST_DATA & Strings.Left(A, 1)
				LIST_CNT = LIST_CNT - 1
				A = Strings.Right(A, LIST_CNT)
			Else
				
				' Blank lines are dropped, so List1 indices count only non-empty lines.
				If LIST_DATA <> "" Then
                    ' #define lines, and any line containing both "int" and "(" such as int
                    ' main(){, are stored without Clean, and MainLoop reads them raw again.
                    If Strings.Left(LIST_DATA, 7) = "#define" Then
                        '            define文の処理は、Run処理の中に入れる
                    ElseIf InStr(LIST_DATA, "int") <> 0 And InStr(LIST_DATA, "(") <> 0 Then
                    Else
                        LIST_DATA = Clean(LIST_DATA)
                    End If
                    
                    ' A closing brace lowers the depth before indenting and an opening brace
                    ' raises it after. For example, while(i<3){ gets no indent, i++; gets three
                    ' spaces, and } returns to none.
                    If Strings.Left(LIST_DATA, 1) = "}" Then BRACKET = BRACKET - 1
                    
                    For I = 1 To BRACKET
                        LIST_DATA = "   " & LIST_DATA
                    Next I
                    
                    If Strings.Right(LIST_DATA, 1) = "{" Then BRACKET = BRACKET + 1
                    
                    List1.Items.Insert(List1.Items.Count, LIST_DATA)
                    
                End If
				
				LIST_DATA = ""
				LIST_CNT = LIST_CNT - 2
				A = Strings.Right(A, LIST_CNT)
				
			End If
			
		Loop


        ' Text after the last CR+LF is appended even when empty, so List1 always ends with this
        ' item.
        List1.Items.Insert(List1.Items.Count, LIST_DATA)

        ListCntSet(0)
		
		Text1.Visible = False
		List1.Visible = True

		Call m_chart()

        ' Clears the printf output and memory view left from the previous run.
        PrintfFrm.TextBox1.Clear()
        MemoryViewFrm.DataClear()

        If intStat = 0 Then '実行ボタンを押した時のみ、

            Call RunState(2)
            Call MainLoop()
            Call RunState(1)
        End If
	End Sub
	
End Class
