''' <summary>
''' A text column of the list grids with an edit mask and whether the mask's separators are kept
''' in the value.
''' </summary>
Public Class DataGridViewMaskedTextBoxColumn
    Inherits System.Windows.Forms.DataGridViewTextBoxColumn

    Public Property Mask() As String = ""
    Public Property SepInclude() As Boolean

End Class
