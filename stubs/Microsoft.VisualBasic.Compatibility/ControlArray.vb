' Stand-in for the control arrays of Microsoft.VisualBasic.Compatibility.VB6 (PanelArray,
' PictureBoxArray), which can't be had here: only the members the designer and Form1 call.
Namespace VB6

    ''' <summary>
    ''' Controls of one kind grouped under the index the designer gives each with SetIndex.
    ''' </summary>
    Public MustInherit Class ControlArray(Of T As Control)
        Inherits System.ComponentModel.Component
        Implements System.ComponentModel.ISupportInitialize

        Private ReadOnly controls As New Dictionary(Of Short, T)

        Protected Sub New(ByVal container As System.ComponentModel.IContainer)
            container.Add(Me)
        End Sub

        Public Sub SetIndex(ByVal control As T, ByVal index As Short)
            controls(index) = control
        End Sub

        Default Public ReadOnly Property Item(ByVal index As Short) As T
            Get
                Return controls(index)
            End Get
        End Property

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub

    End Class

    Public Class PanelArray
        Inherits ControlArray(Of Panel)

        Public Sub New(ByVal container As System.ComponentModel.IContainer)
            MyBase.New(container)
        End Sub
    End Class

    Public Class PictureBoxArray
        Inherits ControlArray(Of PictureBox)

        Public Sub New(ByVal container As System.ComponentModel.IContainer)
            MyBase.New(container)
        End Sub
    End Class

End Namespace
