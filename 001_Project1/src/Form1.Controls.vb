	' Declares the Form1 window's controls as form-level fields, so every method of the class
	' reaches the same control instances through these names. Each field is declared WithEvents,
	' so a method with a Handles clause naming it runs when that control raises the event, and
	' assigning a new instance to the field moves that handler to the new object. The fields stay
	' Nothing until they are assigned, and using one before then throws a NullReferenceException.
	' With Option Strict Off, implicit narrowing conversions and late-bound calls compile, so type
	' mismatches show up only at run time, while Option Explicit On still requires every variable
	' to be declared.
	Option Strict Off
	Option Explicit On
Partial Friend Class Form1
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' The numbered names do not tell the control type: fields named alike are either a PictureBox
	''' or a Panel, so check the declared type before casting or using type-specific members such as
	''' Image, which only PictureBox has.
	''' </summary>
	Public WithEvents _Picture22_1 As System.Windows.Forms.PictureBox
	Public WithEvents _Picture21_3 As System.Windows.Forms.PictureBox
	Public WithEvents _Picture18_2 As System.Windows.Forms.PictureBox
	''' <summary>
	''' A Panel is a container, so controls placed in it are positioned relative to it and hidden or
	''' moved along with it.
	''' </summary>
	Public WithEvents _Picture5_2 As System.Windows.Forms.Panel
	Public WithEvents _Picture15_3 As System.Windows.Forms.PictureBox
	Public WithEvents _Picture16_1 As System.Windows.Forms.PictureBox
	Public WithEvents _Picture5_1 As System.Windows.Forms.Panel
	Public WithEvents _Picture20_1 As System.Windows.Forms.PictureBox
	Public WithEvents _Picture19_3 As System.Windows.Forms.PictureBox
	Public WithEvents _Picture17_2 As System.Windows.Forms.PictureBox
	Public WithEvents _Picture5_0 As System.Windows.Forms.Panel
	Public WithEvents _Picture4_5 As System.Windows.Forms.Panel
	Public WithEvents _Picture4_4 As System.Windows.Forms.Panel
	Public WithEvents _Picture4_3 As System.Windows.Forms.Panel
	Public WithEvents _Picture21_1 As System.Windows.Forms.PictureBox
	Public WithEvents _Picture18_0 As System.Windows.Forms.PictureBox
	Public WithEvents _Picture4_2 As System.Windows.Forms.Panel
	Public WithEvents _Picture15_1 As System.Windows.Forms.PictureBox
	Public WithEvents _Picture4_1 As System.Windows.Forms.Panel
	Public WithEvents _Picture19_1 As System.Windows.Forms.PictureBox
	Public WithEvents _Picture17_0 As System.Windows.Forms.PictureBox
	Public WithEvents _Picture4_0 As System.Windows.Forms.Panel
	Public WithEvents _Picture3_5 As System.Windows.Forms.Panel
	Public WithEvents _Picture3_4 As System.Windows.Forms.Panel
	Public WithEvents _Picture22_6 As System.Windows.Forms.PictureBox
	Public WithEvents _Picture21_8 As System.Windows.Forms.PictureBox
	Public WithEvents _Picture18_7 As System.Windows.Forms.PictureBox
	Public WithEvents _Picture3_2 As System.Windows.Forms.Panel
	Public WithEvents _Picture16_6 As System.Windows.Forms.PictureBox
	Public WithEvents _Picture15_8 As System.Windows.Forms.PictureBox
	Public WithEvents _Picture3_1 As System.Windows.Forms.Panel
	Public WithEvents _Picture20_6 As System.Windows.Forms.PictureBox
	Public WithEvents _Picture19_8 As System.Windows.Forms.PictureBox
	Public WithEvents _Picture17_7 As System.Windows.Forms.PictureBox
	Public WithEvents _Picture3_0 As System.Windows.Forms.Panel
	Public WithEvents _Picture2_5 As System.Windows.Forms.Panel
	Public WithEvents _Picture2_4 As System.Windows.Forms.Panel
	Public WithEvents _Picture2_3 As System.Windows.Forms.Panel
	Public WithEvents _Picture22_3 As System.Windows.Forms.PictureBox
	Public WithEvents _Picture21_5 As System.Windows.Forms.PictureBox
	Public WithEvents _Picture18_4 As System.Windows.Forms.PictureBox
	Public WithEvents _Picture2_2 As System.Windows.Forms.Panel
	Public WithEvents _Picture16_3 As System.Windows.Forms.PictureBox
	Public WithEvents _Picture15_5 As System.Windows.Forms.PictureBox
	Public WithEvents _Picture2_1 As System.Windows.Forms.Panel
	Public WithEvents _Picture20_3 As System.Windows.Forms.PictureBox
	Public WithEvents _Picture19_5 As System.Windows.Forms.PictureBox
	Public WithEvents _Picture17_4 As System.Windows.Forms.PictureBox
	Public WithEvents _Picture2_0 As System.Windows.Forms.Panel
	Public WithEvents _Picture1_5 As System.Windows.Forms.Panel
	Public WithEvents _Picture1_4 As System.Windows.Forms.Panel
	Public WithEvents _Picture1_3 As System.Windows.Forms.Panel
	Public WithEvents _Picture22_0 As System.Windows.Forms.PictureBox
	Public WithEvents _Picture21_2 As System.Windows.Forms.PictureBox
	Public WithEvents _Picture18_1 As System.Windows.Forms.PictureBox
	Public WithEvents _Picture1_2 As System.Windows.Forms.Panel
	Public WithEvents _Picture15_2 As System.Windows.Forms.PictureBox
	Public WithEvents _Picture16_0 As System.Windows.Forms.PictureBox
	Public WithEvents _Picture1_1 As System.Windows.Forms.Panel
	Public WithEvents _Picture20_0 As System.Windows.Forms.PictureBox
	Public WithEvents _Picture19_2 As System.Windows.Forms.PictureBox
	Public WithEvents _Picture17_1 As System.Windows.Forms.PictureBox
	Public WithEvents _Picture1_0 As System.Windows.Forms.Panel
	''' <summary>
	''' SelectedIndex is -1 when no item is selected, so code that indexes Items with it must check
	''' that value first.
	''' </summary>
	Public WithEvents List1 As System.Windows.Forms.ListBox
	''' <summary>
	''' Text is a String, so with Option Strict Off a numeric use of it converts implicitly and
	''' throws InvalidCastException when the text is not a valid number.
	''' </summary>
	Public WithEvents Text1 As System.Windows.Forms.TextBox
	Public WithEvents Picture10 As System.Windows.Forms.PictureBox
	Public WithEvents Label5 As System.Windows.Forms.Label
	''' <summary>
	''' As a Panel, this frame only groups the controls placed in it; it draws no caption of its
	''' own.
	''' </summary>
	Public WithEvents Frame6 As System.Windows.Forms.Panel
	Public WithEvents Label3 As System.Windows.Forms.Label
End Class
