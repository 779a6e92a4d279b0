-- unsold shipments: @p0-@p2 arrival year, month, day; @p3 moisture no.; @p4 customer, @p5 grade,
-- @p6 delivery, @p7 product ('' = no filter)
select date_format(sp.dt_ship_product, '%Y/%m/%d') as DT_SHIP_PRODUCT, year(sp.dt_ship_product) as DTS_SHIP_PRODUCT_YEAR,
  month(sp.dt_ship_product) as DTS_SHIP_PRODUCT_MONTH, day(sp.dt_ship_product) as DTS_SHIP_PRODUCT_DAY,
  date_format(sp.dt_due_arrival, '%Y/%m/%d') as DT_DUE_ARRIVAL, sp.no_moist as NO_MOIST,
  c.name_customer as NAME_CUSTOMER, d.name_derivery as NAME_DERIVERY, p.name_product as NAME_PRODUCT, g.name_gread as NAME_GREAD,
  sp.no_ship_product_slip as NO_SHIP_PRODUCT_SLIP, sp.no_sale as NO_SALE, sp.flg_fcs as FLG_FCS,
  sp.cd_customer_send as CD_CUSTOMER_SEND, sp.cd_derivery_send as CD_DERIVERY_SEND, sp.cd_product_send as CD_PRODUCT_SEND,
  sp.cd_gread_send as CD_GREAD_SEND, sp.weight_dry as WEIGHT_DRY
from t_ship_product sp
  left join m_customer c on c.cd_customer = sp.cd_customer_send
  left join m_derivery d on d.cd_derivery = sp.cd_derivery_send
  left join m_product p on p.cd_product = sp.cd_product_send
  left join m_gread g on g.cd_gread = sp.cd_gread_send
where sp.no_sale is null
  and (@p0 = '' or year(sp.dt_ship_product) = @p0) and (@p1 = '' or month(sp.dt_ship_product) = @p1)
  and (@p2 = '' or day(sp.dt_ship_product) = @p2) and (@p3 = '' or sp.no_moist = @p3)
  and (@p4 = '' or sp.cd_customer_send = @p4) and (@p5 = '' or sp.cd_gread_send = @p5)
  and (@p6 = '' or sp.cd_derivery_send = @p6) and (@p7 = '' or sp.cd_product_send = @p7)
order by sp.dt_ship_product, sp.no_moist
