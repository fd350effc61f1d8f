' Shows the elements of a declared one- or two-dimensional array as tabs, each with a framed
' picture box holding two labels, and keeps a single shared default instance of the window. The
' load handler reads the shared counts hairetsu_count and hairetsu_count2, builds the tabs and
' control arrays, and replaces hairetsu_count with the total element count. Picture1, Label1 and
' Label4 are public, so other code can reach an element's controls by its flat index. Closing is
' refused while RunFlug is set and DimFlug is not.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility

Friend Class Form2
    Inherits System.Windows.Forms.Form
    Private Shared m_vb6FormDefInstance As Form2
    Private Shared m_InitializingDefInstance As Boolean
    Public Picture1() As PictureBox
    Public Label1() As Label
    Public Label4() As Label
    Public HensuName As String

    Public Sub New()
        MyBase.New()
        If m_vb6FormDefInstance Is Nothing Then
            ' The flag is true only while the DefInstance getter is constructing, so that instance
            ' always becomes the default.
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
                ' EntryPoint can be Nothing, and any exception is swallowed, leaving no default
                ' instance rather than failing construction.
                Try
                    'スタートアップ フォームの場合は、最初に作成されたインスタンスを既定のインスタンスにします。
                    If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
                        m_vb6FormDefInstance = Me
                    End If
                Catch
                End Try
            End If
        End If
        InitializeComponent()
    End Sub

    Public Shared Property DefInstance() As Form2
        Get
            ' A disposed default instance is replaced, so a closed window is rebuilt on its next
            ' use.
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New Form2()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal value As Form2)
            m_vb6FormDefInstance = value
        End Set
    End Property

    '変数ウィンドウの初期設定
    Private Sub Form2_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim Sheet(100) As TabPage
        Dim SIZE_t As System.Drawing.Size
        Dim j As Integer
        Dim i As Integer
        ' A value of 1000 takes the branch the code marks as no array declared, which hides the
        ' tab control and builds nothing.
        If hairetsu_count <> 1000 Then '配列宣言されている場合
            TabControl1.Visible = True

            Picture2.Visible = False

            If hairetsu_count2 <> 0 Then '2次元配列の場合
                For j = 0 To hairetsu_count2 - 1
                    For i = 0 To hairetsu_count - 1
                        ' Tabs are numbered row by row: with hairetsu_count 3 and hairetsu_count2
                        ' 2, j=1, i=2 gives index 5, captioned [1][2].
                        Sheet(i + (j * hairetsu_count)) = New TabPage
                        Sheet(i + (j * hairetsu_count)).Text = "[" & j & "][" & i & "]"
                        TabControl1.TabPages.Add(Sheet(i + (j * hairetsu_count)))
                    Next i
                Next j
                ' From here on hairetsu_count is the total element count, 6 in the example above,
                ' and it stays changed in the shared variable after the load.
                hairetsu_count = hairetsu_count * hairetsu_count2
                TabControl1.SizeMode = System.Windows.Forms.TabSizeMode.Normal

            Else '1次元配列の場合
                For i = 0 To hairetsu_count - 1
                    Sheet(i) = New TabPage
                    Sheet(i).Text = "[" & CStr(i) & "]"
                    TabControl1.TabPages.Add(Sheet(i))
                Next i
            End If

            ' Each array has one slot per tab, and its index matches the tab's index.
            ReDim Picture1(hairetsu_count - 1)
            ReDim Label1(hairetsu_count - 1)
            '21/7改造
            ReDim Label4(hairetsu_count - 1)

            For i = 0 To hairetsu_count - 1
                Picture1(i) = New PictureBox
                Label1(i) = New Label
                Label4(i) = New Label
                Picture1(i).BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
                Picture1(i).BackColor = System.Drawing.Color.White
                Label1(i).Font = New System.Drawing.Font("Century", 16)
                Label1(i).TextAlign = System.Drawing.ContentAlignment.MiddleCenter
                Label1(i).BorderStyle = System.Windows.Forms.BorderStyle.None
                Label1(i).BackColor = System.Drawing.Color.Transparent

                '21/7改造
                Label4(i).Font = New System.Drawing.Font("Century", 10)
                Label4(i).BorderStyle = System.Windows.Forms.BorderStyle.None
                Label4(i).BackColor = System.Drawing.Color.Transparent

                '21/24改造
                TabControl1.TabPages.Item(i).Controls.Add(Picture1(i))

                '21/7改造
                Picture1(i).Controls.Add(Label4(i))
                ' Label4 is added first, so it sits above Label1 in z-order.
                Picture1(i).Controls.Add(Label1(i))
            Next i

            ' Every box is 72 by 80, and Label1 fills it while Label4 is a 15-high strip along its
            ' top.
            SIZE_t.Width = 72
            SIZE_t.Height = 80

            For i = 0 To hairetsu_count - 1
                Picture1(i).Location = New System.Drawing.Point(0, 5)
                Picture1(i).Size = SIZE_t
                Label1(i).Location = New System.Drawing.Point(0, 0)
                Label1(i).Size = SIZE_t

                '21/7改造
                Label4(i).Location = New System.Drawing.Point(0, 0)
                Label4(i).Size = New System.Drawing.Size(72, 15)
            Next i

            TabControl1.SelectedIndex = 0

        Else '配列宣言されていない場合
            TabControl1.Visible = False
            Exit Sub
        End If
    End Sub

    Private Sub Form2_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' This reads as (Not DimFlug) And RunFlug.
        If Not DimFlug And RunFlug Then
            e.Cancel = True
        End If
    End Sub
End Class
