-- Cargas.SDF for 001_Cargas: the SQLite file the SqlServerCe stand-in opens, made at build time by
-- `sqlite3 Cargas.SDF < Cargas.sql`. Tables and columns are those the SQL and the data bindings of
-- 001_Cargas/src/*.vb name. The rows are a sample load table: every type the screens choose (the
-- config.dpc codes of Form2 and the cases of Geral) with every width their
-- combos offer, two rails, flanges, sizes and gauges each. col1..col5 are the loads (kg) for the
-- five support spacings the screens head the columns with; peso is the weight (kg).

CREATE TABLE leitos (id INTEGER PRIMARY KEY, tipo TEXT COLLATE NOCASE, largura INTEGER,
 longarina TEXT, travessa TEXT, descr TEXT, peso REAL, col1 INTEGER, col2 INTEGER, col3 INTEGER,
 col4 INTEGER, col5 INTEGER);
INSERT INTO leitos (tipo, largura, longarina, travessa, descr, peso, col1, col2, col3, col4, col5)
SELECT t.column1, l.column1, g.column2, g.column3, t.column2 || ' ' || t.column1,
 round((4 + l.column1 / 125.0) * t.column3 * g.column4, 1),
 CAST(400 * t.column3 * g.column4 * (0.9 + l.column1 / 5000.0) AS INTEGER),
 CAST(178 * t.column3 * g.column4 * (0.9 + l.column1 / 5000.0) AS INTEGER),
 CAST(100 * t.column3 * g.column4 * (0.9 + l.column1 / 5000.0) AS INTEGER),
 CAST(64 * t.column3 * g.column4 * (0.9 + l.column1 / 5000.0) AS INTEGER),
 CAST(44 * t.column3 * g.column4 * (0.9 + l.column1 / 5000.0) AS INTEGER)
FROM (VALUES ('DP800','LEITO LEVE',1.0),('DP802-200','LEITO SEMIPESADO',1.6),
  ('DP802-250','LEITO SEMIPESADO',1.8),('DP802-500','LEITO SEMIPESADO',2.2),
  ('DP803-200','LEITO SEMIPESADO',1.9),('DP803-250','LEITO SEMIPESADO',2.1),
  ('DP803-500','LEITO SEMIPESADO',2.5),('DP804-200','LEITO PESADO',2.6),('DP804-250','LEITO PESADO',2.8),
  ('DP804-500','LEITO PESADO',3.2),('DP805-250','LEITO SUPER PESADO',3.6),
  ('DP805-500','LEITO SUPER PESADO',4.0)) t,
 (VALUES (200),(300),(400),(500),(600),(700),(800),(900),(1000),(1200)) l,
 (VALUES (1,'#14','#16',1.0),(2,'#12','#14',1.3)) g
ORDER BY t.column1, l.column1, g.column1;

CREATE TABLE eletrocalhas (id INTEGER PRIMARY KEY, tipo TEXT COLLATE NOCASE, largura INTEGER,
 aba INTEGER, chapa TEXT, descr TEXT, peso REAL, col1 INTEGER, col2 INTEGER, col3 INTEGER,
 col4 INTEGER, col5 INTEGER);
INSERT INTO eletrocalhas (tipo, largura, aba, chapa, descr, peso, col1, col2, col3, col4, col5)
SELECT t.column1, l.column1, a.column1, c.column1,
 t.column2 || ' - REF. ' || t.column1 || ' / ABA ' || a.column1 || ' MM',
 round((l.column1 + 2 * a.column1) * c.column2 * 0.0236 * t.column3, 1),
 CAST(c.column3 * a.column1 * t.column3 * (0.8 + l.column1 / 2000.0) / 50 AS INTEGER),
 CAST(c.column3 * a.column1 * t.column3 * (0.8 + l.column1 / 2000.0) / 90 AS INTEGER),
 CAST(c.column3 * a.column1 * t.column3 * (0.8 + l.column1 / 2000.0) / 150 AS INTEGER),
 CAST(c.column3 * a.column1 * t.column3 * (0.8 + l.column1 / 2000.0) / 230 AS INTEGER),
 CAST(c.column3 * a.column1 * t.column3 * (0.8 + l.column1 / 2000.0) / 330 AS INTEGER)
FROM (VALUES ('DP700','ELETROCALHA LISA S/ VIROLA',1.0),('DP701','ELETROCALHA LISA C/ VIROLA',1.1),
  ('DP702','ELETROCALHA PERFURADA S/ VIROLA',0.9),('DP703','ELETROCALHA PERFURADA C/ VIROLA',1.0),
  ('DP701E','ELETROCALHA LISA C/ VIROLA',1.2),('DP703E','ELETROCALHA PERFURADA C/ VIROLA',1.1)) t,
 (VALUES (200),(300),(400),(500),(600),(700),(800),(900),(1000),(1200)) l,
 (VALUES (50),(100)) a,
 (VALUES ('#18',1.25,100),('#16',1.5,130)) c
ORDER BY t.column1, l.column1, a.column1, c.column2;

CREATE TABLE perfilados (id INTEGER PRIMARY KEY, tipo TEXT COLLATE NOCASE, medidas TEXT, chapa TEXT,
 descr TEXT, col1 INTEGER, col2 INTEGER, col3 INTEGER, col4 INTEGER, col5 INTEGER);
INSERT INTO perfilados (tipo, medidas, chapa, descr, col1, col2, col3, col4, col5)
SELECT m.column1, m.column2, c.column1, 'PERFILADO ' || m.column2 || ' CHAPA ' || c.column1 || ' - ' || m.column1,
 CAST(m.column3 * c.column2 AS INTEGER), CAST(m.column3 * c.column2 * 0.444 AS INTEGER),
 CAST(m.column3 * c.column2 * 0.25 AS INTEGER), CAST(m.column3 * c.column2 * 0.16 AS INTEGER),
 CAST(m.column3 * c.column2 * 0.111 AS INTEGER)
FROM (VALUES ('DP502','38x38',120),('DP502','41x41',150),('DP504','38x19',160),('DP504','41x21',190),
  ('DP506','38x76',260),('DP506','41x82',300),('DP510','38x76',420),('DP510','41x82',480)) m,
 (VALUES ('#18',1.0),('#16',1.3)) c
ORDER BY m.column1, m.column2, c.column2;
