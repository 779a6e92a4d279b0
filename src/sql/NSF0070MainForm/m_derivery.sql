select cd_derivery as CD, name_derivery as NAME from m_derivery order by cd_derivery
