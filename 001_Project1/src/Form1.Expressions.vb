' Evaluates arithmetic expressions and tidies source lines written with C-style type keywords
' (int, float, double, char) and quoted strings. Caluculate1 resolves array subscripts recursively
' and swaps each variable name for its stored value. It then passes the plain numeric text to
' Caluculate2, which collapses parentheses, rewrites minus signs and applies * and / before +. The
' variable lookup is done by search, which leaves its hit in the shared Address array; Caluculate1
' reads that array straight after the call. Clean removes blanks outside string literals, and the
' ListCnt helpers keep ListCnt and List1's selection in step.
Option Strict Off
Option Explicit On
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Partial Friend Class Form1
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Returns the value of expression a as text, or a result without a value when a subscript
	''' lacks "]", a number runs into a letter, or a name is not found.
	''' </summary>
	Private Function Caluculate1(ByVal a As String) As String
		
		Dim B As String
		Dim I As Integer
		Dim temp_flug As Integer
		Dim temp_a As String
		Dim temp_b As String
		Dim glen As Integer
		Dim slen As String
		' tp(n) holds the nth operand's text and tempP(n) the delimiter that followed it.
		Dim tp(30) As Object
		Dim tempP(100) As Object
		Dim tcnt As Integer
		Dim C As String
		
		
		glen = Len(a)
        I = InStr(1, a, "[")
        ' Runs while any "[" is followed by a non-digit, also when a constant index such as "[0]"
        ' comes first.
        While I <> 0 And a Like "*[[][!0-9]*"
			Do While InStr(I + 1, a, "[") > 0 And InStr(I + 1, a, "[") < glen
				I = InStr(I + 1, a, "[")
			Loop 
			
			temp_flug = I - 1
			glen = I
			
			' Collects the name in front of the "[" into B, walking back to an operator, "(" or
			' another "[". temp_flug is left on that delimiter.
			Do While Mid(a, temp_flug, 1) <> "+" And Mid(a, temp_flug, 1) <> "-" And Mid(a, temp_flug, 1) <> "*" And Mid(a, temp_flug, 1) <> "/" And Mid(a, temp_flug, 1) <> "(" And Mid(a, temp_flug, 1) <> "["
				B = Mid(a, temp_flug, 1) & B
				temp_flug = temp_flug - 1
				
				' Stops at the start of the string, since Mid needs a position of at least 1.
				If temp_flug = 0 And B <> "" Then
					Exit Do
				ElseIf temp_flug = 0 And B = "" Then
				End If
			Loop 
			
			temp_b = InStr(I + 1, a, "]")
			
			' With no closing "]", the function jumps to EndSub before C is set.
			If temp_b = 0 Then
				GoTo EndSub
			End If
			
			slen = Len(a)
			
			' The subscript is evaluated first, then "name[value]" is evaluated as one token.
			' Brackets are not delimiters, so search looks up the whole text. Example: "a[b[1]]"
			' with b[1] holding 2 becomes "a[2]", whose stored value is then read.
			temp_a = Caluculate1(Mid(a, I + 1, temp_b - I - 1))
			temp_a = Caluculate1(B & "[" & temp_a & "]")
            ' Left keeps text up to the delimiter before the name, and Right drops everything
            ' through the "]".
            a = Strings.Left(a, temp_flug) & temp_a & Strings.Right(a, slen - temp_b)
			B = ""
			
            I = InStr(1, a, "[")
		End While
		
		slen = Len(a)
		' Splits a into operands and delimiters, emptying a so it can be rebuilt below.
		While slen > 0
			Do While Strings.Left(a, 1) <> "+" And Strings.Left(a, 1) <> "-" And Strings.Left(a, 1) <> "*" And Strings.Left(a, 1) <> "/" And Strings.Left(a, 1) <> "(" And Strings.Left(a, 1) <> ")" And Strings.Left(a, 1) <> ";" And slen > 0
				tp(tcnt) = tp(tcnt) & Strings.Left(a, 1)
				
                ' A token that starts with a digit and runs into a lowercase letter, such as "2x",
                ' ends the evaluation early.
                If InStr(1, "0123456789", Strings.Left(tp(tcnt), 1)) <> 0 And InStr(1, "abcdefghijklmnopqrstuvwxyz", Strings.Left(a, 1)) <> 0 Then
                    GoTo EndSub
                End If
				
				a = Strings.Right(a, slen - 1)
				slen = slen - 1
			Loop 
			
			If a <> "" Then
				tempP(tcnt) = Strings.Left(a, 1)
				a = Strings.Right(a, slen - 1)
				slen = slen - 1
			End If
			
			tcnt = tcnt + 1
			
		End While 
		
		For I = 0 To tcnt - 1
            If tp(I) <> "" Then
                If (Asc(Strings.Left(tp(I), 1)) < Asc("0") Or Asc(Strings.Left(tp(I), 1)) > Asc("9")) And search(tp(I)) = 1 Then

                    ' Address(0) holds the type index found by search and picks the value table (0
                    ' I_VALUE through 5 P_VALUE); Address(1) is the slot.
                    Select Case Address(0)

                        Case 0
                            tp(I) = I_VALUE(0, Address(1))
                        Case 1
                            tp(I) = F_VALUE(0, Address(1))
                        Case 2
                            tp(I) = D_VALUE(0, Address(1))
                        Case 3
                            tp(I) = CVALUE(0, Address(1))
                        Case 4
                            tp(I) = T_VALUE(0, Address(1))
                        Case 5
                            tp(I) = P_VALUE(0, Address(1))
                    End Select

                ElseIf Asc(Strings.Left(tp(I), 1)) < Asc("0") Or Asc(Strings.Left(tp(I), 1)) > Asc("9") Then

                    ' Names not found in D_NAME end the evaluation. Tokens starting with a digit
                    ' are kept as written.
                    GoTo EndSub

                End If
                a = a & tp(I) & tempP(I)
            Else
                a = a & tempP(I)
            End If

		Next I
		
		' Example: "x+2*y" with x=3 and y=4 is rebuilt as "3+2*4" and yields "11".
		C = Caluculate2(a)
		
		' Jumps to EndSub skip this, so early exits leave State as it was.
		State = 0
EndSub: 
		Caluculate1 = C
	End Function
	
	''' <summary>
	''' Evaluates numeric text with parentheses, + , - , * and /, returning the result as text.
	''' </summary>
	Private Function Caluculate2(ByVal a As String) As String
		
		Dim b As String
		Dim c As String
		Dim I2 As Integer
		Dim D As Integer
		Dim slen As Integer
		Dim gazou As Integer
		Dim Sp(50) As String
		Dim Op(50) As String

		' Each pass copies text from the chosen "(" up to the next ")" into c and evaluates it
		' recursively. The result is spliced over the brackets, and passes repeat until no "(" is
		' left.
		I2 = InStr(1, a, "(") '①
		While I2 <> 0
			Do
				I2 = InStr(I2 + 1, a, "(") '②
			Loop While InStr(I2 + 1, a, "(") <> 0
			
			slen = Len(a) '③
			b = Strings.Right(a, slen - I2) '④
			slen = Len(b) '⑤
			
	        While Strings.Left(b, 1) <> ")" '⑥
	            c = c & Strings.Left(b, 1) '⑦
	            slen = slen - 1 '⑧
	            b = Strings.Right(b, slen) '⑨
	        End While


			c = Caluculate2(c) '⑩
			' Left(a, I2 - 1) drops the "(", and Right(b, slen - 1) drops the ")" at the head of
			' b.
			a = Strings.Left(a, I2 - 1) & c & Strings.Right(b, slen - 1) '⑪
			b = ""
			c = ""
			I2 = InStr(1, a, "(") '⑫
		End While
		
        slen = Len(a)
		' The search starts at 2 because each case reads the character before the "-".
		D = InStr(2, a, "-")
		While D <> 0
            ' "5--3" becomes "5+3". slen drops by one because two characters become one.
            If Mid(a, D - 1, 2) = "--" Then
                a = Strings.Left(a, D - 2) & "+" & Strings.Right(a, slen - D) '⑬
                slen = slen - 1
                D = InStr(D + 1, a, "-")
            ElseIf InStr(1, "0123456789", Mid(a, D - 1, 1)) <> 0 And Mid(a, D, 1) = "-" And InStr(1, "0123456789", Mid(a, D + 1, 1)) <> 0 Then
                a = Strings.Left(a, D - 1) & "+-" & Strings.Right(a, slen - D) '⑭
                slen = slen + 1
                D = InStr(D + 2, a, "-")
            Else
                D = InStr(D + 1, a, "-") '⑮
            End If
			
		End While
		
		' D is 0 here because the loop above ends only when InStr returns 0; it now counts tokens.
		' Op(n) is the operator after Sp(n), empty for the last one.
		While slen > 0
			Do While Strings.Left(a, 1) <> "+" And Strings.Left(a, 1) <> "*" And Strings.Left(a, 1) <> "/" And Strings.Left(a, 1) <> "(" And Strings.Left(a, 1) <> ")" And Strings.Left(a, 1) <> ";" And slen > 0
				Sp(D) = Sp(D) & Strings.Left(a, 1)
				
				slen = slen - 1
				a = Strings.Right(a, slen)
			Loop 
			
            Sp(D) = Val(Sp(D))
            Op(D) = Strings.Left(a, 1)
			
			If slen > 0 Then
				slen = slen - 1
				a = Strings.Right(a, slen)
			End If
			D = D + 1
		End While 
		
		' Each * or / merges Sp(I2) with Sp(I2 + 1) and shifts the later entries left. I2 = -1
		' restarts the scan at 0. Example: "2*3+4" leaves Sp 6, 4 with Op "+".
		For I2 = 0 To D - 1
            If Op(I2) = "*" Then
                Sp(I2) = Sp(I2) * Sp(I2 + 1)
                For gazou = I2 + 1 To D
                    Sp(gazou) = Sp(gazou + 1)
                    Op(gazou - 1) = Op(gazou)
                Next gazou
                I2 = -1
            ElseIf Op(I2) = "/" Then
                ' On a zero divisor the message is shown and Sp(I2) keeps the left operand, while
                ' the shift below still drops the divisor.
                If Sp(I2 + 1) = 0 Then
                    ErrorMessage("オーバーフローするので、0で除算することはできません")
                Else
                    Sp(I2) = Sp(I2) / Sp(I2 + 1)
                End If
			
                For gazou = I2 + 1 To D
                    Sp(gazou) = Sp(gazou + 1)
                    Op(gazou - 1) = Op(gazou)
                Next gazou
				I2 = -1
			End If
			
		Next I2
		
		' Runs after every * and / is gone, so "2*3+4" finishes as 6+4 = 10.
		For I2 = 0 To D - 1
            If Op(I2) = "+" Then
                ' Sp holds text, where + would join the digits, so both sides are read as numbers.
                Sp(I2) = Val(Sp(I2)) + Val(Sp(I2 + 1))
                For gazou = I2 + 1 To D
                    Sp(gazou) = Sp(gazou + 1)
                    Op(gazou - 1) = Op(gazou)
                Next gazou
                I2 = -1
            ElseIf Op(I2) = "-" Then
                Sp(I2) = Sp(I2) - Sp(I2 + 1)
                For gazou = I2 + 1 To D
                    Sp(gazou) = Sp(gazou + 1)
                    Op(gazou - 1) = Op(gazou)
                Next gazou
                I2 = -1
            End If
		Next I2
		
		Caluculate2 = Sp(0)
		
	End Function
	
    ''' <summary>
    ''' Returns one source line with blanks removed. Whether the line contains a double quote
    ''' decides which path is taken.
    ''' </summary>
    Private Function Clean(ByVal a As String) As String

        Dim B As String
        Dim C As String
        Dim Flag As Integer
        Dim Gstr As Integer
        Dim slen As Integer
        Dim gflg As Integer

        gflg = 0



        If InStr(1, a, """") = 0 Then
            ' Keyword detection runs before blanks are stripped, because afterwards "int x" reads
            ' "intx". The first keyword matched in this order sets Flag.
            If InStr(1, a, "int ") <> 0 Or InStr(1, a, "int" & TB.Value) <> 0 Then
                Flag = 1
            ElseIf InStr(1, a, "float ") <> 0 Or InStr(1, a, "float" & TB.Value) <> 0 Then
                Flag = 2
            ElseIf InStr(1, a, "double ") <> 0 Or InStr(1, a, "double" & TB.Value) <> 0 Then
                Flag = 3
            ElseIf InStr(1, a, "char ") <> 0 Or InStr(1, a, "char" & TB.Value) <> 0 Then
                Flag = 4
            End If

            slen = Len(a)

            ' slen is lowered by one for each removed character, so Right(a, slen - Gstr) takes
            ' the rest of the line.
            Do While InStr(1, a, " ")
                Gstr = InStr(1, a, " ")
                a = Strings.Left(a, Gstr - 1) & Strings.Right(a, slen - Gstr)
                slen = slen - 1
            Loop

            ' Removes full-width (ideographic) spaces the same way.
            Do While InStr(1, a, "　")
                Gstr = InStr(1, a, "　")
                a = Strings.Left(a, Gstr - 1) & Strings.Right(a, slen - Gstr)
                slen = slen - 1
            Loop


            Do While InStr(1, a, TB.Value)
                Gstr = InStr(1, a, TB.Value)
                a = Strings.Left(a, Gstr - 1) & Strings.Right(a, slen - Gstr)
                slen = slen - 1
            Loop


            ' Where the keyword starts the line, its letters are cut from the front and one space
            ' put back. Example: "int  x=1;" becomes "int x=1;", while "point = 1;" stays "point=1;".
            If Flag = 1 And Strings.Left(a, 3) = "int" Then
                a = "int " & Strings.Right(a, slen - 3)
            ElseIf Flag = 2 And Strings.Left(a, 5) = "float" Then
                a = "float " & Strings.Right(a, slen - 5)
            ElseIf Flag = 3 And Strings.Left(a, 6) = "double" Then
                a = "double " & Strings.Right(a, slen - 6)
            ElseIf Flag = 4 And Strings.Left(a, 4) = "char" Then
                a = "char " & Strings.Right(a, slen - 4)
            End If

            B = a
        Else
            gflg = 0


            slen = Len(a)

            ' gflg is 1 inside a quoted literal, where every character is copied, blanks included.
            ' Example: printf("a b"); keeps its inner space.
            Do While slen > 0
                If gflg = 0 Then
                    If Strings.Left(a, 1) = """" Then
                        gflg = 1
                        B = B & Strings.Left(a, 1)
                    ElseIf Strings.Left(a, 1) <> " " And Strings.Left(a, 1) <> TB.Value Then
                        B = B & Strings.Left(a, 1)
                    End If
                ElseIf gflg = 1 Then
                    ' A quote closes the literal unless the character copied just before it is a
                    ' backslash, so \" stays inside.
                    If Strings.Left(a, 1) = """" And Strings.Right(B, 1) <> "\" Then
                        gflg = 0
                    End If
                    B = B & Strings.Left(a, 1)

                End If

                slen = slen - 1
                a = Strings.Right(a, slen)
            Loop

        End If

        C = B

        State = 0

        Clean = C

    End Function
	
	''' <summary>
	''' Scans D_NAME(0, type, slot) over types 0-5 and slots 0-511. On a hit it stores the type in
	''' Address(0) and the slot in Address(1), then returns 1; otherwise it returns 0.
	''' </summary>
	Private Function search(ByVal X As Object) As Integer
        Dim I As Integer
		Dim K As Integer
		Dim D As Integer
		D = 0
		For I = 0 To 5
			For K = 0 To 511
                If X = D_NAME(D, I, K) Then GoTo Endsub
			Next K
		Next I
Endsub: 
		On Error GoTo False_err
        If X = D_NAME(D, I, K) Then
            Address(D) = I
            Address(D + 1) = K
            search = 1
            Exit Function
        End If
False_err: 
		search = 0
	End Function

    ''' <summary>
    ''' Uses the same scan as search but returns the type index, or -1, leaving Address untouched.
    ''' </summary>
    Private Function search_val(ByVal X As Object) As Integer
        Dim I As Integer
        Dim K As Integer
        Dim D As Integer
        D = 0
        For I = 0 To 5
            For K = 0 To 511
                If X = D_NAME(D, I, K) Then GoTo Endsub
            Next K
        Next I
Endsub:
        On Error GoTo False_err
        If X = D_NAME(D, I, K) Then
            search_val = I
            Exit Function
        End If
False_err:
        search_val = -1
    End Function
	
	
	''' <summary>
	''' SelectedIndex accepts only -1 or an existing item index, so ListCnt must stay in that range.
	''' </summary>
	Private Sub ListCntAdd(ByVal intAddNum As Integer)
		
		ListCnt = ListCnt + intAddNum
		List1.SelectedIndex = ListCnt
	End Sub
	
	
	''' <summary>
	''' Sets ListCnt to an absolute value under the same range rule as ListCntAdd.
	''' </summary>
	Private Sub ListCntSet(ByVal intNum As Integer)
		
		ListCnt = intNum
		List1.SelectedIndex = ListCnt
	End Sub
End Class
