-- Empty user climate archive: modIO.IniClimaUte copies it into the user's data folder.
CREATE TABLE localita (IDloc INTEGER PRIMARY KEY, nome TEXT);
CREATE TABLE datiOrari (IDloc INTEGER, ora INTEGER, Te DOUBLE, RadDir DOUBLE, RadDiff DOUBLE);
