Namespace Global.Solbevex
    ''' <summary>A tool strip drop-down button whose drop-down holds a TableGridSizeSelector.</summary>
    Public Class TableGridSizeSelectorToolStripDropDownButton
        Inherits ToolStripDropDownButton

        ''' <summary>
        ''' WithEvents lets the Handles clauses below receive this selector's events. Each button
        ''' owns its own selector.
        ''' </summary>
        Private WithEvents Selector As New TableGridSizeSelector

        Public Shadows Event Click(sender As Object, e As TableGridSizeSelectorEventArgs)
        Public Event SelectionChanged(sender As Object, e As TableGridSizeSelectorEventArgs)

        Public Sub New()
            ' A new drop-down replaces the default one. The selector becomes its only item,
            ' wrapped in a ToolStripControlHost.
            DropDown = New ToolStripDropDown
            DropDown.Items.Add(New ToolStripControlHost(Selector))
        End Sub

        ''' <summary>
        ''' The drop-down's size is the selector's size, which sets how many boxes fit.
        ''' </summary>
        Public Property DropDownSize As Size
            Get
                Return Selector.Size
            End Get
            Set(value As Size)
                Selector.Size = value
            End Set
        End Property

        Private Sub Selector_SelectionChanged(sender As Object, e As TableGridSizeSelectorEventArgs) Handles Selector.SelectionChanged
            ' The same arguments are re-raised with the button as sender.
            RaiseEvent SelectionChanged(Me, e)
        End Sub

        Private Sub Selector_Click(sender As Object, e As TableGridSizeSelectorEventArgs) Handles Selector.Click
            ' The drop-down is hidden before Click is raised, so handlers see it already closed.
            HideDropDown()
            RaiseEvent Click(Me, e)
        End Sub
    End Class
End Namespace
