' Loads two name=description files into a fixed table and two list boxes, then shows the
' description of the selected name with each "|" as a line break. File_Load must run before
' lookups; DataTable row 0 backs List1 and row 1 backs List2. Two option buttons choose the
' visible list, and typing in Text1 selects the List1 item sharing the longest prefix.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Friend Class Form1
	Inherits System.Windows.Forms.Form
	
	Private Shared m_vb6FormDefInstance As Form1
	Private Shared m_InitializingDefInstance As Boolean
	
	''' <summary>
	''' Becomes the shared default instance when DefInstance is creating it, or when the entry point
	''' is declared by this form.
	''' </summary>
	Public Sub New()
		MyBase.New()
		If m_vb6FormDefInstance Is Nothing Then
			If m_InitializingDefInstance Then
				m_vb6FormDefInstance = Me
			Else
				Try
					If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
						m_vb6FormDefInstance = Me
					End If
				Catch
				End Try
			End If
		End If
		InitializeComponent()
	End Sub
	
	''' <summary>
	''' Builds a new form on first use or after disposal; the flag makes that form register itself.
	''' </summary>
	Public Shared Property DefInstance() As Form1
		Get
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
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
	
	Private Structure DataLabel
		Dim Label As String
		Dim Data As String
	End Structure 
	
	
	Const MAX_DATA_COUNT As Short = 200
	''' <summary>
	''' Bounds are inclusive, so this holds two rows of 201 entries, indices 0 to 200.
	''' </summary>
	Private DataTable(1, MAX_DATA_COUNT) As DataLabel
	
	Sub File_Load()
		Dim Index As Integer
		Dim lineStr As String
		Dim buffStr As Object
		Dim fileNum As Short
		Dim fieldCount As Integer
		Dim lineCount As Integer
		
		fileNum = FreeFile
		
		' Clears both rows so DataOf cannot find entries from an earlier load.
		For fieldCount = 0 To 1
			For lineCount = 0 To MAX_DATA_COUNT
				DataTable(fieldCount, lineCount).Label = ""
				DataTable(fieldCount, lineCount).Data = ""
			Next lineCount
		Next fieldCount
		
		
		If Dir(INI_FILE_NAME) <> "" Then
			FileOpen(fileNum, INI_FILE_NAME, OpenMode.Input)
			' Reads at most 201 lines, stopping at end of file or a blank line; Split with limit 2
			' keeps later "=" signs, so "f=a=b" gives label "f" and data "a=b".
			For Index = 0 To MAX_DATA_COUNT
				If EOF(fileNum) Then Exit For
				lineStr = LineInput(fileNum)
				If lineStr = "" Then Exit For
				buffStr = Split(lineStr, "=", 2)
				DataTable(0, Index).Label = buffStr(0)
				' A line without "=" is a name with no description.
				If UBound(buffStr) > 0 Then DataTable(0, Index).Data = buffStr(1)
				Call Compatibility.VB6.Support.SetItemString(List1, Index, buffStr(0))
			Next Index
			FileClose(fileNum)
		End If
		
		If Dir(INI_FILE_NAME2) <> "" Then
			' Reusing the file number works because the first file is closed before this open.
			FileOpen(fileNum, INI_FILE_NAME2, OpenMode.Input)
			For Index = 0 To MAX_DATA_COUNT
				If EOF(fileNum) Then Exit For
				lineStr = LineInput(fileNum)
				If lineStr = "" Then Exit For
				buffStr = Split(lineStr, "=", 2)
				DataTable(1, Index).Label = buffStr(0)
				' A line without "=" is a name with no description.
				If UBound(buffStr) > 0 Then DataTable(1, Index).Data = buffStr(1)
				Call Compatibility.VB6.Support.SetItemString(List2, Index, buffStr(0))
			Next Index
			FileClose(fileNum)
		End If
	End Sub
	
	
	''' <summary>
	''' The description of the entry named strLabel in DataTable row fieldIndex. The lists are
	''' sorted, so a list position need not be the entry's line in the file.
	''' </summary>
	Private Function DataOf(ByVal fieldIndex As Integer, ByVal strLabel As String) As String
		' Linear scan; with duplicate labels the first wins, and a missing label returns the empty
		' string.
		Dim lineCount As Integer
		DataOf = ""
		For lineCount = 0 To MAX_DATA_COUNT
			If DataTable(fieldIndex, lineCount).Label = strLabel Then
				DataOf = DataTable(fieldIndex, lineCount).Data
				Exit For
			End If
		Next lineCount
	End Function
	
	Private Sub Form1_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		TextTxt.ReadOnly = True
	End Sub
	
	Private Sub List1_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles List1.SelectedIndexChanged
		
		' The SelectedIndex check skips the change List_Show causes by setting -1; a description
		' "a|b" shows as two lines.
		If List1.Visible AndAlso List1.SelectedIndex >= 0 Then TextTxt.Text = Replace(DataOf(0, Compatibility.VB6.Support.GetItemString(List1, List1.SelectedIndex)), "|", vbCrLf)
		
	End Sub
	
	Private Sub Text1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Text1.TextChanged
		Dim prefixLength As Short, itemIndex As Integer
		
		Text1.SelectionStart = Len(Text1.Text)
		' Tries the full text, then shorter prefixes, selecting the first matching List1 item: for
		' "abx" with "abc" and "abd", length 3 fails and length 2 picks "abc". At length 0
		' everything matches, so a non-empty list always gets a selection.
		For prefixLength = Len(Text1.Text) To 0 Step -1
			For itemIndex = 0 To List1.Items.Count - 1
				If VB.Left(Compatibility.VB6.Support.GetItemString(List1, itemIndex), prefixLength) = VB.Left(Text1.Text, prefixLength) Then
					List1.SetSelected(itemIndex, True)
					GoTo Text1_Change_Exit
				End If
			Next itemIndex 
		Next prefixLength
Text1_Change_Exit: 
		
	End Sub
	
	Private Sub FuncOpt_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FuncOpt_0.CheckedChanged
		' Keeps the options opposite; the echo does not loop because setting an unchanged Checked
		' raises no event.
		FuncOpt_1.Checked = Not FuncOpt_0.Checked
		List_Show()
	End Sub
	
	Private Sub FuncOpt_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FuncOpt_1.CheckedChanged
		FuncOpt_0.Checked = Not FuncOpt_1.Checked
		List_Show()
	End Sub
	
	Private Sub List_Show()
		List1.Visible = FuncOpt_0.Checked
		List2.Visible = FuncOpt_1.Checked
		List1.SelectedIndex = -1
		List2.SelectedIndex = -1
	End Sub
	
	Sub Function_Show(ByVal strText As String)
		Text1.Text = strText
	End Sub
	
	Private Sub List2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles List2.SelectedIndexChanged
		If List2.Visible AndAlso List2.SelectedIndex >= 0 Then TextTxt.Text = Replace(DataOf(1, Compatibility.VB6.Support.GetItemString(List2, List2.SelectedIndex)), "|", vbCrLf)
	End Sub
End Class
