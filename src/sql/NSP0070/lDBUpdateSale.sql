-- the 26 values of lsetSQLParamsExecuteReceive by position ('' = NULL)
update t_sale set dt_sale = cast(nullif(@p1, '') as date), div_sale = @p5, cd_customer = nullif(@p6, ''),
  cd_derivery = nullif(@p7, ''), cd_product = nullif(@p8, ''), cd_gread = nullif(@p9, ''),
  unit_price_sale = nullif(@p10, ''), weight_sale = nullif(@p11, ''), money_sale = nullif(@p12, ''),
  money_adjust = nullif(@p13, ''), rate_tax = nullif(@p14, ''), tax = nullif(@p15, ''),
  price_unit_freight = nullif(@p16, ''), money_freight = nullif(@p17, ''), total_money = nullif(@p18, ''),
  note = @p19, termid = @p20, money_fraction_adjust = nullif(@p24, ''), flg_fcs = nullif(@p25, ''), dt_update = now()
where no_sale = @p0
