-- the shipment @p23 records sale @p0
update t_ship_product set no_sale = @p0 where no_ship_product_slip = nullif(@p23, '')
