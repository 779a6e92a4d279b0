select day(last_day(str_to_date(concat(@p0, '/', @p1, '/01'), '%Y/%m/%d'))) as LASTDAY
