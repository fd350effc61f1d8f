''' <summary>
''' ファイル > 新規作成 / 開く / 上書き保存 / 名前を付けて保存 / 最近使ったファイル / 終了.
''' </summary>
Public Class FileMenuTests

    Private Shared Function TempFile() As String
        Return Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".c")
    End Function

    <Fact>
    Public Sub SaveNewRecentOpenOverSaveAndExit()
        Dim first = TempFile()
        Dim second = TempFile()
        File.WriteAllText(second, "int b;")
        Dim frm = NewMainForm()

        frm.Text1.Text = "int a;"
        ' Dialogs answers the save dialog with the given path. The saved path then shows in the
        ' caption and as the first recent entry.
        Click(frm.Mnu_File_Save, New Dialogs(first))
        Assert.Equal("int a;", File.ReadAllText(first))
        Assert.Equal("Cインタプリタ（可視化） - " & first, frm.Text)
        Assert.True(frm.Mnu_File_Recent_1.Visible)
        Assert.Equal(first, frm.Mnu_File_Recent_1.Text)

        frm.Mnu_File_New.PerformClick()
        Assert.Equal("", frm.Text1.Text)
        Assert.Equal("Cインタプリタ（可視化）", frm.Text)
        Assert.False(frm.Mnu_Edit_Undo.Enabled)

        ' The recent entry reloads the saved file even after New cleared the editor.
        frm.Mnu_File_Recent_1.PerformClick()
        Assert.Equal("int a;", frm.Text1.Text)

        Click(frm.Mnu_File_Open, New Dialogs(second))
        Assert.Equal("int b;", frm.Text1.Text)
        ' The newly opened file goes to the top of the recent list and the earlier one moves down,
        ' while the third entry stays hidden.
        Assert.Equal({second, first}, {frm.Mnu_File_Recent_1.Text, frm.Mnu_File_Recent_2.Text})
        Assert.False(frm.Mnu_File_Recent_3.Visible)

        frm.Text1.Text = "int c;"
        ' OverSave writes to the file opened last without asking for a path.
        frm.Mnu_File_OverSave.PerformClick()
        Assert.Equal("int c;", File.ReadAllText(second))

        frm.Mnu_File_Exit.PerformClick()
        Assert.True(frm.IsDisposed)
        Finish(frm)
    End Sub

    <Fact>
    Public Sub OverSaveWithoutAFileNameSavesAsAndAKnownFileKeepsItsPlace()
        Dim target = TempFile()
        Dim frm = NewMainForm()
        frm.Text1.Text = "int x;"
        Dim answers = Click(frm.Mnu_File_OverSave, New Dialogs(target))
        ' With no file name yet, OverSave falls back to a dialog captioned Save As.
        Assert.Equal({"Save As"}, answers.Captions)
        Assert.Equal("int x;", File.ReadAllText(target))

        Click(frm.Mnu_File_Save, New Dialogs(target))
        ' Saving again to a path already listed keeps a single recent entry rather than adding a
        ' duplicate.
        Assert.Equal(target, frm.Mnu_File_Recent_1.Text)
        Assert.False(frm.Mnu_File_Recent_2.Visible)
        Finish(frm)
    End Sub

    <Fact>
    Public Sub AFileThatCannotBeReadIsReported()
        Dim frm = NewMainForm()
        frm.Text1.Text = "int a;"
        SetField(frm, "FileName", "")
        frm.Mnu_File_Recent_1.Text = TempFile()
        ' The recent entry names a file that does not exist. Loading it brings up a message
        ' captioned ファイルロード, and the editor keeps its text.
        Dim answers = Click(frm.Mnu_File_Recent_1, New Dialogs())
        Assert.Equal({"ファイルロード"}, answers.Captions)
        Assert.Equal("int a;", frm.Text1.Text)
        Finish(frm)
    End Sub
End Class
