''' <summary>
''' 編集 > 元に戻す / やり直し / 切り取り / コピー / 貼り付け / すべて選択.
''' </summary>
Public Class EditMenuTests

    <Fact>
    Public Sub UndoBringsBackEarlierTextAndRedoGoesForwardAgain()
        Dim frm = NewMainForm()
        frm.Text1.Text = "int a;"
        ' Each assignment to the editor's text counts as one undo step, so two assignments give
        ' two steps back to the empty start.
        frm.Text1.Text = "int a;" & vbCrLf & "a=1;"
        Assert.True(frm.Mnu_Edit_Undo.Enabled)
        Assert.False(frm.Mnu_Edit_Redo.Enabled)

        frm.Mnu_Edit_Undo.PerformClick()
        Assert.Equal("int a;", frm.Text1.Text)
        Assert.True(frm.Mnu_Edit_Redo.Enabled)

        frm.Mnu_Edit_Undo.PerformClick()
        Assert.Equal("", frm.Text1.Text)
        Assert.False(frm.Mnu_Edit_Undo.Enabled)

        frm.Mnu_Edit_Redo.PerformClick()
        ' The two redos replay both undone steps, and Redo is disabled once the newest text is
        ' back.
        frm.Mnu_Edit_Redo.PerformClick()
        Assert.Equal("int a;" & vbCrLf & "a=1;", frm.Text1.Text)
        Assert.False(frm.Mnu_Edit_Redo.Enabled)

        ' A new edit after an undo ends the redo.
        frm.Mnu_Edit_Undo.PerformClick()
        frm.Text1.Text = "int b;"
        ' This redo click changes nothing, so the text stays the new edit.
        frm.Mnu_Edit_Redo.PerformClick()
        Assert.Equal("int b;", frm.Text1.Text)
        Finish(frm)
    End Sub

    <Fact>
    Public Sub CutCopyPasteAndSelectAllWorkOnTheEditor()
        Dim frm = NewMainForm()
        frm.Text1.Text = "int a;"
        frm.Mnu_Edit_AllSelect.PerformClick()
        Assert.Equal("int a;", frm.Text1.SelectedText)

        frm.Mnu_Edit_Copy.PerformClick()
        ' Copy then Cut each put the whole selected text on the clipboard. Two pastes into the
        ' emptied editor then give the text twice.
        frm.Mnu_Edit_Cut.PerformClick()
        Assert.Equal("", frm.Text1.Text)

        frm.Mnu_Edit_Paste.PerformClick()
        frm.Mnu_Edit_Paste.PerformClick()
        Assert.Equal("int a;int a;", frm.Text1.Text)
        Finish(frm)
    End Sub
End Class
