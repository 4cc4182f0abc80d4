-- The shell desktop database: empty tables that Rebuild fills. The build turns this script into
-- Data/PFL2-2002Shell.mdb beside the exe, in the Jet stand-in's file format (SQLite).
CREATE TABLE tblFlightLogPPC (EventID INTEGER PRIMARY KEY, Block INTEGER, booCommander BIT, booDeadhead BIT, booSIC BIT, dteDate DATETIME, dteIn DATETIME, dteOff DATETIME, dteOn DATETIME, dteOut DATETIME, Flight INTEGER, IFR INTEGER, intFrom INTEGER, intTo INTEGER, intType INTEGER, memCrew TEXT, Night INTEGER, Notes TEXT, Sim BIT, strTail VARCHAR(10), Training BIT, txtFlightNumber VARCHAR(50));
CREATE TABLE tblAcftType (AcftTypeID INTEGER PRIMARY KEY, AcftTypeName VARCHAR(25), booFighter BIT, booHeavy BIT, booHighPerformance BIT, booMilitary BIT, booMultiEngine BIT, booRetractable BIT, booTurbine BIT, booTurboProp BIT, intSeatConfig SMALLINT, txtActMaker VARCHAR(50), txtLongAcftName VARCHAR(50));
CREATE TABLE tblAnnualTotals (AnnTotalID INTEGER PRIMARY KEY, CheckArray VARCHAR(50), dblYTDTotals INTEGER, intYear INTEGER, SubCat1 INTEGER, SubCat2 INTEGER, SubCat3 INTEGER, SubCat4 INTEGER, SubCat5 INTEGER, SubCat6 INTEGER, SubCat7 INTEGER, SubCat8 INTEGER, SubCat9 INTEGER, SubCat10 INTEGER, SubCat11 INTEGER, SubCat12 INTEGER, SubCat13 INTEGER, SubCat14 INTEGER, SubCat15 INTEGER, SubCat16 INTEGER, SubCat17 INTEGER, SubCat18 INTEGER, SubCat19 INTEGER, SubCat20 INTEGER);
CREATE TABLE tblAuxFlightTime (AuxFlightTimeID INTEGER PRIMARY KEY, EventID INTEGER, dblCustom01 INTEGER, dblCustom02 INTEGER, dblDualReceived INTEGER, dblEvaluatorTime INTEGER, dblFormation INTEGER, dblIPTime INTEGER, dblOtherTime INTEGER, dblPrimaryTime INTEGER, dblSecondaryTime INTEGER, dblSimIFR INTEGER, dblSimular INTEGER, dblSolo INTEGER, dblXCountry INTEGER);
CREATE TABLE tblCurrencyInfo (CurrencyInfoID INTEGER PRIMARY KEY, EventInfoID INTEGER, intAcftType INTEGER, NumOfPdsBasic INTEGER, PeriodBasic INTEGER, FreqBasic INTEGER, NumOfPdsExtnd INTEGER, PeriodExtended INTEGER, FreqExtended INTEGER);
CREATE TABLE tblEventAcc (EvenAccID INTEGER PRIMARY KEY, DayOrNt BIT, EventInfoID INTEGER, LogEventID INTEGER, NumAcc SMALLINT, Seat SMALLINT);
CREATE TABLE tblEventInfo (EventInfoID INTEGER PRIMARY KEY, EventName VARCHAR(50), EventType INTEGER, LongName VARCHAR(50));
CREATE TABLE tblEventType (EventTypeID INTEGER PRIMARY KEY, EventTypeName VARCHAR(50));
CREATE TABLE tblICAO (ICAOID INTEGER PRIMARY KEY, AirportName VARCHAR(50), DateLast DATETIME, ICAO VARCHAR(6), LatLong VARCHAR(50));
CREATE TABLE tblOPRData (OPRInfoID INTEGER PRIMARY KEY, dblCargo INTEGER, dblPAX INTEGER, EventID INTEGER);
CREATE TABLE tblPeriodName (PeriodID INTEGER PRIMARY KEY, Name VARCHAR(50), NickName VARCHAR(50));
CREATE TABLE tblUserPref (PrefID INTEGER PRIMARY KEY, PrefText VARCHAR(50));
