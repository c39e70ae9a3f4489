-- The shop database that both programs open as Data\RenbeTo.mdb. Money and quantity columns are
-- numeric, Days and Times text. It holds one Company row and one Docno row, and no products.
CREATE TABLE Company (
  Companyname TEXT, Companyshortname TEXT, Companyaddr1 TEXT, Companyaddr2 TEXT, Companytel TEXT,
  Companyfax TEXT, Companymail TEXT, Companyweb TEXT, Companytax TEXT, Companyreg TEXT,
  Printtype TEXT, Settax TEXT, Taxrate NUMERIC);
INSERT INTO Company VALUES ('Company name', '', '', '', '', '', '', '', '', '', '1', '1', 7);

CREATE TABLE Docno (Saledocrun NUMERIC);
INSERT INTO Docno VALUES (0);

CREATE TABLE Stcode (Stcode TEXT PRIMARY KEY, Stdes TEXT, Usecount TEXT, Price NUMERIC, Cost NUMERIC, Quan NUMERIC);

CREATE TABLE Arcode (
  Arcode TEXT PRIMARY KEY, Artitle TEXT, Arname TEXT, Araddr1 TEXT, Araddr2 TEXT, Artel TEXT,
  Arfax TEXT, Armail TEXT, Artaxid TEXT, Arbranchcode TEXT);

CREATE TABLE Salehead (
  Docno TEXT PRIMARY KEY, Refdoc TEXT, Days TEXT, Times TEXT, Arcode TEXT, Artitle TEXT, Arname TEXT,
  Araddr1 TEXT, Araddr2 TEXT, Aremail TEXT, Artel TEXT, Arfax TEXT, Artaxid TEXT, Arbranchcode TEXT,
  Saletype TEXT, Dateline TEXT, Sendday TEXT, Taxtype TEXT, Taxrate NUMERIC, Totalamount NUMERIC,
  Totalreducepercent NUMERIC, Totalreducemoney NUMERIC, Totalall NUMERIC, Totaltrade NUMERIC,
  Totaltax NUMERIC, Totalcost NUMERIC, Comments TEXT);

CREATE TABLE Saledetail (
  Docno TEXT, Item INTEGER, Stcode TEXT, Stdes TEXT, Usecount TEXT, Quan NUMERIC, Price NUMERIC,
  Sumprice NUMERIC, Reduceitempercent NUMERIC, Reduceitemmoney NUMERIC, Amount NUMERIC, Cost NUMERIC,
  Sumcost NUMERIC);

CREATE VIEW View_sale AS
  SELECT Salehead.*, Saledetail.Item, Saledetail.Stcode, Saledetail.Stdes, Saledetail.Usecount,
    Saledetail.Quan, Saledetail.Price, Saledetail.Sumprice, Saledetail.Reduceitempercent,
    Saledetail.Reduceitemmoney, Saledetail.Amount, Saledetail.Cost, Saledetail.Sumcost
  FROM Salehead INNER JOIN Saledetail ON Salehead.Docno = Saledetail.Docno;
