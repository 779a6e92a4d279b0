' Working replacement for the z0lib framework library (not the original), written from its callers: z0message.

Namespace z0lib
    Public Class z0message
        Private Shared lvdic_messages As Dictionary(Of String, String)

        ''' <summary>
        ''' The text of [section] key from message.ini beside the program; with vpbln_replace, %1 in
        ''' it takes vpstr_arg. An unknown key gives "".
        ''' </summary>
        Public Function getMessage(ByVal vpstr_section As String, ByVal vpstr_key As String, Optional ByVal vpbln_replace As Boolean = False, Optional ByVal vpstr_arg As String = "") As String
            If lvdic_messages Is Nothing Then
                lvdic_messages = New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
                Dim lstr_section As String = ""
                For Each lstr_line As String In File.ReadAllLines(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "message.ini"))
                    lstr_line = lstr_line.Trim()
                    If lstr_line.StartsWith("[") Then
                        lstr_section = lstr_line.Trim("["c, "]"c)
                    ElseIf lstr_line.Contains("=") And Not lstr_line.StartsWith(";") Then
                        Dim lint_eq As Integer = lstr_line.IndexOf("=")
                        lvdic_messages(lstr_section & "|" & lstr_line.Substring(0, lint_eq).Trim()) = lstr_line.Substring(lint_eq + 1).Trim().Replace("\n", vbCrLf)
                    End If
                Next
            End If
            Dim lstr_text As String = ""
            If Not lvdic_messages.TryGetValue(vpstr_section & "|" & vpstr_key, lstr_text) Then lstr_text = ""
            If vpbln_replace Then lstr_text = lstr_text.Replace("%1", vpstr_arg)
            Return lstr_text
        End Function
    End Class
End Namespace
