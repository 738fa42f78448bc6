-- Catalog DORRIVIO_USER (PROJECT_CNN, CNN_IDC_USER): the tables that CORE's modules read and write.
-- Project tables of ModuleProject_Sql: one row per project (PrjNo) and user.
CREATE TABLE IF NOT EXISTS [_PrjInfo] (
    [PrjNo] INTEGER, [USER_ID] TEXT, [DWG_STD_FILE_NAME] TEXT, [DWG_WORK_FILE_NAME] TEXT,
    [AUTO_DWG] INTEGER, [Customer] TEXT, [Customer_Disp] TEXT, [PrjName] TEXT, [Location] TEXT,
    [SiteName] TEXT, [EquipNo] TEXT, [UserName] TEXT, [EquipName] TEXT, [Date] TEXT, [Qty] INTEGER,
    [Qty_StandBy] INTEGER, [Prepared] TEXT, [Checked] TEXT, [Approved] TEXT, [Remark] TEXT,
    [FAN_TYPE] TEXT, [Reference] TEXT
);

CREATE TABLE IF NOT EXISTS [_BasicInfo] (
    [PrjNo] INTEGER, [USER_ID] TEXT, [Location] TEXT, [Capacity] REAL, [Temperature] REAL,
    [TempCheck] TEXT, [PressureDish] REAL, [PressureSuct] REAL, [ExitDirection] TEXT,
    [ExitDirectionFig] INTEGER, [MotorPosition] TEXT, [제작방식] TEXT, [제작옵션] TEXT, [FanType] TEXT,
    [FanTypeDetail] TEXT, [FanTypeImage] TEXT, [VanePressureRevision] TEXT, [ModelInfo] INTEGER,
    [ResultInfo] INTEGER, [tbCapacityH] REAL, [tbCapacityM] REAL, [cboCMH] TEXT, [tbPressDish] REAL,
    [cbommAq] TEXT, [IGValue] REAL, [Paint] TEXT, [Paint_1] TEXT, [NONE_AMCA] INTEGER,
    [PLENUM_QTY] TEXT
);

CREATE TABLE IF NOT EXISTS [_ResultInfo] (
    [PrjNo] INTEGER, [USER_ID] TEXT, [Model] REAL, [풍량] REAL, [정압] REAL, [전압효율] REAL, [축동력] REAL,
    [회전수] INTEGER, [회전수1] INTEGER, [PowerTransOption] REAL, [출구유속] REAL, [한계회전수] REAL, [소음] REAL,
    [소음보정] REAL, [Vane] REAL, [TestTube] REAL, [흡입구경] REAL, [흡입구단면적] REAL, [흡입구속도] REAL, [출구치수] TEXT,
    [출구단면적] REAL, [출구속도] REAL, [사용한계회전수] REAL, [MotorHP] REAL, [MotorP] INTEGER, [Cycle] INTEGER,
    [Phase] INTEGER, [Voltage] INTEGER, [DriverDataType1] TEXT, [DriverDataType2] TEXT,
    [DriverDataType3] TEXT, [Insulation] TEXT, [TempRise] TEXT, [모터효율] TEXT, [모터제조업체] TEXT,
    [Casing] TEXT, [Impeller] TEXT, [Boss] TEXT, [Housing] TEXT, [Shaft] TEXT, [BasePlate] TEXT,
    [ExpansionJointMat] TEXT, [IsolatorBase] TEXT, [LubricationType] TEXT, [LubricationCooling] TEXT,
    [Fan] REAL, [Driver] REAL, [DamperIn] TEXT, [DamperTypeIn] TEXT, [DamperOut] TEXT,
    [DamperTypeOut] TEXT, [Base] TEXT, [IsolatorType] TEXT, [PowerTrans] TEXT, [SuctionFilter] TEXT,
    [Silencer] TEXT, [ShaftSeal] TEXT, [Canvas] TEXT, [cboOption] TEXT, [CasingSplit] TEXT,
    [ExpansionJoint] TEXT, [ModelName] TEXT, [풍량입력] REAL, [풍량사양점] REAL, [정압입력0] REAL, [정압입력1] REAL,
    [정압입력2] REAL, [정압변환] INTEGER, [정압효율] REAL, [전압] REAL, [공기동력] REAL, [축동력MAX] REAL, [출구X] TEXT,
    [출구Y] TEXT, [날개경] REAL, [Voltage2] INTEGER, [BearingSupport] TEXT, [Amphere] TEXT,
    [Amphere220] TEXT, [Amphere380] TEXT, [Amphere440] TEXT, [SpGravty] REAL, [MotorRPM] REAL,
    [Motor효율] REAL, [Motor역률] REAL, [Motor풀리최소직경] REAL, [MotorKW] REAL, [Confirm] INTEGER,
    [Non_NameValue] TEXT, [cbo_Maker] TEXT, [cbo_Model] TEXT, [cbo_Delta1] TEXT, [cbo_delta2] TEXT,
    [GD] REAL, [회전수수정] INTEGER, [한계회전수수정] INTEGER, [cboTrans] TEXT, [cbWheelType] TEXT,
    [cbDirect] TEXT, [Fan_DType] TEXT, [Test_Tube] REAL, [cboBearing1] TEXT, [cboBearing2] TEXT,
    [cboBearing3] TEXT, [cboBearing4] TEXT, [tbDIASuct] TEXT, [tbAreaSuct] TEXT, [tbSpeedSuct] TEXT,
    [tbDimDish] TEXT, [tbAreaDish] TEXT, [tbSpeedArea] TEXT, [tbFanWeight] TEXT, [tbDrvWeight] TEXT,
    [tbTotalWeight] TEXT, [tbDinamicWeight] TEXT, [cbUnitPrint] INTEGER, [Direct] TEXT, [cbo공기] TEXT,
    [공기압력] REAL
);

CREATE TABLE IF NOT EXISTS [_ShaftInfo] (
    [PrjNo] INTEGER, [USER_ID] TEXT, [HalfBearingNumber] TEXT, [BearingNumber] TEXT,
    [CenterBearingNumber] TEXT, [Type] TEXT, [LowLength] REAL, [팬호칭경] REAL, [팬유효피치경] REAL,
    [모터호칭경] REAL, [모터유효피치경] REAL, [LengthA] REAL, [LengthB] REAL, [LengthC] REAL, [평균직경] REAL,
    [풀리측직경] REAL, [SAVE] INTEGER
);

CREATE TABLE IF NOT EXISTS [_IsoInfo] (
    [PrjNo] INTEGER, [USER_ID] TEXT, [EnterpriseName] TEXT, [Model] TEXT, [변위량] REAL,
    [Count] INTEGER, [Base] INTEGER, [Bracket] INTEGER, [Concrete] INTEGER, [Size1] INTEGER,
    [Size2] INTEGER, [ResultModel] TEXT, [FanCode] TEXT, [SAVE] INTEGER
);

CREATE TABLE IF NOT EXISTS [_SoundInfo] (
    [PrjNo] INTEGER, [USER_ID] TEXT, [길이] REAL, [폭] REAL, [높이] REAL, [흡입댐퍼가로] REAL, [흡입댐퍼세로] REAL,
    [케이싱두께] REAL, [케이싱재질] TEXT, [흡음재종류] TEXT, [SAVE] INTEGER
);

CREATE TABLE IF NOT EXISTS [_GraphSys_SheetInfo] (
    [PrjNo] INTEGER, [USER_ID] TEXT, [D_CMH] TEXT, [D_mmAq] TEXT, [D_RPM] TEXT, [R_CMH] TEXT,
    [R_mmAq] TEXT, [R_RPM] TEXT, [U_CMH] TEXT, [U_mmAq] TEXT, [RUN_RPM] TEXT, [R_VOLT] TEXT,
    [R_A] TEXT, [RUN_A] TEXT, [tbKW] TEXT, [SysTem_Doc_Str] TEXT, [SAVE] INTEGER
);

CREATE TABLE IF NOT EXISTS [_GraphSheet] (
    [PrjNo] INTEGER, [USER_ID] TEXT, [tbSet_Temp] TEXT, [tB_RPM] TEXT, [CB_RPM] INTEGER,
    [CB_20] INTEGER, [CB_AT] INTEGER, [SAVE] INTEGER
);

CREATE TABLE IF NOT EXISTS [_TestSheetInfo] (
    [PrjNo] INTEGER, [USER_ID] TEXT, [Test_Temp] TEXT, [Test_RPM0] INTEGER, [Test_RPM1] INTEGER,
    [Test_RPM2] INTEGER, [Test_RPM3] INTEGER, [Test_RPM4] INTEGER, [Test_RPM5] INTEGER,
    [Test_RPM6] INTEGER, [Test_RPM7] INTEGER, [Test_RPM8] INTEGER, [Test_RPM9] INTEGER,
    [Test_VOLT0] REAL, [Test_VOLT1] REAL, [Test_VOLT2] REAL, [Test_VOLT3] REAL, [Test_VOLT4] REAL,
    [Test_VOLT5] REAL, [Test_VOLT6] REAL, [Test_VOLT7] REAL, [Test_VOLT8] REAL, [Test_VOLT9] REAL,
    [FanSerial] TEXT, [TestTube] TEXT, [VoltETC] TEXT, [VoltETC1] TEXT, [RatedAmpare] TEXT,
    [RatedAmpare1] TEXT, [Cycle] TEXT, [MortorSerialNo] TEXT, [MotorEfficeincy] TEXT,
    [PowerFactor] TEXT, [MotorManufacturer] TEXT, [BeltYeul] TEXT, [BeltType] TEXT, [FanPulley] TEXT,
    [MotorPulley] TEXT, [BeltSize] TEXT, [Coupling] TEXT, [FanNoise1] TEXT, [FanNoise2] TEXT,
    [FanNoise3] TEXT, [PulleyNoise1] TEXT, [PulleyNoise2] TEXT, [PulleyNoise3] TEXT,
    [NoiseLevel] TEXT, [FanNoise4] TEXT, [PulleyNoise4] TEXT, [tbCMM] TEXT, [tbmmAq] TEXT,
    [tbKW] TEXT, [tbSet_Temp] TEXT, [tB_DRPM] TEXT, [tB_RPM] TEXT, [TestVolt] TEXT,
    [PeakPoint] INTEGER, [PeakCMM] TEXT, [MODEL_NAME_EDIT] TEXT, [HZ_EDIT] TEXT, [CB_20] INTEGER,
    [CB_AT] INTEGER, [CB_RPM] INTEGER, [TEST_SETTING] TEXT, [SAVE] INTEGER
);

CREATE TABLE IF NOT EXISTS [_ModelInfo] (
    [PrjNo] INTEGER, [USER_ID] TEXT, [SNo] INTEGER, [Model] REAL, [Modelno] REAL, [FanType] INTEGER,
    [풍량] REAL, [정압] REAL, [풍량입력] REAL, [정압입력] REAL, [정압효율] REAL, [전압] REAL, [전압효율] REAL, [축동력] REAL,
    [축동력표시] REAL, [동압] REAL, [회전수] REAL, [회전수1] REAL, [출구유속] REAL, [한계회전수] REAL, [소음] REAL,
    [소음보정] REAL, [팬중량] REAL, [날개중량] REAL, [모터HP] REAL, [모터KW] REAL, [MotorP] INTEGER, [날개경] REAL,
    [날개깃수] INTEGER, [풍량사양점] REAL, [X] REAL, [Y] REAL, [SEARCHRPM] REAL, [SEARCHCount] INTEGER,
    [CurveCount] INTEGER, [Vane] REAL, [IGGane] REAL, [Test_Tube] REAL, [날개각도] REAL,
    [SelectModel] INTEGER, [AMCA_성능] TEXT, [AMCA_소음] TEXT, [직결RPM] INTEGER, [MARK_AMCA] INTEGER,
    [MARK_HIGH] INTEGER
);

-- Noise result rows of a project (_GS_DATA_Define).
CREATE TABLE IF NOT EXISTS [_NoiseResult] (
    [PRJNO] INTEGER, [USER_ID] TEXT, [NO] INTEGER, [Band] TEXT, [BANDName] TEXT, [N1] REAL, [N2] REAL,
    [N3] REAL, [N4] REAL, [N5] REAL, [N6] REAL, [N7] REAL, [N8] REAL, [합성] REAL, [LVL] REAL, [HZ] REAL
);

-- Licence keys (Alvavan_User_WaterMark): empty, so an unlicensed run prints with the watermark.
CREATE TABLE IF NOT EXISTS [SYSTEM_T] ([VER] TEXT);
CREATE TABLE IF NOT EXISTS [권한코드발급] ([업체명] TEXT, [권한코드] TEXT);

-- Drawings (Module_DWG).
CREATE TABLE IF NOT EXISTS [자동생성도면] (
    [도면번호] TEXT, [PrjNo] INTEGER, [송풍기] TEXT, [구동방식] TEXT, [제작방식] TEXT, [크기] TEXT, [재질] TEXT,
    [전동기용량] TEXT, [극수] TEXT, [POLE] TEXT, [프레임] TEXT, [출구방향] TEXT, [전동기위치] TEXT, [베어링종류] TEXT,
    [방진재종류] TEXT, [표준도면] TEXT, [표준도면폴더] TEXT, [저장폴더] TEXT, [표준도면명] TEXT, [작성자] TEXT
);
CREATE TABLE IF NOT EXISTS [FAN_STD_DWG_DEMAND_T] (
    [STD_DWG_NAME] TEXT, [CREATE_DATE] TEXT, [DEMAND_CNT] INTEGER, [USER_ID] TEXT, [USER_NAME] TEXT
);

-- Pasted curve points (ModuleProject_Sql.PASTE_GRID_DATA).
CREATE TABLE IF NOT EXISTS [SEARCH_TEMP] ([Non_Name] TEXT, [풍량] REAL, [정압] REAL, [축동력] REAL);

-- Drawing approvals and notices (_J_DATA_DEFINE); purchase contacts stand in dorrivio/ma.sql.
CREATE TABLE IF NOT EXISTS [_E_MESSAGE_T] (
    [DOC_NO] TEXT, [REVISION_NO] TEXT, [MAKE_NAME] TEXT, [USER_ID] TEXT, [USER_NAME] TEXT, [GUBUN] TEXT,
    [MESSAGE] TEXT, [MESSAGE_IDATE] TEXT, [MESSAGE_TYPE] INTEGER
);
