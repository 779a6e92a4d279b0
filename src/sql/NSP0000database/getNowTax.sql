select rate_tax as NOW_TAX from m_tax where id = @p1 and dt_start <= cast(@p0 as date) order by dt_start desc limit 1
