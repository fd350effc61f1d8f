' Stand-in for the MSFlexGrid ActiveX control (AxMSFlexGridLib.AxMSFlexGrid), which can't be had
' here: a grid that draws its cells, with only the members the variable grid (HensuViewFrm) calls.
Public Class AxMSFlexGrid
    Inherits Control
    Implements System.ComponentModel.ISupportInitialize

    Private Const DEFAULT_COL_WIDTH As Integer = 960 'twips

    Private ReadOnly cellText As New Dictionary(Of Point, String)
    Private ReadOnly cellColor As New Dictionary(Of Point, Color)
    Private ReadOnly colWidths As New Dictionary(Of Integer, Integer)
    Private ReadOnly colAlignments As New Dictionary(Of Integer, Integer)
    Private rowCount As Integer = 2
    Private colCount As Integer = 2

    Public Sub New()
        DoubleBuffered = True
        BackColor = SystemColors.AppWorkspace
    End Sub

    ''' <summary>
    ''' The saved state of the ActiveX control; the grid keeps nothing in it.
    ''' </summary>
    Public Property OcxState As AxHost.State

    Public Property Rows As Integer
        Get
            Return rowCount
        End Get
        Set(ByVal value As Integer)
            rowCount = value
            Invalidate()
        End Set
    End Property

    Public Property Cols As Integer
        Get
            Return colCount
        End Get
        Set(ByVal value As Integer)
            colCount = value
            Invalidate()
        End Set
    End Property

    ''' <summary>
    ''' Row and Col name the current cell, which Text and CellBackColor read and write.
    ''' </summary>
    Public Property Row As Integer
    ''' <summary>
    ''' Row and Col are not checked against Rows and Cols in this stub; the ActiveX grid raises an
    ''' error for a cell outside the grid.
    ''' </summary>
    Public Property Col As Integer

    Public Overrides Property Text As String
        Get
            Dim value As String = Nothing
            cellText.TryGetValue(New Point(Col, Row), value)
            Return If(value, "")
        End Get
        Set(ByVal value As String)
            cellText(New Point(Col, Row)) = value
            Invalidate()
        End Set
    End Property

    Public Property CellBackColor As Color
        Get
            Return BackColorOf(Col, Row)
        End Get
        Set(ByVal value As Color)
            cellColor(New Point(Col, Row)) = value
            Invalidate()
        End Set
    End Property

    ''' <summary>
    ''' Column width in twips.
    ''' </summary>
    Public Property ColWidth(ByVal index As Integer) As Integer
        Get
            Dim value As Integer
            If colWidths.TryGetValue(index, value) Then Return value
            Return DEFAULT_COL_WIDTH
        End Get
        Set(ByVal value As Integer)
            colWidths(index) = value
            Invalidate()
        End Set
    End Property

    ''' <summary>
    ''' 4 centres the column's text; any other value puts it on the left, as the callers use it.
    ''' </summary>
    Public Property ColAlignment(ByVal index As Integer) As Integer
        Get
            Dim value As Integer
            colAlignments.TryGetValue(index, value)
            Return value
        End Get
        Set(ByVal value As Integer)
            colAlignments(index) = value
            Invalidate()
        End Set
    End Property

    Private Function BackColorOf(ByVal c As Integer, ByVal r As Integer) As Color
        Dim value As Color
        If cellColor.TryGetValue(New Point(c, r), value) Then Return value
        Return Color.White
    End Function

    ''' <summary>
    ''' Every cell is drawn from the top-left corner, with no scroll bars and no grey fixed row or
    ''' column. The ActiveX grid scrolls and, by default, shades its fixed first row and column.
    ''' </summary>
    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)
        Dim rowHeight As Integer = Font.Height + 4
        Dim x As Integer = 0
        For c As Integer = 0 To colCount - 1
            Dim width As Integer = CInt(ColWidth(c) * e.Graphics.DpiX / 1440)
            Using format As New StringFormat()
                format.Alignment = If(ColAlignment(c) = 4, StringAlignment.Center, StringAlignment.Near)
                format.LineAlignment = StringAlignment.Center
                For r As Integer = 0 To rowCount - 1
                    Dim cell As New Rectangle(x, r * rowHeight, width, rowHeight)
                    Using brush As New SolidBrush(BackColorOf(c, r))
                        e.Graphics.FillRectangle(brush, cell)
                    End Using
                    e.Graphics.DrawRectangle(SystemPens.ControlDark, cell)
                    Dim value As String = Nothing
                    If cellText.TryGetValue(New Point(c, r), value) Then
                        e.Graphics.DrawString(value, Font, SystemBrushes.ControlText, cell, format)
                    End If
                Next r
            End Using
            x += width
        Next c
    End Sub

    Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
    End Sub

    Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
    End Sub

End Class
