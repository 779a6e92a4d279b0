select div_tax as DIV_TAX, unit_price_product as UNIT_PRICE_PRODUCT from m_price
where cd_derivery = @p0 and cd_product = @p1 and (@p2 = '' or dt_start <= cast(@p2 as date))
order by dt_start desc limit 1
