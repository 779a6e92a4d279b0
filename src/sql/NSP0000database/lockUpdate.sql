update t_sysdata set dt_update = now() where id = 1
