-- Standard climate archive (UNI 10349 style), opened as ClsClima.ConnCli. A few provinces across
-- the climatic zones; the first town of each province (lowest ID) is its chief town, where the
-- province's monthly data hold. Units: altitudes m, temperatures °C, wind m/s, vapour pressure Pa,
-- mean daily irradiation on the horizontal (global H and diffuse Hd) kWh/m²; comuni.GG are the
-- degree-days of DPR 412/93; escursione is the daily temperature swing of July.
CREATE TABLE prov (ID INTEGER PRIMARY KEY, sigla TEXT, prov TEXT, Tprog DOUBLE, vento DOUBLE, escursione DOUBLE);
CREATE TABLE comuni (ID INTEGER PRIMARY KEY, sigla TEXT, comune TEXT, alt DOUBLE, latGr INTEGER, latMin INTEGER, longGr INTEGER, longMin INTEGER, GG DOUBLE);
CREATE TABLE confProv (sigla TEXT, siglaConf TEXT);
CREATE TABLE datiMese (sigla TEXT, mese INTEGER, Te DOUBLE, Pv DOUBLE, H DOUBLE, Hd DOUBLE);
INSERT INTO prov VALUES (1,'PA','Palermo',5,3.6,7),(2,'NA','Napoli',2,3.0,9),(3,'RM','Roma',0,2.7,11),
(4,'MI','Milano',-5,1.5,12),(5,'BG','Bergamo',-5,1.4,11),(6,'BL','Belluno',-10,1.3,13);
INSERT INTO comuni VALUES (1,'PA','Palermo',14,38,7,13,22,751),(2,'PA','Corleone',542,37,49,13,18,1642),
(3,'PA','Cefalù',16,38,2,14,1,744),(4,'NA','Napoli',17,40,51,14,15,1034),(5,'NA','Agerola',630,40,38,14,32,1785),
(6,'NA','Pozzuoli',28,40,50,14,7,1092),(7,'RM','Roma',20,41,54,12,29,1415),(8,'RM','Tivoli',225,41,58,12,48,1560),
(9,'RM','Civitavecchia',4,42,5,11,48,1360),(10,'MI','Milano',122,45,28,9,11,2404),(11,'MI','Legnano',199,45,36,8,55,2516),
(12,'MI','Abbiategrasso',120,45,24,8,55,2530),(13,'BG','Bergamo',249,45,42,9,40,2533),(14,'BG','Clusone',648,45,53,9,57,3180),
(15,'BG','Treviglio',125,45,31,9,36,2445),(16,'BL','Belluno',383,46,8,12,13,3043),
(17,'BL','Cortina d''Ampezzo',1224,46,32,12,8,4433),(18,'BL','Feltre',325,46,1,11,54,2970);
INSERT INTO confProv VALUES ('PA','PA'),('NA','NA'),('RM','RM'),('MI','MI'),('MI','BG'),('BG','BG'),('BG','MI'),('BL','BL');
INSERT INTO datiMese VALUES
('PA',1,12.6,1010,2.2,0.9),('PA',2,12.6,1020,3.0,1.2),('PA',3,14.0,1120,4.2,1.6),('PA',4,16.1,1300,5.4,1.9),
('PA',5,19.6,1580,6.5,2.1),('PA',6,23.6,1900,7.1,2.1),('PA',7,26.3,2210,7.2,1.9),('PA',8,26.8,2330,6.4,1.8),
('PA',9,24.3,2100,5.0,1.5),('PA',10,20.6,1730,3.6,1.2),('PA',11,16.8,1390,2.5,0.9),('PA',12,13.8,1130,1.9,0.8),
('NA',1,10.0,860,1.9,0.8),('NA',2,10.5,880,2.7,1.1),('NA',3,12.5,980,3.9,1.5),('NA',4,15.0,1200,5.1,1.9),
('NA',5,18.9,1500,6.2,2.1),('NA',6,22.9,1850,6.8,2.2),('NA',7,25.6,2090,7.0,2.0),('NA',8,25.4,2130,6.1,1.8),
('NA',9,22.3,1850,4.7,1.5),('NA',10,18.1,1450,3.3,1.1),('NA',11,14.5,1150,2.1,0.8),('NA',12,11.5,940,1.6,0.7),
('RM',1,7.6,760,1.9,0.8),('RM',2,8.7,790,2.7,1.1),('RM',3,11.0,900,3.9,1.5),('RM',4,14.0,1110,5.0,1.9),
('RM',5,18.1,1420,6.1,2.2),('RM',6,22.1,1770,6.7,2.2),('RM',7,24.9,1970,6.9,2.0),('RM',8,24.6,2010,6.0,1.8),
('RM',9,21.6,1770,4.6,1.5),('RM',10,17.0,1380,3.2,1.1),('RM',11,11.9,1050,2.1,0.8),('RM',12,8.8,830,1.6,0.7),
('MI',1,1.7,560,1.0,0.6),('MI',2,4.2,600,1.8,0.9),('MI',3,9.2,780,3.0,1.4),('MI',4,14.0,1060,4.3,1.9),
('MI',5,17.9,1390,5.4,2.3),('MI',6,22.5,1760,5.9,2.4),('MI',7,25.1,1980,6.2,2.3),('MI',8,24.1,2000,5.0,2.0),
('MI',9,20.4,1680,3.8,1.6),('MI',10,14.0,1260,2.3,1.1),('MI',11,7.9,880,1.3,0.7),('MI',12,3.1,620,0.9,0.5),
('BG',1,2.5,560,1.2,0.6),('BG',2,4.4,590,1.9,0.9),('BG',3,8.6,760,3.1,1.4),('BG',4,12.7,1020,4.3,1.9),
('BG',5,16.9,1340,5.3,2.3),('BG',6,21.1,1690,5.8,2.4),('BG',7,23.6,1890,6.2,2.3),('BG',8,22.9,1930,5.0,2.0),
('BG',9,19.3,1620,3.8,1.6),('BG',10,13.6,1220,2.4,1.1),('BG',11,7.6,860,1.4,0.7),('BG',12,3.4,610,1.0,0.5),
('BL',1,-1.0,480,1.4,0.6),('BL',2,1.2,500,2.2,0.9),('BL',3,5.5,640,3.3,1.4),('BL',4,9.7,890,4.4,1.9),
('BL',5,13.9,1190,5.3,2.3),('BL',6,17.6,1510,5.7,2.4),('BL',7,19.8,1720,6.0,2.3),('BL',8,19.3,1760,4.9,2.0),
('BL',9,15.9,1480,3.8,1.6),('BL',10,10.6,1100,2.5,1.1),('BL',11,4.8,770,1.5,0.7),('BL',12,0.3,520,1.1,0.5);
