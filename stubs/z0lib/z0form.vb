' Working replacement for the z0lib framework library (not the original), written from its callers: z0form.
' It drives a form from its definition file forms/<form class>.def beside the program, plain text in
' sections: [events], [dates], [combos], [calcs], [lists], [edit <group>] and [check <group>].

Namespace z0lib
    Public Class z0form
        ''' <summary>The form; it is called back through its dispatch(mode, ret, err, params()).</summary>
        Public thisObject As Object
        ''' <summary>Set by the handler of a FormClosing event to keep the form open.</summary>
        Public cancelUnload As Boolean

        Private lvobj_parent As Object
        Private lvcls_db As z0database
        Private lvdic_sections As Dictionary(Of String, List(Of String))
        Private lvint_busy As Integer
        Private lvbln_calculating As Boolean
        Private lvdic_columns As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        Private lvcls_date As New z0date
        Private lvcls_msg As New z0message
        Private lvcls_disp As New z0dispMessage

        Public Sub setParent(ByVal vpobj_parent As Object)
            lvobj_parent = vpobj_parent
        End Sub

        Public Sub setDatabase(ByVal vpcls_db As z0database)
            lvcls_db = vpcls_db
        End Sub

        ''' <summary>"@parent" gives the parent z0form; any other name the control of that name.</summary>
        Public Function getControls(ByVal vpstr_name As String) As Object
            If vpstr_name = "@parent" Then Return lvobj_parent
            Return lcontrol(vpstr_name)
        End Function

        ''' <summary>Reads the definition and wires the form's events, only on the first call.</summary>
        Public Function init() As Boolean
            If lvdic_sections IsNot Nothing Then Return True
            lvdic_sections = New Dictionary(Of String, List(Of String))(StringComparer.OrdinalIgnoreCase)
            Dim llst_lines As New List(Of String)
            For Each lstr_line As String In File.ReadAllLines(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "forms", thisObject.GetType().Name & ".def"))
                lstr_line = lstr_line.Trim()
                If lstr_line.StartsWith("[") Then
                    llst_lines = New List(Of String)
                    lvdic_sections(lstr_line.Trim("["c, "]"c).Trim()) = llst_lines
                ElseIf lstr_line <> "" And Not lstr_line.StartsWith(";") Then
                    llst_lines.Add(lstr_line)
                End If
            Next

            ' What the user types or picks marks the form changed; what is written here does not.
            For Each lctl As Control In lcontrols(thisObject)
                If (TypeOf lctl Is TextBox Or TypeOf lctl Is ComboBox) And lctl.Name <> "txt_changed" Then
                    AddHandler lctl.TextChanged, AddressOf lonUserChange
                End If
            Next
            ' Dates, combos and calcs follow their fields before the events of the definition run.
            For Each lstr_line As String In lsection("dates")
                Dim lstr_target As String = lkey(lstr_line)
                Dim lstr_parts() As String = lvalueOf(lstr_line).Split(","c)
                For Each lstr_part As String In lstr_parts
                    AddHandler lcontrol(lstr_part).TextChanged, Sub() lsetDate(lstr_target, lstr_parts)
                Next
            Next
            For Each lstr_line As String In lsection("lists")
                For Each lstr_pair As String In lvalueOf(lstr_line).Split(","c)
                    lvdic_columns(lkey(lstr_line) & "|" & lstr_pair.Split(":"c)(0).Trim()) = lstr_pair.Split(":"c)(1).Trim()
                Next
            Next
            For Each lstr_line As String In lsection("combos")
                lbindCombo(lkey(lstr_line), lvalueOf(lstr_line).Split("|"c))
            Next
            Dim lset_inputs As New HashSet(Of String)
            For Each lstr_line As String In lsection("calcs")
                For Each lm As Match In Regex.Matches(lvalueOf(lstr_line).Split(":"c)(1), "[A-Za-z_]\w*")
                    If lset_inputs.Add(lm.Value) Then AddHandler lcontrol(lm.Value).TextChanged, AddressOf lcalc
                Next
            Next
            For Each lstr_line As String In lsection("events")
                Dim lstr_source As String = lkey(lstr_line)
                Dim lstr_action() As String = lvalueOf(lstr_line).Split(New Char() {" "c}, 2)
                Dim lobj_target As Object = If(lstr_source.StartsWith("form."), thisObject, lcontrol(lstr_source.Split("."c)(0)))
                Dim lcls_event As New z0event With {.lvcls_form = Me, .lvstr_mode = lstr_action(0), .lvstr_params = If(lstr_action.Length > 1, lstr_action(1).Split(","c), New String() {})}
                Dim lstr_event As String = lstr_source.Split("."c)(1)
                If lstr_event = "Open" Then
                    ' Open: each time the form becomes visible.
                    AddHandler DirectCast(lobj_target, Control).VisibleChanged, Sub(s, e) If DirectCast(s, Control).Visible Then lcls_event.fire(s, e)
                Else
                    Dim lei As EventInfo = lobj_target.GetType().GetEvent(lstr_event)
                    lei.AddEventHandler(lobj_target, [Delegate].CreateDelegate(lei.EventHandlerType, lcls_event, GetType(z0event).GetMethod("fire")))
                End If
            Next
            Return True
        End Function

        ''' <summary>Closes the form.</summary>
        Public Sub term()
            thisObject.Close()
        End Sub

        ''' <summary>True once the user has typed or picked something since txt_changed was cleared.</summary>
        Public Function getChanged() As Boolean
            Return getPropString("txt_changed") <> ""
        End Function

        Public Function getPropString(ByVal vpstr_name As String) As String
            Dim lctl As Control = lcontrol(vpstr_name)
            Return If(lctl Is Nothing, "", lctl.Text)
        End Function

        Public Sub setPropString(ByVal vpstr_name As String, ByVal vpstr_value As String)
            lwrite(lcontrol(vpstr_name), "Text", vpstr_value)
        End Sub

        '---- lists: rows from 1, keys mapped to columns in [lists] as list=key:column,... ----
        Public Function getListPropCount(ByVal vpstr_list As String) As Integer
            Return lgrid(vpstr_list).RowCount
        End Function

        Public Sub setListPropCount(ByVal vpstr_list As String, ByVal vpint_count As Integer)
            lgrid(vpstr_list).RowCount = vpint_count
        End Sub

        Public Sub setListPropRefresh(ByVal vpstr_list As String, ByVal vpbln_refresh As Boolean)
            If vpbln_refresh Then lgrid(vpstr_list).ResumeLayout() Else lgrid(vpstr_list).SuspendLayout()
        End Sub

        Public Sub setListPropString(ByVal vpstr_list As String, ByVal vpint_row As Integer, ByVal vpstr_key As String, ByVal vpstr_value As String)
            lgrid(vpstr_list).Rows(vpint_row - 1).Cells(lcolumn(vpstr_list, vpstr_key)).Value = vpstr_value
        End Sub

        Public Function getListPropString(ByVal vpstr_list As String, ByVal vpint_row As Integer, ByVal vpstr_key As String) As String
            Return Convert.ToString(lgrid(vpstr_list).Rows(vpint_row - 1).Cells(lcolumn(vpstr_list, vpstr_key)).Value)
        End Function

        ''' <summary>The row of the current cell, from 1; 0 when there is none.</summary>
        Public Function getListPropActiveRow(ByVal vpstr_list As String) As Integer
            Dim lgrd As DataGridView = lgrid(vpstr_list)
            Return If(lgrd.CurrentCell Is Nothing, 0, lgrd.CurrentCell.RowIndex + 1)
        End Function

        ''' <summary>Applies [edit group]: lines control.Property=value, or @group for that group's lines.</summary>
        Public Function editItems(ByVal vpstr_group As String) As Boolean
            For Each lstr_line As String In lsection("edit " & vpstr_group)
                If lstr_line.StartsWith("@") Then
                    editItems(lstr_line.Substring(1))
                Else
                    Dim lstr_target() As String = lkey(lstr_line).Split("."c)
                    lwrite(lcontrol(lstr_target(0)), lstr_target(1), lvalueOf(lstr_line))
                End If
            Next
            Return True
        End Function

        ''' <summary>
        ''' Applies [check group]: lines control=kind,kind|label with the kinds require, numeric and
        ''' date (yyyy/mm/dd). The first failure is shown and focused, and False returned.
        ''' </summary>
        Public Function checkItems(ByVal vpstr_group As String) As Boolean
            For Each lstr_line As String In lsection("check " & vpstr_group)
                Dim lctl As Control = lcontrol(lkey(lstr_line))
                Dim lstr_rule() As String = lvalueOf(lstr_line).Split("|"c)
                Dim lstr_text As String = Trim(lctl.Text)
                For Each lstr_kind As String In lstr_rule(0).Split(","c)
                    Dim lbln_ok As Boolean
                    Select Case lstr_kind.Trim()
                        Case "require" : lbln_ok = lstr_text <> ""
                        Case "numeric" : lbln_ok = lstr_text = "" OrElse IsNumeric(lstr_text)
                        Case Else : lbln_ok = lisDate(lstr_text)
                    End Select
                    If Not lbln_ok Then
                        lvcls_disp.dispError(lvcls_msg.getMessage("errorcheck", "Error." & lstr_kind.Trim(), True, lstr_rule(1)))
                        lctl.Focus()
                        Return False
                    End If
                Next
            Next
            Return True
        End Function

        '---- the parts that follow the definition ----
        Private Sub lonUserChange(ByVal sender As Object, ByVal e As EventArgs)
            If lvint_busy = 0 Then lwrite(lcontrol("txt_changed"), "Text", "1")
        End Sub

        Private Sub lsetDate(ByVal vpstr_target As String, ByVal vpstr_parts() As String)
            Dim lstr_y As String = Trim(getPropString(vpstr_parts(0))), lstr_m As String = Trim(getPropString(vpstr_parts(1))), lstr_d As String = Trim(getPropString(vpstr_parts(2)))
            setPropString(vpstr_target, If(lvcls_date.isSeiDate(lstr_y, lstr_m, lstr_d), String.Format("{0:0000}/{1:00}/{2:00}", CInt(lstr_y), CInt(lstr_m), CInt(lstr_d)), ""))
        End Sub

        Private Function lisDate(ByVal vpstr_text As String) As Boolean
            Dim lstr_part() As String = vpstr_text.Split("/"c)
            Return lstr_part.Length = 3 AndAlso lvcls_date.isSeiDate(lstr_part(0), lstr_part(1), lstr_part(2))
        End Function

        ''' <summary>
        ''' A combo and its code field: combo=code field|items, the items either code name pairs as
        ''' "0 name|1 name" or "@statement" (sql/&lt;form class&gt;/statement.sql giving CD and NAME).
        ''' </summary>
        Private Sub lbindCombo(ByVal vpstr_combo As String, ByVal vpstr_def() As String)
            Dim lcmb As ComboBox = lcontrol(vpstr_combo)
            Dim lstr_field As String = vpstr_def(0)
            Dim llst_codes As New List(Of String)
            lvint_busy += 1
            If vpstr_def(1).StartsWith("@") Then
                Dim lrec As New z0dbResultset
                If Not lvcls_db.openResultsetFile(lrec, thisObject.GetType().Name, vpstr_def(1).Substring(1), "") Then
                    lvcls_disp.dispError(lvcls_db.getLastError())
                End If
                While Not lvcls_db.isEOF(lrec)
                    llst_codes.Add(lvcls_db.getStringValue(lrec, "CD"))
                    lcmb.Items.Add(lvcls_db.getStringValue(lrec, "NAME"))
                    lvcls_db.moveNext(lrec)
                End While
            Else
                For lint_i As Integer = 1 To vpstr_def.Length - 1
                    Dim lstr_item() As String = vpstr_def(lint_i).Split(New Char() {" "c}, 2)
                    llst_codes.Add(lstr_item(0))
                    lcmb.Items.Add(lstr_item(1))
                Next
            End If
            lvint_busy -= 1
            AddHandler lcmb.SelectedIndexChanged, Sub()
                                                      If lcmb.SelectedIndex >= 0 Then lwrite(lcontrol(lstr_field), "Text", llst_codes(lcmb.SelectedIndex))
                                                  End Sub
            AddHandler lcontrol(lstr_field).TextChanged, Sub() lwrite(lcmb, "SelectedIndex", llst_codes.IndexOf(Trim(getPropString(lstr_field))))
        End Sub

        ''' <summary>
        ''' Runs every line of [calcs] in order: target=rounding:expression, the rounding being
        ''' round (half away from zero), floor or none, and an empty or non-numeric field counting as 0.
        ''' </summary>
        Private Sub lcalc(ByVal sender As Object, ByVal e As EventArgs)
            If lvbln_calculating Then Exit Sub
            lvbln_calculating = True
            Try
                For Each lstr_line As String In lsection("calcs")
                    Dim lstr_rule() As String = lvalueOf(lstr_line).Split(":"c)
                    Dim lstr_expr As String = Regex.Replace(lstr_rule(1), "[A-Za-z_]\w*", Function(m As Match) "(" & lnumber(getPropString(m.Value)).ToString(CultureInfo.InvariantCulture) & ")")
                    Dim ldec_value As Decimal = Convert.ToDecimal(New DataTable().Compute(lstr_expr, ""), CultureInfo.InvariantCulture)
                    Select Case lstr_rule(0)
                        Case "round" : ldec_value = Math.Round(ldec_value, 0, MidpointRounding.AwayFromZero)
                        Case "floor" : ldec_value = Math.Floor(ldec_value)
                    End Select
                    setPropString(lkey(lstr_line), ldec_value.ToString("0.##########", CultureInfo.InvariantCulture))
                Next
            Finally
                lvbln_calculating = False
            End Try
        End Sub

        Private Function lnumber(ByVal vpstr_text As String) As Decimal
            Dim ldec_value As Decimal
            Decimal.TryParse(Replace(vpstr_text, ",", ""), NumberStyles.Any, CultureInfo.InvariantCulture, ldec_value)
            Return ldec_value
        End Function

        '---- helpers ----
        Private Sub lwrite(ByVal vpctl As Control, ByVal vpstr_property As String, ByVal vpobj_value As Object)
            If vpctl Is Nothing Then Exit Sub
            lvint_busy += 1
            Try
                CallByName(vpctl, vpstr_property, CallType.Let, vpobj_value)
            Finally
                lvint_busy -= 1
            End Try
        End Sub

        Private Function lcontrol(ByVal vpstr_name As String) As Control
            Dim lctl() As Control = DirectCast(thisObject, Control).Controls.Find(vpstr_name, True)
            Return If(lctl.Length = 0, Nothing, lctl(0))
        End Function

        Private Function lcontrols(ByVal vpctl As Control) As List(Of Control)
            Dim llst As New List(Of Control)
            For Each lctl As Control In vpctl.Controls
                llst.Add(lctl)
                llst.AddRange(lcontrols(lctl))
            Next
            Return llst
        End Function

        Private Function lgrid(ByVal vpstr_list As String) As DataGridView
            Return lcontrol(vpstr_list)
        End Function

        Private Function lcolumn(ByVal vpstr_list As String, ByVal vpstr_key As String) As String
            Dim lstr_column As String = Nothing
            Return If(lvdic_columns.TryGetValue(vpstr_list & "|" & vpstr_key, lstr_column), lstr_column, vpstr_key)
        End Function

        Private Function lsection(ByVal vpstr_name As String) As List(Of String)
            Dim llst As List(Of String) = Nothing
            If lvdic_sections.TryGetValue(vpstr_name, llst) Then Return llst
            Return New List(Of String)
        End Function

        Private Shared Function lkey(ByVal vpstr_line As String) As String
            Return vpstr_line.Substring(0, vpstr_line.IndexOf("=")).Trim()
        End Function

        Private Shared Function lvalueOf(ByVal vpstr_line As String) As String
            Return vpstr_line.Substring(vpstr_line.IndexOf("=") + 1).Trim()
        End Function

        ''' <summary>One event of the definition: dispatches its mode and params to the form.</summary>
        Private Class z0event
            Friend lvcls_form As z0form
            Friend lvstr_mode As String
            Friend lvstr_params() As String

            Public Sub fire(ByVal sender As Object, ByVal e As EventArgs)
                Dim lstr_ret As String = "", lstr_err As String = ""
                Dim lstr_params() As String = CType(lvstr_params.Clone(), String())
                lvcls_form.cancelUnload = False
                lvcls_form.thisObject.dispatch(lvstr_mode, lstr_ret, lstr_err, lstr_params)
                If TypeOf e Is FormClosingEventArgs Then DirectCast(e, FormClosingEventArgs).Cancel = lvcls_form.cancelUnload
            End Sub
        End Class
    End Class
End Namespace
