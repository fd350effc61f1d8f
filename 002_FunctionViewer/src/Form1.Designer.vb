<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub
    Public WithEvents TextTxt As System.Windows.Forms.TextBox
    Public WithEvents Text1 As System.Windows.Forms.TextBox
    Public WithEvents List1 As System.Windows.Forms.ListBox
    Friend WithEvents FuncOpt_0 As System.Windows.Forms.RadioButton
    Friend WithEvents FuncOpt_1 As System.Windows.Forms.RadioButton
    Public WithEvents List2 As System.Windows.Forms.ListBox
    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form1))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TextTxt = New System.Windows.Forms.TextBox
        Me.Text1 = New System.Windows.Forms.TextBox
        Me.List1 = New System.Windows.Forms.ListBox
        Me.FuncOpt_0 = New System.Windows.Forms.RadioButton
        Me.FuncOpt_1 = New System.Windows.Forms.RadioButton
        Me.List2 = New System.Windows.Forms.ListBox
        Me.SuspendLayout()
        '
        'TextTxt
        '
        Me.TextTxt.AcceptsReturn = True
        Me.TextTxt.AutoSize = False
        Me.TextTxt.BackColor = System.Drawing.SystemColors.Window
        Me.TextTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextTxt.Location = New System.Drawing.Point(136, 8)
        Me.TextTxt.MaxLength = 0
        Me.TextTxt.Multiline = True
        Me.TextTxt.Name = "TextTxt"
        Me.TextTxt.ReadOnly = True
        Me.TextTxt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextTxt.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextTxt.Size = New System.Drawing.Size(409, 401)
        Me.TextTxt.TabIndex = 2
        Me.TextTxt.Text = ""
        '
        'Text1
        '
        Me.Text1.AcceptsReturn = True
        Me.Text1.AutoSize = False
        Me.Text1.BackColor = System.Drawing.SystemColors.Window
        Me.Text1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text1.Location = New System.Drawing.Point(8, 8)
        Me.Text1.MaxLength = 0
        Me.Text1.Name = "Text1"
        Me.Text1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text1.Size = New System.Drawing.Size(121, 25)
        Me.Text1.TabIndex = 0
        Me.Text1.Text = ""
        '
        'List1
        '
        Me.List1.BackColor = System.Drawing.SystemColors.Window
        Me.List1.Cursor = System.Windows.Forms.Cursors.Default
        Me.List1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.List1.ItemHeight = 12
        Me.List1.Location = New System.Drawing.Point(8, 40)
        Me.List1.Name = "List1"
        Me.List1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.List1.Size = New System.Drawing.Size(121, 340)
        Me.List1.Sorted = True
        Me.List1.TabIndex = 1
        '
        'FuncOpt_0
        '
        Me.FuncOpt_0.Checked = True
        Me.FuncOpt_0.Location = New System.Drawing.Point(8, 392)
        Me.FuncOpt_0.Name = "FuncOpt_0"
        Me.FuncOpt_0.Size = New System.Drawing.Size(56, 16)
        Me.FuncOpt_0.TabIndex = 3
        Me.FuncOpt_0.TabStop = True
        Me.FuncOpt_0.Text = "関数"
        '
        'FuncOpt_1
        '
        Me.FuncOpt_1.Location = New System.Drawing.Point(64, 392)
        Me.FuncOpt_1.Name = "FuncOpt_1"
        Me.FuncOpt_1.Size = New System.Drawing.Size(56, 16)
        Me.FuncOpt_1.TabIndex = 4
        Me.FuncOpt_1.Text = "概念"
        '
        'List2
        '
        Me.List2.BackColor = System.Drawing.SystemColors.Window
        Me.List2.Cursor = System.Windows.Forms.Cursors.Default
        Me.List2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.List2.ItemHeight = 12
        Me.List2.Location = New System.Drawing.Point(8, 40)
        Me.List2.Name = "List2"
        Me.List2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.List2.Size = New System.Drawing.Size(121, 340)
        Me.List2.Sorted = True
        Me.List2.TabIndex = 5
        Me.List2.Visible = False
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(544, 414)
        Me.Controls.Add(Me.FuncOpt_1)
        Me.Controls.Add(Me.FuncOpt_0)
        Me.Controls.Add(Me.TextTxt)
        Me.Controls.Add(Me.Text1)
        Me.Controls.Add(Me.List1)
        Me.Controls.Add(Me.List2)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form1"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text = "Function Viewer"
        Me.ResumeLayout(False)

    End Sub
End Class
