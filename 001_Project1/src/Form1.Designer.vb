Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class Form1
	Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form1))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.Frame4 = New System.Windows.Forms.Panel
		Me.Label2 = New System.Windows.Forms.Label
		Me.Picture25 = New System.Windows.Forms.Panel
		Me.InfoLbl = New System.Windows.Forms.Label
		Me.PictureBox1 = New System.Windows.Forms.PictureBox
		Me._Picture3_3 = New System.Windows.Forms.Panel
		Me.Picture13 = New System.Windows.Forms.Panel
		Me.Picture14 = New System.Windows.Forms.Panel
		Me.Label12 = New System.Windows.Forms.Label
		Me.Label10 = New System.Windows.Forms.Label
		Me.Frame3 = New System.Windows.Forms.Panel
		Me.Label1 = New System.Windows.Forms.Label
		Me.Frame2 = New System.Windows.Forms.Panel
		Me.Label4 = New System.Windows.Forms.Label
		Me.Frame1 = New System.Windows.Forms.Panel
		Me.Label7 = New System.Windows.Forms.Label
		Me._Picture9_5 = New System.Windows.Forms.Panel
		Me._Picture9_4 = New System.Windows.Forms.Panel
		Me._Picture9_3 = New System.Windows.Forms.Panel
		Me._Picture9_2 = New System.Windows.Forms.Panel
		Me._Picture22_7 = New System.Windows.Forms.PictureBox
		Me._Picture18_8 = New System.Windows.Forms.PictureBox
		Me._Picture9_1 = New System.Windows.Forms.Panel
		Me._Picture16_7 = New System.Windows.Forms.PictureBox
		Me._Picture9_0 = New System.Windows.Forms.Panel
		Me._Picture20_7 = New System.Windows.Forms.PictureBox
		Me._Picture17_8 = New System.Windows.Forms.PictureBox
		Me._Picture8_5 = New System.Windows.Forms.Panel
		Me._Picture8_4 = New System.Windows.Forms.Panel
		Me._Picture8_3 = New System.Windows.Forms.Panel
		Me._Picture8_2 = New System.Windows.Forms.Panel
		Me._Picture22_5 = New System.Windows.Forms.PictureBox
		Me._Picture21_7 = New System.Windows.Forms.PictureBox
		Me._Picture18_6 = New System.Windows.Forms.PictureBox
		Me._Picture8_1 = New System.Windows.Forms.Panel
		Me._Picture16_5 = New System.Windows.Forms.PictureBox
		Me._Picture15_7 = New System.Windows.Forms.PictureBox
		Me._Picture8_0 = New System.Windows.Forms.Panel
		Me._Picture20_5 = New System.Windows.Forms.PictureBox
		Me._Picture19_7 = New System.Windows.Forms.PictureBox
		Me._Picture17_6 = New System.Windows.Forms.PictureBox
		Me._Picture7_5 = New System.Windows.Forms.Panel
		Me._Picture7_4 = New System.Windows.Forms.Panel
		Me._Picture7_3 = New System.Windows.Forms.Panel
		Me._Picture7_2 = New System.Windows.Forms.Panel
		Me._Picture22_4 = New System.Windows.Forms.PictureBox
		Me._Picture21_6 = New System.Windows.Forms.PictureBox
		Me._Picture18_5 = New System.Windows.Forms.PictureBox
		Me._Picture7_1 = New System.Windows.Forms.Panel
		Me._Picture16_4 = New System.Windows.Forms.PictureBox
		Me._Picture15_6 = New System.Windows.Forms.PictureBox
		Me._Picture7_0 = New System.Windows.Forms.Panel
		Me._Picture20_4 = New System.Windows.Forms.PictureBox
		Me._Picture19_6 = New System.Windows.Forms.PictureBox
		Me._Picture17_5 = New System.Windows.Forms.PictureBox
		Me._Picture6_5 = New System.Windows.Forms.Panel
		Me._Picture6_4 = New System.Windows.Forms.Panel
		Me._Picture6_3 = New System.Windows.Forms.Panel
		Me._Picture6_2 = New System.Windows.Forms.Panel
		Me._Picture22_2 = New System.Windows.Forms.PictureBox
		Me._Picture21_4 = New System.Windows.Forms.PictureBox
		Me._Picture18_3 = New System.Windows.Forms.PictureBox
		Me._Picture6_1 = New System.Windows.Forms.Panel
		Me._Picture15_4 = New System.Windows.Forms.PictureBox
		Me._Picture16_2 = New System.Windows.Forms.PictureBox
		Me._Picture6_0 = New System.Windows.Forms.Panel
		Me._Picture20_2 = New System.Windows.Forms.PictureBox
		Me._Picture19_4 = New System.Windows.Forms.PictureBox
		Me._Picture17_3 = New System.Windows.Forms.PictureBox
		Me._Picture5_5 = New System.Windows.Forms.Panel
		Me._Picture5_4 = New System.Windows.Forms.Panel
		Me._Picture5_3 = New System.Windows.Forms.Panel
		Me._Picture5_2 = New System.Windows.Forms.Panel
		Me._Picture22_1 = New System.Windows.Forms.PictureBox
		Me._Picture21_3 = New System.Windows.Forms.PictureBox
		Me._Picture18_2 = New System.Windows.Forms.PictureBox
		Me._Picture5_1 = New System.Windows.Forms.Panel
		Me._Picture15_3 = New System.Windows.Forms.PictureBox
		Me._Picture16_1 = New System.Windows.Forms.PictureBox
		Me._Picture5_0 = New System.Windows.Forms.Panel
		Me._Picture20_1 = New System.Windows.Forms.PictureBox
		Me._Picture19_3 = New System.Windows.Forms.PictureBox
		Me._Picture17_2 = New System.Windows.Forms.PictureBox
		Me._Picture4_5 = New System.Windows.Forms.Panel
		Me._Picture4_4 = New System.Windows.Forms.Panel
		Me._Picture4_3 = New System.Windows.Forms.Panel
		Me._Picture4_2 = New System.Windows.Forms.Panel
		Me._Picture21_1 = New System.Windows.Forms.PictureBox
		Me._Picture18_0 = New System.Windows.Forms.PictureBox
		Me._Picture4_1 = New System.Windows.Forms.Panel
		Me._Picture15_1 = New System.Windows.Forms.PictureBox
		Me._Picture4_0 = New System.Windows.Forms.Panel
		Me._Picture19_1 = New System.Windows.Forms.PictureBox
		Me._Picture17_0 = New System.Windows.Forms.PictureBox
		Me._Picture3_5 = New System.Windows.Forms.Panel
		Me._Picture3_4 = New System.Windows.Forms.Panel
		Me._Picture3_2 = New System.Windows.Forms.Panel
		Me._Picture22_6 = New System.Windows.Forms.PictureBox
		Me._Picture21_8 = New System.Windows.Forms.PictureBox
		Me._Picture18_7 = New System.Windows.Forms.PictureBox
		Me._Picture3_1 = New System.Windows.Forms.Panel
		Me._Picture16_6 = New System.Windows.Forms.PictureBox
		Me._Picture15_8 = New System.Windows.Forms.PictureBox
		Me._Picture3_0 = New System.Windows.Forms.Panel
		Me._Picture20_6 = New System.Windows.Forms.PictureBox
		Me._Picture19_8 = New System.Windows.Forms.PictureBox
		Me._Picture17_7 = New System.Windows.Forms.PictureBox
		Me._Picture2_5 = New System.Windows.Forms.Panel
		Me._Picture2_4 = New System.Windows.Forms.Panel
		Me._Picture2_3 = New System.Windows.Forms.Panel
		Me._Picture2_2 = New System.Windows.Forms.Panel
		Me._Picture22_3 = New System.Windows.Forms.PictureBox
		Me._Picture21_5 = New System.Windows.Forms.PictureBox
		Me._Picture18_4 = New System.Windows.Forms.PictureBox
		Me._Picture2_1 = New System.Windows.Forms.Panel
		Me._Picture16_3 = New System.Windows.Forms.PictureBox
		Me._Picture15_5 = New System.Windows.Forms.PictureBox
		Me._Picture2_0 = New System.Windows.Forms.Panel
		Me._Picture20_3 = New System.Windows.Forms.PictureBox
		Me._Picture19_5 = New System.Windows.Forms.PictureBox
		Me._Picture17_4 = New System.Windows.Forms.PictureBox
		Me._Picture1_5 = New System.Windows.Forms.Panel
		Me._Picture1_4 = New System.Windows.Forms.Panel
		Me._Picture1_3 = New System.Windows.Forms.Panel
		Me._Picture1_2 = New System.Windows.Forms.Panel
		Me._Picture22_0 = New System.Windows.Forms.PictureBox
		Me._Picture21_2 = New System.Windows.Forms.PictureBox
		Me._Picture18_1 = New System.Windows.Forms.PictureBox
		Me._Picture1_1 = New System.Windows.Forms.Panel
		Me._Picture15_2 = New System.Windows.Forms.PictureBox
		Me._Picture16_0 = New System.Windows.Forms.PictureBox
		Me._Picture1_0 = New System.Windows.Forms.Panel
		Me._Picture20_0 = New System.Windows.Forms.PictureBox
		Me._Picture19_2 = New System.Windows.Forms.PictureBox
		Me._Picture17_1 = New System.Windows.Forms.PictureBox
		Me.List1 = New System.Windows.Forms.ListBox
		Me.Text1 = New System.Windows.Forms.TextBox
		Me.Picture10 = New System.Windows.Forms.PictureBox
		Me.Picture12 = New System.Windows.Forms.Panel
		Me.Frame6 = New System.Windows.Forms.Panel
		Me.Label5 = New System.Windows.Forms.Label
		Me.Frame5 = New System.Windows.Forms.Panel
		Me.Label3 = New System.Windows.Forms.Label
		Me.Picture11 = New System.Windows.Forms.Panel
		Me.Picture24 = New System.Windows.Forms.Panel
		Me._Picture22_8 = New System.Windows.Forms.PictureBox
		Me._Picture20_8 = New System.Windows.Forms.PictureBox
		Me._Picture16_8 = New System.Windows.Forms.PictureBox
		Me.Picture23 = New System.Windows.Forms.Panel
		Me._Picture21_0 = New System.Windows.Forms.PictureBox
		Me._Picture19_0 = New System.Windows.Forms.PictureBox
		Me._Picture15_0 = New System.Windows.Forms.PictureBox
		Me.Picture1 = New Microsoft.VisualBasic.Compatibility.VB6.PanelArray(Me.components)
		Me.Picture15 = New Microsoft.VisualBasic.Compatibility.VB6.PictureBoxArray(Me.components)
		Me.Picture16 = New Microsoft.VisualBasic.Compatibility.VB6.PictureBoxArray(Me.components)
		Me.Picture17 = New Microsoft.VisualBasic.Compatibility.VB6.PictureBoxArray(Me.components)
		Me.Picture18 = New Microsoft.VisualBasic.Compatibility.VB6.PictureBoxArray(Me.components)
		Me.Picture19 = New Microsoft.VisualBasic.Compatibility.VB6.PictureBoxArray(Me.components)
		Me.Picture2 = New Microsoft.VisualBasic.Compatibility.VB6.PanelArray(Me.components)
		Me.Picture20 = New Microsoft.VisualBasic.Compatibility.VB6.PictureBoxArray(Me.components)
		Me.Picture21 = New Microsoft.VisualBasic.Compatibility.VB6.PictureBoxArray(Me.components)
		Me.Picture22 = New Microsoft.VisualBasic.Compatibility.VB6.PictureBoxArray(Me.components)
		Me.Picture3 = New Microsoft.VisualBasic.Compatibility.VB6.PanelArray(Me.components)
		Me.Picture4 = New Microsoft.VisualBasic.Compatibility.VB6.PanelArray(Me.components)
		Me.Picture5 = New Microsoft.VisualBasic.Compatibility.VB6.PanelArray(Me.components)
		Me.Picture6 = New Microsoft.VisualBasic.Compatibility.VB6.PanelArray(Me.components)
		Me.Picture7 = New Microsoft.VisualBasic.Compatibility.VB6.PanelArray(Me.components)
		Me.Picture8 = New Microsoft.VisualBasic.Compatibility.VB6.PanelArray(Me.components)
		Me.Picture9 = New Microsoft.VisualBasic.Compatibility.VB6.PanelArray(Me.components)
		Me.MainMenu1 = New System.Windows.Forms.MainMenu
		Me.Mnu_File = New System.Windows.Forms.MenuItem
		Me.Mnu_File_New = New System.Windows.Forms.MenuItem
		Me.Mnu_File_Open = New System.Windows.Forms.MenuItem
		Me.Mnu_File_OverSave = New System.Windows.Forms.MenuItem
		Me.Mnu_File_Save = New System.Windows.Forms.MenuItem
		Me.MenuItem5 = New System.Windows.Forms.MenuItem
		Me.Mnu_File_Recent = New System.Windows.Forms.MenuItem
		Me.Mnu_File_Recent_1 = New System.Windows.Forms.MenuItem
		Me.Mnu_File_Recent_2 = New System.Windows.Forms.MenuItem
		Me.Mnu_File_Recent_3 = New System.Windows.Forms.MenuItem
		Me.Mnu_File_Recent_4 = New System.Windows.Forms.MenuItem
		Me.Mnu_File_Recent_5 = New System.Windows.Forms.MenuItem
		Me.MenuItem2 = New System.Windows.Forms.MenuItem
		Me.Mnu_File_Exit = New System.Windows.Forms.MenuItem
		Me.Mnu_Edit = New System.Windows.Forms.MenuItem
		Me.Mnu_Edit_Undo = New System.Windows.Forms.MenuItem
		Me.Mnu_Edit_Redo = New System.Windows.Forms.MenuItem
		Me.MenuItem4 = New System.Windows.Forms.MenuItem
		Me.Mnu_Edit_Cut = New System.Windows.Forms.MenuItem
		Me.Mnu_Edit_Copy = New System.Windows.Forms.MenuItem
		Me.Mnu_Edit_Paste = New System.Windows.Forms.MenuItem
		Me.MenuItem6 = New System.Windows.Forms.MenuItem
		Me.Mnu_Edit_AllSelect = New System.Windows.Forms.MenuItem
		Me.Mnu_View = New System.Windows.Forms.MenuItem
		Me.Mnu_Tool_Recent = New System.Windows.Forms.MenuItem
		Me.MNU_VIEW_MemoryView = New System.Windows.Forms.MenuItem
		Me.MenuItem1 = New System.Windows.Forms.MenuItem
		Me.MNU_VIEW_HENSU = New System.Windows.Forms.MenuItem
		Me.Mnu_View_Printf = New System.Windows.Forms.MenuItem
		Me.MenuItem9 = New System.Windows.Forms.MenuItem
		Me.Mnu_View_FlowChart = New System.Windows.Forms.MenuItem
		Me.Mnu_Run = New System.Windows.Forms.MenuItem
		Me.MnuRun_Run = New System.Windows.Forms.MenuItem
		Me.MnuRun_KomaRun = New System.Windows.Forms.MenuItem
		Me.MenuItem8 = New System.Windows.Forms.MenuItem
		Me.MnuRun_Stop = New System.Windows.Forms.MenuItem
		Me.Mnu_Tool = New System.Windows.Forms.MenuItem
		Me.Mnu_Speed = New System.Windows.Forms.MenuItem
		Me.MenuItem7 = New System.Windows.Forms.MenuItem
		Me.Mnu_Tool_Font = New System.Windows.Forms.MenuItem
		Me.Mnu_Help = New System.Windows.Forms.MenuItem
		Me.Mnu_Help_FuncView = New System.Windows.Forms.MenuItem
		Me.Mnu_Help_Help = New System.Windows.Forms.MenuItem
		Me.MenuItem3 = New System.Windows.Forms.MenuItem
		Me.Mnu_Help_About = New System.Windows.Forms.MenuItem
		Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
		Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
		Me.FontDialog1 = New System.Windows.Forms.FontDialog
		Me.MnuImageList = New System.Windows.Forms.ImageList(Me.components)
		Me.ToolBar1 = New System.Windows.Forms.ToolBar
		Me.ToolBarButton1 = New System.Windows.Forms.ToolBarButton
		Me.ToolBarButton2 = New System.Windows.Forms.ToolBarButton
		Me.ToolBarButton3 = New System.Windows.Forms.ToolBarButton
		Me.ToolBarButton4 = New System.Windows.Forms.ToolBarButton
		Me.ToolBarButton5 = New System.Windows.Forms.ToolBarButton
		Me.ToolBarButton6 = New System.Windows.Forms.ToolBarButton
		Me.ToolBarButton7 = New System.Windows.Forms.ToolBarButton
		Me.ToolBarButton8 = New System.Windows.Forms.ToolBarButton
		Me.ToolBarButton9 = New System.Windows.Forms.ToolBarButton
		Me.ToolBarButton10 = New System.Windows.Forms.ToolBarButton
		Me.ToolBarButton11 = New System.Windows.Forms.ToolBarButton
		Me.ToolBarButton12 = New System.Windows.Forms.ToolBarButton
		Me.ToolBarButton13 = New System.Windows.Forms.ToolBarButton
		Me.ToolBarButton14 = New System.Windows.Forms.ToolBarButton
		Me.ToolBarButton15 = New System.Windows.Forms.ToolBarButton
		Me.ToolBarButton16 = New System.Windows.Forms.ToolBarButton
		Me.ToolBarButton19 = New System.Windows.Forms.ToolBarButton
		Me.ToolBarButton17 = New System.Windows.Forms.ToolBarButton
		Me.ToolBarButton18 = New System.Windows.Forms.ToolBarButton
		Me.ToolBarButton21 = New System.Windows.Forms.ToolBarButton
		Me.ToolBarButton20 = New System.Windows.Forms.ToolBarButton
		Me.Frame4.SuspendLayout()
		Me.Picture25.SuspendLayout()
		Me.Picture13.SuspendLayout()
		Me.Picture14.SuspendLayout()
		Me.Frame3.SuspendLayout()
		Me.Frame2.SuspendLayout()
		Me.Frame1.SuspendLayout()
		Me._Picture9_2.SuspendLayout()
		Me._Picture9_1.SuspendLayout()
		Me._Picture9_0.SuspendLayout()
		Me._Picture8_2.SuspendLayout()
		Me._Picture8_1.SuspendLayout()
		Me._Picture8_0.SuspendLayout()
		Me._Picture7_2.SuspendLayout()
		Me._Picture7_1.SuspendLayout()
		Me._Picture7_0.SuspendLayout()
		Me._Picture6_2.SuspendLayout()
		Me._Picture6_1.SuspendLayout()
		Me._Picture6_0.SuspendLayout()
		Me._Picture5_2.SuspendLayout()
		Me._Picture5_1.SuspendLayout()
		Me._Picture5_0.SuspendLayout()
		Me._Picture4_2.SuspendLayout()
		Me._Picture4_1.SuspendLayout()
		Me._Picture4_0.SuspendLayout()
		Me._Picture3_2.SuspendLayout()
		Me._Picture3_1.SuspendLayout()
		Me._Picture3_0.SuspendLayout()
		Me._Picture2_2.SuspendLayout()
		Me._Picture2_1.SuspendLayout()
		Me._Picture2_0.SuspendLayout()
		Me._Picture1_2.SuspendLayout()
		Me._Picture1_1.SuspendLayout()
		Me._Picture1_0.SuspendLayout()
		Me.Picture12.SuspendLayout()
		Me.Frame6.SuspendLayout()
		Me.Frame5.SuspendLayout()
		Me.Picture11.SuspendLayout()
		Me.Picture24.SuspendLayout()
		Me.Picture23.SuspendLayout()
		CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Picture15, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Picture16, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Picture17, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Picture18, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Picture19, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Picture2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Picture20, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Picture21, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Picture22, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Picture3, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Picture4, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Picture5, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Picture6, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Picture7, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Picture8, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Picture9, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'Frame4
		'
		Me.Frame4.BackColor = System.Drawing.Color.White
		Me.Frame4.Controls.Add(Me.Label2)
		Me.Frame4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Frame4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame4.Location = New System.Drawing.Point(416, 144)
		Me.Frame4.Name = "Frame4"
		Me.Frame4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame4.Size = New System.Drawing.Size(169, 41)
		Me.Frame4.TabIndex = 148
		Me.Frame4.Text = "Frame4"
		'
		'Label2
		'
		Me.Label2.BackColor = System.Drawing.Color.Transparent
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(8, 8)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(153, 25)
		Me.Label2.TabIndex = 149
		Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Picture25
		'
		Me.Picture25.BackColor = System.Drawing.Color.White
		Me.Picture25.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Picture25.Controls.Add(Me.InfoLbl)
		Me.Picture25.Controls.Add(Me.PictureBox1)
		Me.Picture25.Cursor = System.Windows.Forms.Cursors.Default
		Me.Picture25.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture25.Location = New System.Drawing.Point(16, 312)
		Me.Picture25.Name = "Picture25"
		Me.Picture25.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Picture25.Size = New System.Drawing.Size(377, 288)
		Me.Picture25.TabIndex = 143
		Me.Picture25.TabStop = True
		'
		'InfoLbl
		'
		Me.InfoLbl.BackColor = System.Drawing.Color.Transparent
		Me.InfoLbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.InfoLbl.Font = New System.Drawing.Font("HG丸ｺﾞｼｯｸM-PRO", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.InfoLbl.ForeColor = System.Drawing.SystemColors.ControlText
		Me.InfoLbl.Location = New System.Drawing.Point(32, 80)
		Me.InfoLbl.Name = "InfoLbl"
		Me.InfoLbl.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.InfoLbl.Size = New System.Drawing.Size(296, 136)
		Me.InfoLbl.TabIndex = 148
		Me.InfoLbl.Text = "フローチャート表示部"
		Me.InfoLbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'PictureBox1
		'
		Me.PictureBox1.BackColor = System.Drawing.Color.White
		Me.PictureBox1.Location = New System.Drawing.Point(8, 1)
		Me.PictureBox1.Name = "PictureBox1"
		Me.PictureBox1.Size = New System.Drawing.Size(352, 240)
		Me.PictureBox1.TabIndex = 147
		Me.PictureBox1.TabStop = False
		'
		'_Picture3_3
		'
		Me._Picture3_3.BackColor = System.Drawing.SystemColors.Control
		Me._Picture3_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture3_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture3.SetIndex(Me._Picture3_3, CType(3, Short))
		Me._Picture3_3.Location = New System.Drawing.Point(288, 456)
		Me._Picture3_3.Name = "_Picture3_3"
		Me._Picture3_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture3_3.Size = New System.Drawing.Size(73, 49)
		Me._Picture3_3.TabIndex = 18
		Me._Picture3_3.TabStop = True
		'
		'Picture13
		'
		Me.Picture13.BackColor = System.Drawing.Color.White
		Me.Picture13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Picture13.Controls.Add(Me.Picture14)
		Me.Picture13.Controls.Add(Me.Label10)
		Me.Picture13.Cursor = System.Windows.Forms.Cursors.Default
		Me.Picture13.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture13.Location = New System.Drawing.Point(416, 376)
		Me.Picture13.Name = "Picture13"
		Me.Picture13.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Picture13.Size = New System.Drawing.Size(336, 225)
		Me.Picture13.TabIndex = 66
		Me.Picture13.TabStop = True
		'
		'Picture14
		'
		Me.Picture14.BackColor = System.Drawing.Color.White
		Me.Picture14.Controls.Add(Me.Label12)
		Me.Picture14.Cursor = System.Windows.Forms.Cursors.Default
		Me.Picture14.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture14.Location = New System.Drawing.Point(8, 32)
		Me.Picture14.Name = "Picture14"
		Me.Picture14.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Picture14.Size = New System.Drawing.Size(320, 177)
		Me.Picture14.TabIndex = 67
		Me.Picture14.TabStop = True
		Me.Picture14.Visible = False
		'
		'Label12
		'
		Me.Label12.BackColor = System.Drawing.Color.Transparent
		Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label12.Font = New System.Drawing.Font("Century", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label12.Location = New System.Drawing.Point(120, 80)
		Me.Label12.Name = "Label12"
		Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label12.Size = New System.Drawing.Size(89, 33)
		Me.Label12.TabIndex = 147
		Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Label10
		'
		Me.Label10.BackColor = System.Drawing.Color.Transparent
		Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label10.Font = New System.Drawing.Font("Century", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label10.Location = New System.Drawing.Point(16, 168)
		Me.Label10.Name = "Label10"
		Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label10.Size = New System.Drawing.Size(73, 33)
		Me.Label10.TabIndex = 68
		Me.Label10.Text = "Label10"
		Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.Label10.Visible = False
		'
		'Frame3
		'
		Me.Frame3.BackColor = System.Drawing.Color.White
		Me.Frame3.Controls.Add(Me.Label1)
		Me.Frame3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame3.Location = New System.Drawing.Point(512, 192)
		Me.Frame3.Name = "Frame3"
		Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame3.Size = New System.Drawing.Size(241, 49)
		Me.Frame3.TabIndex = 59
		Me.Frame3.Text = "Frame3"
		Me.Frame3.Visible = False
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.Color.Transparent
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.Font = New System.Drawing.Font("HGS創英角ｺﾞｼｯｸUB", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte), True)
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(8, 8)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(224, 32)
		Me.Label1.TabIndex = 60
		Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Frame2
		'
		Me.Frame2.BackColor = System.Drawing.Color.White
		Me.Frame2.Controls.Add(Me.Label4)
		Me.Frame2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame2.Location = New System.Drawing.Point(512, 248)
		Me.Frame2.Name = "Frame2"
		Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame2.Size = New System.Drawing.Size(241, 49)
		Me.Frame2.TabIndex = 58
		Me.Frame2.Text = "Frame2"
		Me.Frame2.Visible = False
		'
		'Label4
		'
		Me.Label4.BackColor = System.Drawing.Color.Transparent
		Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label4.Font = New System.Drawing.Font("HGS創英角ｺﾞｼｯｸUB", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label4.Location = New System.Drawing.Point(8, 8)
		Me.Label4.Name = "Label4"
		Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label4.Size = New System.Drawing.Size(224, 33)
		Me.Label4.TabIndex = 61
		Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Frame1
		'
		Me.Frame1.BackColor = System.Drawing.Color.White
		Me.Frame1.Controls.Add(Me.Label7)
		Me.Frame1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame1.Location = New System.Drawing.Point(416, 304)
		Me.Frame1.Name = "Frame1"
		Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame1.Size = New System.Drawing.Size(337, 65)
		Me.Frame1.TabIndex = 57
		Me.Frame1.Text = "Frame1"
		'
		'Label7
		'
		Me.Label7.BackColor = System.Drawing.Color.Transparent
		Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label7.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label7.Location = New System.Drawing.Point(8, 8)
		Me.Label7.Name = "Label7"
		Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label7.Size = New System.Drawing.Size(320, 48)
		Me.Label7.TabIndex = 62
		Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'_Picture9_5
		'
		Me._Picture9_5.BackColor = System.Drawing.SystemColors.Control
		Me._Picture9_5.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture9_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture9.SetIndex(Me._Picture9_5, CType(5, Short))
		Me._Picture9_5.Location = New System.Drawing.Point(360, 552)
		Me._Picture9_5.Name = "_Picture9_5"
		Me._Picture9_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture9_5.Size = New System.Drawing.Size(25, 49)
		Me._Picture9_5.TabIndex = 56
		Me._Picture9_5.TabStop = True
		'
		'_Picture9_4
		'
		Me._Picture9_4.BackColor = System.Drawing.SystemColors.Control
		Me._Picture9_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture9_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture9.SetIndex(Me._Picture9_4, CType(4, Short))
		Me._Picture9_4.Location = New System.Drawing.Point(360, 504)
		Me._Picture9_4.Name = "_Picture9_4"
		Me._Picture9_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture9_4.Size = New System.Drawing.Size(25, 49)
		Me._Picture9_4.TabIndex = 55
		Me._Picture9_4.TabStop = True
		'
		'_Picture9_3
		'
		Me._Picture9_3.BackColor = System.Drawing.SystemColors.Control
		Me._Picture9_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture9_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture9.SetIndex(Me._Picture9_3, CType(3, Short))
		Me._Picture9_3.Location = New System.Drawing.Point(360, 456)
		Me._Picture9_3.Name = "_Picture9_3"
		Me._Picture9_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture9_3.Size = New System.Drawing.Size(25, 49)
		Me._Picture9_3.TabIndex = 54
		Me._Picture9_3.TabStop = True
		'
		'_Picture9_2
		'
		Me._Picture9_2.BackColor = System.Drawing.SystemColors.Control
		Me._Picture9_2.Controls.Add(Me._Picture22_7)
		Me._Picture9_2.Controls.Add(Me._Picture18_8)
		Me._Picture9_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture9_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture9.SetIndex(Me._Picture9_2, CType(2, Short))
		Me._Picture9_2.Location = New System.Drawing.Point(360, 408)
		Me._Picture9_2.Name = "_Picture9_2"
		Me._Picture9_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture9_2.Size = New System.Drawing.Size(25, 49)
		Me._Picture9_2.TabIndex = 53
		Me._Picture9_2.TabStop = True
		'
		'_Picture22_7
		'
		Me._Picture22_7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._Picture22_7.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture22_7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture22.SetIndex(Me._Picture22_7, CType(7, Short))
		Me._Picture22_7.Location = New System.Drawing.Point(0, 0)
		Me._Picture22_7.Name = "_Picture22_7"
		Me._Picture22_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture22_7.Size = New System.Drawing.Size(9, 6)
		Me._Picture22_7.TabIndex = 134
		Me._Picture22_7.TabStop = False
		Me._Picture22_7.Visible = False
		'
		'_Picture18_8
		'
		Me._Picture18_8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._Picture18_8.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture18_8.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture18.SetIndex(Me._Picture18_8, CType(8, Short))
		Me._Picture18_8.Location = New System.Drawing.Point(0, 0)
		Me._Picture18_8.Name = "_Picture18_8"
		Me._Picture18_8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture18_8.Size = New System.Drawing.Size(25, 6)
		Me._Picture18_8.TabIndex = 98
		Me._Picture18_8.TabStop = False
		Me._Picture18_8.Visible = False
		'
		'_Picture9_1
		'
		Me._Picture9_1.BackColor = System.Drawing.SystemColors.Control
		Me._Picture9_1.Controls.Add(Me._Picture16_7)
		Me._Picture9_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture9_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture9.SetIndex(Me._Picture9_1, CType(1, Short))
		Me._Picture9_1.Location = New System.Drawing.Point(360, 360)
		Me._Picture9_1.Name = "_Picture9_1"
		Me._Picture9_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture9_1.Size = New System.Drawing.Size(25, 49)
		Me._Picture9_1.TabIndex = 52
		Me._Picture9_1.TabStop = True
		'
		'_Picture16_7
		'
		Me._Picture16_7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._Picture16_7.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture16_7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture16.SetIndex(Me._Picture16_7, CType(7, Short))
		Me._Picture16_7.Location = New System.Drawing.Point(0, 0)
		Me._Picture16_7.Name = "_Picture16_7"
		Me._Picture16_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture16_7.Size = New System.Drawing.Size(9, 73)
		Me._Picture16_7.TabIndex = 82
		Me._Picture16_7.TabStop = False
		Me._Picture16_7.Visible = False
		'
		'_Picture9_0
		'
		Me._Picture9_0.BackColor = System.Drawing.SystemColors.Control
		Me._Picture9_0.Controls.Add(Me._Picture20_7)
		Me._Picture9_0.Controls.Add(Me._Picture17_8)
		Me._Picture9_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture9_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture9.SetIndex(Me._Picture9_0, CType(0, Short))
		Me._Picture9_0.Location = New System.Drawing.Point(360, 312)
		Me._Picture9_0.Name = "_Picture9_0"
		Me._Picture9_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture9_0.Size = New System.Drawing.Size(25, 49)
		Me._Picture9_0.TabIndex = 51
		Me._Picture9_0.TabStop = True
		'
		'_Picture20_7
		'
		Me._Picture20_7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._Picture20_7.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture20_7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture20.SetIndex(Me._Picture20_7, CType(7, Short))
		Me._Picture20_7.Location = New System.Drawing.Point(0, 44)
		Me._Picture20_7.Name = "_Picture20_7"
		Me._Picture20_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture20_7.Size = New System.Drawing.Size(9, 9)
		Me._Picture20_7.TabIndex = 118
		Me._Picture20_7.TabStop = False
		Me._Picture20_7.Visible = False
		'
		'_Picture17_8
		'
		Me._Picture17_8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._Picture17_8.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture17_8.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture17.SetIndex(Me._Picture17_8, CType(8, Short))
		Me._Picture17_8.Location = New System.Drawing.Point(0, 44)
		Me._Picture17_8.Name = "_Picture17_8"
		Me._Picture17_8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture17_8.Size = New System.Drawing.Size(25, 6)
		Me._Picture17_8.TabIndex = 90
		Me._Picture17_8.TabStop = False
		Me._Picture17_8.Visible = False
		'
		'_Picture8_5
		'
		Me._Picture8_5.BackColor = System.Drawing.SystemColors.Control
		Me._Picture8_5.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture8_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture8.SetIndex(Me._Picture8_5, CType(5, Short))
		Me._Picture8_5.Location = New System.Drawing.Point(264, 552)
		Me._Picture8_5.Name = "_Picture8_5"
		Me._Picture8_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture8_5.Size = New System.Drawing.Size(25, 49)
		Me._Picture8_5.TabIndex = 50
		Me._Picture8_5.TabStop = True
		'
		'_Picture8_4
		'
		Me._Picture8_4.BackColor = System.Drawing.SystemColors.Control
		Me._Picture8_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture8_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture8.SetIndex(Me._Picture8_4, CType(4, Short))
		Me._Picture8_4.Location = New System.Drawing.Point(264, 504)
		Me._Picture8_4.Name = "_Picture8_4"
		Me._Picture8_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture8_4.Size = New System.Drawing.Size(25, 49)
		Me._Picture8_4.TabIndex = 49
		Me._Picture8_4.TabStop = True
		'
		'_Picture8_3
		'
		Me._Picture8_3.BackColor = System.Drawing.SystemColors.Control
		Me._Picture8_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture8_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture8.SetIndex(Me._Picture8_3, CType(3, Short))
		Me._Picture8_3.Location = New System.Drawing.Point(264, 456)
		Me._Picture8_3.Name = "_Picture8_3"
		Me._Picture8_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture8_3.Size = New System.Drawing.Size(25, 49)
		Me._Picture8_3.TabIndex = 48
		Me._Picture8_3.TabStop = True
		'
		'_Picture8_2
		'
		Me._Picture8_2.BackColor = System.Drawing.SystemColors.Control
		Me._Picture8_2.Controls.Add(Me._Picture22_5)
		Me._Picture8_2.Controls.Add(Me._Picture21_7)
		Me._Picture8_2.Controls.Add(Me._Picture18_6)
		Me._Picture8_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture8_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture8.SetIndex(Me._Picture8_2, CType(2, Short))
		Me._Picture8_2.Location = New System.Drawing.Point(264, 408)
		Me._Picture8_2.Name = "_Picture8_2"
		Me._Picture8_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture8_2.Size = New System.Drawing.Size(25, 49)
		Me._Picture8_2.TabIndex = 47
		Me._Picture8_2.TabStop = True
		'
		'_Picture22_5
		'
		Me._Picture22_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._Picture22_5.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture22_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture22.SetIndex(Me._Picture22_5, CType(5, Short))
		Me._Picture22_5.Location = New System.Drawing.Point(0, 0)
		Me._Picture22_5.Name = "_Picture22_5"
		Me._Picture22_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture22_5.Size = New System.Drawing.Size(9, 6)
		Me._Picture22_5.TabIndex = 132
		Me._Picture22_5.TabStop = False
		Me._Picture22_5.Visible = False
		'
		'_Picture21_7
		'
		Me._Picture21_7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._Picture21_7.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture21_7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture21.SetIndex(Me._Picture21_7, CType(7, Short))
		Me._Picture21_7.Location = New System.Drawing.Point(16, 0)
		Me._Picture21_7.Name = "_Picture21_7"
		Me._Picture21_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture21_7.Size = New System.Drawing.Size(9, 6)
		Me._Picture21_7.TabIndex = 125
		Me._Picture21_7.TabStop = False
		Me._Picture21_7.Visible = False
		'
		'_Picture18_6
		'
		Me._Picture18_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._Picture18_6.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture18_6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture18.SetIndex(Me._Picture18_6, CType(6, Short))
		Me._Picture18_6.Location = New System.Drawing.Point(0, 0)
		Me._Picture18_6.Name = "_Picture18_6"
		Me._Picture18_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture18_6.Size = New System.Drawing.Size(25, 6)
		Me._Picture18_6.TabIndex = 96
		Me._Picture18_6.TabStop = False
		Me._Picture18_6.Visible = False
		'
		'_Picture8_1
		'
		Me._Picture8_1.BackColor = System.Drawing.SystemColors.Control
		Me._Picture8_1.Controls.Add(Me._Picture16_5)
		Me._Picture8_1.Controls.Add(Me._Picture15_7)
		Me._Picture8_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture8_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture8.SetIndex(Me._Picture8_1, CType(1, Short))
		Me._Picture8_1.Location = New System.Drawing.Point(264, 360)
		Me._Picture8_1.Name = "_Picture8_1"
		Me._Picture8_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture8_1.Size = New System.Drawing.Size(25, 49)
		Me._Picture8_1.TabIndex = 46
		Me._Picture8_1.TabStop = True
		'
		'_Picture16_5
		'
		Me._Picture16_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._Picture16_5.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture16_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture16.SetIndex(Me._Picture16_5, CType(5, Short))
		Me._Picture16_5.Location = New System.Drawing.Point(0, 0)
		Me._Picture16_5.Name = "_Picture16_5"
		Me._Picture16_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture16_5.Size = New System.Drawing.Size(9, 73)
		Me._Picture16_5.TabIndex = 80
		Me._Picture16_5.TabStop = False
		Me._Picture16_5.Visible = False
		'
		'_Picture15_7
		'
		Me._Picture15_7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._Picture15_7.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture15_7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture15.SetIndex(Me._Picture15_7, CType(7, Short))
		Me._Picture15_7.Location = New System.Drawing.Point(16, 0)
		Me._Picture15_7.Name = "_Picture15_7"
		Me._Picture15_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture15_7.Size = New System.Drawing.Size(9, 49)
		Me._Picture15_7.TabIndex = 76
		Me._Picture15_7.TabStop = False
		Me._Picture15_7.Visible = False
		'
		'_Picture8_0
		'
		Me._Picture8_0.BackColor = System.Drawing.SystemColors.Control
		Me._Picture8_0.Controls.Add(Me._Picture20_5)
		Me._Picture8_0.Controls.Add(Me._Picture19_7)
		Me._Picture8_0.Controls.Add(Me._Picture17_6)
		Me._Picture8_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture8_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture8.SetIndex(Me._Picture8_0, CType(0, Short))
		Me._Picture8_0.Location = New System.Drawing.Point(264, 312)
		Me._Picture8_0.Name = "_Picture8_0"
		Me._Picture8_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture8_0.Size = New System.Drawing.Size(25, 49)
		Me._Picture8_0.TabIndex = 45
		Me._Picture8_0.TabStop = True
		'
		'_Picture20_5
		'
		Me._Picture20_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._Picture20_5.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture20_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture20.SetIndex(Me._Picture20_5, CType(5, Short))
		Me._Picture20_5.Location = New System.Drawing.Point(0, 44)
		Me._Picture20_5.Name = "_Picture20_5"
		Me._Picture20_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture20_5.Size = New System.Drawing.Size(9, 9)
		Me._Picture20_5.TabIndex = 116
		Me._Picture20_5.TabStop = False
		Me._Picture20_5.Visible = False
		'
		'_Picture19_7
		'
		Me._Picture19_7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._Picture19_7.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture19_7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture19.SetIndex(Me._Picture19_7, CType(7, Short))
		Me._Picture19_7.Location = New System.Drawing.Point(16, 44)
		Me._Picture19_7.Name = "_Picture19_7"
		Me._Picture19_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture19_7.Size = New System.Drawing.Size(9, 9)
		Me._Picture19_7.TabIndex = 109
		Me._Picture19_7.TabStop = False
		Me._Picture19_7.Visible = False
		'
		'_Picture17_6
		'
		Me._Picture17_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._Picture17_6.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture17_6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture17.SetIndex(Me._Picture17_6, CType(6, Short))
		Me._Picture17_6.Location = New System.Drawing.Point(0, 44)
		Me._Picture17_6.Name = "_Picture17_6"
		Me._Picture17_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture17_6.Size = New System.Drawing.Size(25, 6)
		Me._Picture17_6.TabIndex = 88
		Me._Picture17_6.TabStop = False
		Me._Picture17_6.Visible = False
		'
		'_Picture7_5
		'
		Me._Picture7_5.BackColor = System.Drawing.SystemColors.Control
		Me._Picture7_5.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture7_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture7.SetIndex(Me._Picture7_5, CType(5, Short))
		Me._Picture7_5.Location = New System.Drawing.Point(240, 552)
		Me._Picture7_5.Name = "_Picture7_5"
		Me._Picture7_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture7_5.Size = New System.Drawing.Size(25, 49)
		Me._Picture7_5.TabIndex = 44
		Me._Picture7_5.TabStop = True
		'
		'_Picture7_4
		'
		Me._Picture7_4.BackColor = System.Drawing.SystemColors.Control
		Me._Picture7_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture7_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture7.SetIndex(Me._Picture7_4, CType(4, Short))
		Me._Picture7_4.Location = New System.Drawing.Point(240, 504)
		Me._Picture7_4.Name = "_Picture7_4"
		Me._Picture7_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture7_4.Size = New System.Drawing.Size(25, 49)
		Me._Picture7_4.TabIndex = 43
		Me._Picture7_4.TabStop = True
		'
		'_Picture7_3
		'
		Me._Picture7_3.BackColor = System.Drawing.SystemColors.Control
		Me._Picture7_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture7_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture7.SetIndex(Me._Picture7_3, CType(3, Short))
		Me._Picture7_3.Location = New System.Drawing.Point(240, 456)
		Me._Picture7_3.Name = "_Picture7_3"
		Me._Picture7_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture7_3.Size = New System.Drawing.Size(25, 49)
		Me._Picture7_3.TabIndex = 42
		Me._Picture7_3.TabStop = True
		'
		'_Picture7_2
		'
		Me._Picture7_2.BackColor = System.Drawing.SystemColors.Control
		Me._Picture7_2.Controls.Add(Me._Picture22_4)
		Me._Picture7_2.Controls.Add(Me._Picture21_6)
		Me._Picture7_2.Controls.Add(Me._Picture18_5)
		Me._Picture7_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture7_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture7.SetIndex(Me._Picture7_2, CType(2, Short))
		Me._Picture7_2.Location = New System.Drawing.Point(240, 408)
		Me._Picture7_2.Name = "_Picture7_2"
		Me._Picture7_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture7_2.Size = New System.Drawing.Size(25, 49)
		Me._Picture7_2.TabIndex = 41
		Me._Picture7_2.TabStop = True
		'
		'_Picture22_4
		'
		Me._Picture22_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._Picture22_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture22_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture22.SetIndex(Me._Picture22_4, CType(4, Short))
		Me._Picture22_4.Location = New System.Drawing.Point(0, 0)
		Me._Picture22_4.Name = "_Picture22_4"
		Me._Picture22_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture22_4.Size = New System.Drawing.Size(9, 6)
		Me._Picture22_4.TabIndex = 131
		Me._Picture22_4.TabStop = False
		Me._Picture22_4.Visible = False
		'
		'_Picture21_6
		'
		Me._Picture21_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._Picture21_6.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture21_6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture21.SetIndex(Me._Picture21_6, CType(6, Short))
		Me._Picture21_6.Location = New System.Drawing.Point(16, 0)
		Me._Picture21_6.Name = "_Picture21_6"
		Me._Picture21_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture21_6.Size = New System.Drawing.Size(9, 6)
		Me._Picture21_6.TabIndex = 124
		Me._Picture21_6.TabStop = False
		Me._Picture21_6.Visible = False
		'
		'_Picture18_5
		'
		Me._Picture18_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._Picture18_5.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture18_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture18.SetIndex(Me._Picture18_5, CType(5, Short))
		Me._Picture18_5.Location = New System.Drawing.Point(0, 0)
		Me._Picture18_5.Name = "_Picture18_5"
		Me._Picture18_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture18_5.Size = New System.Drawing.Size(25, 6)
		Me._Picture18_5.TabIndex = 95
		Me._Picture18_5.TabStop = False
		Me._Picture18_5.Visible = False
		'
		'_Picture7_1
		'
		Me._Picture7_1.BackColor = System.Drawing.SystemColors.Control
		Me._Picture7_1.Controls.Add(Me._Picture16_4)
		Me._Picture7_1.Controls.Add(Me._Picture15_6)
		Me._Picture7_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture7_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture7.SetIndex(Me._Picture7_1, CType(1, Short))
		Me._Picture7_1.Location = New System.Drawing.Point(240, 360)
		Me._Picture7_1.Name = "_Picture7_1"
		Me._Picture7_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture7_1.Size = New System.Drawing.Size(25, 49)
		Me._Picture7_1.TabIndex = 40
		Me._Picture7_1.TabStop = True
		'
		'_Picture16_4
		'
		Me._Picture16_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._Picture16_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture16_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture16.SetIndex(Me._Picture16_4, CType(4, Short))
		Me._Picture16_4.Location = New System.Drawing.Point(0, 0)
		Me._Picture16_4.Name = "_Picture16_4"
		Me._Picture16_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture16_4.Size = New System.Drawing.Size(9, 73)
		Me._Picture16_4.TabIndex = 79
		Me._Picture16_4.TabStop = False
		Me._Picture16_4.Visible = False
		'
		'_Picture15_6
		'
		Me._Picture15_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._Picture15_6.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture15_6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture15.SetIndex(Me._Picture15_6, CType(6, Short))
		Me._Picture15_6.Location = New System.Drawing.Point(16, 0)
		Me._Picture15_6.Name = "_Picture15_6"
		Me._Picture15_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture15_6.Size = New System.Drawing.Size(9, 49)
		Me._Picture15_6.TabIndex = 75
		Me._Picture15_6.TabStop = False
		Me._Picture15_6.Visible = False
		'
		'_Picture7_0
		'
		Me._Picture7_0.BackColor = System.Drawing.SystemColors.Control
		Me._Picture7_0.Controls.Add(Me._Picture20_4)
		Me._Picture7_0.Controls.Add(Me._Picture19_6)
		Me._Picture7_0.Controls.Add(Me._Picture17_5)
		Me._Picture7_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture7_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture7.SetIndex(Me._Picture7_0, CType(0, Short))
		Me._Picture7_0.Location = New System.Drawing.Point(240, 312)
		Me._Picture7_0.Name = "_Picture7_0"
		Me._Picture7_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture7_0.Size = New System.Drawing.Size(25, 49)
		Me._Picture7_0.TabIndex = 39
		Me._Picture7_0.TabStop = True
		'
		'_Picture20_4
		'
		Me._Picture20_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._Picture20_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture20_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture20.SetIndex(Me._Picture20_4, CType(4, Short))
		Me._Picture20_4.Location = New System.Drawing.Point(0, 44)
		Me._Picture20_4.Name = "_Picture20_4"
		Me._Picture20_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture20_4.Size = New System.Drawing.Size(9, 9)
		Me._Picture20_4.TabIndex = 115
		Me._Picture20_4.TabStop = False
		Me._Picture20_4.Visible = False
		'
		'_Picture19_6
		'
		Me._Picture19_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._Picture19_6.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture19_6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture19.SetIndex(Me._Picture19_6, CType(6, Short))
		Me._Picture19_6.Location = New System.Drawing.Point(16, 44)
		Me._Picture19_6.Name = "_Picture19_6"
		Me._Picture19_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture19_6.Size = New System.Drawing.Size(9, 9)
		Me._Picture19_6.TabIndex = 108
		Me._Picture19_6.TabStop = False
		Me._Picture19_6.Visible = False
		'
		'_Picture17_5
		'
		Me._Picture17_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._Picture17_5.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture17_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture17.SetIndex(Me._Picture17_5, CType(5, Short))
		Me._Picture17_5.Location = New System.Drawing.Point(0, 44)
		Me._Picture17_5.Name = "_Picture17_5"
		Me._Picture17_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture17_5.Size = New System.Drawing.Size(25, 6)
		Me._Picture17_5.TabIndex = 87
		Me._Picture17_5.TabStop = False
		Me._Picture17_5.Visible = False
		'
		'_Picture6_5
		'
		Me._Picture6_5.BackColor = System.Drawing.SystemColors.Control
		Me._Picture6_5.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture6_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture6.SetIndex(Me._Picture6_5, CType(5, Short))
		Me._Picture6_5.Location = New System.Drawing.Point(144, 552)
		Me._Picture6_5.Name = "_Picture6_5"
		Me._Picture6_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture6_5.Size = New System.Drawing.Size(25, 49)
		Me._Picture6_5.TabIndex = 38
		Me._Picture6_5.TabStop = True
		'
		'_Picture6_4
		'
		Me._Picture6_4.BackColor = System.Drawing.SystemColors.Control
		Me._Picture6_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture6_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture6.SetIndex(Me._Picture6_4, CType(4, Short))
		Me._Picture6_4.Location = New System.Drawing.Point(144, 504)
		Me._Picture6_4.Name = "_Picture6_4"
		Me._Picture6_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture6_4.Size = New System.Drawing.Size(25, 49)
		Me._Picture6_4.TabIndex = 37
		Me._Picture6_4.TabStop = True
		'
		'_Picture6_3
		'
		Me._Picture6_3.BackColor = System.Drawing.SystemColors.Control
		Me._Picture6_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture6_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture6.SetIndex(Me._Picture6_3, CType(3, Short))
		Me._Picture6_3.Location = New System.Drawing.Point(144, 456)
		Me._Picture6_3.Name = "_Picture6_3"
		Me._Picture6_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture6_3.Size = New System.Drawing.Size(25, 49)
		Me._Picture6_3.TabIndex = 36
		Me._Picture6_3.TabStop = True
		'
		'_Picture6_2
		'
		Me._Picture6_2.BackColor = System.Drawing.SystemColors.Control
		Me._Picture6_2.Controls.Add(Me._Picture22_2)
		Me._Picture6_2.Controls.Add(Me._Picture21_4)
		Me._Picture6_2.Controls.Add(Me._Picture18_3)
		Me._Picture6_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture6_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture6.SetIndex(Me._Picture6_2, CType(2, Short))
		Me._Picture6_2.Location = New System.Drawing.Point(144, 408)
		Me._Picture6_2.Name = "_Picture6_2"
		Me._Picture6_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture6_2.Size = New System.Drawing.Size(25, 49)
		Me._Picture6_2.TabIndex = 35
		Me._Picture6_2.TabStop = True
		'
		'_Picture22_2
		'
		Me._Picture22_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._Picture22_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture22_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture22.SetIndex(Me._Picture22_2, CType(2, Short))
		Me._Picture22_2.Location = New System.Drawing.Point(0, 0)
		Me._Picture22_2.Name = "_Picture22_2"
		Me._Picture22_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture22_2.Size = New System.Drawing.Size(9, 6)
		Me._Picture22_2.TabIndex = 129
		Me._Picture22_2.TabStop = False
		Me._Picture22_2.Visible = False
		'
		'_Picture21_4
		'
		Me._Picture21_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._Picture21_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture21_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture21.SetIndex(Me._Picture21_4, CType(4, Short))
		Me._Picture21_4.Location = New System.Drawing.Point(16, 0)
		Me._Picture21_4.Name = "_Picture21_4"
		Me._Picture21_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture21_4.Size = New System.Drawing.Size(9, 6)
		Me._Picture21_4.TabIndex = 122
		Me._Picture21_4.TabStop = False
		Me._Picture21_4.Visible = False
		'
		'_Picture18_3
		'
		Me._Picture18_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._Picture18_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture18_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture18.SetIndex(Me._Picture18_3, CType(3, Short))
		Me._Picture18_3.Location = New System.Drawing.Point(0, 0)
		Me._Picture18_3.Name = "_Picture18_3"
		Me._Picture18_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture18_3.Size = New System.Drawing.Size(25, 6)
		Me._Picture18_3.TabIndex = 93
		Me._Picture18_3.TabStop = False
		Me._Picture18_3.Visible = False
		'
		'_Picture6_1
		'
		Me._Picture6_1.BackColor = System.Drawing.SystemColors.Control
		Me._Picture6_1.Controls.Add(Me._Picture15_4)
		Me._Picture6_1.Controls.Add(Me._Picture16_2)
		Me._Picture6_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture6_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture6.SetIndex(Me._Picture6_1, CType(1, Short))
		Me._Picture6_1.Location = New System.Drawing.Point(144, 360)
		Me._Picture6_1.Name = "_Picture6_1"
		Me._Picture6_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture6_1.Size = New System.Drawing.Size(25, 49)
		Me._Picture6_1.TabIndex = 34
		Me._Picture6_1.TabStop = True
		'
		'_Picture15_4
		'
		Me._Picture15_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._Picture15_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture15_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture15.SetIndex(Me._Picture15_4, CType(4, Short))
		Me._Picture15_4.Location = New System.Drawing.Point(16, 0)
		Me._Picture15_4.Name = "_Picture15_4"
		Me._Picture15_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture15_4.Size = New System.Drawing.Size(9, 49)
		Me._Picture15_4.TabIndex = 101
		Me._Picture15_4.TabStop = False
		Me._Picture15_4.Visible = False
		'
		'_Picture16_2
		'
		Me._Picture16_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._Picture16_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture16_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture16.SetIndex(Me._Picture16_2, CType(2, Short))
		Me._Picture16_2.Location = New System.Drawing.Point(0, 0)
		Me._Picture16_2.Name = "_Picture16_2"
		Me._Picture16_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture16_2.Size = New System.Drawing.Size(9, 73)
		Me._Picture16_2.TabIndex = 99
		Me._Picture16_2.TabStop = False
		Me._Picture16_2.Visible = False
		'
		'_Picture6_0
		'
		Me._Picture6_0.BackColor = System.Drawing.SystemColors.Control
		Me._Picture6_0.Controls.Add(Me._Picture20_2)
		Me._Picture6_0.Controls.Add(Me._Picture19_4)
		Me._Picture6_0.Controls.Add(Me._Picture17_3)
		Me._Picture6_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture6_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture6.SetIndex(Me._Picture6_0, CType(0, Short))
		Me._Picture6_0.Location = New System.Drawing.Point(144, 312)
		Me._Picture6_0.Name = "_Picture6_0"
		Me._Picture6_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture6_0.Size = New System.Drawing.Size(25, 49)
		Me._Picture6_0.TabIndex = 33
		Me._Picture6_0.TabStop = True
		'
		'_Picture20_2
		'
		Me._Picture20_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._Picture20_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture20_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture20.SetIndex(Me._Picture20_2, CType(2, Short))
		Me._Picture20_2.Location = New System.Drawing.Point(0, 44)
		Me._Picture20_2.Name = "_Picture20_2"
		Me._Picture20_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture20_2.Size = New System.Drawing.Size(9, 9)
		Me._Picture20_2.TabIndex = 113
		Me._Picture20_2.TabStop = False
		Me._Picture20_2.Visible = False
		'
		'_Picture19_4
		'
		Me._Picture19_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._Picture19_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture19_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture19.SetIndex(Me._Picture19_4, CType(4, Short))
		Me._Picture19_4.Location = New System.Drawing.Point(16, 44)
		Me._Picture19_4.Name = "_Picture19_4"
		Me._Picture19_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture19_4.Size = New System.Drawing.Size(9, 9)
		Me._Picture19_4.TabIndex = 106
		Me._Picture19_4.TabStop = False
		Me._Picture19_4.Visible = False
		'
		'_Picture17_3
		'
		Me._Picture17_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._Picture17_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture17_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture17.SetIndex(Me._Picture17_3, CType(3, Short))
		Me._Picture17_3.Location = New System.Drawing.Point(0, 44)
		Me._Picture17_3.Name = "_Picture17_3"
		Me._Picture17_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture17_3.Size = New System.Drawing.Size(25, 6)
		Me._Picture17_3.TabIndex = 85
		Me._Picture17_3.TabStop = False
		Me._Picture17_3.Visible = False
		'
		'_Picture5_5
		'
		Me._Picture5_5.BackColor = System.Drawing.SystemColors.Control
		Me._Picture5_5.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture5_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture5.SetIndex(Me._Picture5_5, CType(5, Short))
		Me._Picture5_5.Location = New System.Drawing.Point(120, 552)
		Me._Picture5_5.Name = "_Picture5_5"
		Me._Picture5_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture5_5.Size = New System.Drawing.Size(25, 49)
		Me._Picture5_5.TabIndex = 32
		Me._Picture5_5.TabStop = True
		'
		'_Picture5_4
		'
		Me._Picture5_4.BackColor = System.Drawing.SystemColors.Control
		Me._Picture5_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture5_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture5.SetIndex(Me._Picture5_4, CType(4, Short))
		Me._Picture5_4.Location = New System.Drawing.Point(120, 504)
		Me._Picture5_4.Name = "_Picture5_4"
		Me._Picture5_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture5_4.Size = New System.Drawing.Size(25, 49)
		Me._Picture5_4.TabIndex = 31
		Me._Picture5_4.TabStop = True
		'
		'_Picture5_3
		'
		Me._Picture5_3.BackColor = System.Drawing.SystemColors.Control
		Me._Picture5_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture5_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture5.SetIndex(Me._Picture5_3, CType(3, Short))
		Me._Picture5_3.Location = New System.Drawing.Point(120, 456)
		Me._Picture5_3.Name = "_Picture5_3"
		Me._Picture5_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture5_3.Size = New System.Drawing.Size(25, 49)
		Me._Picture5_3.TabIndex = 30
		Me._Picture5_3.TabStop = True
		'
		'_Picture5_2
		'
		Me._Picture5_2.BackColor = System.Drawing.SystemColors.Control
		Me._Picture5_2.Controls.Add(Me._Picture22_1)
		Me._Picture5_2.Controls.Add(Me._Picture21_3)
		Me._Picture5_2.Controls.Add(Me._Picture18_2)
		Me._Picture5_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture5_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture5.SetIndex(Me._Picture5_2, CType(2, Short))
		Me._Picture5_2.Location = New System.Drawing.Point(120, 408)
		Me._Picture5_2.Name = "_Picture5_2"
		Me._Picture5_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture5_2.Size = New System.Drawing.Size(25, 49)
		Me._Picture5_2.TabIndex = 29
		Me._Picture5_2.TabStop = True
		'
		'_Picture22_1
		'
		Me._Picture22_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._Picture22_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture22_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture22.SetIndex(Me._Picture22_1, CType(1, Short))
		Me._Picture22_1.Location = New System.Drawing.Point(0, 0)
		Me._Picture22_1.Name = "_Picture22_1"
		Me._Picture22_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture22_1.Size = New System.Drawing.Size(9, 6)
		Me._Picture22_1.TabIndex = 128
		Me._Picture22_1.TabStop = False
		'
		'_Picture21_3
		'
		Me._Picture21_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._Picture21_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture21_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture21.SetIndex(Me._Picture21_3, CType(3, Short))
		Me._Picture21_3.Location = New System.Drawing.Point(16, 0)
		Me._Picture21_3.Name = "_Picture21_3"
		Me._Picture21_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture21_3.Size = New System.Drawing.Size(9, 6)
		Me._Picture21_3.TabIndex = 121
		Me._Picture21_3.TabStop = False
		Me._Picture21_3.Visible = False
		'
		'_Picture18_2
		'
		Me._Picture18_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._Picture18_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture18_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture18.SetIndex(Me._Picture18_2, CType(2, Short))
		Me._Picture18_2.Location = New System.Drawing.Point(0, 0)
		Me._Picture18_2.Name = "_Picture18_2"
		Me._Picture18_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture18_2.Size = New System.Drawing.Size(25, 6)
		Me._Picture18_2.TabIndex = 92
		Me._Picture18_2.TabStop = False
		Me._Picture18_2.Visible = False
		'
		'_Picture5_1
		'
		Me._Picture5_1.BackColor = System.Drawing.SystemColors.Control
		Me._Picture5_1.Controls.Add(Me._Picture15_3)
		Me._Picture5_1.Controls.Add(Me._Picture16_1)
		Me._Picture5_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture5_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture5.SetIndex(Me._Picture5_1, CType(1, Short))
		Me._Picture5_1.Location = New System.Drawing.Point(120, 360)
		Me._Picture5_1.Name = "_Picture5_1"
		Me._Picture5_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture5_1.Size = New System.Drawing.Size(25, 49)
		Me._Picture5_1.TabIndex = 28
		Me._Picture5_1.TabStop = True
		'
		'_Picture15_3
		'
		Me._Picture15_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._Picture15_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture15_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture15.SetIndex(Me._Picture15_3, CType(3, Short))
		Me._Picture15_3.Location = New System.Drawing.Point(16, 0)
		Me._Picture15_3.Name = "_Picture15_3"
		Me._Picture15_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture15_3.Size = New System.Drawing.Size(9, 49)
		Me._Picture15_3.TabIndex = 102
		Me._Picture15_3.TabStop = False
		Me._Picture15_3.Visible = False
		'
		'_Picture16_1
		'
		Me._Picture16_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._Picture16_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture16_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture16.SetIndex(Me._Picture16_1, CType(1, Short))
		Me._Picture16_1.Location = New System.Drawing.Point(0, 0)
		Me._Picture16_1.Name = "_Picture16_1"
		Me._Picture16_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture16_1.Size = New System.Drawing.Size(9, 73)
		Me._Picture16_1.TabIndex = 100
		Me._Picture16_1.TabStop = False
		'
		'_Picture5_0
		'
		Me._Picture5_0.BackColor = System.Drawing.SystemColors.Control
		Me._Picture5_0.Controls.Add(Me._Picture20_1)
		Me._Picture5_0.Controls.Add(Me._Picture19_3)
		Me._Picture5_0.Controls.Add(Me._Picture17_2)
		Me._Picture5_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture5_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture5.SetIndex(Me._Picture5_0, CType(0, Short))
		Me._Picture5_0.Location = New System.Drawing.Point(120, 312)
		Me._Picture5_0.Name = "_Picture5_0"
		Me._Picture5_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture5_0.Size = New System.Drawing.Size(25, 49)
		Me._Picture5_0.TabIndex = 27
		Me._Picture5_0.TabStop = True
		'
		'_Picture20_1
		'
		Me._Picture20_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._Picture20_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture20_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture20.SetIndex(Me._Picture20_1, CType(1, Short))
		Me._Picture20_1.Location = New System.Drawing.Point(0, 44)
		Me._Picture20_1.Name = "_Picture20_1"
		Me._Picture20_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture20_1.Size = New System.Drawing.Size(9, 9)
		Me._Picture20_1.TabIndex = 112
		Me._Picture20_1.TabStop = False
		'
		'_Picture19_3
		'
		Me._Picture19_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._Picture19_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture19_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture19.SetIndex(Me._Picture19_3, CType(3, Short))
		Me._Picture19_3.Location = New System.Drawing.Point(16, 44)
		Me._Picture19_3.Name = "_Picture19_3"
		Me._Picture19_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture19_3.Size = New System.Drawing.Size(9, 9)
		Me._Picture19_3.TabIndex = 105
		Me._Picture19_3.TabStop = False
		Me._Picture19_3.Visible = False
		'
		'_Picture17_2
		'
		Me._Picture17_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._Picture17_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture17_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture17.SetIndex(Me._Picture17_2, CType(2, Short))
		Me._Picture17_2.Location = New System.Drawing.Point(0, 44)
		Me._Picture17_2.Name = "_Picture17_2"
		Me._Picture17_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture17_2.Size = New System.Drawing.Size(25, 6)
		Me._Picture17_2.TabIndex = 84
		Me._Picture17_2.TabStop = False
		Me._Picture17_2.Visible = False
		'
		'_Picture4_5
		'
		Me._Picture4_5.BackColor = System.Drawing.SystemColors.Control
		Me._Picture4_5.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture4_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture4.SetIndex(Me._Picture4_5, CType(5, Short))
		Me._Picture4_5.Location = New System.Drawing.Point(24, 552)
		Me._Picture4_5.Name = "_Picture4_5"
		Me._Picture4_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture4_5.Size = New System.Drawing.Size(25, 49)
		Me._Picture4_5.TabIndex = 26
		Me._Picture4_5.TabStop = True
		'
		'_Picture4_4
		'
		Me._Picture4_4.BackColor = System.Drawing.SystemColors.Control
		Me._Picture4_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture4_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture4.SetIndex(Me._Picture4_4, CType(4, Short))
		Me._Picture4_4.Location = New System.Drawing.Point(24, 504)
		Me._Picture4_4.Name = "_Picture4_4"
		Me._Picture4_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture4_4.Size = New System.Drawing.Size(25, 49)
		Me._Picture4_4.TabIndex = 25
		Me._Picture4_4.TabStop = True
		'
		'_Picture4_3
		'
		Me._Picture4_3.BackColor = System.Drawing.SystemColors.Control
		Me._Picture4_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture4_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture4.SetIndex(Me._Picture4_3, CType(3, Short))
		Me._Picture4_3.Location = New System.Drawing.Point(24, 456)
		Me._Picture4_3.Name = "_Picture4_3"
		Me._Picture4_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture4_3.Size = New System.Drawing.Size(25, 49)
		Me._Picture4_3.TabIndex = 24
		Me._Picture4_3.TabStop = True
		'
		'_Picture4_2
		'
		Me._Picture4_2.BackColor = System.Drawing.SystemColors.Control
		Me._Picture4_2.Controls.Add(Me._Picture21_1)
		Me._Picture4_2.Controls.Add(Me._Picture18_0)
		Me._Picture4_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture4_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture4.SetIndex(Me._Picture4_2, CType(2, Short))
		Me._Picture4_2.Location = New System.Drawing.Point(24, 408)
		Me._Picture4_2.Name = "_Picture4_2"
		Me._Picture4_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture4_2.Size = New System.Drawing.Size(25, 49)
		Me._Picture4_2.TabIndex = 23
		Me._Picture4_2.TabStop = True
		'
		'_Picture21_1
		'
		Me._Picture21_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._Picture21_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture21_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture21.SetIndex(Me._Picture21_1, CType(1, Short))
		Me._Picture21_1.Location = New System.Drawing.Point(16, 0)
		Me._Picture21_1.Name = "_Picture21_1"
		Me._Picture21_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture21_1.Size = New System.Drawing.Size(9, 6)
		Me._Picture21_1.TabIndex = 119
		Me._Picture21_1.TabStop = False
		'
		'_Picture18_0
		'
		Me._Picture18_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._Picture18_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture18_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture18.SetIndex(Me._Picture18_0, CType(0, Short))
		Me._Picture18_0.Location = New System.Drawing.Point(0, 0)
		Me._Picture18_0.Name = "_Picture18_0"
		Me._Picture18_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture18_0.Size = New System.Drawing.Size(25, 6)
		Me._Picture18_0.TabIndex = 71
		Me._Picture18_0.TabStop = False
		Me._Picture18_0.Visible = False
		'
		'_Picture4_1
		'
		Me._Picture4_1.BackColor = System.Drawing.SystemColors.Control
		Me._Picture4_1.Controls.Add(Me._Picture15_1)
		Me._Picture4_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture4_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture4.SetIndex(Me._Picture4_1, CType(1, Short))
		Me._Picture4_1.Location = New System.Drawing.Point(24, 360)
		Me._Picture4_1.Name = "_Picture4_1"
		Me._Picture4_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture4_1.Size = New System.Drawing.Size(25, 49)
		Me._Picture4_1.TabIndex = 22
		Me._Picture4_1.TabStop = True
		'
		'_Picture15_1
		'
		Me._Picture15_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._Picture15_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture15_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture15.SetIndex(Me._Picture15_1, CType(1, Short))
		Me._Picture15_1.Location = New System.Drawing.Point(16, 0)
		Me._Picture15_1.Name = "_Picture15_1"
		Me._Picture15_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture15_1.Size = New System.Drawing.Size(9, 49)
		Me._Picture15_1.TabIndex = 72
		Me._Picture15_1.TabStop = False
		'
		'_Picture4_0
		'
		Me._Picture4_0.BackColor = System.Drawing.SystemColors.Control
		Me._Picture4_0.Controls.Add(Me._Picture19_1)
		Me._Picture4_0.Controls.Add(Me._Picture17_0)
		Me._Picture4_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture4_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture4.SetIndex(Me._Picture4_0, CType(0, Short))
		Me._Picture4_0.Location = New System.Drawing.Point(24, 312)
		Me._Picture4_0.Name = "_Picture4_0"
		Me._Picture4_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture4_0.Size = New System.Drawing.Size(25, 49)
		Me._Picture4_0.TabIndex = 21
		Me._Picture4_0.TabStop = True
		'
		'_Picture19_1
		'
		Me._Picture19_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._Picture19_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture19_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture19.SetIndex(Me._Picture19_1, CType(1, Short))
		Me._Picture19_1.Location = New System.Drawing.Point(16, 44)
		Me._Picture19_1.Name = "_Picture19_1"
		Me._Picture19_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture19_1.Size = New System.Drawing.Size(9, 9)
		Me._Picture19_1.TabIndex = 103
		Me._Picture19_1.TabStop = False
		'
		'_Picture17_0
		'
		Me._Picture17_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._Picture17_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture17_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture17.SetIndex(Me._Picture17_0, CType(0, Short))
		Me._Picture17_0.Location = New System.Drawing.Point(0, 44)
		Me._Picture17_0.Name = "_Picture17_0"
		Me._Picture17_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture17_0.Size = New System.Drawing.Size(25, 5)
		Me._Picture17_0.TabIndex = 70
		Me._Picture17_0.TabStop = False
		Me._Picture17_0.Visible = False
		'
		'_Picture3_5
		'
		Me._Picture3_5.BackColor = System.Drawing.SystemColors.Control
		Me._Picture3_5.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture3_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture3.SetIndex(Me._Picture3_5, CType(5, Short))
		Me._Picture3_5.Location = New System.Drawing.Point(288, 552)
		Me._Picture3_5.Name = "_Picture3_5"
		Me._Picture3_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture3_5.Size = New System.Drawing.Size(73, 49)
		Me._Picture3_5.TabIndex = 20
		Me._Picture3_5.TabStop = True
		'
		'_Picture3_4
		'
		Me._Picture3_4.BackColor = System.Drawing.SystemColors.Control
		Me._Picture3_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture3_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture3.SetIndex(Me._Picture3_4, CType(4, Short))
		Me._Picture3_4.Location = New System.Drawing.Point(288, 504)
		Me._Picture3_4.Name = "_Picture3_4"
		Me._Picture3_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture3_4.Size = New System.Drawing.Size(73, 49)
		Me._Picture3_4.TabIndex = 19
		Me._Picture3_4.TabStop = True
		'
		'_Picture3_2
		'
		Me._Picture3_2.BackColor = System.Drawing.SystemColors.Control
		Me._Picture3_2.Controls.Add(Me._Picture22_6)
		Me._Picture3_2.Controls.Add(Me._Picture21_8)
		Me._Picture3_2.Controls.Add(Me._Picture18_7)
		Me._Picture3_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture3_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture3.SetIndex(Me._Picture3_2, CType(2, Short))
		Me._Picture3_2.Location = New System.Drawing.Point(288, 408)
		Me._Picture3_2.Name = "_Picture3_2"
		Me._Picture3_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture3_2.Size = New System.Drawing.Size(73, 49)
		Me._Picture3_2.TabIndex = 17
		Me._Picture3_2.TabStop = True
		'
		'_Picture22_6
		'
		Me._Picture22_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._Picture22_6.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture22_6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture22.SetIndex(Me._Picture22_6, CType(6, Short))
		Me._Picture22_6.Location = New System.Drawing.Point(0, 0)
		Me._Picture22_6.Name = "_Picture22_6"
		Me._Picture22_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture22_6.Size = New System.Drawing.Size(9, 6)
		Me._Picture22_6.TabIndex = 133
		Me._Picture22_6.TabStop = False
		Me._Picture22_6.Visible = False
		'
		'_Picture21_8
		'
		Me._Picture21_8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._Picture21_8.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture21_8.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture21.SetIndex(Me._Picture21_8, CType(8, Short))
		Me._Picture21_8.Location = New System.Drawing.Point(64, 0)
		Me._Picture21_8.Name = "_Picture21_8"
		Me._Picture21_8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture21_8.Size = New System.Drawing.Size(9, 6)
		Me._Picture21_8.TabIndex = 126
		Me._Picture21_8.TabStop = False
		Me._Picture21_8.Visible = False
		'
		'_Picture18_7
		'
		Me._Picture18_7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._Picture18_7.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture18_7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture18.SetIndex(Me._Picture18_7, CType(7, Short))
		Me._Picture18_7.Location = New System.Drawing.Point(0, 0)
		Me._Picture18_7.Name = "_Picture18_7"
		Me._Picture18_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture18_7.Size = New System.Drawing.Size(73, 6)
		Me._Picture18_7.TabIndex = 97
		Me._Picture18_7.TabStop = False
		Me._Picture18_7.Visible = False
		'
		'_Picture3_1
		'
		Me._Picture3_1.BackColor = System.Drawing.SystemColors.Control
		Me._Picture3_1.Controls.Add(Me._Picture16_6)
		Me._Picture3_1.Controls.Add(Me._Picture15_8)
		Me._Picture3_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture3_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture3.SetIndex(Me._Picture3_1, CType(1, Short))
		Me._Picture3_1.Location = New System.Drawing.Point(288, 360)
		Me._Picture3_1.Name = "_Picture3_1"
		Me._Picture3_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture3_1.Size = New System.Drawing.Size(73, 49)
		Me._Picture3_1.TabIndex = 16
		Me._Picture3_1.TabStop = True
		'
		'_Picture16_6
		'
		Me._Picture16_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._Picture16_6.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture16_6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture16.SetIndex(Me._Picture16_6, CType(6, Short))
		Me._Picture16_6.Location = New System.Drawing.Point(0, 0)
		Me._Picture16_6.Name = "_Picture16_6"
		Me._Picture16_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture16_6.Size = New System.Drawing.Size(9, 73)
		Me._Picture16_6.TabIndex = 81
		Me._Picture16_6.TabStop = False
		Me._Picture16_6.Visible = False
		'
		'_Picture15_8
		'
		Me._Picture15_8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._Picture15_8.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture15_8.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture15.SetIndex(Me._Picture15_8, CType(8, Short))
		Me._Picture15_8.Location = New System.Drawing.Point(64, 0)
		Me._Picture15_8.Name = "_Picture15_8"
		Me._Picture15_8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture15_8.Size = New System.Drawing.Size(9, 49)
		Me._Picture15_8.TabIndex = 77
		Me._Picture15_8.TabStop = False
		Me._Picture15_8.Visible = False
		'
		'_Picture3_0
		'
		Me._Picture3_0.BackColor = System.Drawing.SystemColors.Control
		Me._Picture3_0.Controls.Add(Me._Picture20_6)
		Me._Picture3_0.Controls.Add(Me._Picture19_8)
		Me._Picture3_0.Controls.Add(Me._Picture17_7)
		Me._Picture3_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture3_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture3.SetIndex(Me._Picture3_0, CType(0, Short))
		Me._Picture3_0.Location = New System.Drawing.Point(288, 312)
		Me._Picture3_0.Name = "_Picture3_0"
		Me._Picture3_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture3_0.Size = New System.Drawing.Size(73, 49)
		Me._Picture3_0.TabIndex = 15
		Me._Picture3_0.TabStop = True
		'
		'_Picture20_6
		'
		Me._Picture20_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._Picture20_6.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture20_6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture20.SetIndex(Me._Picture20_6, CType(6, Short))
		Me._Picture20_6.Location = New System.Drawing.Point(0, 44)
		Me._Picture20_6.Name = "_Picture20_6"
		Me._Picture20_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture20_6.Size = New System.Drawing.Size(9, 9)
		Me._Picture20_6.TabIndex = 117
		Me._Picture20_6.TabStop = False
		Me._Picture20_6.Visible = False
		'
		'_Picture19_8
		'
		Me._Picture19_8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._Picture19_8.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture19_8.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture19.SetIndex(Me._Picture19_8, CType(8, Short))
		Me._Picture19_8.Location = New System.Drawing.Point(64, 44)
		Me._Picture19_8.Name = "_Picture19_8"
		Me._Picture19_8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture19_8.Size = New System.Drawing.Size(9, 9)
		Me._Picture19_8.TabIndex = 110
		Me._Picture19_8.TabStop = False
		Me._Picture19_8.Visible = False
		'
		'_Picture17_7
		'
		Me._Picture17_7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._Picture17_7.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture17_7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture17.SetIndex(Me._Picture17_7, CType(7, Short))
		Me._Picture17_7.Location = New System.Drawing.Point(0, 44)
		Me._Picture17_7.Name = "_Picture17_7"
		Me._Picture17_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture17_7.Size = New System.Drawing.Size(73, 6)
		Me._Picture17_7.TabIndex = 89
		Me._Picture17_7.TabStop = False
		Me._Picture17_7.Visible = False
		'
		'_Picture2_5
		'
		Me._Picture2_5.BackColor = System.Drawing.SystemColors.Control
		Me._Picture2_5.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture2_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture2.SetIndex(Me._Picture2_5, CType(5, Short))
		Me._Picture2_5.Location = New System.Drawing.Point(168, 552)
		Me._Picture2_5.Name = "_Picture2_5"
		Me._Picture2_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture2_5.Size = New System.Drawing.Size(73, 49)
		Me._Picture2_5.TabIndex = 14
		Me._Picture2_5.TabStop = True
		'
		'_Picture2_4
		'
		Me._Picture2_4.BackColor = System.Drawing.SystemColors.Control
		Me._Picture2_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture2_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture2.SetIndex(Me._Picture2_4, CType(4, Short))
		Me._Picture2_4.Location = New System.Drawing.Point(168, 504)
		Me._Picture2_4.Name = "_Picture2_4"
		Me._Picture2_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture2_4.Size = New System.Drawing.Size(73, 49)
		Me._Picture2_4.TabIndex = 13
		Me._Picture2_4.TabStop = True
		'
		'_Picture2_3
		'
		Me._Picture2_3.BackColor = System.Drawing.SystemColors.Control
		Me._Picture2_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture2_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture2.SetIndex(Me._Picture2_3, CType(3, Short))
		Me._Picture2_3.Location = New System.Drawing.Point(168, 456)
		Me._Picture2_3.Name = "_Picture2_3"
		Me._Picture2_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture2_3.Size = New System.Drawing.Size(73, 49)
		Me._Picture2_3.TabIndex = 12
		Me._Picture2_3.TabStop = True
		'
		'_Picture2_2
		'
		Me._Picture2_2.BackColor = System.Drawing.SystemColors.Control
		Me._Picture2_2.Controls.Add(Me._Picture22_3)
		Me._Picture2_2.Controls.Add(Me._Picture21_5)
		Me._Picture2_2.Controls.Add(Me._Picture18_4)
		Me._Picture2_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture2_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture2.SetIndex(Me._Picture2_2, CType(2, Short))
		Me._Picture2_2.Location = New System.Drawing.Point(168, 408)
		Me._Picture2_2.Name = "_Picture2_2"
		Me._Picture2_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture2_2.Size = New System.Drawing.Size(73, 49)
		Me._Picture2_2.TabIndex = 11
		Me._Picture2_2.TabStop = True
		'
		'_Picture22_3
		'
		Me._Picture22_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._Picture22_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture22_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture22.SetIndex(Me._Picture22_3, CType(3, Short))
		Me._Picture22_3.Location = New System.Drawing.Point(0, 0)
		Me._Picture22_3.Name = "_Picture22_3"
		Me._Picture22_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture22_3.Size = New System.Drawing.Size(9, 6)
		Me._Picture22_3.TabIndex = 130
		Me._Picture22_3.TabStop = False
		Me._Picture22_3.Visible = False
		'
		'_Picture21_5
		'
		Me._Picture21_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._Picture21_5.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture21_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture21.SetIndex(Me._Picture21_5, CType(5, Short))
		Me._Picture21_5.Location = New System.Drawing.Point(64, 0)
		Me._Picture21_5.Name = "_Picture21_5"
		Me._Picture21_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture21_5.Size = New System.Drawing.Size(9, 6)
		Me._Picture21_5.TabIndex = 123
		Me._Picture21_5.TabStop = False
		Me._Picture21_5.Visible = False
		'
		'_Picture18_4
		'
		Me._Picture18_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._Picture18_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture18_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture18.SetIndex(Me._Picture18_4, CType(4, Short))
		Me._Picture18_4.Location = New System.Drawing.Point(0, 0)
		Me._Picture18_4.Name = "_Picture18_4"
		Me._Picture18_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture18_4.Size = New System.Drawing.Size(73, 6)
		Me._Picture18_4.TabIndex = 94
		Me._Picture18_4.TabStop = False
		Me._Picture18_4.Visible = False
		'
		'_Picture2_1
		'
		Me._Picture2_1.BackColor = System.Drawing.SystemColors.Control
		Me._Picture2_1.Controls.Add(Me._Picture16_3)
		Me._Picture2_1.Controls.Add(Me._Picture15_5)
		Me._Picture2_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture2_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture2.SetIndex(Me._Picture2_1, CType(1, Short))
		Me._Picture2_1.Location = New System.Drawing.Point(168, 360)
		Me._Picture2_1.Name = "_Picture2_1"
		Me._Picture2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture2_1.Size = New System.Drawing.Size(73, 49)
		Me._Picture2_1.TabIndex = 10
		Me._Picture2_1.TabStop = True
		'
		'_Picture16_3
		'
		Me._Picture16_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._Picture16_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture16_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture16.SetIndex(Me._Picture16_3, CType(3, Short))
		Me._Picture16_3.Location = New System.Drawing.Point(0, 0)
		Me._Picture16_3.Name = "_Picture16_3"
		Me._Picture16_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture16_3.Size = New System.Drawing.Size(9, 73)
		Me._Picture16_3.TabIndex = 78
		Me._Picture16_3.TabStop = False
		Me._Picture16_3.Visible = False
		'
		'_Picture15_5
		'
		Me._Picture15_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._Picture15_5.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture15_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture15.SetIndex(Me._Picture15_5, CType(5, Short))
		Me._Picture15_5.Location = New System.Drawing.Point(64, 0)
		Me._Picture15_5.Name = "_Picture15_5"
		Me._Picture15_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture15_5.Size = New System.Drawing.Size(9, 49)
		Me._Picture15_5.TabIndex = 74
		Me._Picture15_5.TabStop = False
		Me._Picture15_5.Visible = False
		'
		'_Picture2_0
		'
		Me._Picture2_0.BackColor = System.Drawing.SystemColors.Control
		Me._Picture2_0.Controls.Add(Me._Picture20_3)
		Me._Picture2_0.Controls.Add(Me._Picture19_5)
		Me._Picture2_0.Controls.Add(Me._Picture17_4)
		Me._Picture2_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture2_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture2.SetIndex(Me._Picture2_0, CType(0, Short))
		Me._Picture2_0.Location = New System.Drawing.Point(168, 312)
		Me._Picture2_0.Name = "_Picture2_0"
		Me._Picture2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture2_0.Size = New System.Drawing.Size(73, 49)
		Me._Picture2_0.TabIndex = 9
		Me._Picture2_0.TabStop = True
		'
		'_Picture20_3
		'
		Me._Picture20_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._Picture20_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture20_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture20.SetIndex(Me._Picture20_3, CType(3, Short))
		Me._Picture20_3.Location = New System.Drawing.Point(0, 44)
		Me._Picture20_3.Name = "_Picture20_3"
		Me._Picture20_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture20_3.Size = New System.Drawing.Size(9, 9)
		Me._Picture20_3.TabIndex = 114
		Me._Picture20_3.TabStop = False
		Me._Picture20_3.Visible = False
		'
		'_Picture19_5
		'
		Me._Picture19_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._Picture19_5.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture19_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture19.SetIndex(Me._Picture19_5, CType(5, Short))
		Me._Picture19_5.Location = New System.Drawing.Point(64, 44)
		Me._Picture19_5.Name = "_Picture19_5"
		Me._Picture19_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture19_5.Size = New System.Drawing.Size(9, 9)
		Me._Picture19_5.TabIndex = 107
		Me._Picture19_5.TabStop = False
		Me._Picture19_5.Visible = False
		'
		'_Picture17_4
		'
		Me._Picture17_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._Picture17_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture17_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture17.SetIndex(Me._Picture17_4, CType(4, Short))
		Me._Picture17_4.Location = New System.Drawing.Point(0, 44)
		Me._Picture17_4.Name = "_Picture17_4"
		Me._Picture17_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture17_4.Size = New System.Drawing.Size(73, 6)
		Me._Picture17_4.TabIndex = 86
		Me._Picture17_4.TabStop = False
		Me._Picture17_4.Visible = False
		'
		'_Picture1_5
		'
		Me._Picture1_5.BackColor = System.Drawing.SystemColors.Control
		Me._Picture1_5.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture1_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture1.SetIndex(Me._Picture1_5, CType(5, Short))
		Me._Picture1_5.Location = New System.Drawing.Point(48, 552)
		Me._Picture1_5.Name = "_Picture1_5"
		Me._Picture1_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture1_5.Size = New System.Drawing.Size(73, 49)
		Me._Picture1_5.TabIndex = 8
		Me._Picture1_5.TabStop = True
		'
		'_Picture1_4
		'
		Me._Picture1_4.BackColor = System.Drawing.SystemColors.Control
		Me._Picture1_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture1_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture1.SetIndex(Me._Picture1_4, CType(4, Short))
		Me._Picture1_4.Location = New System.Drawing.Point(48, 504)
		Me._Picture1_4.Name = "_Picture1_4"
		Me._Picture1_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture1_4.Size = New System.Drawing.Size(73, 49)
		Me._Picture1_4.TabIndex = 7
		Me._Picture1_4.TabStop = True
		'
		'_Picture1_3
		'
		Me._Picture1_3.BackColor = System.Drawing.SystemColors.Control
		Me._Picture1_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture1_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture1.SetIndex(Me._Picture1_3, CType(3, Short))
		Me._Picture1_3.Location = New System.Drawing.Point(48, 456)
		Me._Picture1_3.Name = "_Picture1_3"
		Me._Picture1_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture1_3.Size = New System.Drawing.Size(73, 49)
		Me._Picture1_3.TabIndex = 6
		Me._Picture1_3.TabStop = True
		'
		'_Picture1_2
		'
		Me._Picture1_2.BackColor = System.Drawing.SystemColors.Control
		Me._Picture1_2.Controls.Add(Me._Picture22_0)
		Me._Picture1_2.Controls.Add(Me._Picture21_2)
		Me._Picture1_2.Controls.Add(Me._Picture18_1)
		Me._Picture1_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture1_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture1.SetIndex(Me._Picture1_2, CType(2, Short))
		Me._Picture1_2.Location = New System.Drawing.Point(48, 408)
		Me._Picture1_2.Name = "_Picture1_2"
		Me._Picture1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture1_2.Size = New System.Drawing.Size(73, 49)
		Me._Picture1_2.TabIndex = 5
		Me._Picture1_2.TabStop = True
		'
		'_Picture22_0
		'
		Me._Picture22_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._Picture22_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture22_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture22.SetIndex(Me._Picture22_0, CType(0, Short))
		Me._Picture22_0.Location = New System.Drawing.Point(0, 0)
		Me._Picture22_0.Name = "_Picture22_0"
		Me._Picture22_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture22_0.Size = New System.Drawing.Size(9, 6)
		Me._Picture22_0.TabIndex = 127
		Me._Picture22_0.TabStop = False
		Me._Picture22_0.Visible = False
		'
		'_Picture21_2
		'
		Me._Picture21_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._Picture21_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture21_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture21.SetIndex(Me._Picture21_2, CType(2, Short))
		Me._Picture21_2.Location = New System.Drawing.Point(64, 0)
		Me._Picture21_2.Name = "_Picture21_2"
		Me._Picture21_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture21_2.Size = New System.Drawing.Size(9, 6)
		Me._Picture21_2.TabIndex = 120
		Me._Picture21_2.TabStop = False
		Me._Picture21_2.Visible = False
		'
		'_Picture18_1
		'
		Me._Picture18_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._Picture18_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture18_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture18.SetIndex(Me._Picture18_1, CType(1, Short))
		Me._Picture18_1.Location = New System.Drawing.Point(0, 0)
		Me._Picture18_1.Name = "_Picture18_1"
		Me._Picture18_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture18_1.Size = New System.Drawing.Size(73, 6)
		Me._Picture18_1.TabIndex = 91
		Me._Picture18_1.TabStop = False
		'
		'_Picture1_1
		'
		Me._Picture1_1.BackColor = System.Drawing.SystemColors.Control
		Me._Picture1_1.Controls.Add(Me._Picture15_2)
		Me._Picture1_1.Controls.Add(Me._Picture16_0)
		Me._Picture1_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture1_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture1.SetIndex(Me._Picture1_1, CType(1, Short))
		Me._Picture1_1.Location = New System.Drawing.Point(48, 360)
		Me._Picture1_1.Name = "_Picture1_1"
		Me._Picture1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture1_1.Size = New System.Drawing.Size(73, 49)
		Me._Picture1_1.TabIndex = 4
		Me._Picture1_1.TabStop = True
		'
		'_Picture15_2
		'
		Me._Picture15_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._Picture15_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture15_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture15.SetIndex(Me._Picture15_2, CType(2, Short))
		Me._Picture15_2.Location = New System.Drawing.Point(64, 0)
		Me._Picture15_2.Name = "_Picture15_2"
		Me._Picture15_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture15_2.Size = New System.Drawing.Size(9, 49)
		Me._Picture15_2.TabIndex = 73
		Me._Picture15_2.TabStop = False
		Me._Picture15_2.Visible = False
		'
		'_Picture16_0
		'
		Me._Picture16_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._Picture16_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture16_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture16.SetIndex(Me._Picture16_0, CType(0, Short))
		Me._Picture16_0.Location = New System.Drawing.Point(0, -8)
		Me._Picture16_0.Name = "_Picture16_0"
		Me._Picture16_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture16_0.Size = New System.Drawing.Size(9, 73)
		Me._Picture16_0.TabIndex = 69
		Me._Picture16_0.TabStop = False
		Me._Picture16_0.Visible = False
		'
		'_Picture1_0
		'
		Me._Picture1_0.BackColor = System.Drawing.SystemColors.Control
		Me._Picture1_0.Controls.Add(Me._Picture20_0)
		Me._Picture1_0.Controls.Add(Me._Picture19_2)
		Me._Picture1_0.Controls.Add(Me._Picture17_1)
		Me._Picture1_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture1_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture1.SetIndex(Me._Picture1_0, CType(0, Short))
		Me._Picture1_0.Location = New System.Drawing.Point(48, 312)
		Me._Picture1_0.Name = "_Picture1_0"
		Me._Picture1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture1_0.Size = New System.Drawing.Size(73, 49)
		Me._Picture1_0.TabIndex = 3
		Me._Picture1_0.TabStop = True
		'
		'_Picture20_0
		'
		Me._Picture20_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._Picture20_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture20_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture20.SetIndex(Me._Picture20_0, CType(0, Short))
		Me._Picture20_0.Location = New System.Drawing.Point(0, 44)
		Me._Picture20_0.Name = "_Picture20_0"
		Me._Picture20_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture20_0.Size = New System.Drawing.Size(9, 9)
		Me._Picture20_0.TabIndex = 111
		Me._Picture20_0.TabStop = False
		Me._Picture20_0.Visible = False
		'
		'_Picture19_2
		'
		Me._Picture19_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._Picture19_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture19_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture19.SetIndex(Me._Picture19_2, CType(2, Short))
		Me._Picture19_2.Location = New System.Drawing.Point(64, 44)
		Me._Picture19_2.Name = "_Picture19_2"
		Me._Picture19_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture19_2.Size = New System.Drawing.Size(9, 9)
		Me._Picture19_2.TabIndex = 104
		Me._Picture19_2.TabStop = False
		Me._Picture19_2.Visible = False
		'
		'_Picture17_1
		'
		Me._Picture17_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._Picture17_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture17_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture17.SetIndex(Me._Picture17_1, CType(1, Short))
		Me._Picture17_1.Location = New System.Drawing.Point(0, 44)
		Me._Picture17_1.Name = "_Picture17_1"
		Me._Picture17_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture17_1.Size = New System.Drawing.Size(73, 6)
		Me._Picture17_1.TabIndex = 83
		Me._Picture17_1.TabStop = False
		'
		'List1
		'
		Me.List1.BackColor = System.Drawing.SystemColors.Window
		Me.List1.Cursor = System.Windows.Forms.Cursors.Default
		Me.List1.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.List1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.List1.ItemHeight = 16
		Me.List1.Location = New System.Drawing.Point(16, 40)
		Me.List1.Name = "List1"
		Me.List1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.List1.Size = New System.Drawing.Size(377, 244)
		Me.List1.TabIndex = 0
		Me.List1.Visible = False
		'
		'Text1
		'
		Me.Text1.AcceptsReturn = True
		Me.Text1.AutoSize = False
		Me.Text1.BackColor = System.Drawing.SystemColors.Window
		Me.Text1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text1.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Text1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text1.Location = New System.Drawing.Point(16, 40)
		Me.Text1.MaxLength = 0
		Me.Text1.Multiline = True
		Me.Text1.Name = "Text1"
		Me.Text1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text1.ScrollBars = System.Windows.Forms.ScrollBars.Both
		Me.Text1.Size = New System.Drawing.Size(377, 244)
		Me.Text1.TabIndex = 2
		Me.Text1.Text = ""
		'
		'Picture10
		'
		Me.Picture10.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.Picture10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Picture10.Cursor = System.Windows.Forms.Cursors.Default
		Me.Picture10.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture10.Location = New System.Drawing.Point(8, 32)
		Me.Picture10.Name = "Picture10"
		Me.Picture10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Picture10.Size = New System.Drawing.Size(397, 264)
		Me.Picture10.TabIndex = 63
		Me.Picture10.TabStop = False
		'
		'Picture12
		'
		Me.Picture12.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.Picture12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Picture12.Controls.Add(Me.Frame6)
		Me.Picture12.Controls.Add(Me.Frame5)
		Me.Picture12.Cursor = System.Windows.Forms.Cursors.Default
		Me.Picture12.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture12.Location = New System.Drawing.Point(408, 136)
		Me.Picture12.Name = "Picture12"
		Me.Picture12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Picture12.Size = New System.Drawing.Size(355, 473)
		Me.Picture12.TabIndex = 65
		Me.Picture12.TabStop = True
		'
		'Frame6
		'
		Me.Frame6.BackColor = System.Drawing.Color.White
		Me.Frame6.Controls.Add(Me.Label5)
		Me.Frame6.Cursor = System.Windows.Forms.Cursors.Default
		Me.Frame6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame6.Location = New System.Drawing.Point(8, 110)
		Me.Frame6.Name = "Frame6"
		Me.Frame6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame6.Size = New System.Drawing.Size(89, 49)
		Me.Frame6.TabIndex = 151
		Me.Frame6.Text = "Frame6"
		Me.Frame6.Visible = False
		'
		'Label5
		'
		Me.Label5.BackColor = System.Drawing.Color.Transparent
		Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label5.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label5.Location = New System.Drawing.Point(0, 2)
		Me.Label5.Name = "Label5"
		Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label5.Size = New System.Drawing.Size(89, 49)
		Me.Label5.TabIndex = 153
		Me.Label5.Text = "Label5"
		Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Frame5
		'
		Me.Frame5.BackColor = System.Drawing.Color.White
		Me.Frame5.Controls.Add(Me.Label3)
		Me.Frame5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Frame5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame5.Location = New System.Drawing.Point(8, 55)
		Me.Frame5.Name = "Frame5"
		Me.Frame5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame5.Size = New System.Drawing.Size(89, 49)
		Me.Frame5.TabIndex = 150
		Me.Frame5.Text = "Frame5"
		Me.Frame5.Visible = False
		'
		'Label3
		'
		Me.Label3.BackColor = System.Drawing.Color.Transparent
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(0, 0)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(89, 49)
		Me.Label3.TabIndex = 152
		Me.Label3.Text = "Label3"
		Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Picture11
		'
		Me.Picture11.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.Picture11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Picture11.Controls.Add(Me.Picture24)
		Me.Picture11.Controls.Add(Me.Picture23)
		Me.Picture11.Cursor = System.Windows.Forms.Cursors.Default
		Me.Picture11.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture11.Location = New System.Drawing.Point(8, 303)
		Me.Picture11.Name = "Picture11"
		Me.Picture11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Picture11.Size = New System.Drawing.Size(397, 306)
		Me.Picture11.TabIndex = 64
		Me.Picture11.TabStop = True
		'
		'Picture24
		'
		Me.Picture24.BackColor = System.Drawing.Color.White
		Me.Picture24.Controls.Add(Me._Picture22_8)
		Me.Picture24.Controls.Add(Me._Picture20_8)
		Me.Picture24.Controls.Add(Me._Picture16_8)
		Me.Picture24.Cursor = System.Windows.Forms.Cursors.Default
		Me.Picture24.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture24.Location = New System.Drawing.Point(372, 7)
		Me.Picture24.Name = "Picture24"
		Me.Picture24.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Picture24.Size = New System.Drawing.Size(9, 289)
		Me.Picture24.TabIndex = 139
		Me.Picture24.TabStop = True
		'
		'_Picture22_8
		'
		Me._Picture22_8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._Picture22_8.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture22_8.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture22.SetIndex(Me._Picture22_8, CType(8, Short))
		Me._Picture22_8.Location = New System.Drawing.Point(0, 96)
		Me._Picture22_8.Name = "_Picture22_8"
		Me._Picture22_8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture22_8.Size = New System.Drawing.Size(9, 6)
		Me._Picture22_8.TabIndex = 142
		Me._Picture22_8.TabStop = False
		Me._Picture22_8.Visible = False
		'
		'_Picture20_8
		'
		Me._Picture20_8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._Picture20_8.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture20_8.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture20.SetIndex(Me._Picture20_8, CType(8, Short))
		Me._Picture20_8.Location = New System.Drawing.Point(0, 44)
		Me._Picture20_8.Name = "_Picture20_8"
		Me._Picture20_8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture20_8.Size = New System.Drawing.Size(9, 9)
		Me._Picture20_8.TabIndex = 141
		Me._Picture20_8.TabStop = False
		Me._Picture20_8.Visible = False
		'
		'_Picture16_8
		'
		Me._Picture16_8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._Picture16_8.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture16_8.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture16.SetIndex(Me._Picture16_8, CType(8, Short))
		Me._Picture16_8.Location = New System.Drawing.Point(0, 48)
		Me._Picture16_8.Name = "_Picture16_8"
		Me._Picture16_8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture16_8.Size = New System.Drawing.Size(9, 51)
		Me._Picture16_8.TabIndex = 140
		Me._Picture16_8.TabStop = False
		Me._Picture16_8.Visible = False
		'
		'Picture23
		'
		Me.Picture23.BackColor = System.Drawing.Color.White
		Me.Picture23.Controls.Add(Me._Picture21_0)
		Me.Picture23.Controls.Add(Me._Picture19_0)
		Me.Picture23.Controls.Add(Me._Picture15_0)
		Me.Picture23.Cursor = System.Windows.Forms.Cursors.Default
		Me.Picture23.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture23.Location = New System.Drawing.Point(8, 7)
		Me.Picture23.Name = "Picture23"
		Me.Picture23.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Picture23.Size = New System.Drawing.Size(9, 289)
		Me.Picture23.TabIndex = 135
		Me.Picture23.TabStop = True
		'
		'_Picture21_0
		'
		Me._Picture21_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._Picture21_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture21_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture21.SetIndex(Me._Picture21_0, CType(0, Short))
		Me._Picture21_0.Location = New System.Drawing.Point(0, 88)
		Me._Picture21_0.Name = "_Picture21_0"
		Me._Picture21_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture21_0.Size = New System.Drawing.Size(9, 14)
		Me._Picture21_0.TabIndex = 138
		Me._Picture21_0.TabStop = False
		Me._Picture21_0.Visible = False
		'
		'_Picture19_0
		'
		Me._Picture19_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._Picture19_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture19_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture19.SetIndex(Me._Picture19_0, CType(0, Short))
		Me._Picture19_0.Location = New System.Drawing.Point(0, 44)
		Me._Picture19_0.Name = "_Picture19_0"
		Me._Picture19_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture19_0.Size = New System.Drawing.Size(9, 9)
		Me._Picture19_0.TabIndex = 137
		Me._Picture19_0.TabStop = False
		Me._Picture19_0.Visible = False
		'
		'_Picture15_0
		'
		Me._Picture15_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._Picture15_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture15_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture15.SetIndex(Me._Picture15_0, CType(0, Short))
		Me._Picture15_0.Location = New System.Drawing.Point(0, 48)
		Me._Picture15_0.Name = "_Picture15_0"
		Me._Picture15_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture15_0.Size = New System.Drawing.Size(9, 47)
		Me._Picture15_0.TabIndex = 136
		Me._Picture15_0.TabStop = False
		Me._Picture15_0.Visible = False
		'
		'MainMenu1
		'
		Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.Mnu_File, Me.Mnu_Edit, Me.Mnu_View, Me.Mnu_Run, Me.Mnu_Tool, Me.Mnu_Help})
		'
		'Mnu_File
		'
		Me.Mnu_File.Index = 0
		Me.Mnu_File.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.Mnu_File_New, Me.Mnu_File_Open, Me.Mnu_File_OverSave, Me.Mnu_File_Save, Me.MenuItem5, Me.Mnu_File_Recent, Me.MenuItem2, Me.Mnu_File_Exit})
		Me.Mnu_File.Text = "ファイル(&F)"
		'
		'Mnu_File_New
		'
		Me.Mnu_File_New.Index = 0
		Me.Mnu_File_New.Shortcut = System.Windows.Forms.Shortcut.CtrlN
		Me.Mnu_File_New.Text = "新規作成(&N)"
		'
		'Mnu_File_Open
		'
		Me.Mnu_File_Open.Index = 1
		Me.Mnu_File_Open.Shortcut = System.Windows.Forms.Shortcut.CtrlO
		Me.Mnu_File_Open.Text = "開く(&O)"
		'
		'Mnu_File_OverSave
		'
		Me.Mnu_File_OverSave.Index = 2
		Me.Mnu_File_OverSave.Shortcut = System.Windows.Forms.Shortcut.CtrlS
		Me.Mnu_File_OverSave.Text = "上書き保存"
		'
		'Mnu_File_Save
		'
		Me.Mnu_File_Save.Index = 3
		Me.Mnu_File_Save.Text = "名前をつけて保存(&S)"
		'
		'MenuItem5
		'
		Me.MenuItem5.Index = 4
		Me.MenuItem5.Text = "-"
		'
		'Mnu_File_Recent
		'
		Me.Mnu_File_Recent.Index = 5
		Me.Mnu_File_Recent.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.Mnu_File_Recent_1, Me.Mnu_File_Recent_2, Me.Mnu_File_Recent_3, Me.Mnu_File_Recent_4, Me.Mnu_File_Recent_5})
		Me.Mnu_File_Recent.Text = "最近使ったファイル(&R)"
		'
		'Mnu_File_Recent_1
		'
		Me.Mnu_File_Recent_1.Index = 0
		Me.Mnu_File_Recent_1.Text = "最近使ったファイル1(&1)"
		'
		'Mnu_File_Recent_2
		'
		Me.Mnu_File_Recent_2.Index = 1
		Me.Mnu_File_Recent_2.Text = "最近使ったファイル2(&2)"
		'
		'Mnu_File_Recent_3
		'
		Me.Mnu_File_Recent_3.Index = 2
		Me.Mnu_File_Recent_3.Text = "最近使ったファイル3(&3)"
		'
		'Mnu_File_Recent_4
		'
		Me.Mnu_File_Recent_4.Index = 3
		Me.Mnu_File_Recent_4.Text = "最近使ったファイル4(&4)"
		'
		'Mnu_File_Recent_5
		'
		Me.Mnu_File_Recent_5.Index = 4
		Me.Mnu_File_Recent_5.Text = "最近使ったファイル5(&5)"
		'
		'MenuItem2
		'
		Me.MenuItem2.Index = 6
		Me.MenuItem2.Text = "-"
		'
		'Mnu_File_Exit
		'
		Me.Mnu_File_Exit.Index = 7
		Me.Mnu_File_Exit.Text = "終了(&E)"
		'
		'Mnu_Edit
		'
		Me.Mnu_Edit.Index = 1
		Me.Mnu_Edit.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.Mnu_Edit_Undo, Me.Mnu_Edit_Redo, Me.MenuItem4, Me.Mnu_Edit_Cut, Me.Mnu_Edit_Copy, Me.Mnu_Edit_Paste, Me.MenuItem6, Me.Mnu_Edit_AllSelect})
		Me.Mnu_Edit.Text = "編集(&E)"
		'
		'Mnu_Edit_Undo
		'
		Me.Mnu_Edit_Undo.Index = 0
		Me.Mnu_Edit_Undo.Shortcut = System.Windows.Forms.Shortcut.CtrlZ
		Me.Mnu_Edit_Undo.Text = "元に戻す(&U)"
		'
		'Mnu_Edit_Redo
		'
		Me.Mnu_Edit_Redo.Index = 1
		Me.Mnu_Edit_Redo.Shortcut = System.Windows.Forms.Shortcut.CtrlR
		Me.Mnu_Edit_Redo.Text = "やり直し(&R)"
		'
		'MenuItem4
		'
		Me.MenuItem4.Index = 2
		Me.MenuItem4.Text = "-"
		'
		'Mnu_Edit_Cut
		'
		Me.Mnu_Edit_Cut.Index = 3
		Me.Mnu_Edit_Cut.Text = "切り取り(&X)"
		'
		'Mnu_Edit_Copy
		'
		Me.Mnu_Edit_Copy.Index = 4
		Me.Mnu_Edit_Copy.Text = "コピー(&C)"
		'
		'Mnu_Edit_Paste
		'
		Me.Mnu_Edit_Paste.Index = 5
		Me.Mnu_Edit_Paste.Text = "貼り付け(&V)"
		'
		'MenuItem6
		'
		Me.MenuItem6.Index = 6
		Me.MenuItem6.Text = "-"
		'
		'Mnu_Edit_AllSelect
		'
		Me.Mnu_Edit_AllSelect.Index = 7
		Me.Mnu_Edit_AllSelect.Shortcut = System.Windows.Forms.Shortcut.CtrlA
		Me.Mnu_Edit_AllSelect.Text = "すべて選択(&A)"
		'
		'Mnu_View
		'
		Me.Mnu_View.Index = 2
		Me.Mnu_View.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.Mnu_Tool_Recent, Me.MNU_VIEW_MemoryView, Me.MenuItem1, Me.MNU_VIEW_HENSU, Me.Mnu_View_Printf, Me.MenuItem9, Me.Mnu_View_FlowChart})
		Me.Mnu_View.Text = "表示(&V)"
		'
		'Mnu_Tool_Recent
		'
		Me.Mnu_Tool_Recent.Index = 0
		Me.Mnu_Tool_Recent.Text = "履歴(&R)"
		'
		'MNU_VIEW_MemoryView
		'
		Me.MNU_VIEW_MemoryView.Index = 1
		Me.MNU_VIEW_MemoryView.Text = "MemoryView(&M)"
		'
		'MenuItem1
		'
		Me.MenuItem1.Index = 2
		Me.MenuItem1.Text = "-"
		'
		'MNU_VIEW_HENSU
		'
		Me.MNU_VIEW_HENSU.Index = 3
		Me.MNU_VIEW_HENSU.Text = "変数状態詳細表示(&H)"
		'
		'Mnu_View_Printf
		'
		Me.Mnu_View_Printf.Index = 4
		Me.Mnu_View_Printf.Text = "標準出力(&P)"
		'
		'MenuItem9
		'
		Me.MenuItem9.Index = 5
		Me.MenuItem9.Text = "-"
		'
		'Mnu_View_FlowChart
		'
		Me.Mnu_View_FlowChart.Index = 6
		Me.Mnu_View_FlowChart.Text = "フローチャート全体表示(&F)"
		'
		'Mnu_Run
		'
		Me.Mnu_Run.Index = 3
		Me.Mnu_Run.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MnuRun_Run, Me.MnuRun_KomaRun, Me.MenuItem8, Me.MnuRun_Stop})
		Me.Mnu_Run.Text = "実行(&R)"
		'
		'MnuRun_Run
		'
		Me.MnuRun_Run.Index = 0
		Me.MnuRun_Run.Shortcut = System.Windows.Forms.Shortcut.F5
		Me.MnuRun_Run.Text = "最初から実行(F5)"
		'
		'MnuRun_KomaRun
		'
		Me.MnuRun_KomaRun.Index = 1
		Me.MnuRun_KomaRun.Shortcut = System.Windows.Forms.Shortcut.F6
		Me.MnuRun_KomaRun.Text = "ステップ実行(&F6)"
		'
		'MenuItem8
		'
		Me.MenuItem8.Index = 2
		Me.MenuItem8.Text = "-"
		'
		'MnuRun_Stop
		'
		Me.MnuRun_Stop.Index = 3
		Me.MnuRun_Stop.Shortcut = System.Windows.Forms.Shortcut.F7
		Me.MnuRun_Stop.Text = "停止(F7)"
		'
		'Mnu_Tool
		'
		Me.Mnu_Tool.Index = 4
		Me.Mnu_Tool.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.Mnu_Speed, Me.MenuItem7, Me.Mnu_Tool_Font})
		Me.Mnu_Tool.Text = "設定(&S)"
		'
		'Mnu_Speed
		'
		Me.Mnu_Speed.Index = 0
		Me.Mnu_Speed.Text = "動作速度(&S)..."
		'
		'MenuItem7
		'
		Me.MenuItem7.Index = 1
		Me.MenuItem7.Text = "-"
		'
		'Mnu_Tool_Font
		'
		Me.Mnu_Tool_Font.Index = 2
		Me.Mnu_Tool_Font.Text = "エディタのフォント(&F)..."
		'
		'Mnu_Help
		'
		Me.Mnu_Help.Index = 5
		Me.Mnu_Help.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.Mnu_Help_FuncView, Me.Mnu_Help_Help, Me.MenuItem3, Me.Mnu_Help_About})
		Me.Mnu_Help.Text = "ヘルプ(&H)"
		'
		'Mnu_Help_FuncView
		'
		Me.Mnu_Help_FuncView.Index = 0
		Me.Mnu_Help_FuncView.Text = "Function Viewer(&F)"
		'
		'Mnu_Help_Help
		'
		Me.Mnu_Help_Help.Index = 1
		Me.Mnu_Help_Help.Text = "ヘルプ(&H)"
		'
		'MenuItem3
		'
		Me.MenuItem3.Index = 2
		Me.MenuItem3.Text = "-"
		'
		'Mnu_Help_About
		'
		Me.Mnu_Help_About.Index = 3
		Me.Mnu_Help_About.Text = "バージョン情報(&A)"
		'
		'SaveFileDialog1
		'
		Me.SaveFileDialog1.DefaultExt = "c"
		Me.SaveFileDialog1.Filter = "Cのソースファイル(*.c,*.cpp)|*.c;*.cpp|すべてのファイル(*.*)|*"
		'
		'OpenFileDialog1
		'
		Me.OpenFileDialog1.DefaultExt = "c"
		Me.OpenFileDialog1.Filter = "Cのソースファイル(*.c,*.cpp)|*.c;*.cpp|すべてのファイル(*.*)|*"
		'
		'MnuImageList
		'
		Me.MnuImageList.ImageSize = New System.Drawing.Size(16, 16)
		Me.MnuImageList.ImageStream = CType(resources.GetObject("MnuImageList.ImageStream"), System.Windows.Forms.ImageListStreamer)
		Me.MnuImageList.TransparentColor = System.Drawing.Color.Transparent
		'
		'ToolBar1
		'
		Me.ToolBar1.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.ToolBarButton1, Me.ToolBarButton2, Me.ToolBarButton3, Me.ToolBarButton4, Me.ToolBarButton5, Me.ToolBarButton6, Me.ToolBarButton7, Me.ToolBarButton8, Me.ToolBarButton9, Me.ToolBarButton10, Me.ToolBarButton11, Me.ToolBarButton12, Me.ToolBarButton13, Me.ToolBarButton14, Me.ToolBarButton15, Me.ToolBarButton16, Me.ToolBarButton19, Me.ToolBarButton17, Me.ToolBarButton18, Me.ToolBarButton21, Me.ToolBarButton20})
		Me.ToolBar1.DropDownArrows = True
		Me.ToolBar1.ImageList = Me.MnuImageList
		Me.ToolBar1.Location = New System.Drawing.Point(0, 0)
		Me.ToolBar1.Name = "ToolBar1"
		Me.ToolBar1.ShowToolTips = True
		Me.ToolBar1.Size = New System.Drawing.Size(768, 28)
		Me.ToolBar1.TabIndex = 155
		'
		'ToolBarButton1
		'
		Me.ToolBarButton1.ImageIndex = 0
		Me.ToolBarButton1.ToolTipText = "新規作成"
		'
		'ToolBarButton2
		'
		Me.ToolBarButton2.ImageIndex = 1
		Me.ToolBarButton2.ToolTipText = "開く"
		'
		'ToolBarButton3
		'
		Me.ToolBarButton3.ImageIndex = 2
		Me.ToolBarButton3.ToolTipText = "上書き保存"
		'
		'ToolBarButton4
		'
		Me.ToolBarButton4.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
		'
		'ToolBarButton5
		'
		Me.ToolBarButton5.ImageIndex = 3
		Me.ToolBarButton5.ToolTipText = "元に戻す"
		'
		'ToolBarButton6
		'
		Me.ToolBarButton6.ImageIndex = 4
		Me.ToolBarButton6.ToolTipText = "やり直し"
		'
		'ToolBarButton7
		'
		Me.ToolBarButton7.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
		'
		'ToolBarButton8
		'
		Me.ToolBarButton8.ImageIndex = 5
		Me.ToolBarButton8.ToolTipText = "実行 / 中断"
		'
		'ToolBarButton9
		'
		Me.ToolBarButton9.ImageIndex = 6
		Me.ToolBarButton9.ToolTipText = "停止"
		'
		'ToolBarButton10
		'
		Me.ToolBarButton10.ImageIndex = 7
		Me.ToolBarButton10.ToolTipText = "コマ送り"
		'
		'ToolBarButton11
		'
		Me.ToolBarButton11.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
		'
		'ToolBarButton12
		'
		Me.ToolBarButton12.ImageIndex = 8
		Me.ToolBarButton12.ToolTipText = "切り取り"
		'
		'ToolBarButton13
		'
		Me.ToolBarButton13.ImageIndex = 9
		Me.ToolBarButton13.ToolTipText = "コピー"
		'
		'ToolBarButton14
		'
		Me.ToolBarButton14.ImageIndex = 10
		Me.ToolBarButton14.ToolTipText = "貼り付け"
		'
		'ToolBarButton15
		'
		Me.ToolBarButton15.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
		'
		'ToolBarButton16
		'
		Me.ToolBarButton16.ImageIndex = 16
		Me.ToolBarButton16.ToolTipText = "MemoryView"
		'
		'ToolBarButton19
		'
		Me.ToolBarButton19.ImageIndex = 18
		Me.ToolBarButton19.ToolTipText = "履歴"
		'
		'ToolBarButton17
		'
		Me.ToolBarButton17.ImageIndex = 17
		Me.ToolBarButton17.ToolTipText = "変数状態詳細表示"
		'
		'ToolBarButton18
		'
		Me.ToolBarButton18.ImageIndex = 20
		Me.ToolBarButton18.ToolTipText = "標準出力"
		'
		'ToolBarButton21
		'
		Me.ToolBarButton21.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
		'
		'ToolBarButton20
		'
		Me.ToolBarButton20.ImageIndex = 19
		Me.ToolBarButton20.ToolTipText = "サブウインドウ非表示"
		'
		'Form1
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
		Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
		Me.ClientSize = New System.Drawing.Size(768, 616)
		Me.Controls.Add(Me.ToolBar1)
		Me.Controls.Add(Me.Frame4)
		Me.Controls.Add(Me.Picture25)
		Me.Controls.Add(Me._Picture3_3)
		Me.Controls.Add(Me.Picture13)
		Me.Controls.Add(Me.Frame3)
		Me.Controls.Add(Me.Frame2)
		Me.Controls.Add(Me.Frame1)
		Me.Controls.Add(Me._Picture9_5)
		Me.Controls.Add(Me._Picture9_4)
		Me.Controls.Add(Me._Picture9_3)
		Me.Controls.Add(Me._Picture9_2)
		Me.Controls.Add(Me._Picture9_1)
		Me.Controls.Add(Me._Picture9_0)
		Me.Controls.Add(Me._Picture8_5)
		Me.Controls.Add(Me._Picture8_4)
		Me.Controls.Add(Me._Picture8_3)
		Me.Controls.Add(Me._Picture8_2)
		Me.Controls.Add(Me._Picture8_1)
		Me.Controls.Add(Me._Picture8_0)
		Me.Controls.Add(Me._Picture7_5)
		Me.Controls.Add(Me._Picture7_4)
		Me.Controls.Add(Me._Picture7_3)
		Me.Controls.Add(Me._Picture7_2)
		Me.Controls.Add(Me._Picture7_1)
		Me.Controls.Add(Me._Picture7_0)
		Me.Controls.Add(Me._Picture6_5)
		Me.Controls.Add(Me._Picture6_4)
		Me.Controls.Add(Me._Picture6_3)
		Me.Controls.Add(Me._Picture6_2)
		Me.Controls.Add(Me._Picture6_1)
		Me.Controls.Add(Me._Picture6_0)
		Me.Controls.Add(Me._Picture5_5)
		Me.Controls.Add(Me._Picture5_4)
		Me.Controls.Add(Me._Picture5_3)
		Me.Controls.Add(Me._Picture5_2)
		Me.Controls.Add(Me._Picture5_1)
		Me.Controls.Add(Me._Picture5_0)
		Me.Controls.Add(Me._Picture4_5)
		Me.Controls.Add(Me._Picture4_4)
		Me.Controls.Add(Me._Picture4_3)
		Me.Controls.Add(Me._Picture4_2)
		Me.Controls.Add(Me._Picture4_1)
		Me.Controls.Add(Me._Picture4_0)
		Me.Controls.Add(Me._Picture3_5)
		Me.Controls.Add(Me._Picture3_4)
		Me.Controls.Add(Me._Picture3_2)
		Me.Controls.Add(Me._Picture3_1)
		Me.Controls.Add(Me._Picture3_0)
		Me.Controls.Add(Me._Picture2_5)
		Me.Controls.Add(Me._Picture2_4)
		Me.Controls.Add(Me._Picture2_3)
		Me.Controls.Add(Me._Picture2_2)
		Me.Controls.Add(Me._Picture2_1)
		Me.Controls.Add(Me._Picture2_0)
		Me.Controls.Add(Me._Picture1_5)
		Me.Controls.Add(Me._Picture1_4)
		Me.Controls.Add(Me._Picture1_3)
		Me.Controls.Add(Me._Picture1_2)
		Me.Controls.Add(Me._Picture1_1)
		Me.Controls.Add(Me._Picture1_0)
		Me.Controls.Add(Me.List1)
		Me.Controls.Add(Me.Text1)
		Me.Controls.Add(Me.Picture10)
		Me.Controls.Add(Me.Picture12)
		Me.Controls.Add(Me.Picture11)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(10, 29)
		Me.MaximizeBox = False
		Me.Menu = Me.MainMenu1
		Me.Name = "Form1"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = APPNAME
		Me.Frame4.ResumeLayout(False)
		Me.Picture25.ResumeLayout(False)
		Me.Picture13.ResumeLayout(False)
		Me.Picture14.ResumeLayout(False)
		Me.Frame3.ResumeLayout(False)
		Me.Frame2.ResumeLayout(False)
		Me.Frame1.ResumeLayout(False)
		Me._Picture9_2.ResumeLayout(False)
		Me._Picture9_1.ResumeLayout(False)
		Me._Picture9_0.ResumeLayout(False)
		Me._Picture8_2.ResumeLayout(False)
		Me._Picture8_1.ResumeLayout(False)
		Me._Picture8_0.ResumeLayout(False)
		Me._Picture7_2.ResumeLayout(False)
		Me._Picture7_1.ResumeLayout(False)
		Me._Picture7_0.ResumeLayout(False)
		Me._Picture6_2.ResumeLayout(False)
		Me._Picture6_1.ResumeLayout(False)
		Me._Picture6_0.ResumeLayout(False)
		Me._Picture5_2.ResumeLayout(False)
		Me._Picture5_1.ResumeLayout(False)
		Me._Picture5_0.ResumeLayout(False)
		Me._Picture4_2.ResumeLayout(False)
		Me._Picture4_1.ResumeLayout(False)
		Me._Picture4_0.ResumeLayout(False)
		Me._Picture3_2.ResumeLayout(False)
		Me._Picture3_1.ResumeLayout(False)
		Me._Picture3_0.ResumeLayout(False)
		Me._Picture2_2.ResumeLayout(False)
		Me._Picture2_1.ResumeLayout(False)
		Me._Picture2_0.ResumeLayout(False)
		Me._Picture1_2.ResumeLayout(False)
		Me._Picture1_1.ResumeLayout(False)
		Me._Picture1_0.ResumeLayout(False)
		Me.Picture12.ResumeLayout(False)
		Me.Frame6.ResumeLayout(False)
		Me.Frame5.ResumeLayout(False)
		Me.Picture11.ResumeLayout(False)
		Me.Picture24.ResumeLayout(False)
		Me.Picture23.ResumeLayout(False)
		CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Picture15, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Picture16, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Picture17, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Picture18, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Picture19, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Picture2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Picture20, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Picture21, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Picture22, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Picture3, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Picture4, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Picture5, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Picture6, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Picture7, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Picture8, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Picture9, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
#End Region 
End Class
