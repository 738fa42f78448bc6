-- Part MAIN (main window, fan selection, projects): the tables its jobs read and write. Columns as the queries name them;
-- a table another part also creates gets only the columns it lacks (the stand-in passes over ALTER TABLE ADD of a column already there).
CREATE TABLE IF NOT EXISTS [_PrjInfo] ([PrjNo] INTEGER);
CREATE TABLE IF NOT EXISTS [_BasicInfo] ([PrjNo] INTEGER);
CREATE TABLE IF NOT EXISTS [_ResultInfo] ([PrjNo] INTEGER);
CREATE TABLE IF NOT EXISTS [_ShaftInfo] ([PrjNo] INTEGER);
CREATE TABLE IF NOT EXISTS [_IsoInfo] ([PrjNo] INTEGER);
CREATE TABLE IF NOT EXISTS [_SoundInfo] ([PrjNo] INTEGER);
CREATE TABLE IF NOT EXISTS [_GraphSys_SheetInfo] ([PrjNo] INTEGER);
CREATE TABLE IF NOT EXISTS [_GraphSheet] ([PrjNo] INTEGER);
CREATE TABLE IF NOT EXISTS [_TestSheetInfo] ([PrjNo] INTEGER);
CREATE TABLE IF NOT EXISTS [_ModelInfo] ([PrjNo] INTEGER);
CREATE TABLE IF NOT EXISTS [SYSTEM_T] ([VER] REAL);
CREATE TABLE IF NOT EXISTS [권한코드발급] ([업체명] TEXT);
ALTER TABLE [권한코드발급] ADD COLUMN [권한코드] TEXT;
CREATE TABLE IF NOT EXISTS [정보목록] ([FanType] TEXT);
