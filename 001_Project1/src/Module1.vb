Option Strict Off
Option Explicit On
Module Module1

	' フローチャート用テーブル（m_chart が作成し、chart が表示する。100 は空きセル）
	' m_chart writes rows up to 512 and reads the row after, so each table has rows 0 to 513.
	Public A_COUNT(513) As Short
	Public A_COUNT1(513) As Short
	Public A_COUNT2(513) As Short
	Public A_COUNT3(513) As Short
	Public L_COUNT0(513) As Short
	Public L_COUNT1(513) As Short
	Public L_COUNT2(513) As Short
	Public L_COUNT3(513) As Short
	Public R_COUNT0(513) As Short
	Public R_COUNT1(513) As Short
	Public R_COUNT2(513) As Short
	Public R_COUNT3(513) As Short

	' 変数テーブル（第1添え字 0 は大域変数、第2添え字は型 0:int 1:float 2:double 3:char 4:定数 5:ポインタ）
	' The type bound stays 5: search and search_val read D_NAME(0, 6, 512) to fail with "not found".
	Public D_NAME(0, 5, 512) As String
	Public P_TABLE(0, 5, 512) As Integer
	Public V_COUNT(0, 5) As Integer
	Public I_VALUE(0, 512) As Integer
	Public F_VALUE(0, 512) As Single
	Public D_VALUE(0, 512) As Double
	Public CVALUE(0, 512) As Short
	Public T_VALUE(0, 512) As String
	Public P_VALUE(0, 512) As Integer

	' 次に割り当てる番地
	Public PointerCnt As Integer
	' 新しい変数ウィンドウ (Form2) に渡す要素数と行数（1000 は配列でない変数）
	Public hairetsu_count As Short
	Public hairetsu_count2 As Short
	Public RunFlug As Boolean
	Public DimFlug As Boolean

	' 画像（Form1_Load が読み込む）：フローチャート 1-100、アニメーション 1-100、ボール 1-46
	Public Imagelist2(100) As System.Drawing.Image
	Public Imagelist32(100) As System.Drawing.Image
	Public Imagelist4(46) As System.Drawing.Image

	' ユーザ定義関数
	Public Structure UserFunctionData
		Dim Name As String
		Dim Type As Integer
		Dim HikisuType() As Integer
		Dim HikisuName() As String

		Public Sub Initialize()
			ReDim HikisuType(31)
			ReDim HikisuName(31)
		End Sub
	End Structure

	Public UserFunction() As UserFunctionData
	Public UserFunctionCnt As Integer

	''' <summary>
	''' The value of the n-th subscript: Soezi_Get("m[1][2]", 2) gives 2.
	''' </summary>
	Public Function Soezi_Get(ByVal strName As String, ByVal intNum As Integer) As Integer
		Dim Soezi() As String = Split(strName, "[")
		Soezi_Get = CInt(Left(Soezi(intNum), InStr(Soezi(intNum), "]") - 1))
	End Function

	''' <summary>
	''' The name with every subscript plus one, the declared form of a last element:
	''' Soezi_Inc("m[1][3]") gives "m[2][4]".
	''' </summary>
	Public Function Soezi_Inc(ByVal strName As String) As String
		Dim Soezi() As String = Split(strName, "[")
		Dim i As Integer
		For i = 1 To UBound(Soezi)
			Soezi(i) = CStr(Soezi_Get(strName, i) + 1) & Mid(Soezi(i), InStr(Soezi(i), "]"))
		Next i
		Soezi_Inc = Join(Soezi, "[")
	End Function
End Module
