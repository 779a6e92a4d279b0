''' <summary>The shipment and sale lists and saving a sale, through the forms as the program opens them.</summary>
Public Class SaveTests
    ' Two saved sales of 2026/12/10: no. 5 from shipment 102, no. 6 an adjustment.
    Private Const Sales = "update t_ship_product set no_sale = 5 where no_ship_product_slip = 102;" &
        "update t_crt_kanri set div_status = '1' where no_moist = '1002';" &
        "update t_slipno set no_slip = 6 where id = 7;" &
        "insert into t_sale (no_sale, dt_sale, div_sale, cd_customer, cd_derivery, cd_product, cd_gread, unit_price_sale, weight_sale, money_sale, money_adjust, rate_tax, tax, price_unit_freight, money_freight, total_money, note, dt_ship_product, no_moist, no_ship_product_slip, money_fraction_adjust, flg_fcs) values " &
        "(5, '2026/12/10', 0, 2, 2, 2, 2, 8.00, 800.50, 6404, 0, 10, 640, 1.00, 801, 7205, 'a', '2026/12/10', '1002', 102, 0, '0')," &
        "(6, '2026/12/10', 1, 1, 1, 1, 1, null, null, 0, -500, 10, -50, null, 0, -500, 'b', '2026/12/10', null, null, 0, '0')"

    ' 出荷記録検索, then 選択 on the first row listed.
    Private Shared Sub PickShipment(f As NSF0070MainForm, Optional expectRows As Integer = 3)
        ' The dialog's step is queued before the click because the click opens the list modally
        ' and returns only after a queued step has chosen a row and closed it. The first row is
        ' taken, so which shipment gets loaded depends on the list's order.
        OnForm(Of NSF0071MainForm)(Sub(d)
                                       ' The unfiltered list shows three rows for the sample data.
                                       ' A customer filter passes a smaller count.
                                       Assert.Equal(expectRows, d.spd_list.RowCount)
                                       d.spd_list.CurrentCell = d.spd_list.Rows(0).Cells(0)
                                       d.cmd_select.PerformClick()
                                   End Sub)
        f.cmd_ship_history.PerformClick()
    End Sub

    ' The first shipment and 入力開始.
    Private Shared Sub StartSaleFromShipment(f As NSF0070MainForm)
        PickShipment(f)
        f.cmd_kaishi.PerformClick()
    End Sub

    ' 売上記録検索 with no sale date, then 選択 on the row of that sale no.
    Private Shared Sub PickSale(f As NSF0070MainForm, no As String)
        OnForm(Of NSF0070SubForm)(Sub(d)
                                      ' The sale is found by its number in Column1 rather than by
                                      ' position. First throws if the number is not listed, and
                                      ' the timer then records that as the test's failure.
                                      Dim row = Enumerable.Range(0, d.spd_list.RowCount).First(Function(r) CStr(d.spd_list.Rows(r).Cells("Column1").Value) = no)
                                      d.spd_list.CurrentCell = d.spd_list.Rows(row).Cells(0)
                                      d.cmd_select.PerformClick()
                                  End Sub)
        f.cmd_sale_history.PerformClick()
    End Sub

    <Fact>
    Sub Shipment_list_fills_the_entry_from_the_chosen_shipment()
        ResetDb()
        RunMain(Sub(f)
                    f.txt_customer_search.Text = "1"
                    ' Customer 1 narrows the list to two shipments. The first of them is shipment
                    ' 101 with no_moist 1001, whose values the asserts read back from the entry
                    ' fields.
                    PickShipment(f, 2)
                    Assert.Equal("2026/12/01", f.txt_dt_ship_product.Text)
                    Assert.Equal("1001", f.txt_moist.Text)
                    Assert.Equal({"1", "1", "1", "1"}, {f.txt_customer.Text, f.txt_derivery.Text, f.txt_product.Text, f.txt_cdGread.Text})
                    Assert.Equal("101", f.txt_no_ship_product.Text)
                    Assert.Equal("1200.00", f.txt_weight.Text)
                    Assert.Equal("FSC", f.txt_name_fsc.Text)
                    Assert.Equal("13.00", f.txt_unit_price.Text)
                    Assert.Equal("10", f.txt_rate_tax.Text)
                End Sub)
    End Sub

    <Fact>
    Sub Shipment_list_warns_when_empty_and_its_end_leaves_the_form()
        ResetDb()
        RunMain(Sub(f)
                    f.txt_moist.Text = "9999"
                    ' 9999 matches no shipment, so the info.nodata box appears before the list
                    ' opens. Its answer must therefore be queued ahead of the dialog step.
                    Box("OK")
                    OnForm(Of NSF0071MainForm)(Sub(d)
                                                   Box("OK")
                                                   ' 選択 with no row listed gives warn.listnotselected
                                                   ' and leaves the dialog open, so 終了 is still needed
                                                   ' to close it.
                                                   d.cmd_select.PerformClick()
                                                   d.cmd_end.PerformClick()
                                               End Sub)
                    f.cmd_ship_history.PerformClick()
                    ' The main form is left as it was: nothing is filled in and the typed 9999 is
                    ' kept.
                    Assert.Equal("", f.txt_customer.Text)
                    Assert.Equal("9999", f.txt_moist.Text)
                End Sub)
        Assert.Equal({Msg("common", "info.nodata"), Msg("common", "warn.listnotselected")}, Shown)
    End Sub

    <Fact>
    Sub Save_in_insert_mode_records_the_sale_the_shipment_and_the_counter()
        ResetDb()
        RunMain(Sub(f)
                    StartSaleFromShipment(f)
                    ' With weight 1200.00 at 13.00 and freight 1.5, the saved figures are 15600
                    ' sale, 1560 tax at rate 10, 1800 freight and 17400 total. The total is sale
                    ' plus freight, without the tax.
                    f.txt_price_unit_freght.Text = "1.5"
                    ' Yes answers the query.saveins question and OK answers the success notice.
                    ' Both are queued before the click because the save shows them modally.
                    Box("Yes") : Box("OK")
                    f.cmd_save.PerformClick()
                    ' The counter started at 0, so this sale took no. 1. The form then moves on to
                    ' 2, with the entry cleared and saving disabled.
                    Assert.Equal("2", f.txt_no_sale.Text)
                    Assert.Equal("", f.txt_moist.Text)
                    Assert.False(f.cmd_save.Enabled)
                End Sub)
        Assert.Equal({Msg("common", "query.saveins"), Msg("common", "info.savesuccess")}, Shown)
        ' dt_sale reads back as 2026-12-01, although the form showed 2026/12/01.
        Assert.Equal("2026-12-01|15600|1560|1800|17400|1001|101", Sql("select concat_ws('|', dt_sale, money_sale, tax, money_freight, total_money, no_moist, no_ship_product_slip) from t_sale where no_sale = 1"))
        ' After the save, the shipment points at sale 1, its t_crt_kanri row is marked 1, and
        ' counter id 7 holds the number used.
        Assert.Equal(1, CInt(Sql("select no_sale from t_ship_product where no_ship_product_slip = 101")))
        Assert.Equal("1", Sql("select div_status from t_crt_kanri where no_moist = '1001'"))
        Assert.Equal(1, CInt(Sql("select no_slip from t_slipno where id = 7")))
    End Sub

    <Fact>
    Sub A_sale_saved_by_another_terminal_meanwhile_moves_this_one_to_the_next_number()
        ResetDb()
        RunMain(Sub(f)
                    StartSaleFromShipment(f)
                    Assert.Equal("1", f.txt_no_sale.Text)
                    ' After the form has shown no. 1, a sale 1 and a counter of 1 are written
                    ' directly, as another terminal's save would leave them.
                    Sql("insert into t_sale (no_sale, div_sale) values (1, 1); update t_slipno set no_slip = 1 where id = 7")
                    Box("Yes") : Box("OK")
                    f.cmd_save.PerformClick()
                End Sub)
        Assert.Equal(Msg("common", "info.savesuccess"), Shown(1))
        ' The save still succeeds, under no. 2. Both the shipment link and the counter follow the
        ' number actually used.
        Assert.Equal("1001", Sql("select no_moist from t_sale where no_sale = 2"))
        Assert.Equal(2, CInt(Sql("select no_sale from t_ship_product where no_ship_product_slip = 101")))
        Assert.Equal(2, CInt(Sql("select no_slip from t_slipno where id = 7")))
    End Sub

    <Fact>
    Sub Save_without_a_unit_price_asks_for_it_and_saves_nothing()
        ResetDb()
        RunMain(Sub(f)
                    StartSaleFromShipment(f)
                    ' Clearing 単価 makes the check fail before anything is written. Only one
                    ' Error.require box naming 単価 is shown, no confirmation is asked, and t_sale
                    ' stays empty.
                    f.txt_unit_price.Text = ""
                    Box("OK")
                    f.cmd_save.PerformClick()
                End Sub)
        Assert.Equal({Msg("errorcheck", "Error.require", "単価")}, Shown)
        Assert.Equal(0L, Sql("select count(*) from t_sale"))
    End Sub

    <Fact>
    Sub Sale_list_shows_the_sales_found_with_totals_and_loads_the_chosen_one()
        ResetDb(Sales)
        RunMain(Sub(f)
                    ' 更新 mode. Customer 9 has no sales, so info.nodata is shown and the list opens
                    ' empty with a blank total.
                    f.cmd_upd.PerformClick()
                    f.txt_customer_search.Text = "9"
                    Box("OK")
                    OnForm(Of NSF0070SubForm)(Sub(d)
                                                  Assert.Equal(0, d.spd_list.RowCount)
                                                  Assert.Equal("", d.txt_money_sale.Text)
                                                  d.cmd_end.PerformClick()
                                              End Sub)
                    f.cmd_sale_history.PerformClick()
                    ' Clearing both filters lists sales 5 and 6 from the Sales data.
                    f.txt_customer_search.Text = "" : f.txt_div_sale.Text = ""
                    OnForm(Of NSF0070SubForm)(Sub(d)
                                                  Assert.Equal(2, d.spd_list.RowCount)
                                                  ' Sale 6 has div_sale 1, which the list shows as 調整.
                                                  Assert.Equal("調整", d.spd_list.Rows(1).Cells("Column6").Value)
                                                  ' The totals sum the listed rows. money_sale is 6404
                                                  ' + 0 = 6,404, and 6,705 matches total_money 7205 +
                                                  ' (-500).
                                                  Assert.Equal("6,404", d.txt_money_sale.Text)
                                                  Assert.Equal("6,705", d.txt_money_sale_freight.Text)
                                                  d.cmd_end.PerformClick()
                                              End Sub)
                    f.cmd_sale_history.PerformClick()
                    PickSale(f, "5")
                    Assert.Equal("5", f.txt_no_sale.Text)
                    ' The weight loads as 800.5, not with the two decimals the shipment path
                    ' shows.
                    Assert.Equal({"2", "2", "1002", "102", "800.5", "6404", "1"}, {f.txt_customer.Text, f.txt_product.Text, f.txt_moist.Text, f.txt_no_ship_product.Text, f.txt_weight.Text, f.txt_money.Text, f.txt_div_tax.Text})
                    ' A sale loaded in update mode can be saved again, unlike the cleared insert
                    ' form after a save.
                    Assert.True(f.cmd_save.Enabled)
                End Sub)
        Assert.Equal({Msg("common", "info.nodata")}, Shown)
    End Sub

    <Fact>
    Sub Save_in_update_mode_changes_the_loaded_sale()
        ResetDb(Sales)
        RunMain(Sub(f)
                    f.cmd_upd.PerformClick()
                    PickSale(f, "5")
                    f.txt_note.Text = "changed"
                    ' An adjustment of 100 raises total_money from 7205 to 7305: 6404 sale + 801
                    ' freight + 100.
                    f.txt_money_adjust.Text = "100"
                    Box("Yes") : Box("OK")
                    f.cmd_save.PerformClick()
                    ' The form stays in upd mode after saving.
                    Assert.Equal("upd", f.txt_mode.Text)
                End Sub)
        Assert.Equal("changed|100|7305", Sql("select concat_ws('|', note, money_adjust, total_money) from t_sale where no_sale = 5"))
    End Sub

    <Fact>
    Sub Save_in_delete_mode_deletes_after_asking_and_the_shipment_is_unsold_again()
        ResetDb(Sales)
        RunMain(Sub(f)
                    f.cmd_del.PerformClick()
                    PickSale(f, "5")
                    ' No to query.savedel cancels the delete. Sale 5 is still there, and the next
                    ' click asks again.
                    Box("No")
                    f.cmd_save.PerformClick()
                    Assert.Equal(1L, Sql("select count(*) from t_sale where no_sale = 5"))
                    Box("Yes") : Box("OK")
                    f.cmd_save.PerformClick()
                End Sub)
        Assert.Equal({Msg("common", "query.savedel"), Msg("common", "query.savedel"), Msg("common", "info.savesuccess")}, Shown)
        Assert.Equal(0L, Sql("select count(*) from t_sale where no_sale = 5"))
        ' Deleting undoes the links: the shipment's no_sale goes back to null and the div_status
        ' of 1002 goes back to 0.
        Assert.Equal(DBNull.Value, Sql("select no_sale from t_ship_product where no_ship_product_slip = 102"))
        Assert.Equal("0", Sql("select div_status from t_crt_kanri where no_moist = '1002'"))
    End Sub

    <Fact>
    Sub A_sale_number_that_exists_rolls_back_and_shows_the_database_message()
        ' Sale 1 already exists while the counter still reads 0, so the form offers no. 1 and the
        ' insert collides. Unlike the moved-counter case, the number is not changed.
        ResetDb("insert into t_sale (no_sale, div_sale) values (1, 1)")
        RunMain(Sub(f)
                    StartSaleFromShipment(f)
                    Box("Yes") : Box("OK")
                    f.cmd_save.PerformClick()
                    Assert.Equal("1", f.txt_no_sale.Text)
                End Sub)
        ' Shown(1) is the database's error text. Nothing of the save remains: there is no shipment
        ' link and the counter is still 0.
        Assert.Contains("Duplicate entry", Shown(1))
        Assert.Equal(DBNull.Value, Sql("select no_sale from t_ship_product where no_ship_product_slip = 101"))
        Assert.Equal(0, CInt(Sql("select no_slip from t_slipno where id = 7")))
    End Sub

    <Fact>
    Sub A_later_failing_statement_rolls_back_the_sale_already_inserted()
        ' Without t_crt_kanri, a statement that runs after the sale insert fails.
        ResetDb("drop table t_crt_kanri")
        RunMain(Sub(f)
                    StartSaleFromShipment(f)
                    Box("Yes") : Box("OK")
                    f.cmd_save.PerformClick()
                End Sub)
        Assert.Contains("t_crt_kanri", Shown(1))
        ' The error names the missing table. The sale already inserted is gone along with the
        ' shipment update, so the whole save is undone as one unit.
        Assert.Equal(0L, Sql("select count(*) from t_sale"))
        Assert.Equal(DBNull.Value, Sql("select no_sale from t_ship_product where no_ship_product_slip = 101"))
    End Sub
End Class
