' Stand-in for Microsoft.VisualBasic.Compatibility.VB6.FixedLengthString, which can't be had
' here: a string that always holds exactly the length it was made with.
Namespace VB6

    Public Class FixedLengthString

        Private ReadOnly length As Integer
        Private text As String

        Public Sub New(ByVal length As Integer)
            Me.length = length
            Value = ""
        End Sub

        ''' <summary>
        ''' Cut or padded with spaces to the fixed length.
        ''' </summary>
        Public Property Value() As String
            Get
                Return text
            End Get
            Set(ByVal value As String)
                text = Left(value & Space(length), length)
            End Set
        End Property

    End Class

End Namespace
