-- QUAMENO data file: schema and seed rows.  sqlite3 FILE.quameno < QUAMENO.sql
-- Declared types follow the typed DataSets as System.Data.SQLite maps them:
-- INTEGER=Int64, INT=Int32, TINYINT=Byte, BIT=Boolean, DOUBLE=Double, SINGLE=Single,
-- DECIMAL=Decimal, DATETIME=DateTime (stored as 'yyyy-MM-dd HH:mm:ss' text), NVARCHAR/TEXT=String.

-- ---------------------------------------------------------------- system tables

CREATE TABLE sysPref (
  PrefID INTEGER PRIMARY KEY,
  FirstSetup BIT NOT NULL DEFAULT 0,          -- read with Boolean.Parse
  FileLocation NVARCHAR(500),                 -- MetaStock folder
  DP_Amount INT, DP_ShareQty INT, DP_SharePrice INT, DP_Percentage INT, DP_Ratio INT,
  F_Time NVARCHAR(20), F_Number NVARCHAR(20), F_DateOrder NVARCHAR(20),
  F_DateFormat NVARCHAR(20), F_DateSeparator NVARCHAR(5), F_YearFormat NVARCHAR(20),
  XR_BaseCurSymbol NVARCHAR(3),
  XR_DisplayDecPresion INT,
  Sec_FilePassword NVARCHAR(50),
  Sec_SavePeriodbyMin INT,
  NoCopy BIT NOT NULL DEFAULT 0,
  AU_Type INT NOT NULL DEFAULT 2,             -- 1 off, 2 always, 3 market hours
  AU_Open NVARCHAR(20), AU_Close NVARCHAR(20),  -- 'HH:mm' text
  AU_Time INTEGER, AU_TimeU INTEGER,          -- minutes
  AU_DisOW BIT NOT NULL DEFAULT 1,
  LicenseDate DATETIME,
  Registered BIT NOT NULL DEFAULT 0
);

CREATE TABLE sysGV (
  GVID INTEGER PRIMARY KEY AUTOINCREMENT,
  GVName NVARCHAR(50) NOT NULL,               -- ActivePF, NeedRefresh, VMMa
  GVValue NVARCHAR(255)
);

CREATE TABLE sysGrdLyt (
  GLID INTEGER PRIMARY KEY AUTOINCREMENT,
  Frm NVARCHAR(50) NOT NULL,
  Grd NVARCHAR(50) NOT NULL,
  UserLabel NVARCHAR(50) NOT NULL,
  GrdLayout TEXT NOT NULL,
  Def BIT NOT NULL DEFAULT 0                  -- 1 = default layout of Frm/Grd
);

CREATE TABLE sysCmbData (
  CmbID INTEGER PRIMARY KEY AUTOINCREMENT,
  Frm NVARCHAR(50) NOT NULL,
  Cmb NVARCHAR(50) NOT NULL,
  CmbValue INTEGER,
  CmbText NVARCHAR(50)
);

-- ---------------------------------------------------------------- lookups

CREATE TABLE tblSource (
  SourceID INTEGER PRIMARY KEY,
  SourceName NVARCHAR(50) NOT NULL
);

CREATE TABLE tblAction (
  ActionID INTEGER PRIMARY KEY,
  ActionName NVARCHAR(50) NOT NULL,
  ActionDescription NVARCHAR(255),
  ClientVisible BIT NOT NULL DEFAULT 1
);

CREATE TABLE tblStatus (
  STID INTEGER PRIMARY KEY,
  Status NVARCHAR(50) NOT NULL,
  StatusDescription NVARCHAR(255)
);

CREATE TABLE tblLot (
  LotID INTEGER PRIMARY KEY,
  LotName NVARCHAR(50) NOT NULL,              -- upper case: the import matches UPPER(text)
  LotDescription NVARCHAR(255)
);

CREATE TABLE tblPriceField (
  ID INTEGER PRIMARY KEY,
  PF NVARCHAR(20) NOT NULL
);

CREATE TABLE tblAlertType (
  ATID INTEGER PRIMARY KEY,
  AlertType NVARCHAR(50) NOT NULL
);

CREATE TABLE tblSecurityTypes (
  ID INTEGER PRIMARY KEY,
  TypeName NVARCHAR(50) NOT NULL,
  DefSys TINYINT NOT NULL DEFAULT 0,
  Color NVARCHAR(20),                         -- HTML colour
  TargetPrice BIT NOT NULL DEFAULT 0,
  InterestRate BIT NOT NULL DEFAULT 0,
  ExpirationDate BIT NOT NULL DEFAULT 0,
  PaymentDate BIT NOT NULL DEFAULT 0,
  Frequency BIT NOT NULL DEFAULT 0,
  Asset BIT NOT NULL DEFAULT 1
);

CREATE TABLE tblSector (
  SectorID INTEGER PRIMARY KEY,
  SectorCode NVARCHAR(4) NOT NULL,
  SectorName NVARCHAR(50)
);

CREATE TABLE tblSize (
  SizeID INTEGER PRIMARY KEY,
  Size NVARCHAR(10) NOT NULL,
  SizeDescription NVARCHAR(50)
);

CREATE TABLE tblStyle (
  StyleID INTEGER PRIMARY KEY,
  Style NVARCHAR(20) NOT NULL,
  StyleDescription NVARCHAR(50)
);

CREATE TABLE tblRegion (
  RegID INTEGER PRIMARY KEY,
  RegionCode NVARCHAR(6) NOT NULL,
  RegionName NVARCHAR(50)
);

-- ---------------------------------------------------------------- currencies

CREATE TABLE tblXRate (
  XRID INTEGER PRIMARY KEY AUTOINCREMENT,
  XR NVARCHAR(3) NOT NULL,
  Country NVARCHAR(50),
  Description NVARCHAR(50),
  XRUSD DOUBLE,                               -- USD value of one unit
  PriceFactor INTEGER NOT NULL DEFAULT 1,
  LastUpdate NVARCHAR(20),
  LastUpdateSrc NVARCHAR(50),                 -- 'MetaStock' or 'Yahoo Finance'
  lnkSourceID TINYINT NOT NULL DEFAULT 3,
  SymbolM NVARCHAR(10),
  MS_Date NVARCHAR(10),
  MS_Open SINGLE, MS_High SINGLE, MS_Low SINGLE, MS_Close SINGLE,
  MS_Periodicity NVARCHAR(20),
  MS_ForVal INT DEFAULT 4,
  MS_Inverse INTEGER NOT NULL DEFAULT 0,      -- 0/1 as integers: fPosition compares with 1
  MS_Location NVARCHAR(500),
  SymbolY NVARCHAR(10),
  Y_Date NVARCHAR(10),
  Y_Open SINGLE, Y_High SINGLE, Y_Low SINGLE, Y_Close SINGLE,
  Y_Inverse INTEGER NOT NULL DEFAULT 0,
  PriceStatus INT DEFAULT 0,
  PriceS SINGLE DEFAULT 0,
  MS_PriceFactor DOUBLE DEFAULT 1,
  Y_PriceFactor DOUBLE DEFAULT 1
);

CREATE TABLE tblXRateD (
  XRDID INTEGER PRIMARY KEY AUTOINCREMENT,
  lnkXRID INTEGER NOT NULL,
  lnkSourceID INTEGER NOT NULL,
  XRSymbol NVARCHAR(10) NOT NULL,
  Location NVARCHAR(500),
  LastUpdate NVARCHAR(20),
  Inverse BIT NOT NULL DEFAULT 0
);

-- ---------------------------------------------------------------- portfolios, securities, transactions

CREATE TABLE tblPortFolio (
  PFID INTEGER PRIMARY KEY,
  Portfolio NVARCHAR(50) NOT NULL,
  lnkCurID TINYINT,                           -- tblXRate.XRID
  PFBalance DOUBLE DEFAULT 0,
  PFLastDate DATETIME,
  PFNote NVARCHAR(255),
  PFFirstDate DATETIME,
  DefSys TINYINT NOT NULL DEFAULT 0
);

CREATE TABLE tblSecurity (
  SID INTEGER PRIMARY KEY AUTOINCREMENT,      -- 0 = CASH and -1 = NOTE exist only in vSecurityCmb
  Description NVARCHAR(50),
  Price SINGLE NOT NULL DEFAULT 0,
  Note TEXT,
  LastUpdate NVARCHAR(20),
  Location NVARCHAR(500),
  lnkSectorID INTEGER,
  lnkTypeID INTEGER,
  lnkCurrencyID INTEGER,
  lnkSourceID INTEGER,
  Symbol NVARCHAR(10) NOT NULL,
  SymbolM NVARCHAR(10),
  SymbolY NVARCHAR(10),
  LastPrice SINGLE,
  lnkRegID INTEGER,
  lnkFreqID INTEGER,
  lnkStyleID INTEGER,
  FixPrice BIT NOT NULL DEFAULT 0,
  PriceFactor SINGLE NOT NULL DEFAULT 1,
  PaymentDate DATETIME,
  ExpirationDate DATETIME,
  Interest SINGLE,
  TargetPrice SINGLE,
  DescriptionM NVARCHAR(50),
  DescriptionY NVARCHAR(50),
  lnkSizeID INTEGER,
  PriceStatus INT NOT NULL DEFAULT 0,         -- 0 no change, 1 up, 2 down, 3 error
  AlertH INT NOT NULL DEFAULT 0,              -- 0 none, 1 alert defined, 2 alert hit
  MS_Date NVARCHAR(10),
  MS_Open SINGLE, MS_High SINGLE, MS_Low SINGLE, MS_Close SINGLE, MS_Volume SINGLE,
  MS_Periodicity NVARCHAR(20),
  MS_ForVal INT NOT NULL DEFAULT 4,
  Y_Price NVARCHAR(50), Y_Change NVARCHAR(50), Y_ChangeP NVARCHAR(50), Y_Volume NVARCHAR(50),
  Y_Bid NVARCHAR(50), Y_Ask NVARCHAR(50), Y_BidSize NVARCHAR(50), Y_Open NVARCHAR(50),
  Y_OpenInterest NVARCHAR(50), Y_Updated NVARCHAR(50), Y_Exchange NVARCHAR(50),
  Y_AvgVolume NVARCHAR(50), Y_PrevClose NVARCHAR(50), Y_TodaysHigh NVARCHAR(50),
  Y_TodaysLow NVARCHAR(50), Y_52WeekHigh NVARCHAR(50), Y_52WeekLow NVARCHAR(50),
  Y_PERatio NVARCHAR(50), Y_EPS NVARCHAR(50), Y_Dividend NVARCHAR(50), Y_Yield NVARCHAR(50),
  Y_LastTrade NVARCHAR(50), Y_LastTradeSize NVARCHAR(50), Y_MktCap NVARCHAR(50),
  Y_QuoteCurrency NVARCHAR(50), Y_EPSEstCurYear NVARCHAR(50), Y_EPSEstNextYear NVARCHAR(50),
  Y_TrgPrice1yr NVARCHAR(50), Y_PEGRatio NVARCHAR(50), Y_EBITDA NVARCHAR(50),
  Y_ShortRatio NVARCHAR(50), Y_PriceSales NVARCHAR(50), Y_BookValue NVARCHAR(50),
  LastUpdateSrc NVARCHAR(50),
  GrID INT
);

CREATE TABLE tblSecurityAlert (
  AlertID INTEGER PRIMARY KEY AUTOINCREMENT,
  lnkSID INTEGER NOT NULL,
  XField NVARCHAR(20) NOT NULL,               -- tblSecurity column name
  XOp NVARCHAR(2) NOT NULL,
  XValue DOUBLE NOT NULL,
  XAction INT NOT NULL DEFAULT 1              -- tblAlertType.ATID
);

CREATE TABLE tblSecurityChanges (
  ChangeID INTEGER PRIMARY KEY AUTOINCREMENT,
  ChangeDate DATETIME NOT NULL,
  lnkSID INTEGER NOT NULL,
  ExSymbol NVARCHAR(10) NOT NULL,
  NewSymbol NVARCHAR(10) NOT NULL
);

CREATE TABLE tblMessage (
  MsgID INTEGER PRIMARY KEY AUTOINCREMENT,
  Msg TEXT NOT NULL,
  MOk BIT NOT NULL DEFAULT 0,
  MDate DATETIME
);

CREATE TABLE tblTransaction (
  TID INTEGER PRIMARY KEY AUTOINCREMENT,
  lnkPFID INTEGER NOT NULL,
  TDate DATETIME NOT NULL,
  lnkSID INTEGER,                             -- 0 = CASH, -1 = NOTE
  Quantity INTEGER,
  Price DECIMAL, Fee DECIMAL, AccruedInt DECIMAL, TaxWithHeld DECIMAL,
  Amount DECIMAL, Balance DECIMAL,
  lnkCurID INTEGER,
  ShareBal INTEGER,
  XRate DECIMAL, AmountBase DECIMAL,
  XRateUpDate DATETIME,
  Note TEXT,
  lnkActionID INTEGER NOT NULL,
  lnkStatusID INTEGER NOT NULL DEFAULT 1,
  lnkLotID INTEGER DEFAULT 1,
  lnkSourceID INTEGER,
  TDescription NVARCHAR(50),
  OtherFee DECIMAL, sPriceFactor DECIMAL,
  AmtBal DECIMAL, AvgCost DECIMAL, AmtBalB DECIMAL, AvgCostB DECIMAL,
  OrderNo INTEGER                             -- order within a day
);

-- Column order matters: 'Select * from tblTargets' is read by position (type, sector, size, target).
CREATE TABLE tblTargets (
  TID INTEGER PRIMARY KEY AUTOINCREMENT,
  lnkSTID INTEGER NOT NULL,
  lnkSectorID INTEGER,
  lnkSizeID INTEGER,
  Target DOUBLE NOT NULL DEFAULT 0
);

-- ---------------------------------------------------------------- transaction import

CREATE TABLE tblActMap (
  ID INTEGER PRIMARY KEY AUTOINCREMENT,
  Their NVARCHAR(100) NOT NULL,               -- action text in the import file
  Our INTEGER                                 -- tblAction.ActionID
);

CREATE TABLE tblTransImportTemp (
  ID INTEGER PRIMARY KEY AUTOINCREMENT,
  Name NVARCHAR(50) NOT NULL,
  FirstLine BIT NOT NULL DEFAULT 0,
  Skiplines INT DEFAULT 0,
  DateOrder NVARCHAR(20), DateFormat NVARCHAR(20), DateSeparator NVARCHAR(5),
  YearFormat NVARCHAR(1),                     -- '4' or '2'
  MAction INT, MStatus INT, MStatusFill NVARCHAR(50), MLot INT, MLotFill NVARCHAR(50),
  MDate INT, MSymbol INT, MDescription INT, MQuantity INT, MPrice INT, MCommission INT,
  MAccruedInterest INT, MOtherFee INT, MTaxWithheld INT, MCurrency INT,
  MCurrencyfill NVARCHAR(50), MNote INT, MXRate INT, MAmount INT
);

CREATE TABLE tblTransImportTempD (
  ID INTEGER PRIMARY KEY AUTOINCREMENT,
  lnkID INTEGER NOT NULL,                     -- tblTransImportTemp.ID
  ACT1 NVARCHAR(100),                         -- tblActMap.Their
  ACT2 INTEGER                                -- tblActMap.Our
);

-- ---------------------------------------------------------------- position work tables and snapshots

CREATE TABLE tblPosition (
  ID INTEGER PRIMARY KEY AUTOINCREMENT,
  Portfolio NVARCHAR(50), Type NVARCHAR(50), Sector NVARCHAR(50), Size NVARCHAR(50),
  PrStatus INT, Symbol NVARCHAR(50), AlertH INT, Description NVARCHAR(50),
  Quantity DOUBLE, Cost DOUBLE, Price DOUBLE, Value DOUBLE, AccInt DOUBLE,
  Currency NVARCHAR(3), XRate DOUBLE, BaseValue DOUBLE, CurrentP DOUBLE,
  XRSource NVARCHAR(50), PrSource NVARCHAR(50), Gain DOUBLE, GainP DOUBLE,
  CostT DOUBLE, BaseCost DOUBLE,
  PFID INTEGER, SID INTEGER
);

CREATE TABLE tblPositionG (
  GID INTEGER PRIMARY KEY AUTOINCREMENT,
  Portfolio NVARCHAR(50), Type NVARCHAR(50), Sector NVARCHAR(50), Size NVARCHAR(50),
  PrStatus INT, Symbol NVARCHAR(50), AlertH INT, Description NVARCHAR(50),
  Quantity DOUBLE, Cost DOUBLE, Price DOUBLE, Value DOUBLE, AccInt DOUBLE,
  Currency NVARCHAR(3), XRate DOUBLE, BaseValue DOUBLE, CurrentP DOUBLE,
  XRSource NVARCHAR(50), PrSource NVARCHAR(50), Gain DOUBLE, GainP DOUBLE,
  CostT DOUBLE, BaseCost DOUBLE
);

-- TargetedP/CurrentP stay NULL until the code fills them (it tests 'is null').
-- XOrder: 0 cash row, 1 target-only rows, 2 held rows.
CREATE TABLE tblTAA (
  ID INTEGER PRIMARY KEY AUTOINCREMENT,
  Type NVARCHAR(50), Sector NVARCHAR(50), Size NVARCHAR(50),
  Targeted DOUBLE, TargetedP DOUBLE, Current DOUBLE, CurrentP DOUBLE, Rebalancing DOUBLE,
  XOrder INTEGER NOT NULL DEFAULT 2
);

CREATE TABLE tblH (
  HID INTEGER PRIMARY KEY AUTOINCREMENT,
  HDate DATETIME,
  BaseValue DOUBLE, Gain DOUBLE, GainP DOUBLE,
  HChange BIT NOT NULL DEFAULT 0              -- 1 = transactions changed after the snapshot
);

CREATE TABLE tblH_Position (
  ID INTEGER PRIMARY KEY AUTOINCREMENT,
  lnkHID INTEGER NOT NULL,
  Portfolio NVARCHAR(50), Type NVARCHAR(50), Sector NVARCHAR(50), Size NVARCHAR(50),
  PrStatus INT, Symbol NVARCHAR(50), AlertH INT, Description NVARCHAR(50),
  Quantity DOUBLE, Cost DOUBLE, Price DOUBLE, Value DOUBLE, AccInt DOUBLE,
  Currency NVARCHAR(3), XRate DOUBLE, BaseValue DOUBLE, CurrentP DOUBLE,
  XRSource NVARCHAR(50), PrSource NVARCHAR(50), Gain DOUBLE, GainP DOUBLE,
  CostT DOUBLE, BaseCost DOUBLE
);

CREATE TABLE tblH_PositionG (
  ID INTEGER PRIMARY KEY AUTOINCREMENT,
  lnkHID INTEGER NOT NULL,
  Portfolio NVARCHAR(50), Type NVARCHAR(50), Sector NVARCHAR(50), Size NVARCHAR(50),
  PrStatus INT, Symbol NVARCHAR(50), AlertH INT, Description NVARCHAR(50),
  Quantity DOUBLE, Cost DOUBLE, Price DOUBLE, Value DOUBLE, AccInt DOUBLE,
  Currency NVARCHAR(3), XRate DOUBLE, BaseValue DOUBLE, CurrentP DOUBLE,
  XRSource NVARCHAR(50), PrSource NVARCHAR(50), Gain DOUBLE, GainP DOUBLE,
  CostT DOUBLE, BaseCost DOUBLE
);

-- ---------------------------------------------------------------- report work tables (fRep)

CREATE TABLE tblR_Transfer (ID INTEGER PRIMARY KEY AUTOINCREMENT, TDate DATETIME, PF NVARCHAR(50), Action NVARCHAR(50), Symbol NVARCHAR(10), Qty SINGLE, Price SINGLE, Comm SINGLE, AccInt SINGLE, OFee SINGLE, Tax SINGLE, XRate SINGLE, Amt SINGLE, BaseAmt SINGLE, TrAmt SINGLE, ActionID INTEGER, Cur NVARCHAR(3));
CREATE TABLE tblR_Div (ID INTEGER PRIMARY KEY AUTOINCREMENT, TDate DATETIME, PF NVARCHAR(50), Action NVARCHAR(50), Symbol NVARCHAR(10), Qty SINGLE, Price SINGLE, Comm SINGLE, AccInt SINGLE, OFee SINGLE, Tax SINGLE, XRate SINGLE, Amt SINGLE, BaseAmt SINGLE, DivAmt SINGLE, ActionID INTEGER, Cur NVARCHAR(3));
CREATE TABLE tblR_Int (ID INTEGER PRIMARY KEY AUTOINCREMENT, TDate DATETIME, PF NVARCHAR(50), Action NVARCHAR(50), Symbol NVARCHAR(10), Qty SINGLE, Price SINGLE, Comm SINGLE, AccInt SINGLE, OFee SINGLE, Tax SINGLE, XRate SINGLE, Amt SINGLE, BaseAmt SINGLE, IntAmt SINGLE, ActionID INTEGER, Cur NVARCHAR(3));
CREATE TABLE tblR_OI (ID INTEGER PRIMARY KEY AUTOINCREMENT, TDate DATETIME, PF NVARCHAR(50), Action NVARCHAR(50), Symbol NVARCHAR(10), Qty SINGLE, Price SINGLE, Comm SINGLE, AccInt SINGLE, OFee SINGLE, Tax SINGLE, XRate SINGLE, Amt SINGLE, BaseAmt SINGLE, OIAmt SINGLE, ActionID INTEGER, Cur NVARCHAR(3));
CREATE TABLE tblR_Exp (ID INTEGER PRIMARY KEY AUTOINCREMENT, TDate DATETIME, PF NVARCHAR(50), Action NVARCHAR(50), Symbol NVARCHAR(10), Qty SINGLE, Price SINGLE, Comm SINGLE, AccInt SINGLE, OFee SINGLE, Tax SINGLE, XRate SINGLE, Amt SINGLE, BaseAmt SINGLE, ExpAmt SINGLE, ActionID INTEGER, Cur NVARCHAR(3));
CREATE TABLE tblR_Fee (ID INTEGER PRIMARY KEY AUTOINCREMENT, TDate DATETIME, PF NVARCHAR(50), Action NVARCHAR(50), Symbol NVARCHAR(10), Qty SINGLE, Price SINGLE, Comm SINGLE, AccInt SINGLE, OFee SINGLE, Tax SINGLE, XRate SINGLE, Amt SINGLE, BaseAmt SINGLE, FeeAmt SINGLE, ActionID INTEGER, Cur NVARCHAR(3));
CREATE TABLE tblR_FT (ID INTEGER PRIMARY KEY AUTOINCREMENT, TDate DATETIME, PF NVARCHAR(50), Action NVARCHAR(50), Symbol NVARCHAR(10), Qty SINGLE, Price SINGLE, Comm SINGLE, AccInt SINGLE, OFee SINGLE, Tax SINGLE, XRate SINGLE, Amt SINGLE, BaseAmt SINGLE, FTAmt SINGLE, ActionID INTEGER, Cur NVARCHAR(3));
CREATE TABLE tblR_Tax (ID INTEGER PRIMARY KEY AUTOINCREMENT, TDate DATETIME, PF NVARCHAR(50), Action NVARCHAR(50), Symbol NVARCHAR(10), Qty SINGLE, Price SINGLE, Comm SINGLE, AccInt SINGLE, OFee SINGLE, Tax SINGLE, XRate SINGLE, Amt SINGLE, BaseAmt SINGLE, TaxAmt SINGLE, ActionID INTEGER, Cur NVARCHAR(3));
CREATE TABLE tblR_Comm (ID INTEGER PRIMARY KEY AUTOINCREMENT, TDate DATETIME, PF NVARCHAR(50), Action NVARCHAR(50), Symbol NVARCHAR(10), Qty SINGLE, Price SINGLE, Comm SINGLE, AccInt SINGLE, OFee SINGLE, Tax SINGLE, XRate SINGLE, Amt SINGLE, BaseAmt SINGLE, CommAmt SINGLE, ActionID INTEGER, Cur NVARCHAR(3));
CREATE TABLE tblR_OF (ID INTEGER PRIMARY KEY AUTOINCREMENT, TDate DATETIME, PF NVARCHAR(50), Action NVARCHAR(50), Symbol NVARCHAR(10), Qty SINGLE, Price SINGLE, Comm SINGLE, AccInt SINGLE, OFee SINGLE, Tax SINGLE, XRate SINGLE, Amt SINGLE, OFAmt SINGLE, ActionID INTEGER, Cur NVARCHAR(3), BaseAmt SINGLE);
CREATE TABLE tblR_CBA (ID INTEGER PRIMARY KEY AUTOINCREMENT, TDate DATETIME, PF NVARCHAR(50), Action NVARCHAR(50), Symbol NVARCHAR(10), Qty SINGLE, Price SINGLE, Comm SINGLE, AccInt SINGLE, OFee SINGLE, Tax SINGLE, XRate SINGLE, Amt SINGLE, BaseAmt SINGLE, CBAAmt SINGLE, ActionID INTEGER, Cur NVARCHAR(3));
-- Type 'R' realised, 'U' unrealised
CREATE TABLE tblR_CG (ID INTEGER PRIMARY KEY AUTOINCREMENT, Type NVARCHAR(1), TDate DATETIME, PF NVARCHAR(50), Symbol NVARCHAR(10), Qty SINGLE, Price SINGLE, Cost SINGLE, ShareBal SINGLE, BaseSell SINGLE, BaseCost SINGLE, GainLoss SINGLE, AvgAge SINGLE, lnkPFID INTEGER, lnkSID INTEGER, Cur NVARCHAR(3), XRate SINGLE);
CREATE TABLE tblR_AccInt (ID INTEGER PRIMARY KEY AUTOINCREMENT, TDate DATETIME, PF NVARCHAR(50), Symbol NVARCHAR(10), Capital SINGLE, IntRate SINGLE, IncomeYearly SINGLE, ADays INTEGER, XRate SINGLE, AccInt SINGLE, EndDay DATETIME, YTM SINGLE, Cur NVARCHAR(3));

-- ---------------------------------------------------------------- views

CREATE VIEW vCurrency AS
  SELECT XRID AS CurID, XR AS Currency, Description, Country, XRUSD FROM tblXRate;

CREATE VIEW vPFCur AS
  SELECT p.PFID, p.Portfolio, c.CurID, c.Currency
  FROM tblPortFolio p LEFT JOIN vCurrency c ON p.lnkCurID = c.CurID;

-- Securities for the transaction grid, plus the CASH (SID 0) and NOTE (SID -1) pseudo rows.
CREATE VIEW vSecurityCmb AS
  SELECT s.SID, s.Symbol, s.Description, t.TypeName, s.PriceFactor, s.lnkCurrencyID, x.XR
  FROM tblSecurity s
  LEFT JOIN tblSecurityTypes t ON s.lnkTypeID = t.ID
  LEFT JOIN tblXRate x ON s.lnkCurrencyID = x.XRID
  UNION ALL SELECT 0, 'CASH', 'CASH', 'CASH', 1, NULL, NULL
  UNION ALL SELECT -1, 'NOTE', 'Note Text', NULL, 1, NULL, NULL;

-- Column order is read by position (fSecurityAlert).
CREATE VIEW vSecurityAlert AS
  SELECT a.AlertID, a.lnkSID, a.XField, a.XOp, a.XValue, t.AlertType
  FROM tblSecurityAlert a JOIN tblAlertType t ON a.XAction = t.ATID;

-- Targets by names; NULL Sector/Size = target for the whole type (or type and sector/size).
CREATE VIEW vTargets AS
  SELECT g.TID, t.TypeName AS Type, s.SectorCode AS Sector, z.Size AS Size, g.Target
  FROM tblTargets g
  LEFT JOIN tblSecurityTypes t ON g.lnkSTID = t.ID
  LEFT JOIN tblSector s ON g.lnkSectorID = s.SectorID
  LEFT JOIN tblSize z ON g.lnkSizeID = z.SizeID;

-- Current base amount per allocation bucket.  Each position counts at the most specific
-- level for which a target exists (type+sector+size, type+sector, type+size, type);
-- positions without any matching target stay at their own type/sector/size.
CREATE VIEW vTAA AS
  SELECT Type, Sector, Size, round(sum(BaseValue), 2) AS AMT FROM (
    SELECT p.Type,
      CASE WHEN EXISTS (SELECT 1 FROM vTargets t WHERE t.Type = p.Type AND t.Sector = p.Sector AND t.Size = p.Size) THEN p.Sector
           WHEN EXISTS (SELECT 1 FROM vTargets t WHERE t.Type = p.Type AND t.Sector = p.Sector AND t.Size IS NULL) THEN p.Sector
           WHEN EXISTS (SELECT 1 FROM vTargets t WHERE t.Type = p.Type AND t.Sector IS NULL AND t.Size = p.Size) THEN NULL
           WHEN EXISTS (SELECT 1 FROM vTargets t WHERE t.Type = p.Type AND t.Sector IS NULL AND t.Size IS NULL) THEN NULL
           ELSE p.Sector END AS Sector,
      CASE WHEN EXISTS (SELECT 1 FROM vTargets t WHERE t.Type = p.Type AND t.Sector = p.Sector AND t.Size = p.Size) THEN p.Size
           WHEN EXISTS (SELECT 1 FROM vTargets t WHERE t.Type = p.Type AND t.Sector = p.Sector AND t.Size IS NULL) THEN NULL
           WHEN EXISTS (SELECT 1 FROM vTargets t WHERE t.Type = p.Type AND t.Sector IS NULL AND t.Size = p.Size) THEN p.Size
           WHEN EXISTS (SELECT 1 FROM vTargets t WHERE t.Type = p.Type AND t.Sector IS NULL AND t.Size IS NULL) THEN NULL
           ELSE p.Size END AS Size,
      p.BaseValue
    FROM tblPositionG p)
  GROUP BY Type, Sector, Size;

-- tblTAA rows mapped back to ids, for 'copy current to targets'.
CREATE VIEW vTAA_P AS
  SELECT t.ID, s.SectorID, z.SizeID, a.CurrentP
  FROM tblTAA a
  LEFT JOIN tblSecurityTypes t ON t.TypeName = a.Type
  LEFT JOIN tblSector s ON s.SectorCode = a.Sector
  LEFT JOIN tblSize z ON z.Size = a.Size;

-- Positions held in more than one portfolio (summed into the 'ALL' rows of tblPositionG).
CREATE VIEW vPosG2 AS
  SELECT p.* FROM tblPosition p
  WHERE (SELECT count(*) FROM tblPosition q WHERE q.Type = p.Type AND q.Symbol = p.Symbol) > 1;

-- Views read only through typed DataSets (dsG1, dsG2, dsMCA, dsPosition): their column names
-- carry the brackets the DataSets use, so 'SELECT * FROM view' fills them as they are.
CREATE VIEW vGraph1 AS
  SELECT Type AS "[Type]", round(sum(CurrentP), 2) AS "[CurrentP]"
  FROM tblPositionG GROUP BY Type;

CREATE VIEW vG2 AS
  SELECT Type AS "[Type]", round(sum(TargetedP), 2) AS "[TP]", round(sum(CurrentP), 2) AS "[CP]"
  FROM tblTAA GROUP BY Type;

-- Base value per real currency: single-portfolio rows of tblPositionG plus the per-portfolio
-- rows behind the 'ALL' rows (tblPosition), so cash is split by its currency.
CREATE VIEW vMCA AS
  SELECT Currency AS "[Currency]", round(sum(BaseValue), 2) AS "[BV]",
         round(sum(BaseValue) * 100.0 / NULLIF((SELECT sum(BaseValue) FROM tblPositionG), 0), 2) AS "[BVP]"
  FROM (SELECT Currency, BaseValue FROM tblPositionG WHERE Portfolio <> 'ALL'
        UNION ALL SELECT Currency, BaseValue FROM tblPosition)
  GROUP BY Currency;

CREATE VIEW vPosition AS
  SELECT g.Portfolio AS "[Portfolio]", g.Type AS "[Type]", g.Sector AS "[Sector]", g.Size AS "[Size]",
         g.Symbol AS "[Symbol]", g.PrStatus AS "[PriceStatus]", g.Description AS "[Description]",
         g.Quantity AS "[Quantity]", g.Cost AS "[Cost]", g.Price AS "[Price]", g.Value AS "[Value]",
         g.AccInt AS "[AccruedInt]", g.Currency AS "[Currency]", g.XRate AS "[XRate]",
         g.BaseValue AS "[ValueUSD]", g.Gain AS "[Gain]", NULL AS "[AvgAge]",
         g.CurrentP AS "[PCurrent]", NULL AS "[PTarget]", g.XRSource AS "[XRateSource]",
         NULL AS "[XRateUpDate]", g.PrSource AS "[PxSource]", s.LastUpdate AS "[PxUpdate]",
         g.AlertH AS "[AlertH]"
  FROM tblPositionG g LEFT JOIN tblSecurity s ON s.Symbol = g.Symbol;

-- ---------------------------------------------------------------- seed rows

INSERT INTO sysPref (PrefID, FirstSetup, FileLocation, DP_Amount, DP_ShareQty, DP_SharePrice,
  DP_Percentage, DP_Ratio, F_Time, F_Number, F_DateOrder, F_DateFormat, F_DateSeparator,
  F_YearFormat, XR_BaseCurSymbol, XR_DisplayDecPresion, Sec_FilePassword, Sec_SavePeriodbyMin,
  NoCopy, AU_Type, AU_Open, AU_Close, AU_Time, AU_TimeU, AU_DisOW, LicenseDate, Registered)
VALUES (1, 0, NULL, 2, 0, 3,
  2, 2, '12h (11:30 PM)', '1.000,00', 'MM DD YY', 'XX/XX/XX', '/',
  '4 Digit', 'USD', 2, NULL, 2,
  0, 2, '00:00', '00:00', 15, 5, 1, NULL, 0);

-- 1/2 are the automatic sources; 3 = either of them (picked at update time); 4 = typed by hand
INSERT INTO tblSource (SourceID, SourceName) VALUES
  (1, 'MetaStock'), (2, 'Yahoo Finance'), (3, 'Multiple'), (4, 'Manual');

INSERT INTO tblStatus (STID, Status, StatusDescription) VALUES
  (1, 'Executed', 'Executed transaction'),
  (2, 'Pending', 'Order placed, not executed yet'),
  (3, 'Cancelled', 'Cancelled order');

INSERT INTO tblLot (LotID, LotName, LotDescription) VALUES
  (1, 'AVERAGE', 'Average cost'),
  (2, 'FIFO', 'First in, first out'),
  (3, 'LIFO', 'Last in, first out');

INSERT INTO tblPriceField (ID, PF) VALUES (1, 'Open'), (2, 'High'), (3, 'Low'), (4, 'Close');

-- 1 and 4 write tblMessage (4 already marked read), 2 highlights the security list row
INSERT INTO tblAlertType (ATID, AlertType) VALUES
  (1, 'PopUp to Top'), (2, 'Highlight in List'), (3, 'Bell Only'), (4, 'Message List Only');

-- Ids carry the behaviour coded in fTransaction (Calculation, FieldLock, balances) and fRep.
INSERT INTO tblAction (ActionID, ActionName, ActionDescription, ClientVisible) VALUES
  (1, 'Buy', 'Buy securities with portfolio cash', 1),
  (2, 'Sell', 'Sell securities, proceeds to portfolio cash', 1),
  (3, 'Deposit / In', 'Cash deposit (no symbol) or securities transferred in', 1),
  (4, 'Withdraw / Out', 'Cash withdrawal (no symbol) or securities transferred out', 1),
  (5, 'Redeem', 'Securities redeemed for cash, cost basis not reduced', 1),
  (6, 'Subscribe', 'Securities subscribed with cash, cost basis not changed', 1),
  (7, 'Buy (Ext.)', 'Buy with money from outside the portfolio', 1),
  (8, 'Sell (Ext.)', 'Sell, proceeds paid out of the portfolio', 1),
  (9, 'Short Sell', 'Sell short', 1),
  (10, 'Buy to Cover', 'Buy back a short position', 1),
  (11, 'Interest', 'Interest received (amount as typed)', 1),
  (12, 'Interest Paid', 'Interest paid', 1),
  (13, 'Reinvest Int.', 'Interest reinvested into the security', 1),
  (14, 'Cash Adjust', 'Cash balance adjustment (amount as typed)', 1),
  (15, 'Interest (Ext.)', 'Interest paid out of the portfolio', 1),
  (16, 'Dividend', 'Dividend received', 1),
  (17, 'Dividend Paid', 'Dividend paid (short positions)', 1),
  (18, 'Reinvest Div.', 'Dividend reinvested into the security', 1),
  (19, 'Dividend (Ext.)', 'Dividend paid out of the portfolio', 1),
  (20, 'Shares In', 'Shares added without purchase (split, bonus); fees only', 1),
  (21, 'Shares Out', 'Shares removed without sale (reverse split); fees only', 1),
  (22, 'Borrow', 'Open a liability position (non-asset types only)', 1),
  (23, 'Repay', 'Close a liability position (non-asset types only)', 1),
  (24, 'Other Income', 'Other income', 1),
  (25, 'Expense', 'Expense', 1),
  (26, 'Advisory Fee', 'Advisory fee charged to cash', 1),
  (27, 'Admin Fee', 'Administration fee charged to cash', 1),
  (28, 'Exchange Fee', 'Exchange fee charged to cash', 1),
  (40, 'Tax Paid', 'Tax paid from portfolio cash', 1),
  (42, 'Tax Paid (Ext.)', 'Tax paid with money from outside the portfolio', 1),
  (43, 'Note', 'Note text, no amounts', 1),
  (44, 'Cost Basis Adj.', 'Cost basis adjustment', 1),
  (45, 'Tax Refund', 'Tax refund (amount as typed)', 1),
  (46, 'Tax Withheld', 'Tax withheld from portfolio cash', 1),
  (47, 'Management Fee', 'Fee charged against a security holding', 1);

-- 1..15 are system rows; 1 is the import default, 9 is the cash row of the allocation.
INSERT INTO tblSecurityTypes (ID, TypeName, DefSys, Color, TargetPrice, InterestRate, ExpirationDate, PaymentDate, Frequency, Asset) VALUES
  (1, 'Stock', 1, '#4F81BD', 1, 0, 0, 0, 0, 1),
  (2, 'Bond', 1, '#9BBB59', 0, 1, 1, 1, 1, 1),
  (3, 'Fund', 1, '#8064A2', 1, 0, 0, 0, 0, 1),
  (4, 'ETF', 1, '#4BACC6', 1, 0, 0, 0, 0, 1),
  (5, 'Option', 1, '#F79646', 1, 0, 1, 0, 0, 1),
  (6, 'Future', 1, '#C0504D', 1, 0, 1, 0, 0, 1),
  (7, 'Warrant', 1, '#D99694', 1, 0, 1, 0, 0, 1),
  (8, 'Deposit', 1, '#93CDDD', 0, 1, 1, 1, 1, 1),
  (9, 'CASH', 1, '#C3D69B', 0, 0, 0, 0, 0, 1),
  (10, 'Commodity', 1, '#FAC090', 1, 0, 0, 0, 0, 1),
  (11, 'Real Estate', 1, '#B3A2C7', 0, 0, 0, 0, 0, 1),
  (12, 'Loan', 1, '#E46C0A', 0, 1, 1, 1, 1, 0),
  (13, 'Certificate', 1, '#558ED5', 1, 0, 1, 0, 0, 1),
  (14, 'Currency', 1, '#77933C', 0, 0, 0, 0, 0, 1),
  (15, 'Other', 1, '#7F7F7F', 0, 0, 0, 0, 0, 1);

-- System rows protected by fSector (1..9), fSize (0..12), fStyle (1..7), fRegion (1..15).
INSERT INTO tblSector (SectorID, SectorCode, SectorName) VALUES
  (1, 'TECH', 'Technology'), (2, 'FIN', 'Financials'), (3, 'HLTH', 'Health Care'),
  (4, 'ENRG', 'Energy'), (5, 'INDU', 'Industrials'), (6, 'CONS', 'Consumer'),
  (7, 'MATR', 'Materials'), (8, 'UTIL', 'Utilities'), (9, 'TELE', 'Telecommunications');

INSERT INTO tblSize (SizeID, Size, SizeDescription) VALUES
  (0, 'N/A', 'Not applicable'), (1, 'Mega', 'Mega cap'), (2, 'Large', 'Large cap'),
  (3, 'Mid', 'Mid cap'), (4, 'Small', 'Small cap'), (5, 'Micro', 'Micro cap'),
  (6, 'Nano', 'Nano cap'), (7, '<1Y', 'Maturity under 1 year'), (8, '1-3Y', 'Maturity 1 to 3 years'),
  (9, '3-5Y', 'Maturity 3 to 5 years'), (10, '5-7Y', 'Maturity 5 to 7 years'),
  (11, '7-10Y', 'Maturity 7 to 10 years'), (12, '10Y+', 'Maturity over 10 years');

INSERT INTO tblStyle (StyleID, Style, StyleDescription) VALUES
  (1, 'Value', 'Value'), (2, 'Blend', 'Value and growth'), (3, 'Growth', 'Growth'),
  (4, 'Income', 'Income'), (5, 'Momentum', 'Momentum'), (6, 'Defensive', 'Defensive'),
  (7, 'Speculative', 'Speculative');

INSERT INTO tblRegion (RegID, RegionCode, RegionName) VALUES
  (1, 'GLOBAL', 'Global'), (2, 'NAM', 'North America'), (3, 'US', 'United States'),
  (4, 'CA', 'Canada'), (5, 'LATAM', 'Latin America'), (6, 'EUR', 'Europe'),
  (7, 'EZ', 'Eurozone'), (8, 'UK', 'United Kingdom'), (9, 'EEUR', 'Eastern Europe'),
  (10, 'MENA', 'Middle East and North Africa'), (11, 'AFR', 'Africa'), (12, 'ASIA', 'Asia'),
  (13, 'JP', 'Japan'), (14, 'CN', 'China'), (15, 'PAC', 'Pacific');

-- System currencies 1..30 (fXRate protects them; the base currency is picked from them at first
-- setup).  XRID 1 = USD.  No rates: XRUSD stays NULL until updated or typed in.
INSERT INTO tblXRate (XRID, XR, Country, Description, XRUSD, lnkSourceID, SymbolY) VALUES
  (1, 'USD', 'United States', 'US Dollar', 1, 4, NULL),
  (2, 'EUR', 'European Union', 'Euro', NULL, 3, 'EURUSD=X'),
  (3, 'GBP', 'United Kingdom', 'Pound Sterling', NULL, 3, 'GBPUSD=X'),
  (4, 'JPY', 'Japan', 'Yen', NULL, 3, 'JPYUSD=X'),
  (5, 'CHF', 'Switzerland', 'Swiss Franc', NULL, 3, 'CHFUSD=X'),
  (6, 'CAD', 'Canada', 'Canadian Dollar', NULL, 3, 'CADUSD=X'),
  (7, 'AUD', 'Australia', 'Australian Dollar', NULL, 3, 'AUDUSD=X'),
  (8, 'NZD', 'New Zealand', 'New Zealand Dollar', NULL, 3, 'NZDUSD=X'),
  (9, 'SEK', 'Sweden', 'Swedish Krona', NULL, 3, 'SEKUSD=X'),
  (10, 'NOK', 'Norway', 'Norwegian Krone', NULL, 3, 'NOKUSD=X'),
  (11, 'DKK', 'Denmark', 'Danish Krone', NULL, 3, 'DKKUSD=X'),
  (12, 'PLN', 'Poland', 'Zloty', NULL, 3, 'PLNUSD=X'),
  (13, 'CZK', 'Czech Republic', 'Czech Koruna', NULL, 3, 'CZKUSD=X'),
  (14, 'HUF', 'Hungary', 'Forint', NULL, 3, 'HUFUSD=X'),
  (15, 'RUB', 'Russia', 'Russian Ruble', NULL, 3, 'RUBUSD=X'),
  (16, 'TRY', 'Turkey', 'Turkish Lira', NULL, 3, 'TRYUSD=X'),
  (17, 'ILS', 'Israel', 'New Israeli Sheqel', NULL, 3, 'ILSUSD=X'),
  (18, 'ZAR', 'South Africa', 'Rand', NULL, 3, 'ZARUSD=X'),
  (19, 'CNY', 'China', 'Yuan Renminbi', NULL, 3, 'CNYUSD=X'),
  (20, 'HKD', 'Hong Kong', 'Hong Kong Dollar', NULL, 3, 'HKDUSD=X'),
  (21, 'SGD', 'Singapore', 'Singapore Dollar', NULL, 3, 'SGDUSD=X'),
  (22, 'KRW', 'South Korea', 'Won', NULL, 3, 'KRWUSD=X'),
  (23, 'TWD', 'Taiwan', 'New Taiwan Dollar', NULL, 3, 'TWDUSD=X'),
  (24, 'INR', 'India', 'Indian Rupee', NULL, 3, 'INRUSD=X'),
  (25, 'IDR', 'Indonesia', 'Rupiah', NULL, 3, 'IDRUSD=X'),
  (26, 'THB', 'Thailand', 'Baht', NULL, 3, 'THBUSD=X'),
  (27, 'MXN', 'Mexico', 'Mexican Peso', NULL, 3, 'MXNUSD=X'),
  (28, 'BRL', 'Brazil', 'Brazilian Real', NULL, 3, 'BRLUSD=X'),
  (29, 'ARS', 'Argentina', 'Argentine Peso', NULL, 3, 'ARSUSD=X'),
  (30, 'AED', 'United Arab Emirates', 'UAE Dirham', NULL, 3, 'AEDUSD=X');

-- Payment frequencies of fSecurity's lnkFreqID lookup (Sw.SwFillLookupHelper).
INSERT INTO sysCmbData (Frm, Cmb, CmbValue, CmbText) VALUES
  ('fSecurity', 'lnkFreqID', 1, 'Annual'),
  ('fSecurity', 'lnkFreqID', 2, 'Semi-Annual'),
  ('fSecurity', 'lnkFreqID', 4, 'Quarterly'),
  ('fSecurity', 'lnkFreqID', 12, 'Monthly');

-- The base currency's rate shows as 1 in the X-Rates list (PriceS).
UPDATE tblXRate SET PriceS = 1 WHERE XRID = 1;
