-- LORMETRA.SDF for NORMEREL: the SQLite file the SqlServerCe stand-in opens, made at build time by
-- `sqlite3 LORMETRA.SDF < LORMETRA.sql`. Tables and columns are those the SQL and the data bindings
-- of 003_NORMEREL/src/*.vb name (004_Eletrodutos queries none). The rows are a small sample: every
-- product code the screens test for, two or more rows wherever a screen lists choices, and one
-- Padrao row per tipopeça. SQL Server CE compares text without regard to case (aramlarg.vb and
-- aramlarg2.vb update tipopeça = 'ARAMADO'), so the key columns are COLLATE NOCASE.

-- Products: CONFIG.dpc holds CODIGO; COMPR is the default length (mm) the screens show.
CREATE TABLE PRODUTOS (CODIGO TEXT COLLATE NOCASE, DESCR TEXT, COMPR INTEGER);
INSERT INTO PRODUTOS VALUES
 ('DP502','Perfilado 38x38 liso',3000),('DP504','Perfilado 38x19 liso',3000),
 ('DP506','Perfilado 38x76 liso',3000),('DP508','Perfilado conjugado 38x38 liso',3000),
 ('DP509','Perfilado conjugado 38x38 perfurado',3000),('DP510','Perfilado conjugado 38x76 liso',3000),
 ('DP511','Perfilado conjugado 38x76 perfurado',3000),
 ('DP512','Emenda para perfilado',400),('DP516','Saída lateral para perfilado',400),
 ('DP517','Saída de topo para perfilado',400),
 ('DP520','Tampa de encaixe para perfilado',3000),('DP521','Tampa de pressão para perfilado',3000),
 ('DP530','Curva horizontal para perfilado',400),('DP531','Derivação em T para perfilado',400),
 ('DP606','Desvio vertical de desnível',400),('DP607','Desvio horizontal',400),
 ('DP607D','Desvio horizontal à direita',400),('DP607E','Desvio horizontal à esquerda',400),
 ('DP648','Desnível para eletrocalha',400),('DP649','Desvio para eletrocalha',400),
 ('DP650','Desvio duplo para eletrocalha',400),
 ('DP700','Eletrocalha lisa sem virola',3000),('DP701','Eletrocalha lisa com virola',3000),
 ('DP702','Eletrocalha perfurada sem virola',3000),('DP703','Eletrocalha perfurada com virola',3000),
 ('DP705','Eletrocalha lisa com virola e divisor',3000),
 ('DP710','Tampa de encaixe para eletrocalha',3000),('DP711','Tampa de pressão para eletrocalha',3000),
 ('DP719C','Redução concêntrica para eletrocalha',400),('DP720','Curva horizontal 90° para eletrocalha',400),
 ('DP730','Redução à direita para eletrocalha',400),('DP737','Terminal de fechamento para eletrocalha',400),
 ('DP740','Tala de junção reta para eletrocalha',400),('DP741','Tala de junção articulada para eletrocalha',400),
 ('DP745','Curva vertical externa para eletrocalha',400),('DP746','Suporte para eletrocalha',400),
 ('DP747','Suporte duplo para eletrocalha',400),('DP748','Mão francesa',400),
 ('DP746-I','Suporte para eletrocalha em aço inox',400),('DP747-I','Suporte duplo para eletrocalha em aço inox',400),
 ('DP748-I','Mão francesa em aço inox',400),('DP750','Emenda interna para eletrocalha',400),
 ('DP751','Gancho para eletrocalha',400),('DP752','Gancho duplo para eletrocalha',400),
 ('DP753','Saída para eletroduto',400),('DP754','Saída lateral para eletroduto',400),
 ('DP755','Curva de inclinação regulável',400),
 ('DP800','Leito leve',3000),('DP801','Leito leve estampado',3000),
 ('DP802-200','Leito semipesado 200',3000),('DP802-250','Leito semipesado 250',3000),
 ('DP802-500','Leito semipesado 500',3000),('DP803-200','Leito semipesado reforçado 200',3000),
 ('DP803-250','Leito semipesado reforçado 250',3000),('DP803-500','Leito semipesado reforçado 500',3000),
 ('DP804-250','Leito pesado 250',3000),('DP804-500','Leito pesado 500',3000),
 ('DP805-250','Leito super pesado 250',3000),('DP805-500','Leito super pesado 500',3000),
 ('DP831','Curva horizontal 90° para leito',400),('DP832','Redução concêntrica para leito',400),
 ('DP833','Redução à direita para leito',400),('DP834','Redução à esquerda para leito',400),
 ('DP835','Derivação em T para leito',400),('DP836','Curva vertical externa para leito',400),
 ('DP837','Derivação em T com redução para leito',400),('DP838','Cruzeta para leito',400),
 ('DP839','Cruzeta com redução para leito',400),('DP840','Derivação em Y para leito',400),
 ('DP841','Derivação em Y com redução para leito',400),('DP842','Curva horizontal 45° para leito',400),
 ('DP843','Redução em degrau para leito',400),('DP843-2','Redução em degrau dupla para leito',400),
 ('DP844','Tala de junção reta para leito',400),('DP845','Redução de altura para leito',400),
 ('DP846','Leito desmembrado',3000),('DP846-1','Curva vertical interna para leito',400),
 ('DP847','Tala de junção articulada horizontal',400),('DP848','Tala de junção articulada vertical',400),
 ('DP849','Tala de redução para leito',400),('DP850','Tala de expansão para leito',400),
 ('DP851','Tala de aterramento',400),('DP852','Tala de junção reforçada',400),
 ('DP855','Suporte de longarina simples',400),('DP856','Suporte de longarina duplo',400),
 ('DP857','Suspensão de longarina simples',400),('DP858','Suspensão de longarina dupla',400),
 ('DP859','Terminal de fechamento para leito',400),('DP860','Junção de leitos em ângulo',400),
 ('DP861','Conexão de leito para eletrocalha',400),('DP862','Conexão de leito para perfilado',400),
 ('DP900','Eletrocalha aramada',3000),('DP901','Curva horizontal aramada',400),
 ('DP902','Derivação em T aramada',400),('DP903','Cruzeta aramada',400),('DP904','Redução aramada',400),
 ('DP905','Redução aramada à direita',400),('DP906','Curva vertical aramada',400),
 ('DP907','Terminal aramado',400),('DP908','Emenda aramada',400);

-- Saved choices, one row per kind of piece; the screens preselect them and OK writes them back.
CREATE TABLE Padrao ("tipopeça" TEXT COLLATE NOCASE, chapa TEXT, acabamento TEXT, largura TEXT,
 largura2 TEXT, aba TEXT, aba2 TEXT, tipoaba TEXT, tipoleito TEXT, perfurado TEXT, raio TEXT,
 tampa TEXT, tipotampa TEXT);
INSERT INTO Padrao VALUES
 ('perfilado','#16','GE - Galvanizado Eletrolítico','','','','','','','','','1','Tampa de pressão para perfilado'),
 ('aceperf','#18','GF - Galvanizado à fogo','','','','','','','','','',''),
 ('aramado','5,0 mm','GE - Galvanizado eletrolítico','200','100','100','','','','','','',''),
 ('eletrocalha','#18','GF - Galvanizado à fogo','300','200','100','50','','','0','200','1','Tampa de pressão para eletrocalha'),
 ('leito','#14','GF - Galvanizado à fogo','300','200','100','160','Externa','DP802','Soldado','520','0','DP853 = Encaixe');

-- Sheet gauges in list order.
CREATE TABLE chapas (CHAPA TEXT, SEQ INTEGER);
INSERT INTO chapas VALUES ('#20',1),('#18',2),('#16',3),('#14',4);

-- Wire gauges of the wire-mesh trays (aramado, aramlarg, aramlarg2).
CREATE TABLE Bitola (CHAPA TEXT, SEQ INTEGER);
INSERT INTO Bitola VALUES ('4,0 mm',1),('5,0 mm',2),('6,0 mm',3);

-- Sheet gauges of the single perfilado pieces (unico).
CREATE TABLE chapas_perf (codigo TEXT COLLATE NOCASE, id INTEGER, CHAPA TEXT);
INSERT INTO chapas_perf VALUES ('DP512',1,'#18'),('DP512',2,'#16'),('DP512',3,'#14');

-- Cover codes of each perfilado (both are PRODUTOS codes).
CREATE TABLE perftampa (perf TEXT COLLATE NOCASE, encaixe TEXT, pressao TEXT);
INSERT INTO perftampa VALUES ('DP502','DP520','DP521'),('DP504','DP520','DP521'),('DP506','DP520','DP521'),
 ('DP508','DP520','DP521'),('DP509','DP520','DP521'),('DP510','DP520','DP521'),('DP511','DP520','DP521');

-- Flange heights of the cable trays (eletrocalha, eletrolarg, eletroalt).
CREATE TABLE abas (TIPO TEXT COLLATE NOCASE, POS INTEGER, ABA TEXT);
INSERT INTO abas VALUES ('ELETROCALHAS',1,'50'),('ELETROCALHAS',2,'75'),('ELETROCALHAS',3,'100'),('ELETROCALHAS',4,'150');

-- Cover codes of each cable tray (PRODUTOS codes); DP701/703/705 take a second cover.
CREATE TABLE eletrotampa (COD TEXT COLLATE NOCASE, tampa TEXT);
INSERT INTO eletrotampa VALUES ('DP700','DP710'),('DP701','DP710'),('DP701','DP711'),('DP702','DP710'),
 ('DP703','DP710'),('DP703','DP711'),('DP705','DP710'),('DP705','DP711');

-- Tray widths for eletrolarg2 (it selects the 5th and 3rd).
CREATE TABLE eletrolarg (LARG TEXT, POS INTEGER);
INSERT INTO eletrolarg VALUES ('50',1),('75',2),('100',3),('150',4),('200',5),('300',6),('400',7),('500',8),
 ('600',9),('700',10),('800',11);

-- Wire-mesh tray widths (aramlarg2 selects the 4th).
CREATE TABLE aramlarg (LARG TEXT, POS INTEGER);
INSERT INTO aramlarg VALUES ('75',1),('100',2),('150',3),('200',4),('300',5),('400',6);

-- Per-product lengths (DP746-748: Comprimento) or diameters (DP751/752) with their load FLEXA.
CREATE TABLE DPABAS (CODIGO TEXT COLLATE NOCASE, POS INTEGER, ABA TEXT, FLEXA TEXT);
INSERT INTO DPABAS VALUES
 ('DP746',1,'300','60'),('DP746',2,'400','45'),('DP746',3,'500','35'),
 ('DP747',1,'300','90'),('DP747',2,'400','70'),('DP747',3,'500','55'),
 ('DP748',1,'300','120'),('DP748',2,'400','95'),('DP748',3,'500','75'),
 ('DP746-I',1,'300','60'),('DP746-I',2,'400','45'),('DP747-I',1,'300','90'),('DP747-I',2,'400','70'),
 ('DP748-I',1,'300','120'),('DP748-I',2,'400','95'),
 ('DP751',1,'1/2"',''),('DP751',2,'3/4"',''),('DP752',1,'1/2"',''),('DP752',2,'3/4"','');

-- Ladder types, their flange heights and their sheet gauges per height.
CREATE TABLE TPLEITOS (TPLEITO TEXT, DESCR TEXT);
INSERT INTO TPLEITOS VALUES ('DP800','Leito leve'),('DP801','Leito leve estampado'),('DP802','Leito semipesado'),
 ('DP803','Leito semipesado reforçado'),('DP804','Leito pesado'),('DP805','Leito super pesado');
CREATE TABLE leitoaba (COD TEXT COLLATE NOCASE, POS INTEGER, ABA TEXT);
INSERT INTO leitoaba VALUES ('DP800',1,'60'),('DP800',2,'75'),('DP801',1,'60'),('DP801',2,'75'),
 ('DP802',1,'75'),('DP802',2,'100'),('DP803',1,'100'),('DP803',2,'150'),
 ('DP804',1,'100'),('DP804',2,'150'),('DP805',1,'100'),('DP805',2,'150');
CREATE TABLE chapas_leitos (LEITO TEXT COLLATE NOCASE, H TEXT, SEQ INTEGER, CHAPA TEXT);
INSERT INTO chapas_leitos SELECT COD, ABA, g.column1, g.column2 FROM leitoaba,
 (VALUES (1,'#16'),(2,'#14')) g WHERE COD IN ('DP800','DP801') ORDER BY COD, POS, g.column1;
INSERT INTO chapas_leitos SELECT COD, ABA, g.column1, g.column2 FROM leitoaba,
 (VALUES (1,'#14'),(2,'#12')) g WHERE COD NOT IN ('DP800','DP801') ORDER BY COD, POS, g.column1;
-- The same for the dismembered ladder (leitolarg5).
CREATE TABLE chapas_leitos_desmembrada (LEITO TEXT COLLATE NOCASE, H TEXT, SEQ INTEGER, CHAPA TEXT);
INSERT INTO chapas_leitos_desmembrada SELECT * FROM chapas_leitos;

-- Widths offered by the ladder connections (leitojunc), with the caption.
CREATE TABLE leitosconlist (codigo TEXT COLLATE NOCASE, pos INTEGER, medidas TEXT, TITULO TEXT);
INSERT INTO leitosconlist VALUES ('DP861',1,'200','Largura do leito'),('DP861',2,'300','Largura do leito'),
 ('DP861',3,'400','Largura do leito'),('DP862',1,'200','Largura do leito'),('DP862',2,'300','Largura do leito'),
 ('DP862',3,'400','Largura do leito');

-- Junction pieces offered for a flange height (junc.dpc) and piece type (tipo.dpc).
CREATE TABLE JUNC (ABA TEXT COLLATE NOCASE, TIPO TEXT COLLATE NOCASE, DESCR TEXT, CODIGO TEXT, TITULO TEXT);
INSERT INTO JUNC SELECT a.column1, 'ELETROCALHA', p.column2, p.column1, 'Junção de eletrocalha'
 FROM (VALUES ('50'),('75'),('100'),('150')) a,
 (VALUES ('DP740','Tala de junção reta'),('DP741','Tala de junção articulada')) p ORDER BY 1, 4;
INSERT INTO JUNC SELECT a.column1, 'LEITO', p.column2, p.column1, 'Junção de leito'
 FROM (VALUES ('60'),('75'),('100'),('150')) a,
 (VALUES ('DP844','Tala de junção reta'),('DP852','Tala de junção reforçada')) p ORDER BY 1, 4;

-- Load tables (kg). Every combination of the listed values has a row, so any choice answers.
CREATE TABLE tabaram (largura INTEGER, distancia INTEGER, ideal INTEGER, maxima INTEGER);
INSERT INTO tabaram SELECT l.column1, d.column1, 150000 / d.column1 + l.column1 / 10,
 225000 / d.column1 + l.column1 / 5 FROM (VALUES (100),(200),(300)) l, (VALUES (1500),(2000),(3000)) d ORDER BY 1, 2;
CREATE TABLE tabelet (aba TEXT, distancia INTEGER, largura INTEGER, carga INTEGER);
INSERT INTO tabelet SELECT a.column1, d.column1, l.column1, a.column2 * l.column1 / d.column1
 FROM (VALUES ('50',800),('75',1200),('100',1600)) a, (VALUES (1500),(2000),(3000)) d,
 (VALUES (100),(200),(300)) l ORDER BY a.column2, 2, 3;
CREATE TABLE tabeletl (aba TEXT, distancia INTEGER, largura INTEGER, carga INTEGER);
INSERT INTO tabeletl SELECT aba, distancia, largura, carga * 9 / 10 FROM tabelet;
CREATE TABLE tabeletp (aba TEXT, distancia INTEGER, largura INTEGER, carga INTEGER);
INSERT INTO tabeletp SELECT aba, distancia, largura, carga * 8 / 10 FROM tabelet;
CREATE TABLE tabperf (perfil TEXT, distancia INTEGER, chapa TEXT, carga INTEGER);
INSERT INTO tabperf SELECT p.column1, d.column1, c.column1, p.column2 * c.column2 / d.column1
 FROM (VALUES ('38x38',100),('38x19',60)) p, (VALUES (1500),(2000),(3000)) d,
 (VALUES ('#18',1000),('#16',1300),('#14',1700)) c
 ORDER BY p.column2 DESC, 2, c.column2;
CREATE TABLE tableitos (codigo TEXT COLLATE NOCASE, aba TEXT, distancia INTEGER, largura INTEGER, carga INTEGER);
INSERT INTO tableitos SELECT c.column1, a.column1, d.column1, l.column1, c.column2 * a.column2 / d.column1 + l.column1 / 10
 FROM (VALUES ('DP800',100),('DP801',110),('DP802-200',160),('DP802-250',170),('DP802-500',200),
 ('DP803-200',190),('DP803-250',200),('DP803-500',240),('DP804-250',260),('DP804-500',300),
 ('DP805-250',320),('DP805-500',380)) c, (VALUES ('75',2000),('100',3000)) a,
 (VALUES (1500),(2000),(3000)) d, (VALUES (300),(400)) l ORDER BY 1, a.column2, 3, 4;

-- Detail drawings of the detalhes screen: the name listed and the block answered.
CREATE TABLE detalhes (nome TEXT, bloco TEXT);
INSERT INTO detalhes VALUES ('Detalhe de fixação','det_fixacao'),('Detalhe de suspensão','det_suspensao'),
 ('Detalhe de aterramento','det_aterramento');
