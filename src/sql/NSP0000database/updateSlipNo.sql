insert into t_slipno (id, no_slip) values (@p0, @p1) on duplicate key update no_slip = @p1
