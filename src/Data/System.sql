-- System.db3: the licence rows that getExpirationDate reads and PutExpirationDate updates, blank.
CREATE TABLE Variables(Vsys integer PRIMARY KEY, VName varchar(40) NOT NULL DEFAULT '',
  ByteVar tinyint NOT NULL DEFAULT 0, IntegerVar integer NOT NULL DEFAULT 0,
  DecimalVar decimal NOT NULL DEFAULT 0, StringVar varchar(255) NOT NULL DEFAULT '');
INSERT INTO Variables(Vsys) VALUES (5), (6), (7), (8), (9), (10);
