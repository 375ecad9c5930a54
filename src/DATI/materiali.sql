-- Archive of materials (ZenvozoIO.conn).
CREATE TABLE materiali (ID INTEGER PRIMARY KEY, descr TEXT, norma TEXT, cat TEXT, spess DOUBLE, lambda DOUBLE, rho DOUBLE, c DOUBLE, res DOUBLE);
