select weight_stock as WEIGHT_STOCK, unit_price_stock as UNIT_PRICE_STOCK, money_stock as MONEY_STOCK
from t_stock_wp where ym = @p0 and cd_supplier = @p1 and cd_shipment = @p2 and cd_wp = @p3 and cd_grade = @p4
