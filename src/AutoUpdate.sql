CREATE TABLE lastUpdate (ID_lastUpdate INTEGER PRIMARY KEY AUTOINCREMENT, version TEXT, tglUpdate TEXT, jamUpdate TEXT, status INTEGER);
CREATE TABLE detailUpdate (ID_lastUpdate INTEGER, jenisAplikasi TEXT, jenisUpdate TEXT, description TEXT);
