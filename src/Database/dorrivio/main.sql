-- Part MAIN (main window, fan selection, projects): the tables its jobs read and write, columns as the queries name them
-- and typed as the fields they fill. A table another part creates too gets the columns it lacks from here.
CREATE TABLE IF NOT EXISTS [Noise] ([FanType] TEXT, [Noise] REAL, [NoiseRev] REAL);
CREATE TABLE IF NOT EXISTS [FAN_DIRECTION_MOTOR] ([FanType] TEXT, [Model] TEXT, [날개각도] REAL, [HZ] INTEGER, [POLE] INTEGER, [KW] REAL, [RPM] INTEGER);
CREATE TABLE IF NOT EXISTS [HELP_LIST_T] ([IDX] INTEGER, [SEQ_NO] INTEGER, [X] INTEGER, [Y] INTEGER, [W] INTEGER, [H] INTEGER, [SUBJECT] TEXT, [REMARK] TEXT);
CREATE TABLE IF NOT EXISTS [HELP_MASTER_T] ([IDX] INTEGER, [TITLE] TEXT, [IMAGE] TEXT, [FILE_SIZE] REAL, [IDX_SEQ_NO] INTEGER);
