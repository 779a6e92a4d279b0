' Working replacement for the z0lib framework library (not the original), written from its callers: z0dispMessage.
Namespace z0lib
    Public Class z0dispMessage
        Public Sub dispError(ByVal vpstr_message As String, Optional ByVal vpstr_title As String = "")
            MessageBox.Show(vpstr_message, ltitle(vpstr_title), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Sub

        Public Sub dispInfo(ByVal vpstr_message As String, Optional ByVal vpstr_title As String = "")
            MessageBox.Show(vpstr_message, ltitle(vpstr_title), MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Sub

        Public Sub dispWarning(ByVal vpstr_message As String, Optional ByVal vpstr_title As String = "")
            MessageBox.Show(vpstr_message, ltitle(vpstr_title), MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Sub

        ''' <summary>Asks with Yes and No; True for Yes.</summary>
        Public Function queryYes(ByVal vpstr_message As String, Optional ByVal vpstr_title As String = "") As Boolean
            Return MessageBox.Show(vpstr_message, ltitle(vpstr_title), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes
        End Function

        Private Function ltitle(ByVal vpstr_title As String) As String
            Return If(vpstr_title = "", Application.ProductName, vpstr_title)
        End Function
    End Class
End Namespace
