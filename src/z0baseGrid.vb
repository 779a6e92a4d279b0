''' <summary>
''' The list grid of the forms: a DataGridView whose MaxRows is its row count.
''' </summary>
Public Class z0baseGrid
    Inherits System.Windows.Forms.DataGridView

    Public Property MaxRows() As Integer
        Get
            Return RowCount
        End Get
        Set(ByVal value As Integer)
            RowCount = value
        End Set
    End Property

End Class
