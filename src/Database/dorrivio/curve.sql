-- Part CURVE, catalog DORRIVIO (CNN): the fan efficiency grade curves that QA_FEG_CURVE_REC_INIT reads (grade, wheel diameter mm, efficiency %).
CREATE TABLE IF NOT EXISTS [QA_FEG_CURVE_T] ([FEG] TEXT, [DIA] REAL, [EFF] REAL);
-- Frm_GoodSpec_Manager (CNN)
CREATE TABLE IF NOT EXISTS [FANInfo_Good_Deatil] ([FanNo] INTEGER, [model] REAL, [SEQ_NO] INTEGER, [SPEC_TITLE] TEXT, [SPEC_DESC] TEXT, [SEQ] REAL);
