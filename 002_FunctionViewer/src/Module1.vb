' Sets both data file paths before loading Form1's lists, seeds its search box from the first
' argument, then runs the message loop.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Module Module1
	
	
	Public StartupFlag As Boolean
	Public INI_FILE_NAME As String
	Public INI_FILE_NAME2 As String
	
	<STAThread()> _
	Public Sub Main(ByVal CmdArgs() As String)
		Dim frm1 As New FunctionViewer.Form1()
		INI_FILE_NAME = Compatibility.VB6.Support.GetPath & "\Data.ini"
		INI_FILE_NAME2 = Compatibility.VB6.Support.GetPath & "\Data2.ini"

		frm1.Visible = True

		frm1.File_Load()

		Try

			' Without arguments this throws; the Catch skips seeding.
			frm1.Function_Show(CmdArgs(0))

			Application.DoEvents()
		Catch
		End Try
		Application.Run(frm1)

	End Sub
End Module
