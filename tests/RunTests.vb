''' <summary>
''' 実行 > 最初から実行 (F5) with C programs, as a user types them.
''' </summary>
Public Class RunTests

    <Fact>
    Public Sub VariablesArraysAndAssignmentsFillTheTablesAndTheVariableGrid()
        Dim frm = NewMainForm()
        ' Trace: a=2, b[1]=2*3=6, m[1][2]=6+1=7 and b[2]=b[1]+b[a-1]=6+b[1]=12, so the last line
        ' reads an element through a subscript that is itself computed.
        RunProgram(frm, "int a;", "int b[3];", "int m[2][3];", "a=2;", "b[1]=a*3;", "m[1][2]=b[1]+1;", "b[2]=b[1]+b[a-1];")

        ' IntValue finds each element in the first name table by its name with the subscript, as
        ' "b[1]" or "m[1][2]".
        Assert.Equal(2, IntValue("a"))
        Assert.Equal(6, IntValue("b[1]"))
        Assert.Equal(7, IntValue("m[1][2]"))
        ' A constant index before a computed one.
        Assert.Equal(12, IntValue("b[2]"))
        ' The variable grid's list names each variable once, in declaration order, with an array
        ' shown by its declared size and a scalar shown bare.
        Assert.Equal({"a", "b[3]", "m[2][3]"}, frm.HensuViewFrm.ComboBox1.Items.Cast(Of String)())
        Assert.Empty(Warnings(frm))
        ' After the run the editor is visible and 実行 is enabled, ready for the next run.
        Assert.True(frm.Text1.Visible)
        Assert.True(frm.MnuRun_Run.Enabled)
        Finish(frm)
    End Sub

    <Fact>
    Public Sub TheVariableGridShowsTheAssignedArrayWithTheCellInGold()
        Dim frm = NewMainForm()
        RunProgram(frm, "int a[3];", "a[1]=5;")

        Dim grid = frm.HensuViewFrm.AxMSFlexGrid1
        ' Reading a cell moves the grid's current Row and Col, so the selection is set again
        ' before CellBackColor is read below.
        Dim cell = Function(row As Integer, col As Integer)
                       grid.Row = row : grid.Col = col
                       Return grid.Text
                   End Function
        ' For a[3], row 0 holds the subscripts 0 to 2 in columns 1 to 3 and row 1 holds their
        ' values, so only a[1] shows 5.
        Assert.Equal(2, grid.Rows)
        Assert.Equal(4, grid.Cols)
        Assert.Equal({"0", "1", "2"}, {cell(0, 1), cell(0, 2), cell(0, 3)})
        Assert.Equal({"0", "5", "0"}, {cell(1, 1), cell(1, 2), cell(1, 3)})
        grid.Row = 1 : grid.Col = 2
        Assert.Equal(Color.Gold, grid.CellBackColor)
        Finish(frm)
    End Sub

    <Fact>
    Public Sub TwoDimensionalArraysAreListedByTheirDeclaredSizeAndMarkedBySubscript()
        ' Soezi_Inc names the array by its last element plus one; Soezi_Get sizes the grid and
        ' finds the assigned cell.
        Dim frm = NewMainForm()
        RunProgram(frm, "int m[2][3];", "m[1][2]=4;")

        Dim grid = frm.HensuViewFrm.AxMSFlexGrid1
        ' The grid shows m[2][3] as 2+1 rows by 3+1 columns, so m[1][2] sits at Row 2, Col 3, each
        ' subscript plus one.
        Assert.Equal("m[2][3]", frm.HensuViewFrm.ComboBox1.Text)
        Assert.Equal(3, grid.Rows)
        Assert.Equal(4, grid.Cols)
        Assert.Equal(2, grid.Row)
        Assert.Equal(3, grid.Col)
        Assert.Equal("4", grid.Text)
        Assert.Equal(Color.Gold, grid.CellBackColor)

        ' m[1] is found, but the first window named m has no tab [1]: nothing is written.
        RunProgram(frm, "int m[2][2];", "int m[4];", "m[1]=5;")
        Assert.Equal({"代入先の配列は存在しません"}, Warnings(frm))
        Assert.DoesNotContain(MemoryRows(frm), Function(row) row.EndsWith(" 5"))
        Finish(frm)
    End Sub

    <Fact>
    Public Sub PrintfWritesTheOutputWindowAndTheMemoryMapListsEveryVariable()
        Dim frm = NewMainForm()
        RunProgram(frm, "#include <stdio.h>", "int a;", "double d;", "a=3;", "printf(""a=%d\n"",a);")

        Assert.Equal("a=3" & vbCrLf, Output(frm))
        ' Rows are address, type, name, size and value: d follows a at 0+4=4 with size 8, and its
        ' value is blank because it was never assigned.
        Assert.Equal({"0 int a 4 3", "4 double d 8 "}, MemoryRows(frm))

        ' A new run empties the output window and rebuilds the map, so z starts again at address
        ' 0.
        RunProgram(frm, "int z;")
        Assert.Equal("", Output(frm))
        Assert.Equal({"0 int z 4 "}, MemoryRows(frm))
        Finish(frm)
    End Sub

    <Fact>
    Public Sub ExpressionsKeepPrecedenceAndBrackets()
        Dim frm = NewMainForm()
        ' Trace: a=7-2=5 and b=(5+1)*2-3/3=12-1=11, then a++ gives 6 and b-- gives 10, so
        ' point=6+10=16.
        RunProgram(frm, "int a;", "int b;", "int point;", "a=7-2;", "b=(a+1)*2-3/3;", "a++;", "b--;", "point = a + b;")
        Assert.Equal(6, IntValue("a"))
        Assert.Equal(10, IntValue("b"))
        ' A name holding "int" is no declaration.
        Assert.Equal(16, IntValue("point"))
        Finish(frm)
    End Sub

    <Fact>
    Public Sub IfElseifElseRunsOnlyTheFirstBranchThatHolds()
        Dim frm = NewMainForm()
        Dim program = {"#include <stdio.h>", "int a;", "a=2;", "if(a==1){", "printf(""one\n"");", "}", "elseif(a>=2){", "printf(""two\n"");", "}", "else{", "printf(""other\n"");", "}", "printf(""end\n"");"}
        RunProgram(frm, program)
        Assert.Equal("two" & vbCrLf & "end" & vbCrLf, Output(frm))

        ' Index 2 is the assignment and index 6 the elseif line; with a=5 neither a==1 nor a<2
        ' holds, so the else branch runs.
        program(2) = "a=5;"
        program(6) = "elseif(a<2){"
        RunProgram(frm, program)
        Assert.Equal("other" & vbCrLf & "end" & vbCrLf, Output(frm))
        Finish(frm)
    End Sub

    <Fact>
    Public Sub WhileRepeatsWhileTheConditionHolds()
        Dim frm = NewMainForm()
        ' The loop writes a[0]=0, a[1]=2 and a[2]=4 and leaves i at 3.
        RunProgram(frm, "#include <stdio.h>", "int i;", "int a[3];", "i=0;", "while(i<3){", "a[i]=i*2;", "i++;", "}", "printf(""%d %d\n"",i,a[2]);")
        Assert.Equal("3 4" & vbCrLf, Output(frm))
        Assert.Equal(2, IntValue("a[1]"))
        Finish(frm)
    End Sub

    <Fact>
    Public Sub ForInitialisesTestsAndStepsItsCounter()
        Dim frm = NewMainForm()
        ' s=0+1+2+3=6, i ends at 4 where i<4 fails, and \t prints a tab.
        RunProgram(frm, "#include <stdio.h>", "int i;", "int s;", "s=0;", "for(i=0;i<4;i++){", "s=s+i;", "}", "printf(""s=%d\t%d\n"",s,i);")
        Assert.Equal("s=6" & vbTab & "4" & vbCrLf, Output(frm))
        Finish(frm)
    End Sub

    <Fact>
    Public Sub PointersDefinesAndTheOtherTypes()
        Dim frm = NewMainForm()
        RunProgram(frm, "#include <stdio.h>", "int x;", "#define N 7", "int *p;", "float f;", "double d;", "char c;",
                   "p=&x;", "*p=3;", "f=1.5;", "d=2.25;", "c='q';", "printf(""%d %f %f %c\n"",x,f,d,c);")

        Assert.Equal("3 1.5 2.25 q" & vbCrLf, Output(frm))
        ' Each address adds the previous size: x at 0, N at 4, p at 8, f at 12, d at 16 with size
        ' 8, and c at 24. The define takes a const row, and p shows x's address 0 marked 番地.
        Assert.Equal({"0 int x 4 3", "4 const N 4 7", "8 pointer p 4 0(番地)", "12 float f 4 1.5", "16 double d 8 2.25", "24 char c 1 q"}, MemoryRows(frm))
        Assert.Empty(Warnings(frm))
        Finish(frm)
    End Sub

    <Fact>
    Public Sub ScanfReadsEachValueFromAnInputBox()
        Dim frm = NewMainForm()
        ' Each conversion opens its own input box, so "%d,%f" takes two answers and "%c" takes
        ' one; a then becomes 21*2=42.
        Dim answers = RunProgram(frm, New Dialogs("21", "0.5", "z"), "#include <stdio.h>", "int a;", "float f;", "char c;",
                                 "scanf(""%d,%f"",&a,&f);", "scanf(""%c"",&c);", "a=a*2;", "printf(""%d %f %c\n"",a,f,c);")
        Assert.Equal({"Scanf", "Scanf", "Scanf"}, answers.Captions)
        Assert.Equal("42 0.5 z" & vbCrLf, Output(frm))
        Assert.Empty(Warnings(frm))
        Finish(frm)
    End Sub

    <Fact>
    Public Sub ScanfRefusesInputOfTheWrongKind()
        Dim frm = NewMainForm()
        ' "x1" is refused for %d and "ab" for %c, each with one warning, and a keeps the 4 it had.
        RunProgram(frm, New Dialogs("x1", "ab"), "#include <stdio.h>", "int a;", "char c;", "a=4;", "scanf(""%d"",&a);", "scanf(""%c"",&c);")
        Assert.Equal({"整数値を入力してください", "1文字しか入力できません"}, Warnings(frm))
        Assert.Equal(4, IntValue("a"))
        Finish(frm)
    End Sub

    <Fact>
    Public Sub PrototypesRecordTheUserFunctionAndItsParameters()
        Dim frm = NewMainForm()
        ' Both prototypes count as user functions, and the call add(1,2) is logged without a
        ' warning.
        RunProgram(frm, "int add(int x,float y);", "int g();", "int r;", "add(1,2);")
        Assert.Equal(2, Module1.UserFunctionCnt)
        Assert.Empty(Warnings(frm))
        Assert.Equal("add", Module1.UserFunction(0).Name)
        ' Parameter types are stored as numbers, 0 for int and 1 for float, beside the parameter
        ' names.
        Assert.Equal({0, 1}, Module1.UserFunction(0).HikisuType.Take(2))
        Assert.Equal({"x", "y"}, Module1.UserFunction(0).HikisuName.Take(2))
        Assert.Contains("　　addを実行します", History(frm))
        Finish(frm)
    End Sub

    <Fact>
    Public Sub MistakesAreWarnedAndLoggedAndTheRunGoesOn()
        Dim frm = NewMainForm()
        ' Each bad line gives one warning and the run continues. "int a" is still declared without
        ' its semicolon, so the later "int a;" is refused, and both printf calls still print
        ' although the include line is malformed.
        Dim answers = RunProgram(frm, "#include ""stdio.h", "int a", "a=b;", "q=1;", "printf(""x"");", "int z;", "z=5/0;", "float f;", "f=a;", "int a;", "a=9;", "printf(""%d"",a)")

        Assert.Equal({"'<' または '>' がありません" & vbCrLf & "また、自前のヘッダファイルを使用する場合はダブルコーテーションで囲みます",
                      "セミコロン「;」を末尾につけてください",
                      "代入元 b; が見つかりません",
                      "代入先 q が見つかりません",
                      "この関数を使用するには「stdio.h」をincludeする必要があります",
                      "オーバーフローするので、0で除算することはできません",
                      "代入先 f と代入元 a の型が異なります",
                      "既に同名の定数が宣言されています",
                      "この関数を使用するには「stdio.h」をincludeする必要があります",
                      "セミコロン「;」を末尾につけてください"}, Warnings(frm))
        ' Every warning is shown in a message box captioned 注意, which Dialogs answers with OK.
        Assert.Equal(10, answers.Captions.Where(Function(c) c = "注意").Count())
        Assert.Equal("x9", Output(frm))
        ' Division by zero keeps the left operand.
        Assert.Equal(5, IntValue("z"))
        Assert.Equal(9, IntValue("a"))
        ' The last non-empty history line is the end-of-run marker.
        Assert.Equal("★ 終了しました ★", History(frm).Last(Function(s) s <> ""))
        Finish(frm)
    End Sub

    <Fact>
    Public Sub NoMoreThanTenVariablesCanBeDeclared()
        Dim frm = NewMainForm()
        ' The ten names of one declaration reach the limit; k would be the eleventh and is refused
        ' with a single warning.
        RunProgram(frm, "int a,b,c,d,e,f,g,h,i,j;", "int k;")
        Assert.True(IsDeclared("j"))
        Assert.False(IsDeclared("k"))
        Assert.Equal({"変数を宣言できる限界数(ソフトの仕様)を超えました"}, Warnings(frm))
        Finish(frm)
    End Sub
End Class
