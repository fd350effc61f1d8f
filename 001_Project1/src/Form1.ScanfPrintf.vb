' Two routines of the form run a single C scanf or printf statement passed in as text. Each first
' checks the statement's syntax and reports problems through ErrorMessage. It then splits the
' arguments that follow the last double quote into names or expressions, stored by position. Next
' it walks the format text two characters at a time, pairing each conversion with the next stored
' argument. scanf prompts with InputBox and assigns the value by handing an assignment statement
' to Substitution, while printf evaluates each argument with Caluculate1 and shows the built text
' in PrintfFrm.
Option Strict Off
Option Explicit On 
Imports VB = Microsoft.VisualBasic
Partial Friend Class Form1
	Inherits System.Windows.Forms.Form
	
	Private Sub SCAN_F(ByVal strText As String)
		
		Dim i As Integer
		Dim compound As Boolean
		' Holds one variable name per comma-separated argument after the format, in order, so the
		' nth conversion reads Pointer(n).
		Dim Pointer(100) As String
		Dim b As Integer
		Dim compound_end As String
		Dim inputtext As String
		Dim factor2 As Integer
		Dim strChar As String
		Dim factor As String
		Dim Input As String
		Dim strPrintf As String = ""
		
		Recent_TextOut("標準入力(Scanf)", 1)
		
		Call IncludeCheck("stdio.h")
		
		Picture13.BackgroundImage = Nothing
		Call sleeps(3000)
		
		i = 0
		
		factor = strText
		
		'====文法チェック開始====
		If VB.Right(factor, 1) <> ";" Then Call ErrorMessage("セミコロン「;」を末尾につけてください")
		
		' Counts conversions in the whole statement against ",&" pairs, e.g. scanf("%d%d",&a,&b);
		' gives 2 and 2; %e and %s are not counted here.
		If (CntStr(factor, "%d") + CntStr(factor, "%f") + CntStr(factor, "%c")) <> CntStr(factor, ",&") Then
			Call ErrorMessage("変数の前に「&」がついていない、または、取得する値の個数と取り込み先の変数の個数が一致しません")
		ElseIf InStr(factor, "&") = 0 Then 
			Call ErrorMessage("scanfの場合は、変数の前に「&」をつけてください")
		ElseIf InStr(factor, ",") Then 
			' Scanning starts after the last double quote, so commas inside the format text are
			' not checked.
			For factor2 = InStrRev(factor, """") + 1 To Len(factor) Step 1
				If (Mid(factor, factor2, 1) = ",") And (Mid(factor, factor2 + 1, 1) <> "&") Then
					Call ErrorMessage("変数の前に「&」をつけてください")
					Exit For
				End If
			Next 
		End If 
		
		'====文法チェック終端====
		
		'文字を1字ずつ、演算しポインタにいれる
		'(ただし"で囲まれた文字列中のカンマは無視)
		If InStr(InStrRev(factor, """") + 1, factor, ",") <> 0 Then
			' Keeps only what follows the first comma after the format, e.g. scanf("%d",&x);
			' becomes &x); and the loop below puts x into Pointer(0).
			factor = Mid(factor, InStr(InStrRev(factor, """") + 1, factor, ",") + 1)
			'パーサ。1字ずつポインタにいれる
			'じゃまな記号は読み飛ばす。
			factor2 = Len(factor)
			' The loop ends only on ")", so the argument list must contain one.
			Do 
				strChar = VB.Left(factor, 1)
				If strChar = ")" Then Exit Do
				If strChar = "&" Then
					factor2 = factor2 - 1
					factor = VB.Right(factor, factor2)
				ElseIf strChar = "," Then 
					factor2 = factor2 - 1
					factor = VB.Right(factor, factor2)
					i = i + 1
				Else
					Pointer(i) = Pointer(i) & VB.Left(factor, 1)
					factor2 = factor2 - 1
					factor = VB.Right(factor, factor2)
				End If 
			Loop 
			
			' Keeps everything up to the last quote, including the scanf(" prefix, whose
			' characters fall to the plain-text branch below.
			inputtext = Mid(strText, 1, InStrRev(strText, """") - 1)
		End If 
		
		compound = False
		b = 0
		factor2 = Len(inputtext)
		' i advances one extra step after a matched pair so both characters are consumed; the
		' final character is skipped because no pair can start there.
		For i = 1 To factor2 Step 1
			If i < factor2 Then
				compound_end = Mid(inputtext, i, 2)
				If compound_end = "%d" Then
					' The user is prompted only when search accepts the variable name.
					If search(Pointer(b)) Then
						Input = InputBox("整数値を入力してください", "Scanf")
						' Integers need CheckHensuKind to return 0, while the real-number branch
						' accepts any result other than -1.
						If CheckHensuKind(Input) = 0 Then
							strPrintf = strPrintf & CInt(Input)
							' The flag is raised only for the duration of the Substitution call.
							UnTextOutFlug = True
							' For Pointer(b) = "x" and input "5" this passes "x=5;".
							Call Substitution(Pointer(b) & "=" & CInt(Input) & ";", 0)
							UnTextOutFlug = False
							compound = False
						Else
							Call ErrorMessage("整数値を入力してください")
							compound = True
						End If 
						' compound is True when the input was rejected.
						Call InputTextMessage(Input, Pointer(b), compound)
						i = i + 1
						b = b + 1
					Else 
						Call ErrorMessage("変数 「" & Pointer(b) & "」 を参照できません")
					End If 
				ElseIf (compound_end = "%e") Or (compound_end = "%f") Then 
					If search(Pointer(b)) Then
						Input = InputBox("実数値を入力してください", "Scanf")
						If CheckHensuKind(Input) <> -1 Then
							strPrintf = strPrintf & CDbl(Input)
							UnTextOutFlug = True
							Call Substitution(Pointer(b) & "=" & CDbl(Input) & ";", 0)
							UnTextOutFlug = False
							compound = False
						Else
							Call ErrorMessage("実数値を入力してください")
							compound = True
						End If 
						Call InputTextMessage(Input, Pointer(b), compound)
						i = i + 1
						b = b + 1
					Else 
						Call ErrorMessage("変数 「" & Pointer(b) & "」 を参照できません")
					End If 
				ElseIf (compound_end = "%c") Or (compound_end = "%s") Then 
					If search(Pointer(b)) Then
						Input = InputBox("文字(1字)を入力してください", "Scanf")
						' Exactly one character is accepted, and it is assigned as a quoted
						' literal, e.g. x='a';.
						If Len(Input) <> 1 Then
							Call ErrorMessage("1文字しか入力できません")
							compound = True
						Else
							strPrintf = strPrintf & Input
							UnTextOutFlug = True
							Call Substitution(Pointer(b) & "=" & "'" & Input & "'" & ";", 0)
							UnTextOutFlug = False
							compound = False
						End If 
						Call InputTextMessage(Input, Pointer(b), compound)
						i = i + 1
						b = b + 1
					Else 
						Call ErrorMessage("変数 「" & Pointer(b) & "」 を参照できません")
					End If 
				ElseIf compound_end = "\n" Then 
					strPrintf = strPrintf & vbCrLf
					i = i + 1
				ElseIf compound_end = "\t" Then 
					strPrintf = strPrintf & vbTab
					i = i + 1
				Else 
					strPrintf = strPrintf & Mid(inputtext, i, 1)
				End If 
			End If 
		Next 
	End Sub
	
	Private Sub PRINT_F(ByVal strText As String)
		
		Dim i As Integer
		Dim strPointer(100) As String
		Dim strFormat As String
		Dim Output As String
		Dim strChar As String
		Dim a As String
		Dim b As String
		Dim c As Integer
		Dim d As Integer
		Dim compound_end As String
		Dim strPrintf As String = ""
		
		Recent_TextOut("標準出力(Printf)", 1)
		
		Call IncludeCheck("stdio.h")
		
		c = 0
		
		'文字をひとつずつ、じゃまな記号を読み飛ばし、演算させる。
		'(以下）がきた時は引数は終わり。
		'2つの""を取り除く。
		'出力する = Textに移す
		a = strText
		
		'====文法チェック開始====
		If VB.Right(a, 1) <> ";" Then Call ErrorMessage("セミコロン「;」を末尾につけてください")
		
		' For printf("%d %d",x,y); b is ,x,y); with two commas, matching the two conversions; a
		' mismatch leaves the routine.
		b = Mid(a, InStrRev(a, """") + 1)
		If (CntStr(a, "%d") + CntStr(a, "%f") + CntStr(a, "%c")) <> CntStr(b, ",") Then Call ErrorMessage("取得する値の個数と取り込み先の変数の個数が一致しません") : Exit Sub
		
		'====文法チェック終端====
		
		If InStr(InStrRev(a, """") + 1, a, ",") <> 0 Then
			a = Mid(a, InStr(InStrRev(a, """") + 1, a, ",") + 1)
			d = Len(a)
			Do 
				strChar = VB.Left(a, 1)
				' A ")" ends the list only when ";" follows, so brackets inside an argument such
				' as (x+1)*2 are kept.
				If strChar = ")" Then
					If Mid(a, 2, 1) = ";" Then
						' An argument like *p is evaluated without the "*" and the resulting
						' address is turned into a variable name by Address2HensuName.
						If VB.Left(strPointer(c), 1) = "*" Then
							strPointer(c) = Address2HensuName(CInt(Caluculate1(Mid(strPointer(c), 2))))
						End If 
						Exit Do
					Else
						strPointer(c) = strPointer(c) & VB.Left(a, 1)
						d = d - 1
						a = VB.Right(a, d)
					End If 
				ElseIf strChar = "," Then 
					If VB.Left(strPointer(c), 1) = "*" Then
						strPointer(c) = Address2HensuName(CInt(Caluculate1(Mid(strPointer(c), 2))))
					End If 
					d = d - 1
					a = VB.Right(a, d)
					c = c + 1
				Else 
					strPointer(c) = strPointer(c) & VB.Left(a, 1)
					d = d - 1
					a = VB.Right(a, d)
				End If 
			Loop While d > 0
			
			strFormat = Mid(strText, 1, InStrRev(strText, """") - 1)
		Else 
			strFormat = Mid(strText, 1, InStrRev(strText, """") - 1)
		End If 
		
		c = 0
		d = Len(strFormat)
		For i = 1 To d Step 1
			If i < d Then
				compound_end = Mid(strFormat, i, 2)
				If compound_end = "%d" Then
					' An argument starting with a single quote is a character literal, which %d
					' and %f reject.
					If VB.Left(strPointer(c), 1) = "'" Then
						Call ErrorMessage("文字は代入できません")
					Else
						Output = Caluculate1(strPointer(c))
						If Output = vbNullString Then Call ErrorMessage("変数" & strPointer(c) & "を参照できません")
					End If 
					strPrintf = strPrintf & CInt(Output)
					i = i + 1
					c = c + 1
				ElseIf (compound_end = "%e") Or (compound_end = "%f") Then 
					If VB.Left(strPointer(c), 1) = "'" Then
						Call ErrorMessage("文字は代入できません")
					Else
						Output = Caluculate1(strPointer(c))
						If Output = vbNullString Then Call ErrorMessage("変数" & strPointer(c) & "を参照できません")
					End If 
					strPrintf = strPrintf & CDbl(Output)
					i = i + 1
					c = c + 1
				ElseIf (compound_end = "%c") Or (compound_end = "%s") Then 
					If VB.Left(strPointer(c), 1) = "'" Then
						' For 'a' this gives "a"; the literal must be exactly three characters,
						' otherwise the routine leaves without output.
						Output = Chr(Asc(Mid(strPointer(c), 2, 1)))
						If Mid(strPointer(c), 3, 2) <> "'" Then Exit Sub
					Else
						' A variable gives its character code, which is printed as that character.
						Output = Caluculate1(strPointer(c))
						If Output = vbNullString Then Call ErrorMessage("変数" & strPointer(c) & "を参照できません")
						' The evaluated value is a character code, e.g. 65 prints as "A".
						Output = Chr(Output)
					End If 
					strPrintf = strPrintf & Output
					i = i + 1
					c = c + 1
				ElseIf compound_end = "\n" Then 
					strPrintf = strPrintf & vbCrLf
					i = i + 1
				ElseIf compound_end = "\t" Then 
					strPrintf = strPrintf & vbTab
					i = i + 1
				Else 
					strPrintf = strPrintf & Mid(strFormat, i, 1)
				End If 
			Else
				' The last format character has no pair, so it is copied as is.
				strPrintf = strPrintf & VB.Right(strFormat, 1)
			End If 
		Next 
		Picture13.BackgroundImage = Nothing
		
		' Places PrintfFrm 310 and 210 pixels in from the form's right and bottom edges and keeps
		' it on top while the output is shown.
		PrintfFrm.Location = New System.Drawing.Point(Me.Width - 310, Me.Height - 210)
		PrintfFrm.TopMost = True
		
		Call sleeps(1500)
		PrintfFrm.TextBox1.AppendText(strPrintf)
		Call Recent_TextOut("「" & strPrintf & "」と出力されました", 0)
		Call sleeps(1500)
		Call PrintfFrm.ReLocate()
		PrintfFrm.TopMost = False
		Call sleeps(3000)
	End Sub
End Class
