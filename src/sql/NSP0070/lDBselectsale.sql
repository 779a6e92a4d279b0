-- sales: @p0-@p2 sale year, month, day; @p3 division; @p4 customer, @p5 grade, @p6 delivery,
-- @p7 product ('' = no filter)
select s.no_sale as NO_SALE, year(s.dt_sale) as DTS_YEAR, month(s.dt_sale) as DTS_MONTH, day(s.dt_sale) as DTS_DAY,
  date_format(s.dt_sale, '%Y/%m/%d') as DT_SALE, s.div_sale as DIV_SALE, s.no_moist as NO_MOIST,
  c.name_customer as NAME_CUSTOMER, d.name_derivery as NAME_DERIVERY, p.name_product as NAME_PRODUCT, g.name_gread as NAME_GREAD,
  s.money_sale as MONEY_SALE, s.note as NOTE, s.flg_fcs as FLG_FCS, s.unit_price_sale as UNIT_PRICE_SALE,
  s.weight_sale as WEIGHT_SALE, s.money_freight as MONEY_FREIGHT, s.total_money as TOTAL_MONEY
from t_sale s
  left join m_customer c on c.cd_customer = s.cd_customer
  left join m_derivery d on d.cd_derivery = s.cd_derivery
  left join m_product p on p.cd_product = s.cd_product
  left join m_gread g on g.cd_gread = s.cd_gread
where (@p0 = '' or year(s.dt_sale) = @p0) and (@p1 = '' or month(s.dt_sale) = @p1) and (@p2 = '' or day(s.dt_sale) = @p2)
  and (@p3 = '' or s.div_sale = @p3) and (@p4 = '' or s.cd_customer = @p4) and (@p5 = '' or s.cd_gread = @p5)
  and (@p6 = '' or s.cd_derivery = @p6) and (@p7 = '' or s.cd_product = @p7)
order by s.dt_sale, s.no_sale
