select no_slip as NO_SLIP from t_slipno where id = @p0 {1}
