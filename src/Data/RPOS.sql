-- Settings database RPOS.db3: one Variables row for every Vsys number that the loaders read and
-- PutCRVariables updates (the code only UPDATEs, so the rows must exist).
CREATE TABLE Variables(Vsys integer PRIMARY KEY, VName varchar(40) NOT NULL DEFAULT '',
  ByteVar tinyint NOT NULL DEFAULT 0, IntegerVar integer NOT NULL DEFAULT 0,
  DecimalVar decimal NOT NULL DEFAULT 0, StringVar varchar(255) NOT NULL DEFAULT '');
WITH RECURSIVE n(v) AS (SELECT 1 UNION ALL SELECT v + 1 FROM n WHERE v < 200)
  INSERT INTO Variables(Vsys) SELECT v FROM n;
WITH RECURSIVE n(v) AS (SELECT 10001 UNION ALL SELECT v + 1 FROM n WHERE v < 10506)
  INSERT INTO Variables(Vsys) SELECT v FROM n;
WITH RECURSIVE n(v) AS (SELECT 11000 UNION ALL SELECT v + 1 FROM n WHERE v < 11149)
  INSERT INTO Variables(Vsys) SELECT v FROM n;
-- DefaultColors
UPDATE Variables SET StringVar = 'Color [A=255, R=227, G=230, B=234]' WHERE Vsys = 10253;
UPDATE Variables SET StringVar = 'Color[A=255, R=77, G=148, B=219] ' WHERE Vsys = 10254;
UPDATE Variables SET StringVar = 'Color [A=255, R=30, G=53, B=149]' WHERE Vsys = 10255;
UPDATE Variables SET StringVar = 'Color [A=255, R=192, G=192, B=192]' WHERE Vsys = 10256;
UPDATE Variables SET StringVar = 'Color [A=255, R=135, G=122, B=116]' WHERE Vsys = 10257;
UPDATE Variables SET StringVar = 'Color [A=255,  R=225, G=225, B=225]' WHERE Vsys = 10258;
UPDATE Variables SET StringVar = 'Color [A=255, R=0, G=0, B=0]' WHERE Vsys = 10263;
UPDATE Variables SET StringVar = 'Color [A=255, R=255, G=255, B=255]' WHERE Vsys = 10264;
-- ReceiptWords
UPDATE Variables SET StringVar = 'DATE:' WHERE Vsys = 10063;
UPDATE Variables SET StringVar = 'TIME:' WHERE Vsys = 10064;
UPDATE Variables SET StringVar = 'SUBTOTAL' WHERE Vsys = 10065;
UPDATE Variables SET StringVar = 'TOTAL' WHERE Vsys = 10066;
UPDATE Variables SET StringVar = 'TOTAL RETURNED' WHERE Vsys = 10067;
UPDATE Variables SET StringVar = 'TOTAL TENDERED' WHERE Vsys = 10068;
UPDATE Variables SET StringVar = 'CHANGE' WHERE Vsys = 10069;
UPDATE Variables SET StringVar = 'Tax No. ' WHERE Vsys = 10070;
UPDATE Variables SET StringVar = '******** SALES RETURN ********' WHERE Vsys = 10071;
UPDATE Variables SET StringVar = 'Item Count:' WHERE Vsys = 10072;
UPDATE Variables SET StringVar = 'Reduced From List Price of: ' WHERE Vsys = 10073;
UPDATE Variables SET StringVar = 'CASH' WHERE Vsys = 10074;
UPDATE Variables SET StringVar = 'CHECK' WHERE Vsys = 10075;
UPDATE Variables SET StringVar = 'CREDIT CARD' WHERE Vsys = 10076;
UPDATE Variables SET StringVar = 'ON ACCOUNT' WHERE Vsys = 10077;
UPDATE Variables SET StringVar = 'DEBIT' WHERE Vsys = 10078;
-- MultMonitorWords
UPDATE Variables SET StringVar = 'Description' WHERE Vsys = 10080;
UPDATE Variables SET StringVar = 'Qty' WHERE Vsys = 10081;
UPDATE Variables SET StringVar = 'Price' WHERE Vsys = 10082;
UPDATE Variables SET StringVar = 'SubTotal:' WHERE Vsys = 10083;
UPDATE Variables SET StringVar = 'Tax:' WHERE Vsys = 10084;
UPDATE Variables SET StringVar = 'Total:' WHERE Vsys = 10085;
UPDATE Variables SET StringVar = 'Tendered:' WHERE Vsys = 10086;
UPDATE Variables SET StringVar = 'Change:' WHERE Vsys = 10087;
