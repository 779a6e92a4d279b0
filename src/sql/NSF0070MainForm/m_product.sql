select cd_product as CD, name_product as NAME from m_product order by cd_product
