-- Part MAIN (main window, fan selection, projects): the tables its jobs read and write, columns as the queries name them
-- and typed as the fields they fill. A table another part creates too gets the columns it lacks from here.
CREATE TABLE IF NOT EXISTS [_ModelInfo_Search_T] ([RPM] INTEGER, [SEQ_NO] INTEGER, [Set정압] REAL, [prjNo] TEXT, [공기동력전압] REAL, [공기동력정압] REAL, [동압] REAL, [소음] REAL, [전압] REAL, [전압효율] REAL, [정압] REAL, [정압효율] REAL, [축동력] REAL, [풍량] REAL);
CREATE TABLE IF NOT EXISTS [_ModelInfo_Curve_T] ([RPM] INTEGER, [SEQ_NO] INTEGER, [Set정압] REAL, [prjNo] TEXT, [공기동력전압] REAL, [공기동력정압] REAL, [동압] REAL, [소음] REAL, [전압] REAL, [전압효율] REAL, [정압] REAL, [정압효율] REAL, [축동력] REAL, [풍량] REAL);
