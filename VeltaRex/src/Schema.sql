-- The tables of a new database file (FRVerbindung: an Access file that does not exist yet).
CREATE TABLE TBLVoltechTestID(testID nvarChar(25), testMnemonic nvarchar(10), TestUnits nvarchar(10), CheckType nvarchar(5), MinLimit float, MaxLimit float);
CREATE TABLE TBLVoltechRunID(RunID nvarChar(25), Date datetime, Time datetime, ATUnitID nvarchar(25), PartID nvarchar(25), FixtureID varchar(25), OperatorID varchar(25), TransformerSerialNo nvarchar(25), BatchID nvarchar(25), OverallResult nvarchar(10), ProgID int);
CREATE TABLE TBLVoltechResults(ResultID nvarChar(25), RunID nvarchar(25), TestID nvarchar(25), TestNo int, OC_Comp nvarchar(5), SC_Comp nvarchar(5), Load_Comp nvarchar(5), Result float, TestStatus nvarchar(5), PassFail nvarchar(5));
CREATE TABLE TBLVoltechATUnitID(ATUnitID nvarChar(25), UnitType nvarchar(10), UnitID nvarchar(10), FirmwareID nvarchar(10));
CREATE TABLE TblProgID(ID integer PRIMARY KEY, ProgName nvarchar(50), Datum datetime, PBin text, ProgPfad nvarchar(255));
