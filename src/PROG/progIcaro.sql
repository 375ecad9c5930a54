-- ---- Climate choice of the project (ClsClimaOra.Salva writes one row, Apri reads it) ----
CREATE TABLE clima (Bute INTEGER, sigla TEXT, siglaRif TEXT, IDcomune INTEGER, IDloc INTEGER, alt DOUBLE,
  latGr DOUBLE, latMin INTEGER, longGr DOUBLE, longMin INTEGER, fuso INTEGER, indGG INTEGER);
