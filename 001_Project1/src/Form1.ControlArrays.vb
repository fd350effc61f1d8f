' Declares the Form1 fields for its panels, picture boxes, a menu item and labels, plus
' compatibility control arrays that group several like controls under one name. Option Strict Off
' lets the class use late binding and implicit narrowing conversions without casts.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Partial Friend Class Form1
	Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' WithEvents lets handlers declared with Handles follow each field, so assigning a new control
    ''' to it moves those handlers from the old control to the new one.
    ''' </summary>
    Public WithEvents Frame5 As System.Windows.Forms.Panel
    Public WithEvents Picture12 As System.Windows.Forms.Panel
    Public WithEvents _Picture22_8 As System.Windows.Forms.PictureBox
    Public WithEvents _Picture20_8 As System.Windows.Forms.PictureBox
    Public WithEvents _Picture16_8 As System.Windows.Forms.PictureBox
    Public WithEvents Picture24 As System.Windows.Forms.Panel
    Public WithEvents _Picture21_0 As System.Windows.Forms.PictureBox
    Public WithEvents _Picture19_0 As System.Windows.Forms.PictureBox
    Public WithEvents _Picture15_0 As System.Windows.Forms.PictureBox
    Public WithEvents Picture23 As System.Windows.Forms.Panel
    Public WithEvents Picture11 As System.Windows.Forms.Panel
    ''' <summary>
    ''' Each compatibility array raises one event for all its member controls, and a handler can
    ''' call GetIndex on the sender to tell which member fired.
    ''' </summary>
    Public WithEvents Picture1 As VB6.PanelArray
    Public WithEvents Picture15 As VB6.PictureBoxArray
    Public WithEvents Picture16 As VB6.PictureBoxArray
    Public WithEvents Picture17 As VB6.PictureBoxArray
    Public WithEvents Picture18 As VB6.PictureBoxArray
    Public WithEvents Picture19 As VB6.PictureBoxArray
    Public WithEvents Picture2 As VB6.PanelArray
    Public WithEvents Picture20 As VB6.PictureBoxArray
    Public WithEvents Picture21 As VB6.PictureBoxArray
    Public WithEvents Picture22 As VB6.PictureBoxArray
    Public WithEvents Picture3 As VB6.PanelArray
    Public WithEvents Picture4 As VB6.PanelArray
    Public WithEvents Picture5 As VB6.PanelArray
    Public WithEvents Picture6 As VB6.PanelArray
    Public WithEvents Picture7 As VB6.PanelArray
    Public WithEvents Picture8 As VB6.PanelArray
    Public WithEvents Picture9 As VB6.PanelArray
    Public WithEvents Picture14 As System.Windows.Forms.Panel
    Public WithEvents Picture13 As System.Windows.Forms.Panel
    ''' <summary>
    ''' MenuItem is the older menu type used with MainMenu, not the ToolStripMenuItem used with
    ''' MenuStrip.
    ''' </summary>
    Public WithEvents MnuRun_Stop As System.Windows.Forms.MenuItem
    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents InfoLbl As System.Windows.Forms.Label
End Class
