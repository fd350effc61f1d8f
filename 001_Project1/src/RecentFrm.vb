' Side window placed at Form1's right edge, level with its top; closing it only hides it and
' clears the matching check on Form1's menu.
Option Explicit On

Public Class RecentFrm

    Public Sub New()
        MyBase.New()

        'この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
    End Sub

    '－－－－－－－－－－－－－描画位置－－－－－－－－－－－－－－－－
    Private Sub RecentFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call ReLocate()
    End Sub
    'データ更新
    'Ｆｒｏｍ１の描画と一緒に更新するために公開
    Public Sub ReLocate()
        With Form1.DefInstance
            Me.Left = .Left + .Width
            Me.Top = .Top
        End With
    End Sub

    '－－－－－－－－－－－－－不可視－－－－－－－－－－－－－－－－
    Private Sub RecentFrm_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        With Form1.DefInstance
            ' Unchecks the menu item so Form1's menu reflects that the window is hidden.
            .Mnu_Tool_Recent.Checked = False
        End With
        Me.Visible = False
        ' Cancelling the close keeps this instance for reuse.
        e.Cancel = True
    End Sub
End Class
