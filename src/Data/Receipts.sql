-- Receipts.db3: receipt copies, saved sales and the international receipt lines.
CREATE TABLE ReceiptCopys(TransNumber integer NOT NULL, Sequence integer NOT NULL,
  ReceiptInfo text NOT NULL DEFAULT '', TransDate varchar(10) NOT NULL DEFAULT '');
CREATE TABLE SavedTransInfo(TransNumber varchar(20) NOT NULL, PastTFileExtension integer NOT NULL DEFAULT 0,
  PastTransLocation bigint NOT NULL DEFAULT 0, PastPCName varchar(40) NOT NULL DEFAULT '',
  TransDate varchar(10) NOT NULL DEFAULT '');
CREATE TABLE International(Tnum bigint Not Null Default 0, TDate varchar(10) Not Null Default '', Line integer Not Null Default 0,
  PNum varchar(18) Not Null Default '', Des1 varchar(25) Not Null Default '', Des2 varchar(25) Not Null Default '',
  CC varchar(30) Not Null Default '', Unit varchar(2) Not Null Default '', EmployID varchar(20) Not Null Default '');
