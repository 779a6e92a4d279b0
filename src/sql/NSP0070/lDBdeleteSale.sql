-- @p0: the sale no. of the 26 values of lsetSQLParamsExecuteReceive
delete from t_sale where no_sale = @p0
