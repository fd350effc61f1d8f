' Turns declaration text from the simulated source into on-screen effects. DEFINE_DIV registers a
' named constant, P_DEFINE records a function prototype, and P_EXCUTE begins a call to a recorded
' function. Constants share four things: the window counter h_count, the per-type tables D_NAME,
' P_TABLE and V_COUNT, and the running address PointerCnt, which each new constant advances by 4.
' A constant is given a window and an address first, and only afterwards is its initial value
' assigned through Substitution.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class Form1
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Expects "NAME value", split at the first space; "MAX 10" gives Name "MAX" and init_Data
	''' "10", which is later assigned as "MAX=10;".
	''' </summary>
	Private Sub DEFINE_DIV(ByVal a As String)
		Dim SeparateCount As Integer
        Dim init_Data, Name As String
		
		Recent_TextOut("定数定義", 1)
		
		SeparateCount = Len(a) 'テキストの長さ
		Name = VB.Left(a, InStr(a, " ") - 1)
		init_Data = VB.Right(a, SeparateCount - Len(Name) - 1)
		
		If search(Name) = 0 Then
			' At most 10 windows can exist; an 11th declaration is refused before any counter
			' changes.
			If h_count + 1 > 10 Then
				ErrorMessage("変数を宣言できる限界を超えました")
				Exit Sub
			End If
			h_count = h_count + 1
			Form_Reload(h_count - 1)
			For p = 61 To 75
				Picture13.BackgroundImage = Imagelist32(p)
				sleeps(200)
			Next 
			Picture13.BackgroundImage = Imagelist32(84)
			sleeps(200)
			For p = 76 To 83
				Picture13.BackgroundImage = Imagelist32(p)
				sleeps(200)
			Next 
			hairetsu_count = 1000
			
			With HensuFrm(h_count - 1)
				.Show()
				.Text = Name
				.Text = .Text & " (定数)"
				.HensuName = Name
				' Substitution reads the window's address from Label3 to fill the memory map.
				.Label3.Text = CStr(PointerCnt) & "番地"
				.Location = New System.Drawing.Point(Left + VB6.TwipsToPixelsX(7830), Top + VB6.TwipsToPixelsY(7000))
			End With
			sleeps(1000)
			HensuFrm(h_count - 1).TabControl1.SelectedIndex = 0
			sleeps(500 * 3)
			
			' Slot V_COUNT and address PointerCnt are used before both are advanced, so each
			' constant takes the current values and the next one starts 4 bytes later.
			D_NAME(0, 4, V_COUNT(0, 4)) = Name
			P_TABLE(0, 4, V_COUNT(0, 4)) = PointerCnt
			MemoryViewFrm.DefineValue(PointerCnt, "const", Name, 4)
			
			PointerCnt = PointerCnt + 4
			V_COUNT(0, 4) = V_COUNT(0, 4) + 1
			
            Label7.Text = "定数 " & Name & "が宣言されました。"
            Me.HensuViewFrm.List_Refresh()
            Me.HensuViewFrm.ComboBox1.Text = Name
            Recent_TextOut(Label7.Text, 0)
			sleeps(500 * 3)
			
			Picture13.BackgroundImage = Nothing
			With HensuFrm(h_count - 1)
				.Location = New System.Drawing.Point(Left + VB6.TwipsToPixelsX(6150 + (1400 * (h_count - 1))), Top + VB6.TwipsToPixelsY(700))
			End With
			sleeps(1000)
			
            ' The value is assigned only after the window, the table entry and the memory map
            ' entry exist for this name.
            Substitution(Name & "=" & init_Data & ";", 0) '初期値を代入
			
			Picture13.BackgroundImage = Nothing
			With HensuFrm(h_count - 1)
				.Location = New System.Drawing.Point(Left + VB6.TwipsToPixelsX(6150 + (1400 * (h_count - 1))), Top + VB6.TwipsToPixelsY(700))
			End With
			sleeps(1000) 
		Else
			ErrorMessage("既に同名の定数が宣言されています")
			Exit Sub
		End If
		
		
		SeparateCount = Len(a)
		If VB.Left(a, 1) = "," Then
			a = VB.Right(a, SeparateCount - 1)
		End If
	End Sub
	
	Private Sub P_EXCUTE(ByVal FuncCnt As Integer, ByVal a As String)
		Dim X() As String
		Dim i As Integer
		Dim op1, op2 As Integer
		
		Try 
			
			Recent_TextOut("ユーザ定義関数の実行", 1)
			
			
			
			' A missing semicolon is reported but then appended, so execution continues.
			If VB.Right(a, 1) <> ";" Then
				ErrorMessage("セミコロン「;」を末尾につけてください")
				a = a & ";"
			End If
			op1 = InStr(a, "(")
			op2 = InStr(a, ")")
			Recent_TextOut(UserFunction(FuncCnt).Name & "を実行します", 0)
			
			' Keeps only the text between the first "(" and the first ")", then splits it on
			' commas into the argument list.
			a = Mid(a, op1 + 1, op2 - 1 - op1)
			X = Split(a, ",")
			
			For i = 0 To UBound(X)
				
				
				
			Next 
		Catch 
			MsgBox("エラーが発生しました。")
		End Try
	End Sub
	
	Private Sub P_DEFINE(ByVal FuncCnt As Integer, ByVal data_type As Integer, ByVal a As String)
		Dim X(), a_out() As String
		Dim op1, op2 As Integer
		
		Try 
			Recent_TextOut("プロトタイプ宣言", 1)
			If VB.Right(a, 1) <> ";" Then
				ErrorMessage("セミコロン「;」を末尾につけてください")
				a = a & ";"
			End If
			op1 = InStr(a, "(")
			op2 = InStr(a, ")")
			' The name is everything before "("; for "add(int a,float b);" it is "add", with
			' parameter types 0 and 1 and names "a" and "b".
			UserFunction(FuncCnt).Name = VB.Left(a, op1 - 1)
			UserFunction(FuncCnt).Type = data_type
			Recent_TextOut("型が" & data_type & "で" & UserFunction(FuncCnt).Name & "という関数が宣言されました。", 0)
			a = Mid(a, op1 + 1, op2 - 1 - op1)
			' An empty list, as in "f()", has no parameters to read.
			If a = "" Then X = New String() {} Else X = Split(a, ",")
			For i As Integer = 0 To UBound(X)
				a_out = Split(X(i), " ")
				' Type codes are int 0, float 1, double 2 and char 3; any other type word is
				' reported and leaves that parameter's type and name unset.
				Select Case a_out(0)
					Case "int"
						UserFunction(FuncCnt).HikisuType(i) = 0
						UserFunction(FuncCnt).HikisuName(i) = a_out(1)
					Case "float"
						UserFunction(FuncCnt).HikisuType(i) = 1
						UserFunction(FuncCnt).HikisuName(i) = a_out(1)
					Case "double"
						UserFunction(FuncCnt).HikisuType(i) = 2
						UserFunction(FuncCnt).HikisuName(i) = a_out(1)
					Case "char"
						UserFunction(FuncCnt).HikisuType(i) = 3
						UserFunction(FuncCnt).HikisuName(i) = a_out(1)
					Case Else
						ErrorMessage("引数の型を判別できません")
				End Select
				Recent_TextOut("型が" & a_out(0) & "で名前が" & a_out(1) & "の引数を持ちます", 0)
			Next 
			
			' Reached only when parsing raises no exception; otherwise the message box is shown
			' and the count stays unchanged.
			UserFunctionCnt = UserFunctionCnt + 1
		Catch
			MsgBox("エラーが発生しました。")
		End Try
	End Sub
	
End Class
