' Working replacement for the z0lib framework library (not the original), written from its callers: z0string.
Namespace z0lib
    Public Class z0string
        ''' <summary>Appends one value to a parameter list; each value is terminated by a tab.</summary>
        Public Function addParam(ByVal vpstr_list As String, ByVal vpstr_value As String) As String
            Return vpstr_list & vpstr_value & vbTab
        End Function
    End Class
End Namespace
