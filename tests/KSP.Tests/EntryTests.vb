''' <summary>The entry rules of the main form, through the form as the program opens it.</summary>
Public Class EntryTests
    ''' <summary>
    ''' xUnit builds a new instance for each Fact, so ResetDb runs ahead of every test in this
    ''' class.
    ''' </summary>
    Public Sub New()
        ResetDb()
    End Sub

    ' The header of a sale as a user types it: arrival date, codes and moisture no.
    Friend Shared Sub TypeHeader(f As NSF0070MainForm)
        f.txt_dts_year2.Text = "2026" : f.txt_dts_month2.Text = "12" : f.txt_dts_day2.Text = "1"
        f.txt_customer.Text = "1" : f.txt_derivery.Text = "1" : f.txt_product.Text = "1" : f.txt_cdGread.Text = "1"
        f.txt_moist.Text = "1001"
    End Sub

    <Fact>
    Sub Mode_buttons_switch_the_mode_and_its_controls()
        ' Insert mode shows the next slip number "1" and enables shipment history, while update
        ' mode clears the number and enables sale history instead.
        RunMain(Sub(f)
                    f.cmd_upd.PerformClick()
                    Assert.Equal("upd", f.txt_mode.Text)
                    Assert.True(f.cmd_sale_history.Enabled)
                    Assert.False(f.cmd_ship_history.Enabled)
                    Assert.Equal("", f.txt_no_sale.Text)
                    f.cmd_del.PerformClick()
                    Assert.Equal("del", f.txt_mode.Text)
                    f.cmd_ins.PerformClick()
                    Assert.Equal("ins", f.txt_mode.Text)
                    Assert.True(f.cmd_ship_history.Enabled)
                    Assert.False(f.cmd_sale_history.Enabled)
                    Assert.Equal("1", f.txt_no_sale.Text)
                End Sub)
        ' Nothing was typed, so switching mode asks nothing and no message is shown.
        Assert.Empty(Shown)
    End Sub

    <Fact>
    Sub Switching_mode_after_typing_asks_and_keeps_the_form_on_No()
        RunMain(Sub(f)
                    ' Typing the note marks the form changed, so each mode switch asks
                    ' query.changed; No keeps ins and the note, while Yes switches to del and
                    ' clears the note and txt_changed.
                    f.txt_note.Text = "メモ"
                    Box("No")
                    f.cmd_upd.PerformClick()
                    Assert.Equal("ins", f.txt_mode.Text)
                    Assert.Equal("メモ", f.txt_note.Text)
                    Box("Yes")
                    f.cmd_del.PerformClick()
                    Assert.Equal("del", f.txt_mode.Text)
                    Assert.Equal("", f.txt_note.Text)
                    Assert.Equal("", f.txt_changed.Text)
                End Sub)
        Assert.Equal({Msg("common", "query.changed"), Msg("common", "query.changed")}, Shown)
    End Sub

    <Fact>
    Sub Division_switches_between_sale_and_adjustment()
        RunMain(Sub(f)
                    ' Division 0 keeps the customer fields disabled; picking index 1 writes code
                    ' "1" and enables them, and writing "0" back into the code field selects 売上
                    ' again.
                    Assert.Equal("0", f.txt_div_sale.Text)
                    Assert.False(f.txt_customer.Enabled)
                    f.cmb_div_sale.SelectedIndex = 1
                    Assert.Equal("1", f.txt_div_sale.Text)
                    Assert.True(f.txt_customer.Enabled)
                    Assert.True(f.cmb_gread.Enabled)
                    f.txt_div_sale.Text = "0"
                    Assert.Equal("売上", f.cmb_div_sale.Text)
                    Assert.False(f.txt_customer.Enabled)
                End Sub)
    End Sub

    <Fact>
    Sub Arrival_date_fills_the_tax_rate_in_force_then()
        ' The three date parts make txt_dt_ship_product as yyyy/mm/dd, and the tax rate follows
        ' that date, giving 8 and then 10; February 30 is not a date, so the field goes blank.
        RunMain(Sub(f)
                    f.txt_dts_year2.Text = "2019" : f.txt_dts_month2.Text = "9" : f.txt_dts_day2.Text = "30"
                    Assert.Equal("2019/09/30", f.txt_dt_ship_product.Text)
                    Assert.Equal("8", f.txt_rate_tax.Text)
                    f.txt_dts_month2.Text = "10" : f.txt_dts_day2.Text = "1"
                    Assert.Equal("10", f.txt_rate_tax.Text)
                    f.txt_dts_month2.Text = "2" : f.txt_dts_day2.Text = "30"
                    Assert.Equal("", f.txt_dt_ship_product.Text)
                End Sub)
    End Sub

    <Fact>
    Sub Total_and_weight_give_back_the_unit_price_and_fraction()
        RunMain(Sub(f)
                    ' 1000 / 3 = 333.333…, shown as 333.33, and 1000 − 3 × 333.33 = 0.01 goes to
                    ' the fraction while the total stays 1000; the range allows for the fraction's
                    ' text form.
                    f.txt_money_all.Text = "1000" : f.txt_weight.Text = "3"
                    LeaveControl(f.txt_money_all)
                    Assert.Equal("333.33", f.txt_unit_price.Text)
                    Assert.InRange(CDbl(f.txt_money_fraction_adjust.Text), 0.009, 0.011)
                    Assert.Equal("1000", f.txt_money.Text)
                    ' With weight "" or "0" a new total of 500 leaves the unit price and fraction
                    ' as they were, so nothing is divided by a zero weight.
                    For Each weight In {"", "0"}
                        f.txt_weight.Text = weight : f.txt_money_all.Text = "500"
                        LeaveControl(f.txt_money_all)
                        Assert.Equal("333.33", f.txt_unit_price.Text)
                        Assert.InRange(CDbl(f.txt_money_fraction_adjust.Text), 0.009, 0.011)
                    Next
                End Sub)
    End Sub

    <Fact>
    Sub Amounts_follow_their_fields_rounding_half_up_and_tax_down()
        RunMain(Sub(f)
                    ' 12.5 × 1 = 12.5 rounds half up to 13, and freight 2.5 × 1 = 2.5 gives 3; 13
                    ' + 3 + 100 = 116, and the tax figures fit 10% of money plus adjustment,
                    ' floored: 113 gives 11 and, at weight 2, 125 gives 12 while the total becomes
                    ' 25 + 5 + 100 = 130.
                    f.txt_dts_year2.Text = "2026" : f.txt_dts_month2.Text = "12" : f.txt_dts_day2.Text = "1"
                    f.txt_unit_price.Text = "12.5"
                    f.txt_weight.Text = "1"
                    Assert.Equal("12.5", f.txt_money_no_fraction_adjust.Text)
                    Assert.Equal("13", f.txt_money.Text)
                    f.txt_price_unit_freght.Text = "2.5"
                    Assert.Equal("3", f.txt_money_freight.Text)
                    f.txt_money_adjust.Text = "100"
                    Assert.Equal("11", f.txt_tax.Text)
                    Assert.Equal("116", f.txt_money_adjustafter.Text)
                    f.txt_weight.Text = "2"
                    Assert.Equal("25", f.txt_money.Text)
                    Assert.Equal("12", f.txt_tax.Text)
                    Assert.Equal("130", f.txt_money_adjustafter.Text)
                End Sub)
    End Sub

    <Fact>
    Sub Input_start_looks_up_the_price_and_opens_the_amounts()
        RunMain(Sub(f)
                    TypeHeader(f)
                    ' Starting input with a valid header fills the tax division and the unit price
                    ' from the price data, and it enables Frame5 and save.
                    f.cmd_kaishi.PerformClick()
                    Assert.Equal("0", f.txt_div_tax.Text)
                    Assert.Equal("13.00", f.txt_unit_price.Text)
                    Assert.True(f.Frame5.Enabled)
                    Assert.True(f.cmd_save.Enabled)
                End Sub)
    End Sub

    <Fact>
    Sub Input_start_refuses_an_empty_numeric_or_impossible_header_field()
        RunMain(Sub(f)
                    TypeHeader(f)
                    f.txt_moist.Text = ""
                    ' Each refused start shows one errorcheck message, keyed Error.<kind> with the
                    ' field's label in place of %1 as checkItems builds it: require for the empty
                    ' moisture no., numeric for "abc", date for day 32.
                    Box("OK")
                    f.cmd_kaishi.PerformClick()
                    f.txt_moist.Text = "1001" : f.txt_customer.Text = "abc"
                    Box("OK")
                    f.cmd_kaishi.PerformClick()
                    f.txt_customer.Text = "1" : f.txt_dts_day2.Text = "32"
                    Box("OK")
                    f.cmd_kaishi.PerformClick()
                    ' None of the three starts got through, so the amounts stay closed and empty.
                    Assert.Equal("", f.txt_unit_price.Text)
                    Assert.False(f.Frame5.Enabled)
                    Assert.False(f.cmd_save.Enabled)
                End Sub)
        Assert.Equal({Msg("errorcheck", "Error.require", "水分No"), Msg("errorcheck", "Error.numeric", "得意先"), Msg("errorcheck", "Error.date", "到着日")}, Shown)
    End Sub

    <Fact>
    Sub Combos_and_code_fields_follow_each_other()
        RunMain(Sub(f)
                    ' The customer code field follows its combo: code 2 selects its name, and the
                    ' unknown code 9 gives IndexOf −1, which clears the selection; picking product
                    ' index 1 writes code "2".
                    f.cmb_div_sale.SelectedIndex = 1
                    f.txt_customer.Text = "2"
                    Assert.Equal("西日本紙業", f.cmb_customer.Text)
                    f.txt_customer.Text = "9"
                    Assert.Equal(-1, f.cmb_customer.SelectedIndex)
                    f.cmb_product_search.SelectedIndex = 1
                    Assert.Equal("2", f.txt_product_search.Text)
                End Sub)
    End Sub

    <Fact>
    Sub Cancel_asks_then_returns_to_the_start_of_the_mode()
        RunMain(Sub(f)
                    ' Cancel after a change asks query.Cancel; No keeps the typed year, while Yes
                    ' clears the fields and txt_changed but stays in upd mode.
                    f.cmd_upd.PerformClick()
                    f.txt_dts_year2.Text = "2026"
                    Box("No")
                    f.cmd_cancel.PerformClick()
                    Assert.Equal("2026", f.txt_dts_year2.Text)
                    Box("Yes")
                    f.cmd_cancel.PerformClick()
                    Assert.Equal("", f.txt_dts_year2.Text)
                    Assert.Equal("upd", f.txt_mode.Text)
                    Assert.Equal("", f.txt_changed.Text)
                End Sub)
        Assert.Equal({Msg("common", "query.Cancel"), Msg("common", "query.Cancel")}, Shown)
    End Sub
End Class
