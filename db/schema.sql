-- Tables of NSP0070 and the rows the program needs to start.
drop table if exists t_sysdata, t_slipno, m_tax, t_stock_wp, m_customer, m_derivery, m_product, m_gread, m_price, t_ship_product, t_sale, t_crt_kanri;

-- lockUpdate: the row updated first in every saving transaction
create table t_sysdata (id int primary key, dt_update datetime);
-- getNewSlipNo / updateSlipNo: the last slip number of each id (7: sales)
create table t_slipno (id int primary key, no_slip int not null);
-- getNowTax: consumption-tax rates of each id, in force from dt_start
create table m_tax (id int not null, dt_start date not null, rate_tax int not null, primary key (id, dt_start));
-- getStockWp: stock of a month (yyyymm)
create table t_stock_wp (ym char(6) not null, cd_supplier int not null, cd_shipment int not null, cd_wp int not null, cd_grade int not null,
  weight_stock decimal(12,2), unit_price_stock decimal(10,2), money_stock bigint, primary key (ym, cd_supplier, cd_shipment, cd_wp, cd_grade));

create table m_customer (cd_customer int primary key, name_customer varchar(40) not null);
create table m_derivery (cd_derivery int primary key, name_derivery varchar(40) not null);
create table m_product (cd_product int primary key, name_product varchar(40) not null);
create table m_gread (cd_gread int primary key, name_gread varchar(40) not null);
-- unit price and tax division (0 外税, 1 内税) of a delivery and product, in force from dt_start
create table m_price (cd_derivery int not null, cd_product int not null, dt_start date not null,
  unit_price_product decimal(10,2) not null, div_tax int not null, primary key (cd_derivery, cd_product, dt_start));

-- shipments; no_sale is set once a sale records it
create table t_ship_product (no_ship_product_slip int primary key, dt_ship_product date not null, dt_due_arrival date,
  no_moist varchar(10) not null, cd_customer_send int, cd_derivery_send int, cd_product_send int, cd_gread_send int,
  weight_dry decimal(12,2), flg_fcs char(1) not null default '0', no_sale int);

create table t_sale (no_sale int primary key, dt_sale date, div_sale int not null, cd_customer int, cd_derivery int, cd_product int, cd_gread int,
  unit_price_sale decimal(10,2), weight_sale decimal(12,2), money_sale bigint, money_adjust bigint, rate_tax int, tax bigint,
  price_unit_freight decimal(10,2), money_freight bigint, total_money bigint, note varchar(100), termid varchar(20),
  dt_ship_product date, no_moist varchar(10), no_ship_product_slip int, money_fraction_adjust decimal(12,2), flg_fcs char(1), dt_update datetime);

-- processing status of a moisture no.: 1 once a sale exists for it, else 0
create table t_crt_kanri (no_moist varchar(10) primary key, div_status char(1) not null default '0');

insert into t_sysdata values (1, null);
insert into m_tax values (1, '1997/04/01', 5), (1, '2014/04/01', 8), (1, '2019/10/01', 10);
insert into t_slipno values (7, 0);
