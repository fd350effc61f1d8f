Imports Microsoft.VisualBasic.Compatibility.VB6
Imports VB = Microsoft.VisualBasic


Partial Friend Class Form1
	Inherits System.Windows.Forms.Form

End Class
