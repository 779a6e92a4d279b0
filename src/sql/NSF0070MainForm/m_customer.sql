select cd_customer as CD, name_customer as NAME from m_customer order by cd_customer
