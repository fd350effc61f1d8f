' Steps a visual trace of a C-like program held line by line in List1. It decides for, while, if
' and else statements and animates each outcome with picture boxes, labels and the chart and
' chart2 routines. Each decision calls JUDGE on the condition text and treats a result of 0 as
' false. A false loop or if skips its body by walking List1 from ListCnt and counting braces on
' lines that end with { or }, then steps ListCnt back one. BLOCK acts as a four-slot stack:
' entering a construct shifts slots 0–2 up and writes a marker at slot 0, and leaving shifts them
' down with 0 at slot 3. IF_FLAG is shared by IF_DIV and ELSE_DIV and records that a branch of the
' current if chain has run, so the remaining elseif and else blocks are skipped.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Partial Friend Class Form1
	Inherits System.Windows.Forms.Form

	'===============================================================
	' Forループの飲み込み判定を行う
	'
	' for(0;i<10;i++）
	'===============================================================
	Private Sub F_LOOP(ByVal a As String, Optional ByVal intStart As Integer = 0)

		Dim i As Integer
		Dim j, k, l, n, cnt_A, cnt_B, cnt_C, cnt_D, cnt_E, cnt_F, cnt_G As Integer
		Dim DD As Integer

		Frame2.Visible = True
		Frame3.Visible = True
		Frame5.Visible = True
		Frame6.Visible = True

		' Pushes the for marker 5 onto BLOCK; whatever was in slot 3 is lost.
		For i = 2 To 0 Step -1
			BLOCK(i + 1) = BLOCK(i)
		Next 

		BLOCK(0) = 5

		' Cuts the text at the last ), so for(i=0;i<10;i++){ becomes for(i=0;i<10;i++, giving j=8
		' at the first ; and k=13 at the last.
		a = VB.Left(a, InStrRev(a, ")") - 1)
		j = InStr(a, ";")
		k = InStrRev(a, ";")


		' Only when intStart is 1 is the initializer (for(i=0; in the example) passed to
		' Substitution; other calls judge the condition without initializing.
		If intStart = 1 Then
			Call Substitution(VB.Left(a, j), 1)
			Call chart(1)
			Call sleeps(500)
			Call chart(1)
			Call sleeps(500)
		End If


		' The condition slice keeps its trailing semicolon: Mid(a, 9, 5) yields i<10; in the
		' example.
		n = JUDGE(Mid(a, j + 1, k - j))

		Call sleeps(1000)

		Label12.Text = Label4.Text


		Picture14.Visible = True


		Call Recent_TextOut("for条件判定", 1)
		Label3.Text = "条件式　 （変数）"
		Call Recent_TextOut(Label3.Text & " " & Label1.Text, 0)
		Label5.Text = "条件式　 （数値）"
		Call Recent_TextOut(Label5.Text & " " & Label4.Text, 0)

		' A result of 0 means the loop is finished, so its body is skipped and the trace is moved
		' past it.
		If n = 0 Then
			Label2.Text = "forループ"
			Label7.Text = "ループ条件を満たしてない！"
			Call Recent_TextOut("ループ条件を満たしてない！", 0)

			For p = 30 To 37
				Picture14.BackgroundImage = Imagelist32(p)
				Call sleeps(500)
			Next 

			Call sleeps(1500)

			Picture14.Visible = False

			Label1.Text = ""
			Label4.Text = ""
			Label7.Text = "forループから抜けます。"

			Call Recent_TextOut("forループから抜けます。", 0)

			Frame2.Visible = False
			Frame3.Visible = False
			Frame5.Visible = False
			Frame6.Visible = False


			' tPop tracks brace depth, so the first line at ListCnt must end with {; otherwise the
			' depth stays 0 and the loop stops after that one line.
			Dim tPop As Integer = 0

			' DD starts at 1 and grows by 3 for each elseif( or else{ line; it sets how many
			' chart2 steps run before and after the body.
			DD = 1
			Do 
				a = Clean(VB6.GetItemString(List1, ListCnt))
				If VB.Left(a, 7) = "elseif(" Then
					DD = DD + 3
				End If
				If VB.Left(a, 5) = "else{" Then
					DD = DD + 3
				End If
				If VB.Right(a, 1) = "{" Then
					tPop = tPop + 1
				End If
				If VB.Right(a, 1) = "}" Then
					tPop = tPop - 1
				End If
				Call ListCntAdd(1)
				' cnt_C counts each line this outer loop reads; lines taken by the nested loops
				' below go to cnt_A, cnt_D or cnt_F instead, where a while( line adds 2 extra.
				cnt_C = cnt_C + 1
				' A nested else block is read here without touching tPop; cnt_E and cnt_D are not
				' reset, so they accumulate across blocks.
				If VB.Left(a, 5) = "else{" Then
					Do 
						a = Clean(VB6.GetItemString(List1, ListCnt))
						If VB.Left(a, 6) = "while(" Then
							cnt_D = cnt_D + 2
						End If
						If VB.Right(a, 1) = "{" Then
							cnt_E = cnt_E + 1
						End If
						If VB.Right(a, 1) = "}" Then
							cnt_E = cnt_E - 1
						End If
						cnt_D = cnt_D + 1
						Call ListCntAdd(1)
					Loop Until cnt_E = 0
				End If

				If VB.Left(a, 7) = "elseif(" Then
					Do 
						a = Clean(VB6.GetItemString(List1, ListCnt))
						If VB.Left(a, 6) = "while(" Then
							cnt_F = cnt_F + 2
						End If
						If VB.Right(a, 1) = "{" Then
							cnt_G = cnt_G + 1
						End If
						If VB.Right(a, 1) = "}" Then
							cnt_G = cnt_G - 1
						End If
						Call ListCntAdd(1)
						cnt_F = cnt_F + 1
					Loop Until cnt_G = 0
					' An elseif block adds one to both cnt_D and cnt_F on top of its lines.
					cnt_D = cnt_D + 1
					cnt_F = cnt_F + 1
				End If

				If VB.Left(a, 3) = "if(" Then
					Do 
						a = Clean(VB6.GetItemString(List1, ListCnt))
						If VB.Left(a, 6) = "while(" Then
							cnt_A = cnt_A + 2
						End If
						If VB.Right(a, 1) = "{" Then
							cnt_B = cnt_B + 1
						End If
						If VB.Right(a, 1) = "}" Then
							cnt_B = cnt_B - 1
						End If
						Call ListCntAdd(1)
						cnt_A = cnt_A + 1
					Loop Until cnt_B = 0
				End If


			Loop Until tPop = 0


			' Undoes the last advance, so ListCnt rests on the line whose } brought the depth back
			' to 0.
			Call ListCntAdd(-1)

			' Subtracts min(cnt_A, max(cnt_D, cnt_F)) from cnt_C; for cnt_A=4, cnt_D=3 and cnt_F=5
			' it removes 4.
			If cnt_D >= cnt_F Then
				If cnt_A >= cnt_D Then
					cnt_C = cnt_C - cnt_D
				Else
					cnt_C = cnt_C - cnt_A
				End If
			Else
				If cnt_A >= cnt_F Then
					cnt_C = cnt_C - cnt_F
				Else
					cnt_C = cnt_C - cnt_A
				End If
			End If


			' Frames 97 to 100 play before each step, and frame 97 is restored afterwards.
			For i = 0 To DD - 1
				For l = 97 To 100
					Picture13.BackgroundImage = Imagelist32(l)
					Call sleeps(100)
				Next 

				Picture13.BackgroundImage = Imagelist32(97)
				Call chart2(1)
			Next 

			For i = 0 To cnt_C - 1
				For l = 97 To 100
					Picture13.BackgroundImage = Imagelist32(l)
					Call sleeps(100)
				Next 
				Picture13.BackgroundImage = Imagelist32(97)
				Call chart(1)
			Next 

			' The extra chart(1) runs and the BLOCK shift pops the for marker before the DD return
			' steps of chart2(0).
			Call chart(1)
			For i = 0 To 2
				BLOCK(i) = BLOCK(i + 1)
			Next 
			BLOCK(3) = 0

			For i = 0 To DD - 1
				For l = 97 To 100
					Picture13.BackgroundImage = Imagelist32(l)
					Call sleeps(100)
				Next 
				Picture13.BackgroundImage = Imagelist32(97)
				Call chart2(0)
			Next 

			Label7.Text = ""

		Else
			' A true condition only plays frames 40 to 47 and clears the labels, leaving ListCnt
			' where it was.
			Label7.Text = "ループ条件を満たしている"
			Call Recent_TextOut("ループ条件を満たしている", 0)
			For p = 40 To 47
				Picture14.BackgroundImage = Imagelist32(p)
				Call sleeps(500)
			Next 
			Call sleeps(1500)

			Picture14.Visible = False

			Label1.Text = ""
			Label4.Text = ""
			Label2.Text = ""
			Label7.Text = ""

		End If

		' Runs on both paths: the text after the last ; (i++ in the example) is stored with a ;
		' appended, as i++;.
		FOR_ZOUGEN = Mid(a, k + 1) & ";"

	End Sub

	'===============================================================
	' while条件の判定を行う
	'===============================================================

	Private Sub W_LOOP(ByVal a As String)

		Dim i As Integer
		Dim k, l, n, cnt_A, cnt_B, cnt_C, cnt_D, cnt_E, cnt_F, cnt_G As Integer
		Dim DD As Integer
		Dim AA As String

		Call Recent_TextOut("while条件判定", 1)

		Frame2.Visible = True
		Frame3.Visible = True
		Frame5.Visible = True
		Frame6.Visible = True


		Label3.Text = "条件式　 （変数）"
		Call Recent_TextOut(Label3.Text & " " & Label1.Text, 0)

		Label5.Text = "条件式　 （数値）"
		Call Recent_TextOut(Label5.Text & " " & Label4.Text, 0)

		' Pushes the while marker 1; chart(1) then runs before the condition is judged, unlike in
		' F_LOOP.
		For k = 2 To 0 Step -1
			BLOCK(k + 1) = BLOCK(k)
		Next 
		BLOCK(0) = 1

		Call chart(1)
		Call sleeps(500)

		' The whole line goes to JUDGE, whereas F_LOOP passes only the middle slice.
		n = JUDGE(a)

		Call sleeps(1000)

		Label12.Text = Label4.Text
		Picture14.Visible = True


		If n = 0 Then
			Label2.Text = "whileループ"
			Label7.Text = "ループ条件を満たしてない！"
			Call Recent_TextOut("ループ条件を満たしてない！", 0)

			For p = 30 To 37
				Picture14.BackgroundImage = Imagelist32(p)
				Call sleeps(500)
			Next 

			Call sleeps(1500)

			Picture14.Visible = False

			Label1.Text = ""
			Label4.Text = ""
			Label7.Text = "whileループから抜けます。"

			Call Recent_TextOut("whileループから抜けます。", 0)



			Frame2.Visible = False
			Frame3.Visible = False
			Frame5.Visible = False
			Frame6.Visible = False


			' Same skip-and-count logic as F_LOOP, reading into AA so that a keeps the original
			' line.
			Dim tPop As Integer = 0
			DD = 1
			Do 
				AA = Clean(VB6.GetItemString(List1, ListCnt))
				If VB.Left(AA, 7) = "elseif(" Then
					DD = DD + 3
				End If
				If VB.Left(AA, 5) = "else{" Then
					DD = DD + 3
				End If
				If VB.Right(AA, 1) = "{" Then
					tPop = tPop + 1
				End If
				If VB.Right(AA, 1) = "}" Then
					tPop = tPop - 1
				End If
				Call ListCntAdd(1)
				cnt_C = cnt_C + 1
				If VB.Left(AA, 5) = "else{" Then
					Do 
						AA = Clean(VB6.GetItemString(List1, ListCnt))
						If VB.Left(AA, 6) = "while(" Then
							cnt_D = cnt_D + 2
						End If
						If VB.Right(AA, 1) = "{" Then
							cnt_E = cnt_E + 1
						End If
						If VB.Right(AA, 1) = "}" Then
							cnt_E = cnt_E - 1
						End If
						cnt_D = cnt_D + 1
						Call ListCntAdd(1)
					Loop Until cnt_E = 0
				End If

				If VB.Left(AA, 7) = "elseif(" Then
					Do 
						AA = Clean(VB6.GetItemString(List1, ListCnt))
						If VB.Left(AA, 6) = "while(" Then
							cnt_F = cnt_F + 2
						End If
						If VB.Right(AA, 1) = "{" Then
							cnt_G = cnt_G + 1
						End If
						If VB.Right(AA, 1) = "}" Then
							cnt_G = cnt_G - 1
						End If
						Call ListCntAdd(1)
						cnt_F = cnt_F + 1
					Loop Until cnt_G = 0
					cnt_D = cnt_D + 1
					cnt_F = cnt_F + 1
				End If
				If VB.Left(AA, 3) = "if(" Then
					Do 
						AA = Clean(VB6.GetItemString(List1, ListCnt))
						If VB.Left(AA, 6) = "while(" Then
							cnt_A = cnt_A + 2
						End If
						If VB.Right(AA, 1) = "{" Then
							cnt_B = cnt_B + 1
						End If
						If VB.Right(AA, 1) = "}" Then
							cnt_B = cnt_B - 1
						End If
						Call ListCntAdd(1)
						cnt_A = cnt_A + 1
					Loop Until cnt_B = 0
				End If


			Loop Until tPop = 0
			Call ListCntAdd(-1)

			If cnt_D >= cnt_F Then
				If cnt_A >= cnt_D Then
					cnt_C = cnt_C - cnt_D
				Else
					cnt_C = cnt_C - cnt_A
				End If
			Else
				If cnt_A >= cnt_F Then
					cnt_C = cnt_C - cnt_F
				Else
					cnt_C = cnt_C - cnt_A
				End If
			End If


			' Frames 89 to 92 animate here; unlike F_LOOP, no extra chart(1) runs before BLOCK is
			' popped.
			For i = 0 To DD - 1
				For l = 89 To 92
					Picture13.BackgroundImage = Imagelist32(l)
					Call sleeps(100)
				Next 
				Picture13.BackgroundImage = Imagelist32(89)
				Call chart2(1)
			Next 



			For i = 0 To cnt_C - 1
				For l = 89 To 92
					Picture13.BackgroundImage = Imagelist32(l)
					Call sleeps(100)
				Next 
				Picture13.BackgroundImage = Imagelist32(89)
				Call chart(1)
			Next 
			For i = 0 To 2
				BLOCK(i) = BLOCK(i + 1)
			Next 
			BLOCK(3) = 0


			For i = 0 To DD - 1
				For l = 89 To 92
					Picture13.BackgroundImage = Imagelist32(l)
					Call sleeps(100)
				Next 
				Picture13.BackgroundImage = Imagelist32(89)
				Call chart2(0)
			Next 
			Label7.Text = ""
		Else
			Label7.Text = "ループ条件を満たしている"

			Call Recent_TextOut("ループ条件を満たしている", 0)

			For p = 40 To 47
				Picture14.BackgroundImage = Imagelist32(p)
				Call sleeps(500)
			Next 

			Call sleeps(1500)

			Picture14.Visible = False

			Label1.Text = ""
			Label4.Text = ""
			Label2.Text = ""
			Label7.Text = ""

		End If
	End Sub

	'===============================================================
	' if条件の判定を行う
	'===============================================================
	Private Sub IF_DIV(ByVal a As String)
		Dim l, n As Integer
		Dim AA As String

		Call Recent_TextOut("if条件判定", 1)

		Frame2.Visible = True
		Frame3.Visible = True
		Frame5.Visible = True
		Frame6.Visible = True

		Label3.Text = "条件式　 （変数）"
		Label5.Text = "条件式　 （数値）"

		' IF_FLAG 0 means no branch of the chain has run yet, so this condition is judged.
		If IF_FLAG = 0 Then
			If JUDGE(a) = 0 Then
				Label7.Text = "条件を満たしていません。"
				Call Recent_TextOut("条件を満たしていません。", 0)

				Label12.Text = Label4.Text
				Picture14.Visible = True
				For p = 30 To 37
					Picture14.BackgroundImage = Imagelist32(p)
					Call sleeps(500)
				Next 

				Picture14.Visible = False

				Dim tPop As Integer = 0
				' Skips the false body; each line adds 1 to n and a while( line adds 3.
				Do 

					AA = Clean(VB6.GetItemString(List1, ListCnt))

					If VB.Right(AA, 1) = "{" Then
						tPop = tPop + 1
					End If
					If VB.Right(AA, 1) = "}" Then
						tPop = tPop - 1
					End If

					If VB.Left(AA, 6) = "while(" Then
						n = n + 3
					Else
						n = n + 1
					End If

					Call ListCntAdd(1)
				Loop Until tPop = 0

				' For if(x>1){, x=1; and } the count goes from 3 to 1, so chart(1) runs twice
				' below.
				n = n - 2
				' Peeks at the line after the closing } before stepping ListCnt back onto that }.
				AA = VB6.GetItemString(List1, ListCnt)
				AA = Clean(AA)
				Call ListCntAdd(-1)

				' No elseif or else follows, so the chain ends here and the full path of chart
				' steps plays.
				If VB.Left(AA, 7) <> "elseif(" And VB.Left(AA, 5) <> "else{" Then
					Call chart2(1)
					Call sleeps(500)

					For l = 0 To n
						Call chart(1)
						Call sleeps(500)
					Next 
					Call chart2(0)
					Call sleeps(500)
					' chart2(0) repeats once for each value from chart_LR down to 2, so not at all
					' when chart_LR is below 2.
					For l = chart_LR To 2 Step -1
						Call chart2(0)
						Call sleeps(500)
					Next 
				Else

					' When the chain continues, only three chart2(1) steps run, and the next
					' branch is left to its own call.
					Call chart2(1)
					Call sleeps(500)
					Call chart2(1)
					Call sleeps(500)
					Call chart2(1)
					Call sleeps(500)

				End If

				n = 0
			Else
				Label7.Text = "条件を満たしています。"
				Call Recent_TextOut("条件を満たしています。", 0)

				Label12.Text = Label4.Text
				Picture14.Visible = True
				For p = 40 To 47
					Picture14.BackgroundImage = Imagelist32(p)
					Call sleeps(500)
				Next 

				Picture14.Visible = False
				' A true branch pushes marker 2 and sets IF_FLAG, so later elseif and else
				' branches in this chain are skipped.
				For l = 2 To 0 Step -1
					BLOCK(l + 1) = BLOCK(l)
				Next 

				BLOCK(0) = 2
				IF_FLAG = 1

			End If

		ElseIf IF_FLAG = 1 Then
			' An earlier branch has run, so this one is skipped by brace depth starting from a
			' itself, which must end with {.
			Dim tPop As Integer = 0
			Do 

				If VB.Right(a, 1) = "{" Then
					tPop = tPop + 1
				End If
				If VB.Right(a, 1) = "}" Then
					tPop = tPop - 1
				End If

				Call ListCntAdd(1)

				a = VB6.GetItemString(List1, ListCnt)
				a = Clean(a)

			Loop Until tPop = 0

			Call ListCntAdd(-1)

			' The raw next line is searched for else anywhere in it; if there is none, the chain
			' is over and IF_FLAG clears.
			If InStr(VB6.GetItemString(List1, ListCnt + 1), "else") = 0 Then IF_FLAG = 0
		End If
		' Logging runs on every path, after any skip.
		Call Recent_TextOut(Label3.Text & " " & Label1.Text, 0)

		Call Recent_TextOut(Label5.Text & " " & Label4.Text, 0)

	End Sub

	'===============================================================
	' else条件の判定を行う
	'===============================================================
	Private Sub ELSE_DIV(ByVal a As String)
		Dim i As Integer

		' IF_FLAG 0 means no earlier branch ran, so the else body executes under marker 2.
		If IF_FLAG = 0 Then


			For i = 2 To 0 Step -1
				BLOCK(i + 1) = BLOCK(i)
			Next 

			BLOCK(0) = 2

			IF_FLAG = 1

		ElseIf IF_FLAG = 1 Then

			' Otherwise the else body is skipped and IF_FLAG is cleared, since an else always ends
			' the chain.
			Dim tPop As Integer = 0
			Do 

				If VB.Right(a, 1) = "{" Then
					tPop = tPop + 1
				End If
				If VB.Right(a, 1) = "}" Then
					tPop = tPop - 1
				End If
				Call ListCntAdd(1)

				a = VB6.GetItemString(List1, ListCnt)
				a = Clean(a)
			Loop Until tPop = 0

			Call ListCntAdd(-1)
			IF_FLAG = 0
		End If
	End Sub

End Class
