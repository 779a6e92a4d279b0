-- the processing status of moisture no. @p22: 1 while a sale exists for it, else 0
update t_crt_kanri set div_status = if(exists (select 1 from t_sale where no_moist = @p22), '1', '0') where no_moist = @p22
