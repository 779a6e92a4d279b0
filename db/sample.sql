-- A small sample to try every job with.
insert into m_customer values (1, '東日本製紙'), (2, '西日本紙業'), (3, '北陸パルプ');
insert into m_derivery values (1, '東京倉庫'), (2, '大阪倉庫');
insert into m_product values (1, '木材チップ'), (2, 'バーク');
insert into m_gread values (1, 'A'), (2, 'B');
insert into m_price values (1, 1, '2020/01/01', 12.50, 0), (1, 1, '2026/04/01', 13.00, 0), (2, 2, '2020/01/01', 8.00, 1);
insert into t_ship_product values
  (101, '2026/12/01', '2026/12/01', '1001', 1, 1, 1, 1, 1200.00, '1', null),
  (102, '2026/12/01', '2026/12/02', '1002', 2, 2, 2, 2, 800.50, '0', null),
  (103, '2026/12/05', '2026/12/05', '1003', 1, 1, 1, 2, 500.00, '0', null);
insert into t_crt_kanri values ('1001', '0'), ('1002', '0'), ('1003', '0');
