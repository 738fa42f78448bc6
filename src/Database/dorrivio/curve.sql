-- Part CURVE, catalog DORRIVIO (CNN): the fan efficiency grade curves that QA_FEG_CURVE_REC_INIT reads (grade, wheel diameter mm, efficiency %).
CREATE TABLE IF NOT EXISTS [QA_FEG_CURVE_T] ([FEG] TEXT, [DIA] REAL, [EFF] REAL);
-- Frm_GoodSpec_Manager (CNN)
CREATE TABLE IF NOT EXISTS [FANInfo_Good_Deatil] ([FanNo] INTEGER, [model] REAL, [SEQ_NO] INTEGER, [SPEC_TITLE] TEXT, [SPEC_DESC] TEXT);
-- frm_FanPartMaterial_Option writes its options and reads the isolators through CNN
CREATE TABLE IF NOT EXISTS [FANOption] (
    [OPTION_NO] TEXT, [OPTION_NAME] TEXT, [Damper_In] TEXT, [Damper_Out] TEXT, [Joint] TEXT, [Joint_Position] TEXT,
    [Silencer] TEXT, [Filter] TEXT, [Packing] TEXT, [CasingSplit] TEXT, [Material_Casing] TEXT, [Material_Wheel] TEXT,
    [Material_Boss] TEXT, [Material_Shaft] TEXT, [Material_BR_Base] TEXT, [Material_BR_Housing] TEXT, [Material_Flexible] TEXT,
    [Material_IsolatorBase] TEXT, [Material_isolator] TEXT, [Material_IsolPart] TEXT, [Material_IsolMaker] TEXT,
    [Material_IsolDelta1] TEXT, [Material_IsolDelta2] TEXT, [Faninfo_No] TEXT
);
CREATE TABLE IF NOT EXISTS [ISOLATION] ([업체명] TEXT, [방진형식] TEXT, [변위량] REAL, [MODEL] TEXT);
