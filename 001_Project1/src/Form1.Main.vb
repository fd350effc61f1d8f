' Main window of the program: declares its panels, picture boxes and labels, starts the
' application through Main, and records a default instance in the constructor. Each Form1 also
' creates one each of RecentFrm, PrintfFrm, HensuViewFrm and MemoryView as fields, so those child
' forms exist as long as the main form does. The class also holds an undo history of editor
' snapshots and small work arrays that other parts of the class fill in. The constructor sets
' m_vb6FormDefInstance before calling InitializeComponent, so the default instance is recorded
' before any control exists.
Option Strict Off
Option Explicit On
Imports AxMSFlexGridLib
Partial Friend Class Form1
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents lets Handles clauses in this class bind to these controls, so renaming a field
    ''' breaks every handler tied to it. Names such as _Picture9_0 to _Picture9_5 form numbered
    ''' groups and must stay as they are.
    ''' </summary>
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Frame4 As System.Windows.Forms.Panel
    Public WithEvents Picture25 As System.Windows.Forms.Panel
    Public WithEvents _Picture3_3 As System.Windows.Forms.Panel
    Public WithEvents Label12 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Frame3 As System.Windows.Forms.Panel
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Frame2 As System.Windows.Forms.Panel
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents Frame1 As System.Windows.Forms.Panel
    Public WithEvents _Picture9_5 As System.Windows.Forms.Panel
    Public WithEvents _Picture9_4 As System.Windows.Forms.Panel
    Public WithEvents _Picture9_3 As System.Windows.Forms.Panel
    Public WithEvents _Picture22_7 As System.Windows.Forms.PictureBox
    Public WithEvents _Picture18_8 As System.Windows.Forms.PictureBox
    Public WithEvents _Picture9_2 As System.Windows.Forms.Panel
    Public WithEvents _Picture16_7 As System.Windows.Forms.PictureBox
    Public WithEvents _Picture9_1 As System.Windows.Forms.Panel
    Public WithEvents _Picture20_7 As System.Windows.Forms.PictureBox
    Public WithEvents _Picture17_8 As System.Windows.Forms.PictureBox
    Public WithEvents _Picture9_0 As System.Windows.Forms.Panel
    Public WithEvents _Picture8_5 As System.Windows.Forms.Panel
    Public WithEvents _Picture8_4 As System.Windows.Forms.Panel
    Public WithEvents _Picture8_3 As System.Windows.Forms.Panel
    Public WithEvents _Picture22_5 As System.Windows.Forms.PictureBox
    Public WithEvents _Picture21_7 As System.Windows.Forms.PictureBox
    Public WithEvents _Picture18_6 As System.Windows.Forms.PictureBox
    Public WithEvents _Picture8_2 As System.Windows.Forms.Panel
    Public WithEvents _Picture16_5 As System.Windows.Forms.PictureBox
    Public WithEvents _Picture15_7 As System.Windows.Forms.PictureBox
    Public WithEvents _Picture8_1 As System.Windows.Forms.Panel
    Public WithEvents _Picture20_5 As System.Windows.Forms.PictureBox
    Public WithEvents _Picture19_7 As System.Windows.Forms.PictureBox
    Public WithEvents _Picture17_6 As System.Windows.Forms.PictureBox
    Public WithEvents _Picture8_0 As System.Windows.Forms.Panel
    Public WithEvents _Picture7_5 As System.Windows.Forms.Panel
    Public WithEvents _Picture7_4 As System.Windows.Forms.Panel
    Public WithEvents _Picture7_3 As System.Windows.Forms.Panel
    Public WithEvents _Picture22_4 As System.Windows.Forms.PictureBox
    Public WithEvents _Picture21_6 As System.Windows.Forms.PictureBox
    Public WithEvents _Picture18_5 As System.Windows.Forms.PictureBox
    Public WithEvents _Picture7_2 As System.Windows.Forms.Panel
    Public WithEvents _Picture16_4 As System.Windows.Forms.PictureBox
    Public WithEvents _Picture15_6 As System.Windows.Forms.PictureBox
    Public WithEvents _Picture7_1 As System.Windows.Forms.Panel
    Public WithEvents _Picture20_4 As System.Windows.Forms.PictureBox
    Public WithEvents _Picture19_6 As System.Windows.Forms.PictureBox
    Public WithEvents _Picture17_5 As System.Windows.Forms.PictureBox
    Public WithEvents _Picture7_0 As System.Windows.Forms.Panel
    Public WithEvents _Picture6_5 As System.Windows.Forms.Panel
    Public WithEvents _Picture6_4 As System.Windows.Forms.Panel
    Public WithEvents _Picture6_3 As System.Windows.Forms.Panel
    Public WithEvents _Picture22_2 As System.Windows.Forms.PictureBox
    Public WithEvents _Picture21_4 As System.Windows.Forms.PictureBox
    Public WithEvents _Picture18_3 As System.Windows.Forms.PictureBox
    Public WithEvents _Picture6_2 As System.Windows.Forms.Panel
    Public WithEvents _Picture15_4 As System.Windows.Forms.PictureBox
    Public WithEvents _Picture16_2 As System.Windows.Forms.PictureBox
    Public WithEvents _Picture6_1 As System.Windows.Forms.Panel
    Public WithEvents _Picture20_2 As System.Windows.Forms.PictureBox
    Public WithEvents _Picture19_4 As System.Windows.Forms.PictureBox
    Public WithEvents _Picture17_3 As System.Windows.Forms.PictureBox
    Public WithEvents _Picture6_0 As System.Windows.Forms.Panel
    Public WithEvents _Picture5_5 As System.Windows.Forms.Panel
    Public WithEvents _Picture5_4 As System.Windows.Forms.Panel
    Public WithEvents _Picture5_3 As System.Windows.Forms.Panel
#Region "Windows フォーム デザイナで生成されたコード"
	''' <summary>
	''' Windows Forms and the imported ActiveX grid need a single-threaded apartment.
	''' Application.Run blocks until this form closes, and closing it ends the program.
	''' </summary>
	<System.STAThread()> _
	Public Shared Sub Main()
		System.Windows.Forms.Application.Run(New Form1())
	End Sub
	'フォームは Dispose をオーバーライドしてコンポーネントの一覧をクリーンアップします。
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' Disposing is True only for an explicit Dispose call and not for a finalizer, so managed
        ' components are released only then. The Nothing check covers a form that created no
        ' components container.
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        ' The base call runs on both paths, so the window handle is released even when Disposing
        ' is False.
        MyBase.Dispose(Disposing)
    End Sub

	Public Sub New()
		MyBase.New()
		' Only the first qualifying instance becomes the default, and later instances leave it
		' unchanged. If m_InitializingDefInstance is set, the instance being built is taken
		' directly. Otherwise it qualifies only when the assembly's entry point is declared by
		' Form1, which holds for the instance that Main creates.
		If m_vb6FormDefInstance Is Nothing Then
			If m_InitializingDefInstance Then
				m_vb6FormDefInstance = Me
			Else
				' The empty Catch swallows any failure of the reflection lookup, such as
				' EntryPoint being Nothing, so construction still reaches InitializeComponent with
				' no default instance set.
				Try 
                    'VB6 では、フォームへの参照をデフォルト インスタンスから取得します。
                    '同じインスタンスのフォームでの参照を行うために、
                    'フォームのデフォルトインスタンスの名前の参照を追加します。
					If Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
						m_vb6FormDefInstance = Me
					End If
				Catch
				End Try
			End If
		End If
		'InitializeComponent() の呼び出しをコメントアウトしないでください。
		Call InitializeComponent()
	End Sub
	''' <summary>
	''' These initializers run right after MyBase.New and before the rest of the constructor. Each
	''' new Form1 therefore builds its own set of child forms, even one that never shows them.
	''' </summary>
	Friend WithEvents RecentFrm As New Project1.RecentFrm()
	Friend WithEvents PrintfFrm As New Project1.PrintfFrm()
	Friend WithEvents HensuViewFrm As New Project1.HensuViewFrm()
	Friend WithEvents MemoryViewFrm As New Project1.MemoryView()
#End Region 

    ''' <summary>
    ''' Each undo slot holds the name of the step it records and the editor's text and caret.
    ''' </summary>
    Structure UndoRecent
        ''' <summary>
        ''' Holds the name of the step this snapshot records, so that step can be named when the
        ''' snapshot is restored.
        ''' </summary>
        Dim UndoString As String    '直前処理の名前
        ''' <summary>
        ''' The whole editor text at that point, so restoring a snapshot replaces the text outright.
        ''' </summary>
        Dim strText As String
        ''' <summary>
        ''' The caret position that goes with strText, to be restored along with the text.
        ''' </summary>
        Dim selStart As Integer
    End Structure

    ''' <summary>
    ''' A VB array bound is the upper index, so this holds UNDO_MAX_COUNT + 1 snapshots. For
    ''' example, a count of 10 gives slots 0 to 10, and each slot starts with Nothing strings and a
    ''' zero caret.
    ''' </summary>
    Public UndoBoard(UNDO_MAX_COUNT) As UndoRecent

    '99/08/27 NEXT(for文抜け用)
    Friend IF_BOX(29) As Short           'スッコンもとっとくかー5/15追加

    '99/10/9 パラメータ
    Friend BLOCK(3) As Short

    'PUT文用
    Friend Address(1) As Short

    ' LOG出力テーブル
    Friend T_LOG(20) As String
    '
    ' コード生成用一時ワークエリア
    Dim TB As New Microsoft.VisualBasic.Compatibility.VB6.FixedLengthString(1)

	''' <summary>
	''' Seventeen entries, indices 0 to 16, each Nothing until assigned.
	''' </summary>
	Dim IncludeTable(16) As String
End Class
