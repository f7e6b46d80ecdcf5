Namespace Global.Library.Components

    ''' <summary>
    ''' The label the credit note screen lays out; it adds nothing to a plain Label.
    ''' </summary>
    Public Class StyledLabel
        Inherits System.Windows.Forms.Label
    End Class

    ''' <summary>
    ''' The text box the credit note and settings screens lay out; it adds nothing to a plain TextBox.
    ''' </summary>
    Public Class StyledTextBox
        Inherits System.Windows.Forms.TextBox
    End Class

    ''' <summary>
    ''' A drop-down list of rows (customers, employees, templates, ship options).
    ''' </summary>
    Public Class StyledUltraCombo
        Inherits Infragistics.Win.UltraWinGrid.UltraCombo
    End Class

    ''' <summary>
    ''' The drop-down list of products on the credit note items.
    ''' </summary>
    Public Class StyledUltraComboItems
        Inherits Infragistics.Win.UltraWinGrid.UltraCombo
    End Class

    ''' <summary>
    ''' A grid of rows bound to its DataSource.
    ''' </summary>
    Public Class StyledUltraGrid
        Inherits Infragistics.Win.UltraWinGrid.UltraGrid
    End Class

    ''' <summary>
    ''' A group box; the settings screen declares three.
    ''' </summary>
    Public Class StyledUltraGroupBox
        Inherits Infragistics.Win.Misc.UltraGroupBox
    End Class

    ''' <summary>
    ''' A currency amount shown as a total (balance, payments, total) on the credit note.
    ''' </summary>
    Public Class UltraCurrencyEditorLabel
        Inherits Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    End Class

End Namespace
