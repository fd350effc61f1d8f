' Interprets single statements of a small C-like program and animates their effect on this form.
' Substitution rewrites the statement into a plain "target=source;" form and resolves array
' subscripts with Caluculate1. It then checks the target with search and the types with
' search_val, animates the matching HensuFrm window and MemoryViewFrm, and finally stores the
' value in the typed array picked by the Address pair it saved after search. INCLUDE_DIV records
' an include directive in IncludeTable. JUDGE evaluates a relational condition to 1 or 0. Labels
' 1, 3, 4 and 5 are shared display state that the statement handlers overwrite.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class Form1
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs one assignment-like statement. intCounter picks only the log message and the final
    ''' chart call: 0 is a normal statement, 1 is a for-loop initialisation and 2 is a for-loop
    ''' step. Exit Sub on any failed check leaves the variable windows and typed arrays unchanged.
    ''' </summary>
    Private Sub Substitution(ByVal a As String, Optional ByVal intCounter As Integer = 0)
        Dim Hensu As String '変数名
        Dim cmpHensu As String '比較用変数
        Dim strSoezi As String '添え字の値
        Dim buf As String 'バッファ
        Dim buf2 As String 'バッファ
        Dim pp As String
        Dim cmpName As String
        Dim intTen As Integer '文字数
        Dim i As Integer
        Dim v As Integer 'タブ番号
        Dim ary(30) As String
        Dim ary2(100) As String
        Dim bolPP As Boolean = False
        Dim bolMM As Boolean = False
        Dim aryOut(2) As Integer

        '-------------------
        '++又は--の処理
        '-------------------
        If InStr(a, "++") Then
            ' The semicolon is removed first so the operand taken on either side of "++" carries
            ' no trailing ";". For example, "++i;" becomes "++i", then buf is "i" and a becomes
            ' "i=i+1;".
            a = Replace(a, ";", "")
            If VB.Left(a, 2) = "++" Then
                buf = Mid(a, InStr(a, "++") + 2)
            Else
                ' Postfix form: for "i++;" the text left of "++" is "i", so the statement is
                ' rewritten to "i=i+1;" like the prefix form.
                buf = VB.Left(a, InStr(a, "++") - 1)
            End If
            a = buf & "=" & buf & "+1;"
            bolPP = True
        ElseIf InStr(a, "--") Then
            ' Same rewrite as the "++" branch, producing for example "n=n-1;" from "n--;" or
            ' "--n;".
            a = Replace(a, ";", "")
            If VB.Left(a, 2) = "--" Then
                buf = Mid(a, InStr(a, "--") + 2)
            Else
                buf = VB.Left(a, InStr(a, "--") - 1)
            End If
            a = buf & "=" & buf & "-1;"
            bolMM = True
        End If
        '----------------------------
        '代入文の場合のメッセージ出力
        '----------------------------
        Select Case intCounter
            ' bolPP and bolMM tell apart statements that arrived as ++ or --, because by now both
            ' have been rewritten to ordinary assignments.
            Case 0 '通常処理
                If bolPP Then
                    Call Recent_TextOut("インクリメント", 1)
                ElseIf bolMM Then
                    Call Recent_TextOut("デクリメント", 1)
                Else
                    Call Recent_TextOut("代入文", 1)
                End If
            Case 1 'for文での初期化
                Call Recent_TextOut("カウンタ初期化", 3)
            Case 2  'for文での増減化
                Call Recent_TextOut("カウンタ増減", 3)
        End Select
        '---------------------
        'セミコロン構文チェック
        '---------------------
        If VB.Right(a, 1) <> ";" Then
            Call ErrorMessage("セミコロン「;」を末尾につけてください")
            ' After reporting the error the semicolon is appended so the rest of the parsing,
            ' which expects a trailing ";", can still run.
            a = a & ";"
        End If

        ' Any "&" in the statement is treated as taking an address. For "p=&x;", Hensu is "x" and
        ' the statement becomes "p=" followed by x's address and ";".
        If InStr(a, "&") Then 'アドレスセット式の処理　
            a = Replace(a, ";", "")
            Hensu = Mid(a, InStr(a, "&") + 1)
            buf = CStr(GetHensuAddress(Hensu))
            a = VB.Left(a, InStr(a, "&") - 1) & buf & ";"
            Call Recent_TextOut("変数 " & Hensu & " のアドレスは " & buf & " です", 0)
        End If

        If VB.Left(a, 1) = "*" Then 'ポインタ
            ' Exactly one character after "*" is taken as the pointer name. For "*p=5;", the value
            ' of p is evaluated as an address, Address2HensuName maps it to a variable name, and
            ' the statement becomes that name followed by "=5;".
            Hensu = Mid(a, InStr(a, "*") + 1, 1)
            buf = Address2HensuName(CInt(Caluculate1(Hensu)))
            a = buf & Mid(a, InStr(a, "="))
            Call Recent_TextOut("ポインタ変数" & Hensu & "が指し示す変数は " & buf & "です", 0)
        End If

        Frame2.Visible = True
        Frame3.Visible = True
        Frame5.Visible = True
        Frame6.Visible = True
        Label3.Text = "代入表示 (変数)"
        Label5.Text = "代入表示 (数値)"

        intTen = Len(a) 'テキストボックスの文字数を取得

        ' Moves characters from a into cmpHensu one at a time until a starts with "=". intTen
        ' stays equal to Len(a), so a must contain "=".
        Do While VB.Left(a, 1) <> "="
            '代入式の代入先取得 : 左辺を「=」記号まで取ってくる
            cmpHensu = cmpHensu & VB.Left(a, 1)
            intTen = intTen - 1
            a = VB.Right(a, intTen)
        Loop

        Label1.Text = cmpHensu & " ← " 'レーベルに適用
        Dim c, k As Integer '添え字を入れる変数

        '添え字がある場合の処理　可変データを全て定数に置き換える　最後に添え字を入れた変数名が変数名として残る
        Dim cnt As Integer = 0
        Do
            ' Each "[...]" is replaced by its evaluated subscript, so "a[i+1]" with i equal to 2
            ' becomes "a[3]". The closing "]" is searched from cnt+2, so a subscript is at least
            ' one character long.
            cnt = InStr(cnt + 1, cmpHensu, "[")

            If cnt <> 0 Then
                k = cnt + 1 '位置設定
                k = InStr(k + 1, cmpHensu, "]")
                strSoezi = Caluculate1(Mid(cmpHensu, cnt + 1, k - cnt - 1))
                cmpHensu = VB.Left(cmpHensu, cnt) & strSoezi & "]" & Mid(cmpHensu, k + 1)
            End If
        Loop Until cnt = 0

        ' pp keeps the resolved target with its subscripts, because cmpHensu is later cut down to
        ' the bare array name.
        pp = cmpHensu
        If search(cmpHensu) = 0 Then '変数が見つからないとき
            Call ErrorMessage("代入先 " & cmpHensu & " が見つかりません")
            Exit Sub
        End If
        ' The address pair read right after a successful search is kept here for the typed store
        ' at the end of the method.
        aryOut(0) = Address(0)
        aryOut(1) = Address(1)
        ''文字列の取得
        a = VB.Right(a, intTen - 1) '左辺を取り除く

        ' intTen still counts the text from "=" on, so after dropping "=" a has intTen-1
        ' characters and Left(a, intTen-2) omits the ";". For "x=5;": a is "=5;" and intTen is 3,
        ' a becomes "5;", and Label1 shows "x ← 5".
        If VB.Left(a, 1) <> "'" Then
            Label1.Text = Label1.Text & VB.Left(a, intTen - 2)
        End If

        If VB.Left(a, 1) = "'" Then '文字のとき
            ' A character literal is accepted only when the target type code is 3 or 4.
            Select Case search_val(cmpHensu)
                Case 3, 4
                Case Else
                    Call ErrorMessage("代入先と代入元の型が異なります") : Exit Sub
            End Select

            buf = CStr(Chr(Asc(Mid(a, 2, 1))))
            ' The literal must be exactly one character followed by the closing quote and ";". For
            ' example, "'A';" passes, while "'AB';" is rejected.
            If Mid(a, 3, 2) <> "';" Then
                Call ErrorMessage("代入文では1文字しか代入できません")
                Exit Sub
            Else
                Label1.Text = Label1.Text & buf
            End If
        Else '変数又は数値の処理
            intTen = Len(a)
            ' An empty result from Caluculate1 is taken to mean the source could not be resolved.
            buf = Caluculate1(a)
            If buf = "" Then
                Call ErrorMessage("代入元 " & a & " が見つかりません")
                Exit Sub
            End If
            buf2 = Replace(a, ";", "")

            Dim Option1 As Integer
            '-----------
            '型のチェック
            '-----------
            If search_val(buf2) <> -1 Then
                Option1 = search_val(cmpHensu)
                If Option1 = search_val(buf2) OrElse Option1 = 4 Then
                    'OK
                Else
                    Call ErrorMessage("代入先 " & cmpHensu & " と代入元 " & buf2 & " の型が異なります")
                    Exit Sub
                End If
            End If
            '-----------
            If State = 1 Then '----------アンドゥリドゥの時は動かない
                ' When State is 1, the method returns before any label, window, memory view or
                ' typed array is updated, so the value is not stored.
                Exit Sub
            End If
            intTen = Len(a)

            Label4.Text = cmpHensu & " ← " & buf 'レーベルに適用

            ' When the source text already equals its value, as with a literal like "x ← 5", the
            ' variable-side frames are hidden. Label3 is then given the same text as Label5, which
            ' also suppresses the second log line further down.
            If Label1.Text = Label4.Text Then
                Frame2.Visible = False
                Frame6.Visible = False
                Label3.Text = "代入表示 (数値)"
            End If
            Call sleeps(1000)
            Label7.Text = "変数" & cmpHensu & "に、数値 " & buf & " を代入" 'レーベルに適用

            Call Recent_TextOut(Label7.Text, 0)

        End If

        With HensuViewFrm
            If InStr(pp, "[") Then
                .ComboBox1.Text = CStr(.Combo_SearchText(VB.Left(pp, InStr(pp, "["))))
            Else
                .ComboBox1.Text = pp
            End If
        End With
        ' c = 1 marks an array target. The loop strips everything from the first "[" on, so "a[3]"
        ' leaves cmpName "a".
        If InStr(1, cmpHensu, "[") Then
            '添え字を取り除き、配列名を取り出す
            c = 1
            k = Len(cmpHensu)
            Do While VB.Left(cmpHensu, 1) <> "["
                cmpName = cmpName & VB.Left(cmpHensu, 1)
                k = k - 1
                cmpHensu = VB.Right(cmpHensu, k)
            Loop
            cmpHensu = cmpName
        End If
        ' Only the first window whose HensuName matches is animated. It is moved beside the form
        ' for the animation and returned to its column afterwards.
        For i = 0 To UBound(HensuFrm)
            ''代入時の変数名の色替え
            If HensuFrm(i).HensuName = cmpHensu Then
                With Me
                    HensuFrm(i).SetBounds(CInt(.Left + VB6.TwipsToPixelsX(9350)), CInt(.Top + VB6.TwipsToPixelsY(7650)), 0, 0, Windows.Forms.BoundsSpecified.X Or Windows.Forms.BoundsSpecified.Y)
                End With
                Label10.Text = buf
                Label10.Visible = True
                Picture13.BackgroundImage = Imagelist32(20)

                If c = 1 Then
                    '配列の時の色
                    With HensuFrm(i).TabControl1
                        For v = 0 To .TabCount - 1
                            ' Tabs are matched against the subscript part of pp, for example "[3]"
                            ' or "[1][2]". k is reused to hold the matching tab index.
                            If .TabPages.Item(v).Text = Mid(pp, InStr(pp, "[")) Then
                                'ビュー選択
                                .SelectedIndex = v
                                k = v '添え字保存用
                                'kはタブの番号が入っている
                                Exit For
                            Else
                                ' Reaching the last tab without a match means the element does not
                                ' exist. The window is put back and nothing is stored.
                                If v = .TabCount - 1 Then
                                    Call ErrorMessage("代入先の配列は存在しません")
                                    ' Nothing is written; the window goes back to its column.
                                    Label10.Visible = False
                                    Picture13.BackgroundImage = Nothing
                                    HensuFrm(i).SetBounds(CInt(Me.Left + VB6.TwipsToPixelsX(6150 + 1400 * i)), CInt(Me.Top + VB6.TwipsToPixelsY(700)), 0, 0, Windows.Forms.BoundsSpecified.X Or Windows.Forms.BoundsSpecified.Y)
                                    Exit Sub
                                End If
                            End If
                        Next
                    End With
                    Call sleeps(2000)
                    Label10.Visible = False

                    For p = 20 To 29
                        Picture13.BackgroundImage = Imagelist32(p)
                        Call sleeps(100)
                    Next p

                    ' A different animation sequence is used depending on whether the element cell
                    ' already shows an image. The address passed to MemoryViewFrm is parsed from
                    ' Label4 with "番地" removed.
                    If Not HensuFrm(i).Picture1(k).BackgroundImage Is Nothing Then
                        HensuFrm(i).Label1(k).Text = ""
                        For p = 41 To 45
                            HensuFrm(i).Picture1(k).Image = Imagelist4(p - 1)
                            Call sleeps(100)
                        Next p
                    Else
                        For p = 31 To 34
                            HensuFrm(i).Picture1(k).Image = Imagelist4(p - 1)
                            Call sleeps(100)
                        Next p
                        Picture13.BackgroundImage = Nothing
                        'ごみ取り

                    End If

                    HensuFrm(i).Label1(k).Text = buf
                    HensuFrm(i).Picture1(k).Image = Imagelist4(1)
                    MemoryViewFrm.SetValue(CInt(Replace(HensuFrm(i).Label4(k).Text, "番地", "")), buf)
                Else
                    Call sleeps(2000)
                    Label10.Visible = False

                    For p = 20 To 29
                        Picture13.BackgroundImage = Imagelist32(p)
                        Call sleeps(100)
                    Next p

                    ' Same choice as for array elements, keyed on whether Picture2 already shows
                    ' an image.
                    If Not HensuFrm(i).Picture2.BackgroundImage Is Nothing Then
                        HensuFrm(i).Label2.Visible = False
                        For p = 21 To 26
                            HensuFrm(i).Picture2.BackgroundImage = Imagelist4(p - 1)
                            Call sleeps(100)
                        Next p
                    Else
                        For p = 11 To 17
                            Call sleeps(100)
                            System.Windows.Forms.Application.DoEvents()
                            HensuFrm(i).Picture2.BackgroundImage = Imagelist4(p - 1)
                        Next p
                    End If
                    Picture13.BackgroundImage = Nothing  'ごみ取り
                    With HensuFrm(i)  'ポインタの時は番地を表示する
                        ' Type code 5 values are displayed and written to the memory view with an
                        ' "(番地)" suffix and a pointer image.
                        If search_val(cmpHensu) = 5 Then
                            .Picture2.BackgroundImage = Imagelist4(45)
                            .Label2.Location = New System.Drawing.Point(-10, 20)
                            .Label2.Text = buf & "(番地)"
                            .Label2.Font = New Font(Label2.Font.FontFamily, 12, FontStyle.Bold)
                            MemoryViewFrm.SetValue(CInt(Replace(.Label3.Text, "番地", "")), buf & "(番地)")
                        Else
                            .Label2.Text = buf
                            MemoryViewFrm.SetValue(CInt(Replace(.Label3.Text, "番地", "")), buf)
                        End If
                        .Label2.Visible = True
                    End With

                End If
                Call sleeps(2000)
                With Me
                    ' Restores the column position 6150 + 1400·i twips, the same formula used when
                    ' an array element is missing.
                    HensuFrm(i).SetBounds(CInt(.Left + VB6.TwipsToPixelsX(6150 + 1400 * i)), CInt(.Top + VB6.TwipsToPixelsY(700)), 0, 0, Windows.Forms.BoundsSpecified.X Or Windows.Forms.BoundsSpecified.Y)
                End With
                Exit For
            End If
        Next i
        '----------------------------------------------------
        'チェーン設定
        '----------------------------------------------------
        Try
            ' aryOut(0) selects the typed array by type code 0 to 5, and aryOut(1) is the index
            ' within it. This store runs even if no variable window matched.
            Select Case aryOut(0)
                Case 0
                    I_VALUE(0, aryOut(1)) = CInt(buf)
                Case 1
                    F_VALUE(0, aryOut(1)) = CSng(buf)
                Case 2
                    D_VALUE(0, aryOut(1)) = CDbl(buf)
                Case 3
                    CVALUE(0, aryOut(1)) = CShort(Asc(buf))
                Case 4
                    T_VALUE(0, aryOut(1)) = buf
                Case 5
                    P_VALUE(0, aryOut(1)) = CInt(buf)
            End Select
        Catch
            ' Only error 6 (overflow) is reported. Any other conversion failure is caught silently
            ' and the value is not stored.
            If Err().Number = 6 Then
                Call ErrorMessage("オーバーフローしました")
            End If
        End Try
        '----------------------------------------------------
        Call Recent_TextOut(Label3.Text & " " & Label1.Text, 0)
        ' The second log line is skipped when Label3 was set equal to Label5 for a literal source.
        If Label3.Text <> Label5.Text Then
            Call Recent_TextOut(Label5.Text & " " & Label4.Text, 0)
        End If

        With HensuViewFrm
            Call .List_Refresh()

            If InStr(pp, "[") Then
                .ComboBox1.Text = CStr(.Combo_SearchText(VB.Left(pp, InStr(pp, "["))))
                ' With two subscripts, the grid row and column come from the first and second
                ' subscripts. With one subscript, only the column is taken and the row is 1. Each
                ' subscript is shifted by one, and scalars highlight cell 0,0.
                If InStr(InStr(pp, "[") + 1, pp, "[") <> 0 Then
                    .AxMSFlexGrid1.Row = Soezi_Get(pp, 1) + 1
                    .AxMSFlexGrid1.Col = Soezi_Get(pp, 2) + 1
                Else
                    .AxMSFlexGrid1.Row = 1
                    .AxMSFlexGrid1.Col = Soezi_Get(pp, 1) + 1
                End If
            Else
                .ComboBox1.Text = pp
                .AxMSFlexGrid1.Row = 0
                .AxMSFlexGrid1.Col = 0
            End If
            .AxMSFlexGrid1.CellBackColor = System.Drawing.Color.Gold

        End With
        Call sleeps(1000)
        If intCounter = 2 Then
            ' Only a for-loop step goes on to call chart(1) after the assignment.
            Call chart(1)
        End If
    End Sub
    ''' <summary>
    ''' Extracts the header name from an include directive, logs a description for known standard
    ''' headers, and appends the name to IncludeTable.
    ''' </summary>
    Private Sub INCLUDE_DIV(ByVal strHeadFile As String)
        Dim INT_A, INT_B As Integer '作業用変数
        'INT_B : 開始記号の位置
        'INT_A : 終了記号の位置
        '処理内容 : 文字列が <...> または "..." の構成であることを確認し、そのヘッダファイル名を取り出す
        Dim O_HEAD_F As Boolean = False
        'O_HEAD_F : 自前ヘッダファイル判別ﾌﾗｸﾞ True:自前、False:標準

        Call Recent_TextOut("Include関数", 1)
        INT_B = InStr(strHeadFile, "<")
        INT_A = InStrRev(strHeadFile, ">")
        If INT_B = 0 Or INT_A = 0 Then
            ' No angle-bracket pair was found, so the quoted form is tried instead. A single quote
            ' character gives INT_A = INT_B and is rejected.
            O_HEAD_F = True
            'include"myheader.h"の構成の場合
            INT_B = InStr(strHeadFile, """")
            INT_A = InStrRev(strHeadFile, """")
            If INT_B = 0 Or INT_A = INT_B Then
                Call ErrorMessage("'<' または '>' がありません" & vbCrLf & "また、自前のヘッダファイルを使用する場合はダブルコーテーションで囲みます")
                Exit Sub
            End If
        End If
        ' For "<stdio.h>", INT_B is 1 and INT_A is 9. This becomes start 2 and length 7, which
        ' yields "stdio.h".
        INT_B = INT_B + 1
        INT_A = INT_A - INT_B
        strHeadFile = Mid(strHeadFile, INT_B, INT_A)
        Call Recent_TextOut("ヘッダファイル「" & strHeadFile & "」を参照します", 0)
        Select Case strHeadFile
            Case "stdio.h"
                Call Recent_TextOut("標準入出力関数を扱うためのヘッダファイルです", 0)
            Case "math.h"
                Call Recent_TextOut("算術処理関数を扱うためのヘッダファイルです", 0)
            Case "string.h"
                Call Recent_TextOut("文字列処理関数を扱うためのヘッダファイルです", 0)
            Case "time.h"
                Call Recent_TextOut("時刻・日付管理関数を扱うためのヘッダファイルです", 0)
            Case "stdlib.h"
                Call Recent_TextOut("標準ライブラリを扱うためのヘッダファイルです", 0)
            Case Else
                ' An unknown name written in angle brackets produces no description line.
                If O_HEAD_F = True Then
                    Call Recent_TextOut("ユーザが自前で用意したヘッダファイルです", 0)
                End If
        End Select
        '-----------------------------------------------------------
        'ヘッダーファイルのファイル名をテーブルに加える
        IncludeTable(IncludeTableCnt) = strHeadFile
        ' Every successful call adds one entry, so a header included twice appears twice in the
        ' table.
        IncludeTableCnt = IncludeTableCnt + 1
        '-----------------------------------------------------------
        Picture13.BackgroundImage = Nothing  'ごみ取り
        Call sleeps(2000)

    End Sub
#Region "先読み判定関数"
    ''' <summary>
    ''' Returns 1 when the condition holds and 0 otherwise, and writes the textual and numeric forms
    ''' of the condition to Label1 and Label4.
    ''' </summary>
    Private Function JUDGE(ByVal a As String) As Integer
        Dim left_buf As String ' 左辺
        Dim ope As String ' 関係演算子
        Dim Left_val, Right_val As Integer ' 左辺と右辺の数値
        Dim intTen As Integer '文字数
        'left_buf              : 左辺の式
        'ope                   : 関係演算子
        'left_val, right_val   : 関数から返される比較数値
        'intTen                : 文字数
        '処理内容: 左辺と右辺を比較し、正しければ1、誤りならば0を返す
        '--------------
        '先読み左辺代入
        '--------------
        intTen = Len(a)
        Do
            ' The loop copies at least one character before testing, then stops at the first "!",
            ' ">", "<" or "=".
            left_buf = left_buf & VB.Left(a, 1)
            intTen = intTen - 1
            a = VB.Right(a, intTen)
        Loop While (VB.Left(a, 1) <> "!") And (VB.Left(a, 1) <> ">") And (VB.Left(a, 1) <> "<") And (VB.Left(a, 1) <> "=")
        '-----------------------
        '演算子取得
        '左辺が退避された後、"=="、"!="、">"、"<"、">="、"<="を消去
        '-----------------------
        If (VB.Left(a, 2) = "!=") Or (VB.Left(a, 2) = "<=") Or (VB.Left(a, 2) = ">=") Or (VB.Left(a, 2) = "==") Then
            ope = VB.Left(a, 2)
            intTen = intTen - 2
            a = VB.Right(a, intTen)
        ElseIf (VB.Left(a, 1) = ">") Or (VB.Left(a, 1) = "<") Then
            ope = VB.Left(a, 1)
            intTen = intTen - 1
            a = VB.Right(a, intTen)
        Else
            ' A bare "=" or "!" is not an accepted operator, so the function returns its default
            ' value of 0.
            Exit Function
        End If
        '--------------------
        '文字数を取得し、右辺を切り出す
        '--------------------
        While ((VB.Right(a, 1) <> ")") And (VB.Right(a, 1) <> ";") And intTen > 0)
            ' Trims characters from the right until the text ends with ")" or ";". For "x>=3)":
            ' left_buf is "x", ope is ">=", a becomes "3)", and the later cut leaves "3".
            intTen = intTen - 1
            a = VB.Left(a, intTen)
        End While
        '--------------
        'if文の条件を切り出し
        '--------------
        a = VB.Left(a, intTen - 1)
        Label1.Text = left_buf & " " & ope & " " & a '条件式を表示

        ' Both sides go through Caluculate1 and then CInt, so the comparison is always done on
        ' integers.
        Left_val = CInt(Caluculate1(left_buf))
        Right_val = CInt(Caluculate1(a))
        Label4.Text = CStr(Left_val) & " " & ope & " " & CStr(Right_val) '数値の条件式を表示
        '--------------------------
        '判定(TUREか否か)
        '--------------------------
        If (ope = "==") And (Left_val = Right_val) Then
            JUDGE = 1
        ElseIf (ope = "!=") And (Left_val <> Right_val) Then
            JUDGE = 1
        ElseIf (ope = ">=") And (Left_val >= Right_val) Then
            JUDGE = 1
        ElseIf (ope = ">") And (Left_val > Right_val) Then
            JUDGE = 1
        ElseIf (ope = "<=") And (Left_val <= Right_val) Then
            JUDGE = 1
        ElseIf (ope = "<") And (Left_val < Right_val) Then
            JUDGE = 1
        Else
            ' This branch is also reached when the operator matched but the comparison is false.
            JUDGE = 0 '比較結果偽
        End If
    End Function
#End Region
End Class
