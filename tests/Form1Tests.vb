Imports System.Reflection
Imports GridSizeSelector_Example

''' <summary>
''' Drives Form1 as a user would: the pointer reaches the selectors through their own mouse handlers.
''' The panel's boxes are 21 x 21 with 4 pixel margins in a 180 pixel wide client area: seven columns.
''' The drop-downs keep the default 16 x 16 boxes with 3 pixel margins.
''' </summary>
Public Class Form1Tests
    ''' <summary>
    ''' The protected handler is called by name through reflection. The call still dispatches to the
    ''' selector's override, with the left button and one click.
    ''' </summary>
    Private Shared Sub Mouse(target As Control, handler As String, x As Integer, y As Integer)
        GetType(Control).GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, {New MouseEventArgs(MouseButtons.Left, 1, x, y, 0)})
    End Sub

    Private Shared Function Find(form As Form, name As String) As Control
        ' The search covers nested controls. Indexing the first match throws if no control has
        ' that name.
        Return form.Controls.Find(name, True)(0)
    End Function

    Private Shared Function Button(form As Form, name As String) As ToolStripDropDownButton
        ' Tool strip buttons are items rather than controls, so they are looked up in ToolStrip1's
        ' Items.
        Return CType(CType(Find(form, "ToolStrip1"), ToolStrip).Items(name), ToolStripDropDownButton)
    End Function

    <Fact>
    Public Sub OpensWithBothDropDownImages()
        Using form As New Form1
            form.Show()
            Assert.Equal("Grid Size Selector Example", form.Text)
            Dim first = Button(form, "TableGridSizeSelectorToolStripDropDownButton1")
            Dim second = Button(form, "TableGridSizeSelectorToolStripDropDownButton2")
            Assert.NotNull(first.Image)
            Assert.NotNull(second.Image)
            ' The second button must start at or right of where the first one ends.
            Assert.True(second.Bounds.Left >= first.Bounds.Right, "the toolbar buttons overlap")
        End Using
    End Sub

    <Fact>
    Public Sub PanelShowsTheSizeUnderThePointerAndLogsAClick()
        Using form As New Form1
            form.Show()
            Dim panel = Find(form, "TableGridSizeSelector1")
            ' With a pitch of 25, x = 54 has offset 50, which is column 3, and y = 29 has offset
            ' 25, which is row 2.
            Mouse(panel, "OnMouseMove", 4 + 2 * 25, 4 + 25)
            Assert.Equal("TableGridSizeSelector1 - Columns 3 Rows 2", form.Text)
            Mouse(panel, "OnMouseClick", 4 + 2 * 25, 4 + 25)
            ' A click adds the same text plus a newline to the log.
            Assert.Equal("TableGridSizeSelector1 - Columns 3 Rows 2" + vbNewLine, Find(form, "TextBox1").Text)
        End Using
    End Sub

    <Fact>
    Public Sub PanelFindsTheBoxAtAPoint()
        Using form As New Form1
            form.Show()
            Dim panel = Find(form, "TableGridSizeSelector1")
            Dim titleAt = Function(x As Integer, y As Integer)
                              Mouse(panel, "OnMouseMove", x, y)
                              Return form.Text
                          End Function
            Assert.Equal("TableGridSizeSelector1 - Columns 1 Rows 1", titleAt(4, 4))
            ' x = 24 has offset 20, the last pixel of column 1. y = 49 has offset 45, which leaves
            ' a remainder of 20 inside row 2.
            Assert.Equal("TableGridSizeSelector1 - Columns 1 Rows 2", titleAt(24, 4 + 25 + 20))
            ' x = 154 has offset 150, which is column 7, the last one that fits.
            Assert.Equal("TableGridSizeSelector1 - Columns 7 Rows 2", titleAt(4 + 6 * 25, 29))
            ' On a margin, or where an eighth column would not fit, the selection stays.
            Assert.Equal("TableGridSizeSelector1 - Columns 7 Rows 2", titleAt(3, 3))
            ' x = 25 has offset 21, which falls in the margin after column 1.
            Assert.Equal("TableGridSizeSelector1 - Columns 7 Rows 2", titleAt(25, 29))
            ' x = 179 would be column 8, but only seven columns fit in 180 pixels.
            Assert.Equal("TableGridSizeSelector1 - Columns 7 Rows 2", titleAt(4 + 7 * 25, 29))
            Mouse(panel, "OnMouseClick", 4 + 7 * 25, 29)
            Mouse(panel, "OnMouseClick", 25, 29)
            ' Neither click landed on a box, so nothing was logged.
            Assert.Equal("", Find(form, "TextBox1").Text)
        End Using
    End Sub

    <Fact>
    Public Sub DropDownShowsTheSizeUnderThePointerAndLogsAClick()
        Using form As New Form1
            form.Show()
            Dim dropDownButton = Button(form, "TableGridSizeSelectorToolStripDropDownButton1")
            dropDownButton.ShowDropDown()
            Dim grid = CType(dropDownButton.DropDown.Items(0), ToolStripControlHost).Control
            ' With the default pitch of 19, x = 60 has offset 57, which is column 4, and y = 41
            ' has offset 38, which is row 3.
            Mouse(grid, "OnMouseMove", 3 + 3 * 19, 3 + 2 * 19)
            Assert.Equal("TableGridSizeSelectorToolStripDropDownButton1 - Columns 4 Rows 3", form.Text)
            Mouse(grid, "OnMouseClick", 3 + 3 * 19, 3 + 2 * 19)
            Assert.Equal("TableGridSizeSelectorToolStripDropDownButton1 - Columns 4 Rows 3" + vbNewLine, Find(form, "TextBox1").Text)
            ' The button's Click handling closed the drop-down.
            Assert.False(dropDownButton.DropDown.Visible)
        End Using
    End Sub
End Class
