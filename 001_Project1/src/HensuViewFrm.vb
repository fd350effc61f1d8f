' Lists the program's global variables in a combo box and shows the chosen one's value or values
' in a flex grid placed beside Form1. List_Refresh walks six name tables in D_NAME, folds each
' scalar, or each run of array elements, into one Hensu buffer entry with one combo item, then
' shows the first item. Hensu_Show finds a buffer entry by the combo text and lays out the grid by
' how many subscripts its stored name has. Closing only hides the form, so the buffer and grid
' persist between showings.
Option Explicit On

Public Class HensuViewFrm

    Public Sub New()
        MyBase.New()

        'この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Upper bound of the buffer arrays, so Hensu and each Value array hold 513 slots, indices 0 to
    ''' 512.
    ''' </summary>
    Private Const HENSU_MAXCNT As Integer = 512
    Private Structure HensuBuf
        Dim Name As String
        Dim Value() As String
        ''' <summary>
        ''' Number of Value slots filled: 1 for a scalar, the element count for an array.
        ''' </summary>
        Dim Count As Integer
    End Structure
    Private Hensu(HENSU_MAXCNT) As HensuBuf
    ''' <summary>
    ''' Number of Hensu entries filled by List_Refresh; Hensu_Show searches only indices below it.
    ''' </summary>
    Private HensuCnt As Integer
    'データ構造セット（変数を検索してコンボボックスにセット。初期表示）
    Private Sub HensuViewFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Positions the form beside Form1 before filling the list.
        Call ReLocate()
        Call List_Refresh()
    End Sub
    'データ更新
    'Ｆｒｏｍ１と一緒に更新するために公開
    Public Sub ReLocate()
        With Form1.DefInstance
            Me.Left = .Left + .Width
            Me.Top = 300 + .Top
            Me.Height = 200
        End With
    End Sub

    '変数リストのリフレッシュ
    Public Sub List_Refresh()
        Dim i, j As Integer
        Dim strNam As String
        Dim blFlg As Boolean = False
        'バッファの初期化
        For i = 0 To HENSU_MAXCNT
            ' Every entry gets a fresh Value array on each refresh, so values from the previous
            ' listing never remain.
            ReDim Hensu(i).Value(HENSU_MAXCNT)
            Hensu(i).Name = ""
            Hensu(i).Count = 0
        Next i
        'Ｃｏｍｂｏボックスのクリア
        With ComboBox1
            .Items.Clear()
        End With
        HensuCnt = 0

        ' i selects one of six tables, and the same i picks which value array the Select Case
        ' reads, at the same index j as the name.
        For i = 0 To 5
            For j = 0 To HENSU_MAXCNT
                strNam = D_NAME(0, i, j)  '大域固定のみ
                ' An empty name ends the current table.
                If strNam = "" Then Exit For
                ' A name without "[0]" is shown as a scalar; a name containing "[0]" starts a run
                ' of array elements.
                If InStr(strNam, "[0]") = 0 Then
                    'そのまま表示
                    With ComboBox1
                        .Items.Add(strNam)
                    End With
                    Hensu(HensuCnt).Name = strNam
                    Select Case i
                        Case 0 : Hensu(HensuCnt).Value(0) = CStr(I_VALUE(0, j))
                        Case 1 : Hensu(HensuCnt).Value(0) = CStr(F_VALUE(0, j))
                        Case 2 : Hensu(HensuCnt).Value(0) = CStr(D_VALUE(0, j))
                        ' Type 3 values are character codes turned into one-character strings;
                        ' type 5 values get a suffix marking them as addresses.
                        Case 3 : Hensu(HensuCnt).Value(0) = Chr(CVALUE(0, j))
                        Case 4 : Hensu(HensuCnt).Value(0) = T_VALUE(0, j)
                        Case 5 : Hensu(HensuCnt).Value(0) = CStr(P_VALUE(0, j)) & "(番地)"
                    End Select
                    Hensu(HensuCnt).Count = 1
                    HensuCnt += 1
                Else
                    With ComboBox1
                        Dim k As Integer
                        k = j
                        Do
                            ' The run continues while the name at k contains the text before the
                            ' first "[" of the starting name, so an empty name or another variable
                            ' ends it. For a[0], a[1], a[2] at j=4..6, k stops at 7 with Count 3.
                            If InStr(D_NAME(0, i, k), Microsoft.VisualBasic.Left(strNam, Len(Mid(strNam, 1, InStr(strNam, "[") - 1)))) = 0 Then Exit Do
                            Select Case i
                                Case 0 : Hensu(HensuCnt).Value(k - j) = CStr(I_VALUE(0, k))
                                Case 1 : Hensu(HensuCnt).Value(k - j) = CStr(F_VALUE(0, k))
                                Case 2 : Hensu(HensuCnt).Value(k - j) = CStr(D_VALUE(0, k))
                                Case 3 : Hensu(HensuCnt).Value(k - j) = Chr(CVALUE(0, k))
                                Case 4 : Hensu(HensuCnt).Value(k - j) = T_VALUE(0, k)
                                Case 5 : Hensu(HensuCnt).Value(k - j) = CStr(P_VALUE(0, k)) & "(番地)"
                            End Select
                            Hensu(HensuCnt).Count += 1
                            k += 1
                            ' Keeps k within the table's upper bound of 512.
                            If k > HENSU_MAXCNT Then Exit Do
                        Loop
                        ' The combo item and buffer name come from Soezi_Inc applied to the last
                        ' element's name, and Hensu_Show later parses this stored name.
                        strNam = Soezi_Inc(D_NAME(0, i, k - 1))
                        .Items.Add(strNam)
                        Hensu(HensuCnt).Name = strNam
                        HensuCnt += 1
                        ' Sets j to k-1 so Next j resumes at k, the first name after the run; in
                        ' the example j becomes 6 and the loop continues at 7.
                        j += (k - j - 1) '### 次に移る
                    End With
                End If
            Next j
        Next i
        ' With nothing listed, the grid keeps its previous contents.
        If ComboBox1.Items.Count = 0 Then Exit Sub
        'コンボボックス初期表示
        ComboBox1.Text = CStr(ComboBox1.Items.Item(0))
        Call Hensu_Show(ComboBox1.Text)
    End Sub

    ''' <summary>
    ''' Returns the first combo item whose text contains strText, or Nothing when none does.
    ''' </summary>
    Public Function Combo_SearchText(ByVal strText As String) As Object
        Dim i As Integer
        For i = 0 To ComboBox1.Items.Count - 1
            If InStr(CStr(ComboBox1.Items.Item(i)), strText) Then
                Combo_SearchText = ComboBox1.Items.Item(i)
                Exit For
            End If
        Next i
    End Function

    '描画
    Public Sub Hensu_Show(ByVal strHensuName As String)
        Dim i As Integer
        ' Exact-name linear search; if nothing matches, the loop ends with i equal to HensuCnt,
        ' which points at a cleared entry.
        For i = 0 To HensuCnt - 1
            If Hensu(i).Name = strHensuName Then Exit For
        Next
        Dim c As Integer
        c = i
        Dim strSoezi As String
        Dim dcount As Integer = -1
        Dim pstn As Integer = 0
        strSoezi = Hensu(c).Name
        ' Counts the "[" characters to get the number of subscripts: for b[3][4] two searches
        ' succeed and dcount ends at 2.
        Do
            pstn += 1
            dcount += 1
            pstn = InStr(pstn, strSoezi, "[")
            If pstn = 0 Then Exit Do
        Loop

        With AxMSFlexGrid1
            ' A name with more than two subscripts matches no case, so the grid keeps its previous
            ' layout and only the alignment below is applied.
            Select Case dcount
                Case 0
                    .Cols = 1
                    .Rows = 1
                    .Row = 0 : .Col = 0
                    ' i still equals c at this point.
                    .Text = Hensu(i).Value(0)
                    .CellBackColor = Color.White
                Case 1
                    ' One header column plus one column per element; row 0 holds subscripts 0 to
                    ' Count-1 and row 1 the values.
                    .Cols = Hensu(c).Count + 1
                    .Rows = 2
                    .Row = 0 : .Col = 0
                    .Text = "添え字"
                    .CellBackColor = Color.FromKnownColor(KnownColor.AppWorkspace)
                    For i = 1 To .Cols - 1
                        .Col = i
                        .Text = CStr(i - 1)  '添え字
                        .CellBackColor = Color.FromKnownColor(KnownColor.AppWorkspace)
                    Next
                    .Row = 1 : .Col = 0
                    .Text = "値"
                    .CellBackColor = Color.FromKnownColor(KnownColor.AppWorkspace)
                    For pstn = 1 To .Cols - 1
                        .Col = pstn
                        .Text = Hensu(c).Value(pstn - 1)
                        .CellBackColor = Color.White
                        .ColWidth(pstn) = 600
                    Next
                Case 2
                    ' Row and column counts come from Soezi_Get on the stored name, each plus one
                    ' for the header row or column.
                    .Rows = Soezi_Get(Hensu(c).Name, 1) + 1
                    .Cols = Soezi_Get(Hensu(c).Name, 2) + 1
                    .Row = 0 : .Col = 0
                    .Text = "添字1＼2"
                    .CellBackColor = Color.FromKnownColor(KnownColor.AppWorkspace)
                    For i = 1 To .Cols - 1
                        .Col = i
                        .Text = CStr(i - 1)
                        .CellBackColor = Color.FromKnownColor(KnownColor.AppWorkspace)
                    Next
                    .Col = 0
                    For i = 1 To .Rows - 1
                        .Row = i
                        .Text = CStr(i - 1)
                        .CellBackColor = Color.FromKnownColor(KnownColor.AppWorkspace)
                    Next
                    For i = 1 To .Rows - 1
                        For pstn = 1 To .Cols - 1
                            .Row = i : .Col = pstn
                            ' Values are stored row-major: with 4 data columns, grid row 2 column
                            ' 3 reads Value(1*4+2), that is Value(6).
                            .Text = Hensu(c).Value((i - 1) * (.Cols - 1) + (pstn - 1))
                            .CellBackColor = Color.White
                            .ColWidth(pstn) = 600
                        Next
                    Next
            End Select
            .Row = 0
            For i = 1 To .Cols - 1
                .Col = i
                .ColAlignment(i) = 4
            Next
            If dcount = 0 Then
                .ColAlignment(0) = 4
            Else
                .ColAlignment(0) = 1
            End If
        End With
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        Call Hensu_Show(ComboBox1.Text)
    End Sub

    '非表示に（フォーム）
    Private Sub HensuViewFrm_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Hiding and cancelling keeps this instance alive, so it can be shown again with its
        ' contents.
        Me.Visible = False
        e.Cancel = True
    End Sub

    Private Sub ComboBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBox1.KeyPress
        ' Swallowing every key stops typing in the combo, so its text only comes from list items
        ' that match buffer names.
        e.Handled = True
    End Sub
End Class
