' Working replacement for the z0lib framework library (not the original), written from its callers: z0date.
Namespace z0lib
    Public Class z0date
        ''' <summary>True when year, month and day make a real date of the Gregorian calendar.</summary>
        Public Function isSeiDate(ByVal vpstr_year As String, ByVal vpstr_month As String, ByVal vpstr_day As String) As Boolean
            Dim lint_y, lint_m, lint_d As Integer
            If Not (Integer.TryParse(vpstr_year, lint_y) And Integer.TryParse(vpstr_month, lint_m) And Integer.TryParse(vpstr_day, lint_d)) Then Return False
            If lint_y < 1 Or lint_y > 9999 Or lint_m < 1 Or lint_m > 12 Then Return False
            Return lint_d >= 1 And lint_d <= Date.DaysInMonth(lint_y, lint_m)
        End Function
    End Class
End Namespace
