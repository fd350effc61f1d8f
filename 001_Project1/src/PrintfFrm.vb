Option Explicit On

Public Class PrintfFrm

    Public Sub New()
        MyBase.New()

        'この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
    End Sub

    '－－－－－－－－－－－－－描画位置－－－－－－－－－－－－－－－－
    Private Sub PrintfFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call ReLocate()
    End Sub
    'Ｆｒｏｍ１と一緒に更新するために公開
    Public Sub ReLocate()
        ' Sits against the main window's right edge below the variable grid, which takes 300 to
        ' 500 below the main window's top.
        With Form1.DefInstance
            Me.Left = .Left + .Width
            Me.Top = 500 + .Top
        End With
    End Sub

    '－－－－－－－－－－－－－不可視－－－－－－－－－－－－－－－－
    Private Sub PrintfFrm_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Me.Visible = False
        e.Cancel = True
    End Sub
End Class
