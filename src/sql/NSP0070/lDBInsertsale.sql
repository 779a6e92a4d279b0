-- the 26 values of lsetSQLParamsExecuteReceive by position ('' = NULL)
insert into t_sale (no_sale, dt_sale, div_sale, cd_customer, cd_derivery, cd_product, cd_gread, unit_price_sale,
  weight_sale, money_sale, money_adjust, rate_tax, tax, price_unit_freight, money_freight, total_money, note, termid,
  dt_ship_product, no_moist, no_ship_product_slip, money_fraction_adjust, flg_fcs, dt_update)
values (@p0, cast(nullif(@p1, '') as date), @p5, nullif(@p6, ''), nullif(@p7, ''), nullif(@p8, ''), nullif(@p9, ''),
  nullif(@p10, ''), nullif(@p11, ''), nullif(@p12, ''), nullif(@p13, ''), nullif(@p14, ''), nullif(@p15, ''),
  nullif(@p16, ''), nullif(@p17, ''), nullif(@p18, ''), @p19, @p20, cast(nullif(@p21, '') as date), nullif(@p22, ''),
  nullif(@p23, ''), nullif(@p24, ''), nullif(@p25, ''), now())
