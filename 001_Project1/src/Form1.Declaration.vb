' Parses a C-style declaration string such as "x, arr[5], m[2][3];" one declarator at a time and
' registers each variable or array element in the shared name/address tables D_NAME, P_TABLE and
' V_COUNT. Each element takes its address from the running counter PointerCnt, which then grows by
' the type's byte size. Each new declaration gets one of at most ten HensuFrm windows, shown with
' an animation on Picture13. MemoryViewFrm and HensuViewFrm are updated as each one is registered.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Partial Friend Class Form1
	Inherits System.Windows.Forms.Form
	
	'変数宣言
	Private Sub D_DEFINE(ByVal HensuKind As Integer, ByVal data_type As Integer, ByVal a As String)
		' HensuKind picks the first index of the D_NAME, P_TABLE and V_COUNT tables, and data_type
		' picks the second (0 int, 1 float, 2 double, 3 char, 5 pointer). The text a is consumed
		' from the left as declarators are parsed.
		Dim k, m, q As Integer
		Dim b, c As String
		Dim varname As String
		Dim hensuAddress As Integer
		Dim hairetsu_size As String
		Dim hairetsu_size2 As String
		
		Recent_TextOut("変数宣言", 1)
		
		' Appending the semicolon after reporting the error lets parsing continue, because the
		' outer loop ends only when a starts with ";".
		If VB.Right(a, 1) <> ";" Then
			ErrorMessage("セミコロン「;」を末尾につけてください")
			a = a & ";"
		End If
		
		While VB.Left(a, 1) <> ";"
			'セミコロン出てくるまで
			'変数宣言に必要な変数名を返すために用意
			varname = ""
			hairetsu_size = ""
			'「変数名＋添え字」を切り取る
			q = VB.Len(a)
			' Characters up to the next comma or semicolon form one declarator, brackets included;
			' q>0 stops the loop if a runs out.
			While VB.Left(a, 1) <> "," And VB.Left(a, 1) <> ";" And q > 0
				'コンマ出てくるまで
				varname = varname & VB.Left(a, 1)
				q = q - 1
				a = VB.Right(a, q)
			End While
			
			' A name that is already declared stops the whole statement, so later declarators in a
			' are not processed either.
			If search(varname) = 0 Then
				
				'配列かどうか
				If h_count + 1 > 10 Then
					ErrorMessage("変数を宣言できる限界数(ソフトの仕様)を超えました")
					Exit While
				Else
					' h_count is raised before any window is used, so HensuFrm(h_count - 1) is
					' this declaration's window from here on.
					h_count = h_count + 1
					Form_Reload(h_count - 1)
					Dim pointer(0) As Integer
					If VB.Right(varname, 1) = "]" Then
						'配列だったら
						c = varname
						' Brackets are read from the right. For "m[2][3]", the characters before
						' "[" give "3", and "m[2]" is left behind.
						q = VB.Len(varname) - 1
						varname = VB.Left(varname, q)
						
						' Every character up to "[" is collected, not just digits, and the
						' collected text then goes through Caluculate1 to give the last
						' dimension's count.
						While VB.Right(varname, 1) <> "["
							'要素数を取得する
							hairetsu_size = VB.Right(varname, 1) & hairetsu_size
							q = q - 1
							varname = VB.Left(varname, q)
							
						End While
						hairetsu_size = Caluculate1(hairetsu_size)
						'文字数で計算
						varname = VB.Left(varname, q - 1)
						
						'「aaa[］の場合
						
						'２次元配列の判定
						hairetsu_size2 = ""
						' A second "]" means a two-dimensional array. Its first dimension, "2" for
						' "m[2][3]", is read as plain digits only, and varname is left as "m".
						If VB.Right(varname, 1) = "]" Then
							q = VB.Len(varname) - 1
							varname = VB.Left(varname, q)
							
							While Asc(VB.Right(varname, 1)) >= Asc("0") And Asc(VB.Right(varname, 1)) <= Asc("9")
								'要素数を取得する
								hairetsu_size2 = VB.Right(varname, 1) & hairetsu_size2
								q = q - 1
								varname = VB.Left(varname, q)
								
							End While
							
							varname = VB.Left(varname, q - 1)
						End If
						
						'配列変数名がない時
						If varname.Length = 0 Then
							ErrorMessage("配列には変数名をつけてください")
							' Nothing is registered, and the window counted above is given back.
							h_count = h_count - 1
							Exit While
						End If
						
						' The message uses c, the declarator exactly as written with its brackets.
						Select Case data_type
							Case 0
								Label7.Text = "int型の配列変数 " & c & "が宣言されました。"
							Case 1
								Label7.Text = "float型の配列変数 " & c & "が宣言されました。"
							Case 2
								Label7.Text = "double型の配列変数 " & c & "が宣言されました。"
							Case 3
								Label7.Text = "char型の配列変数 " & c & "が宣言されました。"
						End Select
						
						If hairetsu_size2 <> "" Then
							'ポインタ型の２次元配列宣言の時
							hairetsu_count2 = CShort(hairetsu_size2)
							
							' Elements are stored row-major. For m[2][3], element m[k][j] goes to
							' slot j + k*3, so m[1][2] lands in slot 5 of 6.
							ReDim pointer(CInt(hairetsu_size2) * CInt(hairetsu_size) - 1)
							For k = 0 To CInt(hairetsu_size2) - 1
								For m = 0 To CInt(hairetsu_size) - 1
									b = varname & "[" & CStr(k) & "][" & CStr(m) & "]"
									Select Case data_type
										Case 0
											' Name and address are written at the current V_COUNT
											' slot before the count is raised. The pair therefore
											' shares one index, and the next element goes into the
											' next slot.
											D_NAME(HensuKind, 0, V_COUNT(HensuKind, 0)) = b
											P_TABLE(HensuKind, 0, V_COUNT(HensuKind, 0)) = PointerCnt
											pointer(m + (k * CInt(hairetsu_size))) = PointerCnt
											MemoryViewFrm.DefineValue(PointerCnt, "int", b, 4)
											' Addresses are contiguous. For an int m[2][3]
											' starting at 100, the elements sit at 100, 104, ...
											' 120, and PointerCnt ends at 124.
											PointerCnt = PointerCnt + 4
											V_COUNT(HensuKind, 0) += 1
											Recent_TextOut("int型の配列変数 " & b & "が宣言されました。", 0)
											
										Case 1
											D_NAME(HensuKind, 1, V_COUNT(HensuKind, 1)) = b
											P_TABLE(HensuKind, 1, V_COUNT(HensuKind, 1)) = PointerCnt
											pointer(m + (k * CInt(hairetsu_size))) = PointerCnt
											MemoryViewFrm.DefineValue(PointerCnt, "float", b, 4)
											PointerCnt = PointerCnt + 4
											V_COUNT(HensuKind, 1) += 1
											Recent_TextOut("float型の配列変数 " & b & "が宣言されました。", 0)
											
										Case 2
											D_NAME(HensuKind, 2, V_COUNT(HensuKind, 2)) = b
											P_TABLE(HensuKind, 2, V_COUNT(HensuKind, 2)) = PointerCnt
											pointer(m + (k * CInt(hairetsu_size))) = PointerCnt
											MemoryViewFrm.DefineValue(PointerCnt, "double", b, 8)
											PointerCnt = PointerCnt + 8
											V_COUNT(HensuKind, 2) += 1
											Recent_TextOut("double型の配列変数 " & b & "が宣言されました。", 0)
											
										Case 3
											D_NAME(HensuKind, 3, V_COUNT(HensuKind, 3)) = b
											P_TABLE(HensuKind, 3, V_COUNT(HensuKind, 3)) = PointerCnt
											pointer(m + (k * CInt(hairetsu_size))) = PointerCnt
											MemoryViewFrm.DefineValue(PointerCnt, "char", b, 1)
											PointerCnt = PointerCnt + 1
											V_COUNT(HensuKind, 3) += 1
											Recent_TextOut("char型の配列変数 " & b & "が宣言されました。", 0)
									End Select
								Next
							Next
							HensuViewFrm.List_Refresh()
							
							' b still holds the last element's name when the loops finish, so the
							' combo box is set from it.
							HensuViewFrm.ComboBox1.Text = Soezi_Inc(b)
							
						Else
							'ポインタ型の１次元配列宣言の時
							ReDim pointer(CInt(hairetsu_size) - 1)
							' A value of 0 in hairetsu_count2 marks a one-dimensional array.
							hairetsu_count2 = 0
							
							For m = 0 To CInt(hairetsu_size) - 1
								b = varname & "[" & CStr(m) & "]"
								Try
									Select Case data_type
										Case 0
											D_NAME(HensuKind, 0, V_COUNT(HensuKind, 0)) = b
											P_TABLE(HensuKind, 0, V_COUNT(HensuKind, 0)) = PointerCnt
											pointer(m) = PointerCnt
											MemoryViewFrm.DefineValue(PointerCnt, "int", b, 4)
											PointerCnt = PointerCnt + 4
											V_COUNT(HensuKind, 0) += 1
											Recent_TextOut("int型の配列変数 " & b & "が宣言されました。", 0)
											
										Case 1
											D_NAME(HensuKind, 1, V_COUNT(HensuKind, 1)) = b
											P_TABLE(HensuKind, 1, V_COUNT(HensuKind, 1)) = PointerCnt
											pointer(m) = PointerCnt
											MemoryViewFrm.DefineValue(PointerCnt, "float", b, 4)
											PointerCnt = PointerCnt + 4
											V_COUNT(HensuKind, 1) += 1
											Recent_TextOut("float型の配列変数 " & b & "が宣言されました。", 0)
											
										Case 2
											D_NAME(HensuKind, 2, V_COUNT(HensuKind, 2)) = b
											P_TABLE(HensuKind, 2, V_COUNT(HensuKind, 2)) = PointerCnt
											pointer(m) = PointerCnt
											MemoryViewFrm.DefineValue(PointerCnt, "double", b, 8)
											PointerCnt = PointerCnt + 8
											V_COUNT(HensuKind, 2) += 1
											Recent_TextOut("double型の配列変数 " & b & "が宣言されました。", 0)
											
										Case 3
											D_NAME(HensuKind, 3, V_COUNT(HensuKind, 3)) = b
											P_TABLE(HensuKind, 3, V_COUNT(HensuKind, 3)) = PointerCnt
											pointer(m) = PointerCnt
											MemoryViewFrm.DefineValue(PointerCnt, "char", b, 1)
											PointerCnt = PointerCnt + 1
											V_COUNT(HensuKind, 3) += 1
											Recent_TextOut("char型の配列変数 " & b & "が宣言されました。", 0)
									End Select
								Catch ex As Exception
									' Exit Sub leaves the whole procedure, so elements registered
									' before the exception stay in the tables and no later
									' declarators are processed.
									ErrorMessage("仕様のため、512を超える要素を持つ配列を宣言できません")
									Exit Sub
								End Try
							Next
							HensuViewFrm.List_Refresh()
							
							'ComboBoxを自動選択（暫定）
							HensuViewFrm.ComboBox1.Text = Soezi_Inc(b)
							
						End If
						
						'オブジェクトの追加
						For p = 61 To 75
							' Frames 61–75, then 84, then 76–83 play at 200 ms each, for about 4.8
							' s of animation per array.
							Picture13.BackgroundImage = Imagelist32(p)
							sleeps(200)
						Next
						Picture13.BackgroundImage = Imagelist32(84)
						sleeps(200)
						For p = 76 To 83
							Picture13.BackgroundImage = Imagelist32(p)
							sleeps(200)
						Next
						' hairetsu_count is set to the element count before the window is set up;
						' scalars set it to 1000 instead.
						hairetsu_count = CShort(hairetsu_size)
						With HensuFrm(h_count - 1)
							.Show()
							.Text = varname '名前の割り当て
							If hairetsu_size2 = "" Then
								For k = 0 To CInt(hairetsu_size) - 1
									' Each Label4 entry shows the address of the element in the
									' same slot of pointer. For two dimensions the loop covers
									' rows times columns labels.
									.Label4(k).Text = CStr(pointer(k)) & "番地" 'データの割り当て
								Next
							Else
								For k = 0 To CInt(hairetsu_size) * CInt(hairetsu_size2) - 1
									.Label4(k).Text = CStr(pointer(k)) & "番地" 'データの割り当て
								Next
							End If
							
							Select Case data_type
								Case 0
									.Text = .Text & " (整数)"
								Case 1
									.Text = .Text & " (小数)"
								Case 2
									.Text = .Text & " (小数大)"
								Case 3
									.Text = .Text & " (文字)"
							End Select
							
							.HensuName = varname
							' The window first appears near the animation area; it is moved into
							' the row of windows at the end.
							.Location = New System.Drawing.Point(CInt(Me.Left + VB6.TwipsToPixelsX(7830)), CInt(Me.Top + VB6.TwipsToPixelsY(7000)))
							
						End With
						sleeps(1000)
						
						' The first tab is selected after a one-second pause.
						HensuFrm(h_count - 1).TabControl1.SelectedIndex = 0
						
						sleeps(1500)
						'以下は通常の変数
					Else
						' The start address is saved before PointerCnt moves, because Label3
						' displays it afterwards.
						hensuAddress = PointerCnt
						'領域確保
						Select Case data_type
							Case 0
								D_NAME(HensuKind, 0, V_COUNT(HensuKind, 0)) = varname
								P_TABLE(HensuKind, 0, V_COUNT(HensuKind, 0)) = PointerCnt
								
								MemoryViewFrm.DefineValue(PointerCnt, "int", varname, 4)
								
								PointerCnt = PointerCnt + 4
								V_COUNT(HensuKind, 0) += 1
								Label7.Text = "int型の変数 " & varname & "が宣言されました。"
								
							Case 1
								D_NAME(HensuKind, 1, V_COUNT(HensuKind, 1)) = varname
								P_TABLE(HensuKind, 1, V_COUNT(HensuKind, 1)) = PointerCnt
								
								MemoryViewFrm.DefineValue(PointerCnt, "float", varname, 4)
								
								PointerCnt = PointerCnt + 4
								V_COUNT(HensuKind, 1) += 1
								Label7.Text = "float型の変数 " & varname & "が宣言されました。"
								
							Case 2
								D_NAME(HensuKind, 2, V_COUNT(HensuKind, 2)) = varname
								P_TABLE(HensuKind, 2, V_COUNT(HensuKind, 2)) = PointerCnt
								
								MemoryViewFrm.DefineValue(PointerCnt, "double", varname, 8)
								
								PointerCnt = PointerCnt + 8
								V_COUNT(HensuKind, 2) += 1
								Label7.Text = "double型の変数 " & varname & "が宣言されました。"
							Case 3
								D_NAME(HensuKind, 3, V_COUNT(HensuKind, 3)) = varname
								P_TABLE(HensuKind, 3, V_COUNT(HensuKind, 3)) = PointerCnt
								
								MemoryViewFrm.DefineValue(PointerCnt, "char", varname, 1)
								
								PointerCnt = PointerCnt + 1
								V_COUNT(HensuKind, 3) += 1
								Label7.Text = "char型の変数 " & varname & "が宣言されました。"
							' Pointer variables get 4 bytes and are accepted only here, for plain
							' variables.
							Case 5
								D_NAME(HensuKind, 5, V_COUNT(HensuKind, 5)) = varname
								P_TABLE(HensuKind, 5, V_COUNT(HensuKind, 5)) = PointerCnt
								
								MemoryViewFrm.DefineValue(PointerCnt, "pointer", varname, 4)
								
								PointerCnt = PointerCnt + 4
								V_COUNT(HensuKind, 5) += 1
								Label7.Text = "ポインタ変数 " & varname & "が宣言されました。"
						End Select
						HensuViewFrm.List_Refresh()
						
						'ComboBoxを自動選択（暫定）
						HensuViewFrm.ComboBox1.Text = varname
						
						Recent_TextOut(Label7.Text, 0)
						
						'オブジェクトの追加
						For p = 1 To 8
							' Scalars play frames 1–8 and then 51–59.
							Picture13.BackgroundImage = Imagelist32(p)
							sleeps(200)
						Next
						For p = 51 To 59
							Picture13.BackgroundImage = Imagelist32(p)
							sleeps(200)
						Next
						' Scalars store 1000 in hairetsu_count instead of an element
						' count.
						hairetsu_count = 1000
						With HensuFrm(h_count - 1)
							.Show()
							.Text = varname
							.Label3.Text = CStr(hensuAddress) & "番地"
							.Label3.Visible = True
							Select Case data_type
								Case 0
									.Text = .Text & " (整数)"
								Case 1
									.Text = .Text & " (小数)"
								Case 2
									.Text = .Text & " (小数大)"
								Case 3
									.Text = .Text & " (文字)"
								Case 5
									.Text = .Text & " (ポインタ)"
							End Select
							.HensuName = varname
							' Scalars show Picture2 and hide the tab control that arrays use.
							.Picture2.Visible = True
							.TabControl1.Visible = False
							.Location = New System.Drawing.Point(CInt(Me.Left + VB6.TwipsToPixelsX(7320)), CInt(Me.Top + VB6.TwipsToPixelsY(7040)))
							
						End With
					End If
					
					sleeps(1500)
					'オブジェクトの消滅
					Picture13.BackgroundImage = Nothing
					' Windows line up left to right 1400 twips apart. For example, the third
					' window (h_count = 3) sits at 6150 + 2800 = 8950 twips from the form's left
					' edge, 700 twips down.
					HensuFrm(h_count - 1).Location = New System.Drawing.Point(CInt(Me.Left + VB6.TwipsToPixelsX(6150 + 1400 * (h_count - 1))), CInt(Me.Top + VB6.TwipsToPixelsY(700)))
					sleeps(1000)
				End If
			Else
				' The search check also covers names declared earlier in this same statement,
				' since each one is registered before the next declarator is read.
				ErrorMessage("既に同名の定数が宣言されています")
				Exit While
			End If
			' After a declarator, a starts with "," or ";". Only the comma is removed, so a
			' leading ";" ends the outer loop.
			q = VB.Len(a)
			If VB.Left(a, 1) = "," Then
				a = VB.Right(a, q - 1)
			End If
		End While
		
	End Sub
End Class
