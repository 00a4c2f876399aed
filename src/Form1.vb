' Records each click from the three table-size selectors in the text box and shows the latest
' selection change in the form title, both giving the sending control's name and its column and
' row counts.
Imports Solbevex
Public Class Form1

    Private Sub TableGridSizeSelectors_Click(sender As Object, e As TableGridSizeSelectorEventArgs) Handles TableGridSizeSelector1.Click, TableGridSizeSelectorToolStripDropDownButton1.Click, TableGridSizeSelectorToolStripDropDownButton2.Click
        ' Appends rather than replaces, so the box keeps a running history; sender is typed
        ' Object, so Name is resolved late-bound at run time.
        TextBox1.Text += sender.Name + " - Columns " + e.Columns.ToString + " Rows " + e.Rows.ToString + vbNewLine
    End Sub

    Private Sub TableGridSizeSelectors_SelectionChanged(sender As Object, e As TableGridSizeSelectorEventArgs) Handles TableGridSizeSelector1.SelectionChanged, TableGridSizeSelectorToolStripDropDownButton1.SelectionChanged, TableGridSizeSelectorToolStripDropDownButton2.SelectionChanged
        ' Overwrites the title on every change, so only the most recent selection stays visible.
        Me.Text = sender.Name + " - Columns " + e.Columns.ToString + " Rows " + e.Rows.ToString
    End Sub

    ''' <summary>
    ''' Under Mono the toolbar keeps the second drop-down unplaced after InitializeComponent; lay it out again.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles Me.Load
        ToolStrip1.PerformLayout()
    End Sub
End Class
