-- History.db3: product history, transaction log and card records.
CREATE TABLE ProductHistory(TransactionDate varchar(10) NOT NULL DEFAULT '');
CREATE TABLE TransactionLog(TransactionDate varchar(10) NOT NULL DEFAULT '');
CREATE TABLE CardInfo(TransactionDate varchar(10) NOT NULL DEFAULT '');
