select cd_gread as CD, name_gread as NAME from m_gread order by cd_gread
