-- the shipment of sale @p0 forgets it
update t_ship_product set no_sale = null where no_sale = @p0
