''' <summary>NSP0000database's public calls against the real database.</summary>
Public Class DatabaseTests
    ''' <summary>
    ''' db is the connection that every call under test receives as its first argument; sysdb keeps
    ''' no connection of its own in these tests.
    ''' </summary>
    Private ReadOnly db As New z0lib.z0database
    Private ReadOnly sysdb As New NSP0000database

    ''' <summary>
    ''' xUnit builds a new instance for each Fact, so ResetDb and a fresh connection come ahead of
    ''' every test; connect returns False rather than throwing when it fails, so Assert.True turns
    ''' that into a failed test.
    ''' </summary>
    Public Sub New()
        ResetDb()
        Assert.True(db.connect())
    End Sub

    <Fact>
    Sub Slip_numbers_start_at_1_and_advance_with_updateSlipNo()
        ' With t_slipno emptied, the first number for id 7 is 1; once updateSlipNo stores 1, the
        ' read that passes True inside the transaction gives 2, and the commit makes 2 the stored
        ' no_slip.
        Sql("delete from t_slipno")
        Dim no As Integer
        Assert.True(sysdb.getNewSlipNo(db, False, 7, no))
        Assert.Equal(1, no)
        Assert.True(sysdb.updateSlipNo(db, 7, no))
        ' The second round runs as begin, lockUpdate, getNewSlipNo, updateSlipNo, commit; the last
        ' assertion expects lockUpdate to have left a dt_update on row 1 of t_sysdata.
        Assert.True(db.tranBegin())
        Assert.True(sysdb.lockUpdate(db))
        no = 0
        Assert.True(sysdb.getNewSlipNo(db, True, 7, no))
        Assert.Equal(2, no)
        Assert.True(sysdb.updateSlipNo(db, 7, no))
        Assert.True(db.tranCommit())
        Assert.Equal(2, CInt(Sql("select no_slip from t_slipno where id = 7")))
        Assert.NotNull(Sql("select dt_update from t_sysdata where id = 1"))
    End Sub

    <Fact>
    Sub Tax_is_the_rate_in_force_at_the_date()
        Dim rate As Integer
        ' The two days on either side of the rate change give 8 and then 10, so the rate of the
        ' date asked for is chosen, not the newest one.
        Assert.True(sysdb.getNowTax(db, "2019/09/30", 1, rate))
        Assert.Equal(8, rate)
        Assert.True(sysdb.getNowTax(db, "2019/10/01", 1, rate))
        Assert.Equal(10, rate)
    End Sub

    <Fact>
    Sub Last_day_of_a_leap_February_and_none_for_a_bad_month()
        Dim last As String = Nothing
        ' A leap-year February ends on 29; month 13 still returns True, but with "" in last, so a
        ' bad month is not treated as a failure.
        Assert.True(sysdb.getLastDay(db, "2024", "2", last))
        Assert.Equal("29", last)
        Assert.True(sysdb.getLastDay(db, "2024", "13", last))
        Assert.Equal("", last)
    End Sub

    <Fact>
    Sub Stock_and_system_time_are_read()
        ' The null in the last column comes back as "" for money_stock, and the decimals keep
        ' their two places as text.
        Sql("insert into t_stock_wp values ('202612', 1, 2, 3, 4, 1500.50, 12.00, null)")
        Dim infos As New Collection
        Assert.True(sysdb.getStockWp(db, "20261215", "1", "2", "3", "4", infos))
        Assert.Equal("1500.50", infos("weight_stock"))
        Assert.Equal("12.00", infos("unit_price_stock"))
        Assert.Equal("", infos("money_stock"))
        Dim now As String = Nothing
        Assert.True(sysdb.getSysdatetime(db, now))
        ' Date and time as yyyy/mm/dd hh:mm:ss with four fractional digits.
        Assert.Matches("^\d{4}/\d\d/\d\d \d\d:\d\d:\d\d\.\d{4}$", now)
    End Sub
End Class
