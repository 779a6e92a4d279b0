' Working replacement for the z0lib framework library (not the original), written from its callers:
' z0database and z0dbResultset, on MySqlConnector.

Namespace z0lib
    ''' <summary>A result read whole when it opens, with its current row.</summary>
    Public Class z0dbResultset
        Friend lvlst_columns As New List(Of String)
        Friend lvlst_rows As New List(Of Object())
        Friend lvint_row As Integer
    End Class

    ''' <summary>
    ''' One connection (string "z0database" of the program's config) that runs the statements of
    ''' sql/&lt;class&gt;/&lt;method&gt;.sql beside the program. A list of tab-terminated values binds
    ''' its n-th value as @pn, as text; {n} splices the n-th value into the statement itself.
    ''' Failures return False and leave their message for getLastError.
    ''' </summary>
    Public Class z0database
        Private lvcon As MySqlConnection
        Private lvtran As MySqlTransaction
        Private lvstr_error As String = ""

        Public Function connect() As Boolean
            Try
                lvcon = New MySqlConnection(ConfigurationManager.ConnectionStrings("z0database").ConnectionString)
                lvcon.Open()
                Return True
            Catch ex As Exception
                Return lsetError(ex)
            End Try
        End Function

        Public Function disconnect() As Boolean
            Try
                If lvcon IsNot Nothing Then lvcon.Close()
                lvtran = Nothing
                Return True
            Catch ex As Exception
                Return lsetError(ex)
            End Try
        End Function

        Public Function getLastError() As String
            Return lvstr_error
        End Function

        Public Function tranBegin() As Boolean
            Try
                lvtran = lvcon.BeginTransaction()
                Return True
            Catch ex As Exception
                Return lsetError(ex)
            End Try
        End Function

        Public Function tranCommit() As Boolean
            Try
                lvtran.Commit()
                lvtran = Nothing
                Return True
            Catch ex As Exception
                Return lsetError(ex)
            End Try
        End Function

        ''' <summary>Rolls the open transaction back; with none open it returns False quietly.</summary>
        Public Function tranRollback() As Boolean
            If lvtran Is Nothing Then Return False
            Try
                lvtran.Rollback()
                Return True
            Catch ex As Exception
                Return lsetError(ex)
            Finally
                lvtran = Nothing
            End Try
        End Function

        Public Function executeFile(ByVal vpstr_class As String, ByVal vpstr_method As String, ByVal vpstr_params As String) As Boolean
            Try
                Using lcmd As MySqlCommand = lcommand(vpstr_class, vpstr_method, vpstr_params)
                    lcmd.ExecuteNonQuery()
                End Using
                Return True
            Catch ex As Exception
                Return lsetError(ex)
            End Try
        End Function

        Public Function openResultsetFile(ByRef rprec_result As z0dbResultset, ByVal vpstr_class As String, ByVal vpstr_method As String, ByVal vpstr_params As String) As Boolean
            Try
                rprec_result = New z0dbResultset
                Using lcmd As MySqlCommand = lcommand(vpstr_class, vpstr_method, vpstr_params), lreader As MySqlDataReader = lcmd.ExecuteReader()
                    For lint_col As Integer = 0 To lreader.FieldCount - 1
                        rprec_result.lvlst_columns.Add(lreader.GetName(lint_col).ToUpperInvariant())
                    Next
                    While lreader.Read()
                        Dim lobj_values(lreader.FieldCount - 1) As Object
                        lreader.GetValues(lobj_values)
                        rprec_result.lvlst_rows.Add(lobj_values)
                    End While
                End Using
                Return True
            Catch ex As Exception
                Return lsetError(ex)
            End Try
        End Function

        Public Function isEOF(ByRef rprec_result As z0dbResultset) As Boolean
            Return rprec_result.lvint_row >= rprec_result.lvlst_rows.Count
        End Function

        Public Sub moveNext(ByRef rprec_result As z0dbResultset)
            rprec_result.lvint_row += 1
        End Sub

        Public Sub closeResultset(ByRef rprec_result As z0dbResultset)
            rprec_result.lvlst_rows.Clear()
        End Sub

        ''' <summary>The column's value as text; "" for NULL, an unknown column or past the end.</summary>
        Public Function getStringValue(ByRef rprec_result As z0dbResultset, ByVal vpstr_column As String) As String
            Dim lobj_value As Object = lvalue(rprec_result, vpstr_column)
            Return If(lobj_value Is Nothing, "", Convert.ToString(lobj_value, Globalization.CultureInfo.InvariantCulture))
        End Function

        Public Function getLongValue(ByRef rprec_result As z0dbResultset, ByVal vpstr_column As String) As Long
            Dim lobj_value As Object = lvalue(rprec_result, vpstr_column)
            Return If(lobj_value Is Nothing, 0, CLng(lobj_value))
        End Function

        Public Function getDoubleValue(ByRef rprec_result As z0dbResultset, ByVal vpstr_column As String) As Double
            Dim lobj_value As Object = lvalue(rprec_result, vpstr_column)
            Return If(lobj_value Is Nothing, 0, CDbl(lobj_value))
        End Function

        ''' <summary>The text as it is bound.</summary>
        Public Function getSqlString(ByVal vpstr_value As String) As String
            Return vpstr_value
        End Function

        ''' <summary>A number as it is bound: thousands separators dropped.</summary>
        Public Function getSqlLong(ByVal vpstr_value As String) As String
            Return Replace(vpstr_value, ",", "")
        End Function

        Private Function lvalue(ByVal vprec_result As z0dbResultset, ByVal vpstr_column As String) As Object
            Dim lint_col As Integer = vprec_result.lvlst_columns.IndexOf(vpstr_column.ToUpperInvariant())
            If lint_col < 0 Or isEOF(vprec_result) Then Return Nothing
            Dim lobj_value As Object = vprec_result.lvlst_rows(vprec_result.lvint_row)(lint_col)
            Return If(IsDBNull(lobj_value), Nothing, lobj_value)
        End Function

        Private Function lcommand(ByVal vpstr_class As String, ByVal vpstr_method As String, ByVal vpstr_params As String) As MySqlCommand
            Dim lstr_values() As String = If(vpstr_params, "").Split(vbTab)
            Dim lstr_sql As String = File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "sql", vpstr_class, vpstr_method & ".sql"))
            lstr_sql = Regex.Replace(lstr_sql, "\{(\d+)\}", Function(m As Match) lstr_values(CInt(m.Groups(1).Value)))
            Dim lcmd As New MySqlCommand(lstr_sql, lvcon, lvtran)
            For lint_i As Integer = 0 To lstr_values.Length - 1
                lcmd.Parameters.AddWithValue("@p" & lint_i, lstr_values(lint_i))
            Next
            Return lcmd
        End Function

        Private Function lsetError(ByVal vpex As Exception) As Boolean
            lvstr_error = vpex.Message
            Return False
        End Function
    End Class
End Namespace
