' Reads the source lines held in List1 and sorts each one by its leading text into numeric codes.
' It then lays those codes out in three parallel columns (A_COUNT1..3), with matching left and
' right depth arrays (L_COUNT1..3, R_COUNT1..3) in Module1. The sections of one if/elseif/else
' chain sit side by side in those columns, and loop nesting becomes depth numbers. Later passes
' rewrite the depths in place into codes 71–79 (left), 80–92 (right) and markers 98/99/100. Most
' passes depend on what the earlier ones left behind, so their order matters.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class Form1
	Inherits System.Windows.Forms.Form
	
	
    ''' <summary>
    ''' Shares state with the rest of Form1 and Module1 through fields, not parameters: ListCnt,
    ''' IF_BOX, BLOCK, W_COUNT and the Module1 arrays. Throughout, 100 is read as an empty cell and
    ''' 99 as if-section padding. The function never clears these arrays itself. Cells it does not
    ''' write keep whatever they held on entry.
    ''' </summary>
    Private Function m_chart() As Object
        Dim lineText As String
        ' Set to 1 once an elseif has been seen in the current chain, so that a following else
        ' gets the 27/28 pair instead of 26. It is cleared by a new if( and by the close of an
        ' else.
        Dim afterElseIf As Integer
        ' Write cursor into IF_BOX, the 30-slot buffer that gathers one if, elseif or else section
        ' before it is copied into A_COUNT.
        Dim boxIdx As Integer
        ' Carries from one 92 marker to the next, in the column-1 cleanup pass, whether an
        ' enclosing loop start at right depth 1 has been found whose depth-1 end has not yet been
        ' met.
        Dim loopFlag As Integer
        Dim swapVal As Integer
        Dim pos As Integer
        Dim column As Integer
        ' Set to 1 while lines go into IF_BOX instead of straight into A_COUNT. Only the close of
        ' an if, elseif or else section clears it.
        Dim inIf As Integer
        Dim outerDepth As Integer
        Dim rowIdx As Integer
        Dim markPos As Integer
        Dim idx As Integer
        Dim leftCnt As Integer
        Dim rightCnt As Integer
        ' Set at an if start whose chain continues in the next column, and cleared at that chain's
        ' end row, so the end row can also be marked 92.
        Dim blockFlag As Integer
        Dim upLevel As Integer
        Dim downLevel As Integer
        Dim upLevel3 As Integer
        Dim downLevel3 As Integer
        Dim level As Integer
        Dim startPos As Integer
        Dim nextPos As Integer
        ' Tells the cleanup pass to rerun its check at a new position without moving pos forward.
        Dim rescan As Boolean
        ' ''''''''''''''''''''''Find cond''''''''''''''''''''
        'initialize
        idx = idx + 2
        'loop
        Do While ListCnt < List1.Items.Count - 1
            'get string value = lineText
            lineText = Microsoft.VisualBasic.Compatibility.VB6.GetItemString(List1, ListCnt)
            ' All later tests match exact prefixes of the cleaned text, such as "while(" with no
            ' space before the bracket.
            lineText = Clean(lineText)
            'Find While(
            If Microsoft.VisualBasic.Left(lineText, 6) = "while(" Then
                ' A while writes the pair 21,22, to the section buffer inside an if and to A_COUNT
                ' otherwise. The cursor is left on the second code, and the common tail after this
                ' chain steps past it.
                If inIf = 1 Then
                    'put cond in condbox
                    IF_BOX(boxIdx) = 21
                    boxIdx = boxIdx + 1
                    'put end in condbox
                    IF_BOX(boxIdx) = 22
                Else
                    'put cond in statebox
                    Module1.A_COUNT(idx) = 21
                    idx = idx + 1
                    'put end in statebox
                    Module1.A_COUNT(idx) = 22
                End If
                ' BLOCK is a four-deep stack of open block kinds (1 while, 2 if, 3 elseif, 4 else,
                ' 5 for), with the top at index 0. A push shifts entries 0..2 down one, so
                ' BLOCK(3) is dropped. Example: 2,1,0,0 followed by a while gives 1,2,1,0.
                pos = 2
                Do
                    BLOCK(pos + 1) = BLOCK(pos)
                    pos = pos - 1
                Loop Until pos < 0
                BLOCK(0) = 1
                'Find For(
            ElseIf Microsoft.VisualBasic.Left(lineText, 4) = "for(" Then
                ' A for writes three codes, 62,21,29. It carries the same 21 that the left-depth
                ' pass counts for a while, and 29 plays the part of 22 on the right side.
                If inIf = 1 Then
                    'put for in condbox
                    IF_BOX(boxIdx) = 62
                    boxIdx = boxIdx + 1
                    'in the order cond end
                    IF_BOX(boxIdx) = 21
                    boxIdx = boxIdx + 1
                    'condbox
                    IF_BOX(boxIdx) = 29
                Else
                    'put for in statebox
                    Module1.A_COUNT(idx) = 62
                    idx = idx + 1
                    'in the order cond end
                    Module1.A_COUNT(idx) = 21
                    idx = idx + 1
                    'statebox
                    Module1.A_COUNT(idx) = 29
                End If
                pos = 2
                Do
                    BLOCK(pos + 1) = BLOCK(pos)
                    pos = pos - 1
                Loop Until pos < 0
                BLOCK(0) = 5
                'Find If(
            ElseIf Microsoft.VisualBasic.Left(lineText, 3) = "if(" Then
                ' Only 23 goes into IF_BOX. boxIdx is not reset here, so an if opened while a
                ' section is still buffering lands after that section's contents.
                inIf = 1
                afterElseIf = 0
                IF_BOX(boxIdx) = 23
                pos = 2
                Do
                    BLOCK(pos + 1) = BLOCK(pos)
                    pos = pos - 1
                Loop Until pos < 0
                BLOCK(0) = 2
                'Find ElseIf(
            ElseIf Microsoft.VisualBasic.Left(lineText, 7) = "elseif(" Then
                ' After the previous section's flush, boxIdx is 0, so 24,25 start the elseif
                ' section at the top of the buffer.
                inIf = 1
                afterElseIf = 1
                IF_BOX(boxIdx) = 24
                boxIdx = boxIdx + 1
                IF_BOX(boxIdx) = 25
                pos = 2
                Do
                    BLOCK(pos + 1) = BLOCK(pos)
                    pos = pos - 1
                Loop Until pos < 0
                BLOCK(0) = 3
                'Find Else{
            ElseIf Microsoft.VisualBasic.Left(lineText, 5) = "else{" Then
                inIf = 1
                ' The layout pass later uses 26 versus 27 to decide whether this else section goes
                ' into column 2 or column 3.
                If afterElseIf = 1 Then
                    IF_BOX(boxIdx) = 27
                    boxIdx = boxIdx + 1
                    IF_BOX(boxIdx) = 28
                Else
                    IF_BOX(boxIdx) = 26
                End If
                pos = 2
                Do
                    BLOCK(pos + 1) = BLOCK(pos)
                    pos = pos - 1
                Loop Until pos < 0
                BLOCK(0) = 4
                'Find Stmt
            ElseIf Microsoft.VisualBasic.Left(lineText, 8) = "#include" Then
                ' Each plain statement kind gets one code, written into IF_BOX while inIf is 1 and
                ' into A_COUNT otherwise. The cursor moves in the common tail.
                If inIf = 1 Then
                    IF_BOX(boxIdx) = 4
                Else
                    Module1.A_COUNT(idx) = 4
                End If
            ElseIf Microsoft.VisualBasic.Left(lineText, 7) = "#define" Then
                If inIf = 1 Then
                    IF_BOX(boxIdx) = 5
                Else
                    Module1.A_COUNT(idx) = 5
                End If
            ElseIf Microsoft.VisualBasic.Left(lineText, 4) = "int " Then
                If inIf = 1 Then
                    IF_BOX(boxIdx) = 11
                Else
                    Module1.A_COUNT(idx) = 11
                End If
            ElseIf Microsoft.VisualBasic.Left(lineText, 6) = "float " Then
                If inIf = 1 Then
                    IF_BOX(boxIdx) = 12
                Else
                    Module1.A_COUNT(idx) = 12
                End If
            ElseIf Microsoft.VisualBasic.Left(lineText, 7) = "double " Then
                If inIf = 1 Then
                    IF_BOX(boxIdx) = 13
                Else
                    Module1.A_COUNT(idx) = 13
                End If
            ElseIf Microsoft.VisualBasic.Left(lineText, 5) = "char " Then
                If inIf = 1 Then
                    IF_BOX(boxIdx) = 14
                Else
                    Module1.A_COUNT(idx) = 14
                End If
            ElseIf Microsoft.VisualBasic.Left(lineText, 7) = "printf(" Then
                If inIf = 1 Then
                    IF_BOX(boxIdx) = 51
                Else
                    Module1.A_COUNT(idx) = 51
                End If
            ElseIf Microsoft.VisualBasic.Left(lineText, 6) = "scanf(" Then
                If inIf = 1 Then
                    IF_BOX(boxIdx) = 52
                Else
                    Module1.A_COUNT(idx) = 52
                End If
            ElseIf InStr(1, lineText, "=") Then
                If inIf = 1 Then
                    IF_BOX(boxIdx) = 61
                Else
                    Module1.A_COUNT(idx) = 61
                End If
            ElseIf InStr(lineText, "++") Then
                If inIf = 1 Then
                    IF_BOX(boxIdx) = 64
                Else
                    Module1.A_COUNT(idx) = 64
                End If
            ElseIf InStr(lineText, "--") Then
                If inIf = 1 Then
                    IF_BOX(boxIdx) = 65
                Else
                    Module1.A_COUNT(idx) = 65
                End If
                'find }
            ElseIf Microsoft.VisualBasic.Right(lineText, 1) = "}" Then
                If BLOCK(0) = 1 Then
                    If inIf = 1 Then
                        IF_BOX(boxIdx) = 41
                        boxIdx = boxIdx + 1
                        IF_BOX(boxIdx) = 42
                    Else
                        Module1.A_COUNT(idx) = 41
                        idx = idx + 1
                        Module1.A_COUNT(idx) = 42
                    End If
                ElseIf BLOCK(0) = 2 Then
                    ' Closing an if writes 43, then copies all 30 IF_BOX slots into A_COUNT and
                    ' sets each one back to 99. Every if, elseif or else section therefore fills
                    ' exactly 30 A_COUNT slots and ends in 99 padding. idx steps back one because
                    ' the common tail adds one, for a net gain of 30. Example: idx 10 puts the
                    ' section in 10..39, and the next write goes to 40.
                    IF_BOX(boxIdx) = 43
                    ' boxIdx doubles as the copy counter. It is set back to 0 afterwards, ready
                    ' for the next section.
                    For boxIdx = 0 To 29
                        Module1.A_COUNT(idx) = IF_BOX(boxIdx)
                        IF_BOX(boxIdx) = 99
                        idx = idx + 1
                    Next boxIdx
                    idx = idx - 1
                    inIf = 0
                    boxIdx = 0
                ElseIf BLOCK(0) = 3 Then
                    IF_BOX(boxIdx) = 44
                    For boxIdx = 0 To 29
                        Module1.A_COUNT(idx) = IF_BOX(boxIdx)
                        IF_BOX(boxIdx) = 99
                        idx = idx + 1
                    Next boxIdx
                    idx = idx - 1
                    inIf = 0
                    boxIdx = 0
                ElseIf BLOCK(0) = 4 Then
                    IF_BOX(boxIdx) = 45
                    For boxIdx = 0 To 29
                        Module1.A_COUNT(idx) = IF_BOX(boxIdx)
                        IF_BOX(boxIdx) = 99
                        idx = idx + 1
                    Next boxIdx
                    idx = idx - 1
                    inIf = 0
                    ' afterElseIf is cleared only here, so if…elseif…else is treated as one chain.
                    afterElseIf = 0
                    boxIdx = 0
                    'for block
                ElseIf BLOCK(0) = 5 Then
                    ' Closing a for writes 63,41,42, the while close pair preceded by 63.
                    If inIf = 1 Then
                        IF_BOX(boxIdx) = 63
                        boxIdx = boxIdx + 1
                        IF_BOX(boxIdx) = 41
                        boxIdx = boxIdx + 1
                        IF_BOX(boxIdx) = 42
                    Else
                        'put for end in statebox
                        Module1.A_COUNT(idx) = 63
                        idx = idx + 1
                        'in the order cond end
                        Module1.A_COUNT(idx) = 41
                        idx = idx + 1
                        'statebox
                        Module1.A_COUNT(idx) = 42
                    End If
                End If
                ' Popping shifts the stack up and empties the bottom. This runs on every brace
                ' line that reaches this branch, even when BLOCK(0) held no known kind.
                For pos = 0 To 2
                    BLOCK(pos) = BLOCK(pos + 1)
                Next pos
                BLOCK(3) = 0
            End If
            ' The loop test reads ListCnt, and this call is what moves the scan on to the next
            ' list item.
            Call ListCntAdd(1)
            ' Inside a section, only the buffer cursor advances. Outside, idx advances, except on
            ' a line containing "main(", whose code is then overwritten by the next line.
            If inIf = 1 Then
                boxIdx = boxIdx + 1
            Else
                If InStr(lineText, "main(") = 0 Then
                    idx = idx + 1
                End If
            End If
        Loop
        Call ListCntSet(0)
        '''''''''''''''''''''''Find L_COUNT,R_COUNT''''''''''''''''''''
        'initialize
        idx = 0
        'loop
        Do Until idx = 512
            'set while l_count
            If Module1.A_COUNT(idx) = 21 Then
                'increase w_count (condition)
                W_COUNT = W_COUNT + 1
            ElseIf Module1.A_COUNT(idx) = 42 Then 'while end
                'decrease w_count
                W_COUNT = W_COUNT - 1
            End If
            ' This is the left-depth pass. W_COUNT rises at each 21 and falls at each 42 (it is
            ' not reset first), and a depth is stored only while it is nonzero. Example:
            ' 21,22,61,41,42 in slots 2..6 gives L_COUNT0 = 1 in slots 2..5. Slot 6 drops to 0 and
            ' keeps its old value.
            If W_COUNT <> 0 Then
                Module1.L_COUNT0(idx) = W_COUNT
            End If
            idx = idx + 1
        Loop
        'set until r_count
        idx = 1
        ' This pass starts at 1 because it looks one slot back. It rises at 22 or 29 and falls on
        ' the slot after a 42, so the right edge runs one slot later than the left. The same
        ' example gives R_COUNT0 = 1 in slots 3..6.
        Do
            If Module1.A_COUNT(idx) = 22 Or Module1.A_COUNT(idx) = 29 Then 'until cond
                'increase W_COUNT
                W_COUNT = W_COUNT + 1
            ElseIf Module1.A_COUNT(idx - 1) = 42 Then   'until end
                'decrease W_COUNT
                W_COUNT = W_COUNT - 1
            End If
            If W_COUNT <> 0 Then
                Module1.R_COUNT0(idx) = W_COUNT
            End If
            idx = idx + 1
            'loop
        Loop Until idx > 512
        ' '''''''''''''put 3 colum''''''''''''''''
        idx = 0
        Do Until idx = 512
            ' On a 23, the if section is copied into column 1 up to and including its 43. The
            ' padding 99s after it are then copied one per iteration by the tail branch below. By
            ' the time the next section begins, column 1 holds exactly 30 rows for this if.
            If Module1.A_COUNT(idx) = 23 Then
                column = 1
                '(if,elseif,elseblock)
                '(if)
                Do
                    Module1.A_COUNT1(rowIdx) = Module1.A_COUNT(idx)
                    Module1.L_COUNT1(rowIdx) = Module1.L_COUNT0(idx)
                    Module1.R_COUNT1(rowIdx) = Module1.R_COUNT0(idx)
                    idx = idx + 1
                    rowIdx = rowIdx + 1
                Loop Until Module1.A_COUNT(idx - 1) = 43 'if end
            End If
            ' An elseif (24), or an else with no elseif (26), is laid into column 2 over the same
            ' 30 rows, rowIdx-30..rowIdx-1, beside the if section. Example: an if section in rows
            ' 8..37 puts the elseif section in rows 8..37 of column 2.
            If column = 1 Then
                '(elseif)
                If Module1.A_COUNT(idx) = 24 Then
                    column = 2
                    For pos = 30 To 1 Step -1
                        Module1.A_COUNT2(rowIdx - pos) = Module1.A_COUNT(idx)
                        Module1.L_COUNT2(rowIdx - pos) = Module1.L_COUNT0(idx)
                        Module1.R_COUNT2(rowIdx - pos) = Module1.R_COUNT0(idx)
                        idx = idx + 1
                    Next pos
                    '(elseblock)
                ElseIf Module1.A_COUNT(idx) = 26 Then
                    column = 0
                    For pos = 30 To 1 Step -1
                        Module1.A_COUNT2(rowIdx - pos) = Module1.A_COUNT(idx)
                        Module1.L_COUNT2(rowIdx - pos) = Module1.L_COUNT0(idx)
                        Module1.R_COUNT2(rowIdx - pos) = Module1.R_COUNT0(idx)
                        idx = idx + 1
                    Next pos
                End If
            End If
            ' After an elseif, only an else starting with 27 is looked for. It goes into column 3
            ' on the same rows, and column returns to 0.
            If column = 2 Then
                '3)
                If Module1.A_COUNT(idx) = 27 Then 'else block
                    For pos = 30 To 1 Step -1
                        Module1.A_COUNT3(rowIdx - pos) = Module1.A_COUNT(idx)
                        Module1.L_COUNT3(rowIdx - pos) = Module1.L_COUNT0(idx)
                        Module1.R_COUNT3(rowIdx - pos) = Module1.R_COUNT0(idx)
                        idx = idx + 1
                    Next pos
                    column = 0
                End If
            End If
            ' Any other slot, padding and plain statements alike, is copied to column 1 one row at
            ' a time. A 23 is left for the next iteration so the branch above picks it up.
            If Module1.A_COUNT(idx) <> 23 Then 'if begin
                Module1.A_COUNT1(rowIdx) = Module1.A_COUNT(idx)
                Module1.L_COUNT1(rowIdx) = Module1.L_COUNT0(idx)
                Module1.R_COUNT1(rowIdx) = Module1.R_COUNT0(idx)
                rowIdx = rowIdx + 1
                idx = idx + 1
            End If
        Loop
        ' '''''''''''''change blank to end''''''''''''''''
        idx = 4
        Do
            ' From row 4 on, a row with padding in column 1 and only 99/100 in the other columns
            ' is deleted. Every later row of all nine arrays shifts up one, and row 512 is
            ' refilled with 100. idx steps back so the row shifted into place is checked too. Rows
            ' 0–3 are never removed, and a row with content in column 2 or 3 is kept.
            If Module1.A_COUNT1(idx) = 99 And Module1.A_COUNT2(idx) = 99 And Module1.A_COUNT3(idx) = 99 _
            Or Module1.A_COUNT1(idx) = 99 And Module1.A_COUNT2(idx) = 99 And Module1.A_COUNT3(idx) = 100 _
            Or Module1.A_COUNT1(idx) = 99 And Module1.A_COUNT2(idx) = 100 And Module1.A_COUNT3(idx) = 100 _
            Then
                For pos = idx To 511
                    Module1.A_COUNT1(pos) = Module1.A_COUNT1(pos + 1)
                    Module1.A_COUNT2(pos) = Module1.A_COUNT2(pos + 1)
                    Module1.A_COUNT3(pos) = Module1.A_COUNT3(pos + 1)
                    Module1.A_COUNT1(512) = 100
                    Module1.A_COUNT2(512) = 100
                    Module1.A_COUNT3(512) = 100
                    Module1.L_COUNT1(pos) = Module1.L_COUNT1(pos + 1)
                    Module1.L_COUNT2(pos) = Module1.L_COUNT2(pos + 1)
                    Module1.L_COUNT3(pos) = Module1.L_COUNT3(pos + 1)
                    Module1.L_COUNT1(512) = 100
                    Module1.L_COUNT2(512) = 100
                    Module1.L_COUNT3(512) = 100
                    Module1.R_COUNT1(pos) = Module1.R_COUNT1(pos + 1)
                    Module1.R_COUNT2(pos) = Module1.R_COUNT2(pos + 1)
                    Module1.R_COUNT3(pos) = Module1.R_COUNT3(pos + 1)
                    Module1.R_COUNT1(512) = 100
                    Module1.R_COUNT2(512) = 100
                    Module1.R_COUNT3(512) = 100
                Next pos
                idx = idx - 1
            End If
            idx = idx + 1
        Loop Until idx > 512
        '''''''''''''''''change if update
        pos = 0
        Do
            ' An end code sitting just above a 99 swaps with it. The scan then meets the same code
            ' one row lower, so it sinks through the whole run of 99s in a single pass. Example:
            ' rows 5..8 = 43,99,99,61 become 99,99,43,61. Only the A arrays move; L and R stay
            ' where they are.
            If Module1.A_COUNT1(pos) = 43 And Module1.A_COUNT1(pos + 1) = 99 Then
                swapVal = Module1.A_COUNT1(pos + 1)
                Module1.A_COUNT1(pos + 1) = Module1.A_COUNT1(pos)
                Module1.A_COUNT1(pos) = CShort(swapVal)
            End If
            If Module1.A_COUNT2(pos) = 44 And Module1.A_COUNT2(pos + 1) = 99 _
            Or Module1.A_COUNT2(pos) = 45 And Module1.A_COUNT2(pos + 1) = 99 Then
                swapVal = Module1.A_COUNT2(pos + 1)
                Module1.A_COUNT2(pos + 1) = Module1.A_COUNT2(pos)
                Module1.A_COUNT2(pos) = CShort(swapVal)
            End If
            If Module1.A_COUNT3(pos) = 45 And Module1.A_COUNT3(pos + 1) = 99 Then
                swapVal = Module1.A_COUNT3(pos + 1)
                Module1.A_COUNT3(pos + 1) = Module1.A_COUNT3(pos)
                Module1.A_COUNT3(pos) = CShort(swapVal)
            End If
            pos = pos + 1
        Loop Until pos > 511
        '''change not update if block
        pos = 0
        Do
            ' A column-2 section (24, 26 or 27 on its first row) that sits inside loops 1 to 3
            ' deep has that outer depth subtracted from every row down to its 44/45 end. Only
            ' loops opened inside the section remain; 0 becomes 100, and the end row gets 92.
            ' Example: an elseif inside one while, containing its own while, goes from rows of 1
            ' and 2 to rows of 100 and 1.
            If (Module1.L_COUNT2(pos) = 1 Or Module1.L_COUNT2(pos) = 2 Or Module1.L_COUNT2(pos) = 3) And (Module1.A_COUNT2(pos) = 24 Or Module1.A_COUNT2(pos) = 26 Or Module1.A_COUNT2(pos) = 27) Then
                outerDepth = Module1.L_COUNT2(pos)
                Do Until Module1.A_COUNT2(pos) = 44 Or Module1.A_COUNT2(pos) = 45
                    Module1.L_COUNT2(pos) = CShort(Module1.L_COUNT2(pos) - outerDepth)
                    If Module1.L_COUNT2(pos) = 0 Then
                        Module1.L_COUNT2(pos) = 100
                    End If
                    pos = pos + 1
                Loop
                Module1.L_COUNT2(pos) = 92
            End If
            pos = pos + 1
        Loop Until pos > 512
        pos = 0
        Do
            ' Column 3 gets the same subtraction. The 92 left on its end row passes through the
            ' left-code pass below unchanged.
            If (Module1.L_COUNT3(pos) = 1 Or Module1.L_COUNT3(pos) = 2 Or Module1.L_COUNT3(pos) = 3) And (Module1.A_COUNT3(pos) = 24 Or Module1.A_COUNT3(pos) = 26 Or Module1.A_COUNT3(pos) = 27) Then
                outerDepth = Module1.L_COUNT3(pos)
                Do Until Module1.A_COUNT3(pos) = 44 Or Module1.A_COUNT3(pos) = 45
                    Module1.L_COUNT3(pos) = CShort(Module1.L_COUNT3(pos) - outerDepth)
                    If Module1.L_COUNT3(pos) = 0 Then
                        Module1.L_COUNT3(pos) = 100
                    End If
                    pos = pos + 1
                Loop
                Module1.L_COUNT3(pos) = 92
            End If
            pos = pos + 1
        Loop Until pos > 512
        '''set cond block''''''''''
        pos = 0
        Do
            ' Encodes column-1 left depths by their neighbours: 71 opens a run, 79 closes it,
            ' 72/74/76 are plain rows at depth 1/2/3, 73/75 step up to depth 2/3, and 77/78 step
            ' down from depth 3/2. The pass works in place from the top down, so "previous" is
            ' already encoded (hence the tests against 72 and 74) while "next" is still a raw
            ' depth. Example: 100,1,1,2,1,100 becomes 100,71,72,73,79,100.
            If Module1.L_COUNT1(pos) <> 100 Then
                If Module1.L_COUNT1(pos - 1) = 100 Then
                    Module1.L_COUNT1(pos) = 71
                ElseIf Module1.L_COUNT1(pos) = 2 And Module1.L_COUNT1(pos - 1) = 72 Then
                    Module1.L_COUNT1(pos) = 73
                ElseIf Module1.L_COUNT1(pos) = 3 And Module1.L_COUNT1(pos - 1) = 74 Then
                    Module1.L_COUNT1(pos) = 75
                ElseIf Module1.L_COUNT1(pos) = 3 And Module1.L_COUNT1(pos + 1) = 2 Then
                    Module1.L_COUNT1(pos) = 77
                ElseIf Module1.L_COUNT1(pos) = 2 And Module1.L_COUNT1(pos + 1) = 1 Then
                    Module1.L_COUNT1(pos) = 78
                ElseIf Module1.L_COUNT1(pos + 1) = 100 Then
                    Module1.L_COUNT1(pos) = 79
                Else
                    Select Case Module1.L_COUNT1(pos)
                        Case 1
                            Module1.L_COUNT1(pos) = 72
                        Case 2
                            Module1.L_COUNT1(pos) = 74
                        Case 3
                            Module1.L_COUNT1(pos) = 76
                    End Select
                End If
            End If
            pos = pos + 1
        Loop Until pos > 512
        pos = 0
        Do
            ' Works as in column 1, except that 71 and 79 also require depth 1. The 92 end markers
            ' therefore fall through to the Select and stay as they are.
            If Module1.L_COUNT2(pos) <> 100 Then
                If Module1.L_COUNT2(pos) = 1 And Module1.L_COUNT2(pos - 1) = 100 Then
                    Module1.L_COUNT2(pos) = 71
                ElseIf Module1.L_COUNT2(pos) = 2 And Module1.L_COUNT2(pos - 1) = 72 Then
                    Module1.L_COUNT2(pos) = 73
                ElseIf Module1.L_COUNT2(pos) = 3 And Module1.L_COUNT2(pos - 1) = 74 Then
                    Module1.L_COUNT2(pos) = 75
                ElseIf Module1.L_COUNT2(pos) = 3 And Module1.L_COUNT2(pos + 1) = 2 Then
                    Module1.L_COUNT2(pos) = 77
                ElseIf Module1.L_COUNT2(pos) = 2 And Module1.L_COUNT2(pos + 1) = 1 Then
                    Module1.L_COUNT2(pos) = 78
                ElseIf Module1.L_COUNT2(pos) = 1 And Module1.L_COUNT2(pos + 1) = 100 Then
                    Module1.L_COUNT2(pos) = 79
                Else
                    Select Case Module1.L_COUNT2(pos)
                        Case 1
                            Module1.L_COUNT2(pos) = 72
                        Case 2
                            Module1.L_COUNT2(pos) = 74
                        Case 3
                            Module1.L_COUNT2(pos) = 76
                    End Select
                End If
            End If
            pos = pos + 1
        Loop Until pos > 512
        pos = 0
        Do
            ' Column 3 uses the same rules as column 2.
            If Module1.L_COUNT3(pos) <> 100 Then
                If Module1.L_COUNT3(pos) = 1 And Module1.L_COUNT3(pos - 1) = 100 Then
                    Module1.L_COUNT3(pos) = 71
                ElseIf Module1.L_COUNT3(pos) = 2 And Module1.L_COUNT3(pos - 1) = 72 Then
                    Module1.L_COUNT3(pos) = 73
                ElseIf Module1.L_COUNT3(pos) = 3 And Module1.L_COUNT3(pos - 1) = 74 Then
                    Module1.L_COUNT3(pos) = 75
                ElseIf Module1.L_COUNT3(pos) = 3 And Module1.L_COUNT3(pos + 1) = 2 Then
                    Module1.L_COUNT3(pos) = 77
                ElseIf Module1.L_COUNT3(pos) = 2 And Module1.L_COUNT3(pos + 1) = 1 Then
                    Module1.L_COUNT3(pos) = 78
                ElseIf Module1.L_COUNT3(pos) = 1 And Module1.L_COUNT3(pos + 1) = 100 Then
                    Module1.L_COUNT3(pos) = 79
                Else
                    Select Case Module1.L_COUNT3(pos)
                        Case 1
                            Module1.L_COUNT3(pos) = 72
                        Case 2
                            Module1.L_COUNT3(pos) = 74
                        Case 3
                            Module1.L_COUNT3(pos) = 76
                    End Select
                End If
            End If
            pos = pos + 1
        Loop Until pos > 512
        'change indent block
        pos = 0
        Do
            ' At an if start whose column-2 cell begins an elseif or else, the row is marked 92
            ' and the matching 43 row will be too, bracketing the chain. A lone if instead adds
            ' one to every right depth from its 23 to its 43, wrapping above 100, so an empty 100
            ' becomes 1 and a 2 becomes 3. A lone if thus counts as one more level.
            If Module1.A_COUNT1(pos) = 23 Then
                If Module1.A_COUNT2(pos) = 24 Or Module1.A_COUNT2(pos) = 26 Then
                    Module1.R_COUNT1(pos) = 92
                    blockFlag = 1
                Else
                    Do Until Module1.A_COUNT1(pos) = 43
                        Module1.R_COUNT1(pos) = CShort(Module1.R_COUNT1(pos) + 1)
                        If Module1.R_COUNT1(pos) > 100 Then
                            Module1.R_COUNT1(pos) = CShort(Module1.R_COUNT1(pos) - 100)
                        End If
                        pos = pos + 1
                    Loop
                    Module1.R_COUNT1(pos) = CShort(Module1.R_COUNT1(pos) + 1)
                    If Module1.R_COUNT1(pos) > 100 Then
                        Module1.R_COUNT1(pos) = CShort(Module1.R_COUNT1(pos) - 100)
                    End If
                End If
            End If
            ' This check relies on the 43 that was sunk to the bottom of its padding.
            If Module1.A_COUNT1(pos) = 43 AndAlso blockFlag = 1 Then
                Module1.R_COUNT1(pos) = 92
                blockFlag = 0
            End If
            pos = pos + 1
        Loop Until pos > 512
        pos = 0
        Do
            ' Column 2 does the same, keyed on the elseif's 25 and on column 3 holding the else's
            ' 28 in the same row.
            If Module1.A_COUNT2(pos) = 25 Then
                If Module1.A_COUNT3(pos) = 28 Then
                    Module1.R_COUNT2(pos) = 92
                    blockFlag = 1
                Else
                    Do Until Module1.A_COUNT2(pos) = 44
                        Module1.R_COUNT2(pos) = CShort(Module1.R_COUNT2(pos) + 1)
                        If Module1.R_COUNT2(pos) > 100 Then
                            Module1.R_COUNT2(pos) = CShort(Module1.R_COUNT2(pos) - 100)
                        End If
                        pos = pos + 1
                    Loop
                    Module1.R_COUNT2(pos) = CShort(Module1.R_COUNT2(pos) + 1)
                    If Module1.R_COUNT2(pos) > 100 Then
                        Module1.R_COUNT2(pos) = CShort(Module1.R_COUNT2(pos) - 100)
                    End If
                End If
            End If
            If Module1.A_COUNT2(pos) = 44 AndAlso blockFlag = 1 Then
                Module1.R_COUNT2(pos) = 92
                blockFlag = 0
            End If
            pos = pos + 1
        Loop Until pos > 512
        'change block indent loop,if':'
        W_COUNT = 0
        pos = 0
        Do
            ' Between each pair of column-1 92 rows, right depths are recounted from zero,
            ' counting only loops opened inside the chain. The count rises at 22/29, falls on the
            ' 42 row itself, and 0 is written as 100. W_COUNT is not reset between pairs.
            If Module1.R_COUNT1(pos) = 92 Then
                pos = pos + 1
                Do Until Module1.R_COUNT1(pos) = 92
                    If Module1.A_COUNT1(pos) = 22 Or Module1.A_COUNT1(pos) = 29 Then
                        W_COUNT = W_COUNT + 1
                    ElseIf Module1.A_COUNT1(pos) = 42 Then
                        W_COUNT = W_COUNT - 1
                    End If
                    'increase or decrease
                    If W_COUNT <> 0 Then
                        'increase
                        Module1.R_COUNT1(pos) = W_COUNT
                    Else
                        Module1.R_COUNT1(pos) = 100
                    End If
                    pos = pos + 1
                Loop
            End If
            pos = pos + 1
        Loop Until pos > 512
        'add r_count 0 before "l_count 0 block end"
        pos = 0
        Do
            ' Because the count falls on the 42 row, a depth-1 end row was left at 100. Copying
            ' each 41 row's depth into the next row puts it back on the edge. Example: 41 at 1
            ' followed by 42 at 100 makes the 42 row 1.
            If Module1.R_COUNT1(pos) = 92 Then
                pos = pos + 1
                Do Until Module1.R_COUNT1(pos) = 92
                    If Module1.A_COUNT1(pos) = 41 Then
                        Module1.R_COUNT1(pos + 1) = Module1.R_COUNT1(pos)
                    End If
                    pos = pos + 1
                Loop
            End If
            pos = pos + 1
        Loop Until pos > 512
        W_COUNT = 0
        pos = 0
        Do
            ' Column 2 is recounted between its own 92 pairs in the same way.
            If Module1.R_COUNT2(pos) = 92 Then
                pos = pos + 1
                Do Until Module1.R_COUNT2(pos) = 92
                    If Module1.A_COUNT2(pos) = 22 Or Module1.A_COUNT2(pos) = 29 Then
                        W_COUNT = W_COUNT + 1
                    ElseIf Module1.A_COUNT2(pos) = 42 Then    'end
                        W_COUNT = W_COUNT - 1
                    End If
                    'increase or decrease
                    If W_COUNT <> 0 Then
                        'increase
                        Module1.R_COUNT2(pos) = W_COUNT
                    Else
                        Module1.R_COUNT2(pos) = 100
                    End If
                    pos = pos + 1
                Loop
            End If
            pos = pos + 1
        Loop Until pos > 512
        'add r_count 0 before "l_count 0 block end"
        pos = 0
        Do
            If Module1.R_COUNT2(pos) = 92 Then
                pos = pos + 1
                Do Until Module1.R_COUNT2(pos) = 92
                    If Module1.A_COUNT2(pos) = 41 Then 'end
                        Module1.R_COUNT2(pos + 1) = Module1.R_COUNT2(pos)
                    End If
                    pos = pos + 1
                Loop
            End If
            pos = pos + 1
        Loop Until pos > 512
        'change not update indent
        pos = 0
        Do
            Do
                rescan = False
                ' At a 92 row, unless loopFlag shows an enclosing loop is already open, the code
                ' walks up looking for a 22/29 row at right depth 1. Rows passed whose depth
                ' equals the row above become 100, so a run of equal depths keeps only its top row
                ' (1,1,1 becomes 1,100,100). If the walk reaches the top first, pos goes back to
                ' the marker.
                If Module1.R_COUNT1(pos) = 92 Then
                    startPos = pos
                    level = 0
                    If loopFlag = 0 Then
                        Do Until level = 1
                            pos = pos - 1
                            If pos - 1 = 0 Then
                                pos = startPos
                                Exit Do
                            End If
                            If Module1.A_COUNT1(pos) = 22 Or Module1.A_COUNT1(pos) = 29 Then 'do
                                level = Module1.R_COUNT1(pos)
                                If level = 1 Then
                                    loopFlag = 1
                                End If
                            ElseIf Module1.A_COUNT1(pos) <> 42 And Module1.R_COUNT1(pos) <> 100 And Module1.R_COUNT1(pos) = Module1.R_COUNT1(pos - 1) Then 'not end insert 100
                                Module1.R_COUNT1(pos) = 100
                            End If
                        Loop
                    End If
                    ' With no depth-1 start above, the code skips to the closing 92 and walks down
                    ' to a 42 at depth 1. Rows equal to the row below become 100, so a run keeps
                    ' only its bottom row. Meeting a 22, 29 or 23, or nearing 512, abandons the
                    ' walk and rechecks just past the closing 92.
                    If level <> 1 Then
                        pos = pos + 1
                        Do Until Module1.R_COUNT1(pos) = 92
                            pos = pos + 1
                        Loop
                        nextPos = pos + 1
                        level = 0
                        Do Until level = 1
                            pos = pos + 1
                            If pos + 1 = 512 Or Module1.A_COUNT1(pos) = 22 Or Module1.A_COUNT1(pos) = 29 Or Module1.A_COUNT1(pos) = 23 Then 'until
                                pos = nextPos
                                rescan = True
                                Exit Do
                            End If
                            If Module1.A_COUNT1(pos) = 42 Then     'end
                                level = Module1.R_COUNT1(pos)
                                If level = 1 Then
                                    loopFlag = 0
                                End If
                            ElseIf Module1.A_COUNT1(pos) <> 22 And Module1.A_COUNT1(pos) <> 29 And Module1.R_COUNT1(pos) <> 100 And Module1.R_COUNT1(pos) = Module1.R_COUNT1(pos + 1) Then 'block not update
                                Module1.R_COUNT1(pos) = 100
                            End If
                        Loop
                    End If
                End If
            Loop While rescan
            pos = pos + 1
        Loop Until pos > 512
        pos = 0
        Do
            ' Encodes column-1 right depths. 92 is kept, since the self-assignment bypasses the
            ' other tests, and a row lying between 100/92 rows on both sides becomes 92. 80 opens
            ' a run; 82/84/86 step up to depth 2/3/4; 88/89/90 step down from 4/3/2; 91 closes the
            ' run; 81/83/85/87 are plain depths 1–4. An if next to an adjacent chain counts as
            ' continuing. Example: 100,1,2,2,1,100 becomes 100,80,82,90,91,100.
            If Module1.R_COUNT1(pos) <> 100 Then
                If Module1.R_COUNT1(pos) = 92 Then
                    Module1.R_COUNT1(pos) = 92
                ElseIf (Module1.R_COUNT1(pos - 1) = 100 Or Module1.R_COUNT1(pos - 1) = 92) And (Module1.R_COUNT1(pos + 1) = 100 Or Module1.R_COUNT1(pos + 1) = 92) Then
                    Module1.R_COUNT1(pos) = 92
                ElseIf Module1.R_COUNT1(pos - 1) = 100 Or Module1.A_COUNT1(pos) = 23 And Module1.R_COUNT1(pos - 1) = 91 Then
                    Module1.R_COUNT1(pos) = 80
                ElseIf Module1.R_COUNT1(pos) = 2 And (Module1.R_COUNT1(pos - 1) = 81 Or Module1.R_COUNT1(pos - 1) = 80 Or Module1.A_COUNT1(pos) = 23 And Module1.R_COUNT1(pos - 1) = 90) Then
                    Module1.R_COUNT1(pos) = 82
                ElseIf Module1.R_COUNT1(pos) = 3 And (Module1.R_COUNT1(pos - 1) = 83 Or Module1.R_COUNT1(pos - 1) = 82 Or Module1.A_COUNT1(pos) = 23 And Module1.R_COUNT1(pos - 1) = 89) Then
                    Module1.R_COUNT1(pos) = 84
                ElseIf Module1.R_COUNT1(pos) = 4 And (Module1.R_COUNT1(pos - 1) = 85 Or Module1.R_COUNT1(pos - 1) = 84 Or Module1.A_COUNT1(pos) = 23 And Module1.R_COUNT1(pos - 1) = 88) Then
                    Module1.R_COUNT1(pos) = 86
                ElseIf Module1.R_COUNT1(pos) = 4 And (Module1.R_COUNT1(pos + 1) = 3 Or Module1.A_COUNT1(pos) = 43 And Module1.A_COUNT1(pos + 1) = 23) Then
                    Module1.R_COUNT1(pos) = 88
                ElseIf Module1.R_COUNT1(pos) = 3 And (Module1.R_COUNT1(pos + 1) = 2 Or Module1.A_COUNT1(pos) = 43 And Module1.A_COUNT1(pos + 1) = 23) Then
                    Module1.R_COUNT1(pos) = 89
                ElseIf Module1.R_COUNT1(pos) = 2 And (Module1.R_COUNT1(pos + 1) = 1 Or Module1.A_COUNT1(pos) = 43 And Module1.A_COUNT1(pos + 1) = 23) Then
                    Module1.R_COUNT1(pos) = 90
                ElseIf Module1.R_COUNT1(pos + 1) = 100 Or Module1.R_COUNT1(pos) = 1 And Module1.A_COUNT1(pos) = 42 Then
                    Module1.R_COUNT1(pos) = 91
                Else
                    Select Case Module1.R_COUNT1(pos)
                        Case 1
                            Module1.R_COUNT1(pos) = 81
                        Case 2
                            Module1.R_COUNT1(pos) = 83
                        Case 3
                            Module1.R_COUNT1(pos) = 85
                        Case 4
                            Module1.R_COUNT1(pos) = 87
                    End Select
                End If
            End If
            pos = pos + 1
        Loop Until pos > 512
        'change l_count
        pos = 0
        Do
            ' Copies the column-1 bracket 92s into column 2's left array. The next pass turns an
            ' empty (100) column-2 cell on such a row into 98, so the passes below can count
            ' bracket rows.
            If Module1.R_COUNT1(pos) = 92 Then
                Module1.L_COUNT2(pos) = 92
            End If
            pos = pos + 1
        Loop Until pos > 512
        pos = 0
        Do
            If ((Module1.R_COUNT1(pos) = 92) And (Module1.L_COUNT2(pos) = 92) And (Module1.A_COUNT2(pos) = 100)) Then
                Module1.A_COUNT2(pos) = 98
            End If
            pos = pos + 1
        Loop Until pos > 512
        pos = 0
        Do
            ' For each column-2 right 92, the depth just above it is taken as a count, and that
            ' row is blanked. That many 98 rows are marked 92 walking up, and as many again below
            ' the next 92. Example: a depth of 2 above the marker marks the two nearest 98 rows
            ' above and two below. A 100 above leaves both counts at 0.
            If Module1.R_COUNT2(pos) = 92 Then 'find end block
                markPos = pos + 1
                pos = pos - 1
                If Module1.R_COUNT2(pos) <> 100 Then  'l_count block not left end
                    leftCnt = Module1.R_COUNT2(pos)
                    rightCnt = leftCnt
                    Module1.R_COUNT2(pos) = 100
                End If
                Do Until leftCnt = 0 'find leftst beginblock,can if many rcount--
                    pos = pos - 1
                    If Module1.A_COUNT2(pos) = 98 Then
                        Module1.R_COUNT2(pos) = 92
                        leftCnt = leftCnt - 1
                    End If
                Loop
                pos = markPos
                Do Until Module1.R_COUNT2(pos) = 92       'find endblock
                    pos = pos + 1
                Loop
                pos = pos + 1
                Do Until rightCnt = 0  'find right endblock,can if has meny rcount++
                    pos = pos + 1
                    If Module1.A_COUNT2(pos) = 98 Then
                        Module1.R_COUNT2(pos) = 92
                        rightCnt = rightCnt - 1
                    End If
                Loop
            End If
            pos = pos + 1
        Loop Until pos > 512
        'change not update if case and elseif case block
        If markPos = 0 Then
            pos = 0
            Do
                If Module1.R_COUNT2(pos) = 99 Then 'end
                    Exit Do
                ElseIf Module1.R_COUNT2(pos) <> 100 And Module1.A_COUNT2(pos) <> 22 And Module1.A_COUNT2(pos) <> 29 And (Module1.R_COUNT2(pos) <> 100 And Module1.A_COUNT2(pos) <> 25) Then 'block not update
                    upLevel = Module1.R_COUNT2(pos)
                    downLevel = upLevel
                    Do Until upLevel = 100
                        pos = pos - 1
                        If Module1.A_COUNT2(pos + 1) = 98 Then
                            upLevel = upLevel - 1
                            If upLevel = 0 Then
                                upLevel = 100
                            End If
                            Module1.R_COUNT2(pos) = CShort(upLevel)
                        Else
                            Module1.R_COUNT2(pos) = CShort(upLevel)
                        End If
                    Loop
                    Do Until Module1.R_COUNT2(pos) <> 100 And Module1.R_COUNT2(pos + 1) = 100
                        pos = pos + 1
                    Loop
                    Do Until downLevel = 100
                        pos = pos + 1
                        If Module1.A_COUNT2(pos - 1) = 98 Then
                            downLevel = downLevel - 1
                            If downLevel = 0 Then
                                downLevel = 100
                            End If
                            Module1.R_COUNT2(pos) = CShort(downLevel)
                        Else
                            Module1.R_COUNT2(pos) = CShort(downLevel)
                        End If
                    Loop
                    pos = pos - 1
                ElseIf Module1.R_COUNT2(pos) <> 100 And Module1.A_COUNT2(pos) = 25 Then 'elseif block update
                    Do Until Module1.A_COUNT2(pos) = 44 'elseif end
                        pos = pos + 1
                    Loop
                End If
                pos = pos + 1
            Loop Until pos > 50
        End If
        pos = 0
        Do
            ' Copies column-2 bracket 92s into column 3's left array. On those rows, the next pass
            ' marks empty column-3 cells as 98 for the spreading pass after it.
            If Module1.R_COUNT2(pos) = 92 Then
                Module1.L_COUNT3(pos) = 92
            End If
            pos = pos + 1
        Loop Until pos > 512
        pos = 0
        Do
            If (Module1.R_COUNT2(pos) = 92) And (Module1.L_COUNT3(pos) = 92) And (Module1.A_COUNT3(pos) = 100) Then
                Module1.A_COUNT3(pos) = 98
            End If
            pos = pos + 1
        Loop Until pos > 512
        pos = 0
        Do
            ' Column 3 is spread the same way over all rows, with no 99 stop and no markPos
            ' condition. The forward seek looks for the original depth followed by 100.
            If Module1.R_COUNT3(pos) <> 100 And Module1.A_COUNT3(pos) <> 22 And Module1.A_COUNT3(pos) <> 29 Then
                upLevel3 = Module1.R_COUNT3(pos)
                downLevel3 = upLevel3
                Do Until upLevel3 = 100
                    pos = pos - 1
                    If Module1.A_COUNT3(pos + 1) = 98 Then
                        upLevel3 = upLevel3 - 1
                        If upLevel3 = 0 Then
                            upLevel3 = 100
                        End If
                        Module1.R_COUNT3(pos) = CShort(upLevel3)
                    Else
                        Module1.R_COUNT3(pos) = CShort(upLevel3)
                    End If
                Loop
                Do Until Module1.R_COUNT3(pos) = downLevel3 And Module1.R_COUNT3(pos + 1) = 100
                    pos = pos + 1
                Loop
                Do Until downLevel3 = 100
                    pos = pos + 1
                    If Module1.A_COUNT3(pos - 1) = 98 Then
                        downLevel3 = downLevel3 - 1
                        If downLevel3 = 0 Then
                            downLevel3 = 100
                        End If
                        Module1.R_COUNT3(pos) = CShort(downLevel3)
                    Else
                        Module1.R_COUNT3(pos) = CShort(downLevel3)
                    End If
                Loop
                pos = pos - 1
            End If
            pos = pos + 1
        Loop Until pos > 512
        pos = 0
        Do
            ' Encodes column 2 with the column-1 codes, minus the if-chain joining rules.
            If Module1.R_COUNT2(pos) <> 100 Then
                If Module1.R_COUNT2(pos) = 92 Then
                    Module1.R_COUNT2(pos) = 92
                ElseIf (Module1.R_COUNT2(pos - 1) = 100 Or Module1.R_COUNT2(pos - 1) = 92) And (Module1.R_COUNT2(pos + 1) = 100 Or Module1.R_COUNT2(pos + 1) = 92) Then
                    Module1.R_COUNT2(pos) = 92
                ElseIf Module1.R_COUNT2(pos - 1) = 100 Then
                    Module1.R_COUNT2(pos) = 80
                ElseIf Module1.R_COUNT2(pos) = 2 And (Module1.R_COUNT2(pos - 1) = 81 Or Module1.R_COUNT2(pos - 1) = 80) Then
                    Module1.R_COUNT2(pos) = 82
                ElseIf Module1.R_COUNT2(pos) = 3 And (Module1.R_COUNT2(pos - 1) = 83 Or Module1.R_COUNT2(pos - 1) = 82) Then
                    Module1.R_COUNT2(pos) = 84
                ElseIf Module1.R_COUNT2(pos) = 4 And (Module1.R_COUNT2(pos - 1) = 85 Or Module1.R_COUNT2(pos - 1) = 84) Then
                    Module1.R_COUNT2(pos) = 86
                ElseIf Module1.R_COUNT2(pos) = 4 And Module1.R_COUNT2(pos + 1) = 3 Then
                    Module1.R_COUNT2(pos) = 88
                ElseIf Module1.R_COUNT2(pos) = 3 And Module1.R_COUNT2(pos + 1) = 2 Then
                    Module1.R_COUNT2(pos) = 89
                ElseIf Module1.R_COUNT2(pos) = 2 And Module1.R_COUNT2(pos + 1) = 1 Then
                    Module1.R_COUNT2(pos) = 90
                ElseIf Module1.R_COUNT2(pos + 1) = 100 Then
                    Module1.R_COUNT2(pos) = 91
                Else
                    Select Case Module1.R_COUNT2(pos)
                        Case 1
                            Module1.R_COUNT2(pos) = 81
                        Case 2
                            Module1.R_COUNT2(pos) = 83
                        Case 3
                            Module1.R_COUNT2(pos) = 85
                        Case 4
                            Module1.R_COUNT2(pos) = 87
                    End Select
                End If
            End If
            pos = pos + 1
        Loop Until pos > 512
        ' Column 3 starts at row 1 and has no 92 or lone-row cases, so a 92 there matches no
        ' Select case and stays as it is.
        pos = 1
        Do
            If Module1.R_COUNT3(pos) <> 100 Then
                If Module1.R_COUNT3(pos - 1) = 100 Then
                    Module1.R_COUNT3(pos) = 80
                ElseIf Module1.R_COUNT3(pos) = 2 And (Module1.R_COUNT3(pos - 1) = 81 Or Module1.R_COUNT3(pos - 1) = 80) Then
                    Module1.R_COUNT3(pos) = 82
                ElseIf Module1.R_COUNT3(pos) = 3 And (Module1.R_COUNT3(pos - 1) = 83 Or Module1.R_COUNT3(pos - 1) = 82) Then
                    Module1.R_COUNT3(pos) = 84
                ElseIf Module1.R_COUNT3(pos) = 4 And (Module1.R_COUNT3(pos - 1) = 85 Or Module1.R_COUNT3(pos - 1) = 84) Then
                    Module1.R_COUNT3(pos) = 86
                ElseIf Module1.R_COUNT3(pos) = 4 And Module1.R_COUNT3(pos + 1) = 3 Then
                    Module1.R_COUNT3(pos) = 88
                ElseIf Module1.R_COUNT3(pos) = 3 And Module1.R_COUNT3(pos + 1) = 2 Then
                    Module1.R_COUNT3(pos) = 89
                ElseIf Module1.R_COUNT3(pos) = 2 And Module1.R_COUNT3(pos + 1) = 1 Then
                    Module1.R_COUNT3(pos) = 90
                ElseIf Module1.R_COUNT3(pos + 1) = 100 Then
                    Module1.R_COUNT3(pos) = 91
                Else
                    Select Case Module1.R_COUNT3(pos)
                        Case 1
                            Module1.R_COUNT3(pos) = 81
                        Case 2
                            Module1.R_COUNT3(pos) = 83
                        Case 3
                            Module1.R_COUNT3(pos) = 85
                        Case 4
                            Module1.R_COUNT3(pos) = 87
                    End Select
                End If
            End If
            pos = pos + 1
        Loop Until pos > 512
        'change thisblock------------------------
        For pos = 3 To 511
            If Module1.A_COUNT1(pos) = 100 And Module1.A_COUNT1(pos + 1) = 100 Then
                Module1.A_COUNT1(pos) = 3
                Exit For
            End If
        Next pos
        For pos = 512 To 1 Step -1
            If Module1.A_COUNT1(pos) <> 100 And Module1.A_COUNT1(pos - 1) = 100 Then
                Module1.A_COUNT1(pos - 1) = 2
                Exit For
            End If
        Next pos
    End Function

End Class
