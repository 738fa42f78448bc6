CREATE TABLE IF NOT EXISTS [_ModelInfo] ([전동기1대일체형] REAL, [전동기1대분리형] REAL, [FRP] REAL, [양흡입x2] REAL);
CREATE TABLE IF NOT EXISTS [권한코드발급] ([권한코드] TEXT);
CREATE TABLE IF NOT EXISTS [_NoiseResult] ([N] REAL);
CREATE TABLE IF NOT EXISTS [_GET_DOC_NO] ([DOC_NO] REAL);
CREATE TABLE IF NOT EXISTS [_ModelInfo_Search_T] ([RPM] INTEGER, [SEQ_NO] INTEGER, [Set정압] REAL, [prjNo] TEXT, [공기동력전압] REAL, [공기동력정압] REAL, [동압] REAL, [소음] REAL, [전압] REAL, [전압효율] REAL, [정압] REAL, [정압효율] REAL, [축동력] REAL, [풍량] REAL);
CREATE TABLE IF NOT EXISTS [_ModelInfo_Curve_T] ([RPM] INTEGER, [SEQ_NO] INTEGER, [Set정압] REAL, [prjNo] TEXT, [공기동력전압] REAL, [공기동력정압] REAL, [동압] REAL, [소음] REAL, [전압] REAL, [전압효율] REAL, [정압] REAL, [정압효율] REAL, [축동력] REAL, [풍량] REAL);
