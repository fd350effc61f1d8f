' Stand-in for Microsoft.VisualBasic.Compatibility.VB6.Support, the VB6 compatibility library
' that can't be had here: only the members the two programs call, written from their callers.
Namespace VB6

    Public Module Support

        ''' <summary>
        ''' The folder of the running program, without a trailing separator.
        ''' </summary>
        Public Function GetPath() As String
            Return AppDomain.CurrentDomain.BaseDirectory.TrimEnd(System.IO.Path.DirectorySeparatorChar)
        End Function

        Public Function GetItemString(ByVal list As ListBox, ByVal index As Integer) As String
            Return list.GetItemText(list.Items(index))
        End Function

        ''' <summary>
        ''' Sets the text of the item at index; index equal to the item count adds a new item.
        ''' </summary>
        Public Sub SetItemString(ByVal list As ListBox, ByVal index As Integer, ByVal text As String)
            If index = list.Items.Count Then
                list.Items.Add(text)
            Else
                list.Items(index) = text
            End If
        End Sub

        ' A new bitmap takes the screen's resolution; a Graphics of the screen itself is not used,
        ' as Mono's X11 drawing of the root window corrupts memory now and then.
        Public Function TwipsToPixelsX(ByVal twips As Double) As Double
            Using screen As New System.Drawing.Bitmap(1, 1), g As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(screen)
                Return twips * g.DpiX / 1440
            End Using
        End Function

        Public Function TwipsToPixelsY(ByVal twips As Double) As Double
            Using screen As New System.Drawing.Bitmap(1, 1), g As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(screen)
                Return twips * g.DpiY / 1440
            End Using
        End Function

    End Module

End Namespace
