' Declares the main window as a Windows Forms form: its menu items, toolbar buttons, file and font
' dialogs, picture box and tooltip, plus the fields that keep editing and run state between
' events. The fields are instance-level, so every event handler of this form shares one copy, and
' each starts at its type's default (0, False, Nothing or an empty reference) until code assigns
' it. Option Strict Off lets the code rely on late binding and implicit narrowing conversions, so
' type errors in those spots surface at run time rather than at compile time.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Imports System.Math

Partial Friend Class Form1
	Inherits System.Windows.Forms.Form
	
#Region "Windows フォーム デザイナ用に生成されたコード "
	
	'Windows フォーム デザイナで必要です。
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	''' <summary>
	''' WithEvents lets handler methods attach to this dialog and the menu and toolbar fields below
	''' through Handles clauses; ToolTip1 and MainMenu1 are declared without it, so no Handles
	''' clause can name them.
	''' </summary>
	Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
	Friend WithEvents Mnu_File_New As System.Windows.Forms.MenuItem
	Friend WithEvents Mnu_Speed As System.Windows.Forms.MenuItem
	Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
	Friend WithEvents Mnu_File_Exit As System.Windows.Forms.MenuItem
	Friend WithEvents Mnu_File_Save As System.Windows.Forms.MenuItem
	Friend WithEvents Mnu_File_Open As System.Windows.Forms.MenuItem
	Friend WithEvents Mnu_File As System.Windows.Forms.MenuItem
	Friend WithEvents MnuRun_Run As System.Windows.Forms.MenuItem
	Friend WithEvents Mnu_Edit As System.Windows.Forms.MenuItem
	Friend WithEvents Mnu_Edit_Undo As System.Windows.Forms.MenuItem
	Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
	Friend WithEvents Mnu_Edit_AllSelect As System.Windows.Forms.MenuItem
	Friend WithEvents MnuRun_KomaRun As System.Windows.Forms.MenuItem
	Friend WithEvents Mnu_Tool As System.Windows.Forms.MenuItem
	Friend WithEvents Mnu_Tool_Recent As System.Windows.Forms.MenuItem
	Friend WithEvents Mnu_File_OverSave As System.Windows.Forms.MenuItem
	Friend WithEvents Mnu_Edit_Redo As System.Windows.Forms.MenuItem
	Friend WithEvents Mnu_Edit_Cut As System.Windows.Forms.MenuItem
	Friend WithEvents Mnu_Edit_Copy As System.Windows.Forms.MenuItem
	Friend WithEvents Mnu_Edit_Paste As System.Windows.Forms.MenuItem
	Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
	Friend WithEvents Mnu_Help As System.Windows.Forms.MenuItem
	Friend WithEvents Mnu_Help_About As System.Windows.Forms.MenuItem
	Friend WithEvents Mnu_File_Recent As System.Windows.Forms.MenuItem
	Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
	Friend WithEvents Mnu_File_Recent_1 As System.Windows.Forms.MenuItem
	Friend WithEvents Mnu_File_Recent_2 As System.Windows.Forms.MenuItem
	Friend WithEvents Mnu_File_Recent_3 As System.Windows.Forms.MenuItem
	Friend WithEvents Mnu_File_Recent_4 As System.Windows.Forms.MenuItem
	Friend WithEvents Mnu_File_Recent_5 As System.Windows.Forms.MenuItem
	Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
	Friend WithEvents Mnu_Run As System.Windows.Forms.MenuItem
	Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
	Friend WithEvents MenuItem7 As System.Windows.Forms.MenuItem
	Friend WithEvents Mnu_Tool_Font As System.Windows.Forms.MenuItem
	Friend WithEvents Mnu_View As System.Windows.Forms.MenuItem
	Friend WithEvents Mnu_View_FlowChart As System.Windows.Forms.MenuItem
	Friend WithEvents MnuImageList As System.Windows.Forms.ImageList
	Friend WithEvents ToolBar1 As System.Windows.Forms.ToolBar
	Friend WithEvents ToolBarButton1 As System.Windows.Forms.ToolBarButton
	Friend WithEvents ToolBarButton2 As System.Windows.Forms.ToolBarButton
	Friend WithEvents ToolBarButton3 As System.Windows.Forms.ToolBarButton
	Friend WithEvents ToolBarButton4 As System.Windows.Forms.ToolBarButton
	Friend WithEvents ToolBarButton5 As System.Windows.Forms.ToolBarButton
	Friend WithEvents ToolBarButton6 As System.Windows.Forms.ToolBarButton
	Friend WithEvents ToolBarButton7 As System.Windows.Forms.ToolBarButton
	Friend WithEvents ToolBarButton8 As System.Windows.Forms.ToolBarButton
	Friend WithEvents ToolBarButton9 As System.Windows.Forms.ToolBarButton
	Friend WithEvents ToolBarButton10 As System.Windows.Forms.ToolBarButton
	Friend WithEvents ToolBarButton11 As System.Windows.Forms.ToolBarButton
	Friend WithEvents ToolBarButton12 As System.Windows.Forms.ToolBarButton
	Friend WithEvents ToolBarButton13 As System.Windows.Forms.ToolBarButton
	Friend WithEvents ToolBarButton14 As System.Windows.Forms.ToolBarButton
	Friend WithEvents Mnu_Help_Help As System.Windows.Forms.MenuItem
	Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
	Friend WithEvents MNU_VIEW_HENSU As System.Windows.Forms.MenuItem
	Friend WithEvents Mnu_View_Printf As System.Windows.Forms.MenuItem
	Friend WithEvents ToolBarButton15 As System.Windows.Forms.ToolBarButton
	Friend WithEvents ToolBarButton16 As System.Windows.Forms.ToolBarButton
	Friend WithEvents ToolBarButton17 As System.Windows.Forms.ToolBarButton
	Friend WithEvents ToolBarButton18 As System.Windows.Forms.ToolBarButton
	Friend WithEvents Mnu_Help_FuncView As System.Windows.Forms.MenuItem
	Friend WithEvents ToolBarButton19 As System.Windows.Forms.ToolBarButton
	Friend WithEvents ToolBarButton20 As System.Windows.Forms.ToolBarButton
	Friend WithEvents ToolBarButton21 As System.Windows.Forms.ToolBarButton
	Friend WithEvents MenuItem9 As System.Windows.Forms.MenuItem
	Friend WithEvents MNU_VIEW_MemoryView As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem8 As System.Windows.Forms.MenuItem
    Public MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
#End Region
	
#Region "Upgrade Support "
	''' <summary>
	''' Shared, so one Form1 reference is held for the whole program rather than per form; the
	''' Boolean below is a shared flag kept alongside it.
	''' </summary>
	Private Shared m_vb6FormDefInstance As Form1
	Private Shared m_InitializingDefInstance As Boolean
#End Region 
	
	''' <summary>
	''' Const string, so it cannot change at run time and is the same for every instance.
	''' </summary>
	Const APPNAME As String = "Cインタプリタ（可視化）"
	
	''' <summary>
	''' Declared without bounds, so the array is Nothing until a ReDim sizes it; indexing it before
	''' then throws NullReferenceException.
	''' </summary>
	Dim HensuFrm() As Form2
	
	''' <summary>
	''' Boolean fields start as False, so the flags here are off until code sets them.
	''' </summary>
	Dim StepFlug As Boolean
	Dim UnTextOutFlug As Boolean
	''' <summary>
	''' Fixed at compile time; any undo storage or counter bounded by this name is limited to 1000
	''' entries.
	''' </summary>
	Const UNDO_MAX_COUNT As Integer = 1000
	''' <summary>
	''' Undo and redo positions start at 0 when the form is created.
	''' </summary>
	Dim UndoPointer As Integer
	Dim RedoTask As Integer
	Dim UndoUnAddFlug As Boolean
	
	''' <summary>
	''' Win32 Sleep suspends the calling thread for the given milliseconds; when called from a form
	''' event handler, the window neither repaints nor takes input for that time. Integer is 32
	''' bits, matching the DWORD parameter.
	''' </summary>
	Private Declare Sub Sleep Lib "kernel32" Alias "Sleep" (ByVal dwMilliseconds As Integer)
	
	
	''' <summary>
	''' Short holds -32768 to 32767; with Option Strict Off an Integer assigned here is narrowed
	''' silently at compile time, and a value such as 40000 raises OverflowException at run time.
	''' The same limit applies to every Short field below.
	''' </summary>
	Dim W_COUNT As Short
	Dim FOR_ZOUGEN As String
	Dim h_count As Short
	Dim F_NAME As String 'インタープリタ内で呼ばれるソースファイルの解析中の名前
	Dim IF_FLAG As Short
	
	Dim L_COUNT As Short
	Dim State As Short
	
	Dim chart_p As Short 'チャートの次元（2次元の場合は１になる）
	Dim chart_LR As Short
	Dim p As Short
	
	
	''' <summary>
	''' String fields start as Nothing, not an empty string, until assigned.
	''' </summary>
	Dim FileName As String
	
	''' <summary>
	''' Double with default 0.
	''' </summary>
	Dim Speed As Double
	
	''' <summary>
	''' Integer counters start at 0 and hold up to 2147483647.
	''' </summary>
	Dim ListCnt As Integer
	
	Dim IncludeTableCnt As Integer
	
End Class
