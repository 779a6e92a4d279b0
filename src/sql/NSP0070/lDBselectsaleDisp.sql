-- one sale: @p0 sale date, @p1 sale no., with the tax division of its price at that date
select s.no_sale as NO_SALE, year(s.dt_sale) as DTS_YEAR, month(s.dt_sale) as DTS_MONTH, day(s.dt_sale) as DTS_DAY,
  date_format(s.dt_sale, '%Y/%m/%d') as DT_SALE, s.div_sale as DIV_SALE, s.cd_customer as CD_CUSTOMER,
  s.cd_derivery as CD_DERIVERY, s.cd_product as CD_PRODUCT, s.cd_gread as CD_GREAD, s.no_moist as NO_MOIST,
  s.no_ship_product_slip as NO_SHIP_PRODUCT_SLIP, s.unit_price_sale as UNIT_PRICE_SALE, s.weight_sale as WEIGHT_SALE,
  s.money_sale as MONEY_SALE, s.tax as TAX, s.rate_tax as RATE_TAX, s.price_unit_freight as PRICE_UNIT_FREIGHT,
  s.money_freight as MONEY_FREIGHT, s.money_adjust as MONEY_ADJUST, s.total_money as TOTAL_MONEY, s.note as NOTE,
  s.money_fraction_adjust as MONEY_FRACTION_ADJUST, s.flg_fcs as FLG_FCS,
  (select m.div_tax from m_price m where m.cd_derivery = s.cd_derivery and m.cd_product = s.cd_product
     and m.dt_start <= s.dt_sale order by m.dt_start desc limit 1) as DIV_TAX
from t_sale s
where s.dt_sale = cast(@p0 as date) and s.no_sale = @p1
