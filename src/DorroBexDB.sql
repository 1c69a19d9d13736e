-- Schema of DorroBexDB.sdf: the tables and columns that the program's SQL uses.
CREATE TABLE Postavke (URL NVARCHAR(200), Ucestalost NVARCHAR(10), PrikazAlarma NVARCHAR(1),
  SakrijSplashScreen NVARCHAR(1), zadnjiPortfolioID NVARCHAR(10));
CREATE TABLE Portfolio (ID INTEGER PRIMARY KEY AUTOINCREMENT, Naziv NVARCHAR(50) COLLATE NOCASE);
CREATE TABLE PortfolioZapis (IDPortfolioZapis INTEGER PRIMARY KEY AUTOINCREMENT, IDPortfolio INT,
  Tiker NVARCHAR(20) COLLATE NOCASE, NabavnaCijena FLOAT, Kolicina INT,
  CijenaLow FLOAT DEFAULT -1, CijenaHi FLOAT DEFAULT -1, ProfitLow FLOAT DEFAULT -1,
  ProfitHi FLOAT DEFAULT -1, PromjeneLow FLOAT DEFAULT -1, PromjeneHi FLOAT DEFAULT -1);
CREATE TABLE Dionice (IDBurza INT, Tiker NVARCHAR(20) COLLATE NOCASE, PunoIme NVARCHAR(100),
  Kupnja FLOAT, Prodaja FLOAT, PromjenaVrijednosti FLOAT, ZadnjaVrijednost FLOAT);
CREATE TABLE DioniceSve (IDBurza INT, Tiker NVARCHAR(20) COLLATE NOCASE, PunoIme NVARCHAR(100));
INSERT INTO Postavke (URL, Ucestalost, PrikazAlarma, SakrijSplashScreen, zadnjiPortfolioID)
  VALUES ('http://localhost:8765/', '60', '1', '0', NULL);
