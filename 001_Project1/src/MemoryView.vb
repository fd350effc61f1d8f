Option Explicit On

Public Class MemoryView

    Public Sub New()
        MyBase.New()

        'この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
    End Sub

    '－－－－－－－－－－－－－描画位置－－－－－－－－－－－－－－－－
    Private Sub MemoryView_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Takes the history window's place beside the main window; Form1 shows it when the
        ' history is hidden.
        With Form1.DefInstance
            Me.Left = .Left + .Width
            Me.Top = .Top
        End With
    End Sub

    '領域の登録（番地の小さい順に呼ばれるので、末尾に追加すれば番地順になる）
    Public Sub DefineValue(ByVal intAddress As Integer, ByVal strType As String, ByVal strName As String, ByVal intSize As Integer)
        ' Columns are address, type, name, size and an empty value. The address text becomes the
        ' item's Text, which SetValue matches against.
        ListView1.Items.Add(New ListViewItem(New String() {CStr(intAddress), strType, strName, CStr(intSize), ""}))
    End Sub

    '値の更新
    Public Sub SetValue(ByVal intAddress As Integer, ByVal strValue As String)
        Dim Item As ListViewItem
        For Each Item In ListView1.Items
            ' Matching is on the address text. An address that was never registered changes
            ' nothing, and with duplicate addresses only the first row gets the value.
            If Item.Text = CStr(intAddress) Then
                Item.SubItems(4).Text = strValue
                Exit For
            End If
        Next
    End Sub

    'クリア
    Public Sub DataClear()
        ' After clearing, SetValue finds no rows until DefineValue registers the addresses again.
        ListView1.Items.Clear()
    End Sub

    '非表示に（フォーム）
    Private Sub MemoryView_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Hiding the window and cancelling the close keeps the form and its rows alive, so the
        ' window can be shown again and still be filled.
        Me.Visible = False
        e.Cancel = True
    End Sub
End Class
