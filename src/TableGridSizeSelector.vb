Namespace Global.Solbevex
    ''' <summary>
    ''' Carries a picked size as counts of boxes from the top-left corner; when SizeAt makes one,
    ''' both counts are at least 1.
    ''' </summary>
    Public Class TableGridSizeSelectorEventArgs
        Inherits EventArgs

        Public Sub New(columns As Integer, rows As Integer)
            Me.Columns = columns
            Me.Rows = rows
        End Sub

        Public ReadOnly Property Columns As Integer
        Public ReadOnly Property Rows As Integer
    End Class

    ''' <summary>
    ''' A grid of boxes, each BoxWidth by BoxHeight with Margins around and between them; the pointer
    ''' selects the boxes from the top-left one to the one under it, and a click picks that size.
    ''' </summary>
    Public Class TableGridSizeSelector
        Inherits Control

        ''' <summary>
        ''' These start at 0, so no box is filled until the pointer first rests on a box. Only
        ''' OnMouseMove changes them; OnPaint reads them.
        ''' </summary>
        Private SelectedColumns As Integer
        Private SelectedRows As Integer

        Public Shadows Event Click(sender As Object, e As TableGridSizeSelectorEventArgs)
        Public Event SelectionChanged(sender As Object, e As TableGridSizeSelectorEventArgs)

        Public Sub New()
            ' OnMouseMove invalidates on every change of box, and double buffering keeps those
            ' repaints from flickering. ResizeRedraw is needed because the number of boxes drawn
            ' depends on ClientSize.
            DoubleBuffered = True
            ResizeRedraw = True
        End Sub

        ''' <summary>
        ''' Setting these does not repaint the control. With the defaults, a 100 pixel side fits
        ''' (100 - 3) \ 19 = 5 boxes.
        ''' </summary>
        Public Property BoxWidth As Integer = 16
        Public Property BoxHeight As Integer = 16
        Public Property Margins As Integer = 3

        ''' <summary>How many boxes, with their margins, fit along a side of the given length.</summary>
        Private Function BoxesThatFit(length As Integer, box As Integer) As Integer
            ' The leading margin is counted once, and each box then takes its size plus one
            ' trailing margin. For example, 180 wide with 21 pixel boxes and 4 pixel margins gives
            ' 176 \ 25 = 7, and those seven end at pixel 179.
            Return (length - Margins) \ (box + Margins)
        End Function

        ''' <summary>The box (from 1) a coordinate falls on along one side, or 0 on a margin or past the last box.</summary>
        Private Function BoxAt(position As Integer, length As Integer, box As Integer) As Integer
            Dim offset = position - Margins
            ' The remainder against the pitch rejects points in the gaps. With 21 pixel boxes and
            ' 4 pixel margins, position 25 gives an offset of 21, which falls in a margin, so the
            ' result is 0.
            If offset < 0 OrElse offset Mod (box + Margins) >= box Then Return 0
            Dim index = offset \ (box + Margins) + 1
            ' This rejects a box cut off by the edge. Position 179 gives index 8, but only 7 fit
            ' in 180 pixels, so the result is 0.
            Return If(index <= BoxesThatFit(length, box), index, 0)
        End Function

        Private Function SizeAt(location As Point) As TableGridSizeSelectorEventArgs
            Dim column = BoxAt(location.X, ClientSize.Width, BoxWidth)
            Dim row = BoxAt(location.Y, ClientSize.Height, BoxHeight)
            ' Nothing is returned when either axis falls on a margin or past the grid, and both
            ' callers then ignore the point.
            Return If(column > 0 AndAlso row > 0, New TableGridSizeSelectorEventArgs(column, row), Nothing)
        End Function

        Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            Dim size = SizeAt(e.Location)
            ' Moving onto a margin or off the grid keeps the last selection. Staying on the same
            ' box skips both the repaint and the event, so SelectionChanged fires once per change
            ' of box.
            If size Is Nothing OrElse (size.Columns = SelectedColumns AndAlso size.Rows = SelectedRows) Then Return
            SelectedColumns = size.Columns
            SelectedRows = size.Rows
            Invalidate()
            RaiseEvent SelectionChanged(Me, size)
        End Sub

        Protected Overrides Sub OnMouseClick(e As MouseEventArgs)
            MyBase.OnMouseClick(e)
            Dim size = SizeAt(e.Location)
            ' A click picks the box under the pointer, not the stored selection. Clicks off the
            ' boxes raise nothing.
            If size IsNot Nothing Then RaiseEvent Click(Me, size)
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Using brush As New SolidBrush(ForeColor), pen As New Pen(ForeColor)
                ' Box counts are worked out again from the current ClientSize on each paint, the
                ' same way BoxAt works out its upper bound.
                For row = 1 To BoxesThatFit(ClientSize.Height, BoxHeight)
                    For column = 1 To BoxesThatFit(ClientSize.Width, BoxWidth)
                        Dim x = Margins + (column - 1) * (BoxWidth + Margins)
                        Dim y = Margins + (row - 1) * (BoxHeight + Margins)
                        ' Every box inside the rectangle from the top-left corner to the selected
                        ' column and row is filled.
                        If column <= SelectedColumns AndAlso row <= SelectedRows Then
                            e.Graphics.FillRectangle(brush, x, y, BoxWidth, BoxHeight)
                        Else
                            ' DrawRectangle outlines one pixel beyond the given width and height,
                            ' so the minus one makes the outline cover the same pixels as a filled
                            ' box.
                            e.Graphics.DrawRectangle(pen, x, y, BoxWidth - 1, BoxHeight - 1)
                        End If
                    Next
                Next
            End Using
        End Sub
    End Class
End Namespace
