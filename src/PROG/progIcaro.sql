-- Empty project: the template every project file is saved from (a copy of PROG\progIcaro.mdb).

-- The building: one row.
CREATE TABLE edificio (descr TEXT, bMisInt INTEGER, Buni INTEGER, BfWuni INTEGER);
INSERT INTO edificio VALUES ('', 0, 1, 0);

-- Opaque elements: the catalogue walls (ID 0, IDpar 1..n) and their layers, outer first.
CREATE TABLE pareti (ID INTEGER, IDpar INTEGER, descr TEXT, orient INTEGER, bInt INTEGER, rse DOUBLE, rsi DOUBLE,
  U DOUBLE, chi DOUBLE, spess DOUBLE, chiInt DOUBLE, chiEst DOUBLE, yie DOUBLE, massaSup DOUBLE, massaSupInt DOUBLE,
  bChius INTEGER, tipoDato INTEGER, indCol INTEGER, alpha DOUBLE, eps DOUBLE, classMassa TINYINT DEFAULT 0);
CREATE TABLE paretiMat (ID INTEGER, IDpar INTEGER, nr INTEGER, descr TEXT, spess DOUBLE, lambda DOUBLE, rho DOUBLE, c DOUBLE);
-- Walls placed in the zones (IDprog: the catalogue wall) and their areas and shading angles per orientation 0..8.
CREATE TABLE parProg (IDzona INTEGER, IDstrutt INTEGER, IDpar INTEGER, IDprog INTEGER, bDivInt INTEGER);
CREATE TABLE parOrient (IDpar INTEGER, orient INTEGER, area DOUBLE, angOstrEst DOUBLE, angAggOrizz DOUBLE, angAggVert DOUBLE);

-- Windows: the catalogue, the placed ones, and their counts and shading angles per orientation.
CREATE TABLE finestre (ID INTEGER, descr TEXT, Lw DOUBLE, Hw DOUBLE, area DOUBLE, U DOUBLE, Ushut DOUBLE, Ff DOUBLE,
  ggln DOUBLE, fshut DOUBLE);
CREATE TABLE finProg (IDfin INTEGER, IDprog INTEGER, IDzona INTEGER, IDstrutt INTEGER);
CREATE TABLE finOrient (IDfin INTEGER, orient INTEGER, nr INTEGER, angOstrEst DOUBLE, angAggOrizz DOUBLE, angAggVert DOUBLE);

-- Thermal bridges: the catalogue and the placed ones with their length.
CREATE TABLE ponti (ID INTEGER, descr TEXT, psi DOUBLE);
CREATE TABLE ponProg (IDpon INTEGER, IDprog INTEGER, IDzona INTEGER, IDstrutt INTEGER, lungh DOUBLE);

-- Ground and crawl space of each zone (ID): one row per element (tipoPar 1 floor, 2 wall, 3 suspended floor).
CREATE TABLE terra (ID INTEGER, IDterr INTEGER, Bvesp INTEGER, tipo INTEGER, tipoPar INTEGER, descr TEXT, spess DOUBLE,
  chi DOUBLE, U DOUBLE, area DOUBLE, lungh DOUBLE, tipoTerr INTEGER, lambda DOUBLE, V DOUBLE, eps DOUBLE, rho DOUBLE, cp DOUBLE);

-- Overhangs, fins and obstructions of the placed walls (tipo 1) and windows (tipo 0) per orientation 0..8.
CREATE TABLE ombre (tipo INTEGER, ID INTEGER, orient INTEGER, Gamma DOUBLE, Lw DOUBLE, Hw DOUBLE, Bovh INTEGER, Dovh DOUBLE,
  Lovh DOUBLE, BfinR INTEGER, DfinR DOUBLE, LfinR DOUBLE, BfinL INTEGER, DfinL DOUBLE, LfinL DOUBLE, Bobst INTEGER,
  Lobst DOUBLE, Hobst DOUBLE, H0 DOUBLE);

-- The project's registry data (ClsAnagr): one row.
CREATE TABLE anagrafica (committente TEXT, progettista TEXT, indirizzo TEXT, note TEXT);

-- Thermal zones (ID 1..n in list order), their plants, and the groups of zones.
CREATE TABLE zoneHU (ID INTEGER, descr TEXT, destUso INTEGER, areaN DOUBLE, volN DOUBLE, thetaSetH DOUBLE, thetaSetC DOUBLE,
  PhiIntDef DOUBLE, bTipoAmbH INTEGER, bTipoAmbC INTEGER);
CREATE TABLE impianti (IDzona INTEGER, PhiHpn DOUBLE, PhiCpn DOUBLE, tipoEmissH INTEGER, tipoEmissC INTEGER, fcH DOUBLE, fcC DOUBLE);
CREATE TABLE gruppi (IDgr INTEGER, descr TEXT);
CREATE TABLE gruppiZone (IDgr INTEGER, IDzo INTEGER);

-- Hourly rules of the zones' profiles (tipo 1 gains, 2 ventilation, 3/4 set-points, 5/6 powers) and
-- the ventilation of each zone (IDimp 1..n); the rules' other columns are set after their INSERT.
CREATE TABLE profiliOrari (IDzo INTEGER DEFAULT 0, IDimp INTEGER DEFAULT 0, ID INTEGER DEFAULT 0, tipo TINYINT DEFAULT 0, descr TEXT,
  annoInizio INTEGER DEFAULT 2015, meseInizio INTEGER DEFAULT 1, giornoInizio INTEGER DEFAULT 1, oraInizio TINYINT DEFAULT 0,
  annoFine INTEGER DEFAULT 2015, meseFine INTEGER DEFAULT 12, giornoFine INTEGER DEFAULT 31, oraFine TINYINT DEFAULT 24,
  bGiornoSett0 TINYINT DEFAULT 1, bGiornoSett1 TINYINT DEFAULT 1, bGiornoSett2 TINYINT DEFAULT 1, bGiornoSett3 TINYINT DEFAULT 1,
  bGiornoSett4 TINYINT DEFAULT 1, bGiornoSett5 TINYINT DEFAULT 1, bGiornoSett6 TINYINT DEFAULT 1, valore DOUBLE DEFAULT 0);
CREATE TABLE vent (IDzo INTEGER, IDimp INTEGER, descr TEXT, qVeDef DOUBLE, tipoTheta INTEGER, theta DOUBLE);

-- Climate choice of the project (ClsClimaOra.Salva writes one row, Apri reads it).
CREATE TABLE clima (Bute INTEGER, sigla TEXT, siglaRif TEXT, IDcomune INTEGER, IDloc INTEGER, alt DOUBLE,
  latGr DOUBLE, latMin INTEGER, longGr DOUBLE, longMin INTEGER, fuso INTEGER, indGG INTEGER);
