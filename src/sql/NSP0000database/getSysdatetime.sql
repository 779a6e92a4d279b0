select left(date_format(now(4), '%Y/%m/%d %H:%i:%s.%f'), 24) as STR_VALUE
