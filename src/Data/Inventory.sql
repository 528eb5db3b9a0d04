-- Inventory.db3: products, cashiers, customers, sales totals and drawers.
CREATE TABLE Products(ProductCode varchar(18) PRIMARY KEY, DescriptionOne varchar(25) NOT NULL DEFAULT '',
  StandardPrice decimal NOT NULL DEFAULT 0, CurrentCost decimal NOT NULL DEFAULT 0,
  InventoryQuantity decimal NOT NULL DEFAULT 0, Location varchar(30) NOT NULL DEFAULT '',
  DayQty decimal NOT NULL DEFAULT 0, DaySales decimal NOT NULL DEFAULT 0,
  MonthQty decimal NOT NULL DEFAULT 0, MonthSales decimal NOT NULL DEFAULT 0,
  YearQty decimal NOT NULL DEFAULT 0, YearSales decimal NOT NULL DEFAULT 0,
  LifeQty decimal NOT NULL DEFAULT 0, LifeSales decimal NOT NULL DEFAULT 0);
CREATE TABLE Employee(CashierID varchar(20) PRIMARY KEY, ReceiptName varchar(30) NOT NULL DEFAULT '',
  PassWord varchar(20) NOT NULL DEFAULT '', PasswordLevel tinyint NOT NULL DEFAULT 0,
  DaySales decimal NOT NULL DEFAULT 0, MonthSales decimal NOT NULL DEFAULT 0,
  YearSales decimal NOT NULL DEFAULT 0, LifeSales decimal NOT NULL DEFAULT 0);
CREATE TABLE Customers(CustomerCode varchar(30) PRIMARY KEY, MonthToDateSales decimal NOT NULL DEFAULT 0,
  YearToDateSales decimal NOT NULL DEFAULT 0, YearReturns decimal NOT NULL DEFAULT 0,
  LifeSales decimal NOT NULL DEFAULT 0, LifeReturns decimal NOT NULL DEFAULT 0,
  AppreciationVisits integer NOT NULL DEFAULT 0, AppreciationSales decimal NOT NULL DEFAULT 0);
-- One column per month, by name, that PutClearSales(3) copies the current totals into.
CREATE TABLE SalesTotals(Record integer PRIMARY KEY, CurrentTotals decimal NOT NULL DEFAULT 0,
  January decimal NOT NULL DEFAULT 0, February decimal NOT NULL DEFAULT 0, March decimal NOT NULL DEFAULT 0,
  April decimal NOT NULL DEFAULT 0, May decimal NOT NULL DEFAULT 0, June decimal NOT NULL DEFAULT 0,
  July decimal NOT NULL DEFAULT 0, August decimal NOT NULL DEFAULT 0, September decimal NOT NULL DEFAULT 0,
  October decimal NOT NULL DEFAULT 0, November decimal NOT NULL DEFAULT 0, December decimal NOT NULL DEFAULT 0);
WITH RECURSIVE n(v) AS (SELECT 0 UNION ALL SELECT v + 1 FROM n WHERE v < 360)
  INSERT INTO SalesTotals(Record) SELECT v FROM n;
CREATE TABLE TaxExempt(TransactionDate varchar(10) NOT NULL DEFAULT '');
-- One drawer balance for each tender, "0" to "12" (PutDrawers only updates).
CREATE TABLE Drawers(Reference varchar(20) PRIMARY KEY, Balance decimal NOT NULL DEFAULT 0);
WITH RECURSIVE n(v) AS (SELECT 0 UNION ALL SELECT v + 1 FROM n WHERE v < 12)
  INSERT INTO Drawers(Reference) SELECT CAST(v AS text) FROM n;
CREATE TABLE DrawersNet(ComputerName varchar(40) PRIMARY KEY,
  Line0 decimal NOT NULL DEFAULT 0, Line1 decimal NOT NULL DEFAULT 0, Line2 decimal NOT NULL DEFAULT 0,
  Line3 decimal NOT NULL DEFAULT 0, Line4 decimal NOT NULL DEFAULT 0, Line5 decimal NOT NULL DEFAULT 0,
  Line6 decimal NOT NULL DEFAULT 0, Line7 decimal NOT NULL DEFAULT 0, Line8 decimal NOT NULL DEFAULT 0,
  Line9 decimal NOT NULL DEFAULT 0, Line10 decimal NOT NULL DEFAULT 0, Line11 decimal NOT NULL DEFAULT 0,
  Line12 decimal NOT NULL DEFAULT 0);
