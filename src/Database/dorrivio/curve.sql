-- Part CURVE, catalog DORRIVIO (CNN): the fan efficiency grade curves that QA_FEG_CURVE_REC_INIT reads (grade, wheel diameter mm, efficiency %).
CREATE TABLE IF NOT EXISTS [QA_FEG_CURVE_T] ([FEG] TEXT, [DIA] REAL, [EFF] REAL);
-- Frm_GoodSpec_Manager (CNN)
CREATE TABLE IF NOT EXISTS [FANInfo_Good_Deatil] ([FanNo] INTEGER, [model] REAL, [SEQ_NO] INTEGER, [SPEC_TITLE] TEXT, [SPEC_DESC] TEXT);
CREATE TABLE IF NOT EXISTS [ISOLATION] ([업체명] TEXT, [방진형식] TEXT, [변위량] REAL, [MODEL] TEXT);
-- Part CURVE, catalog DORRIVIO_USER (PROJECT_CNN): curves, standard data and AMCA.
-- Fan types and standard models (frm_DB_표준커브관리, frm_DB_정보목록관리, frm_CurveManager, frm_FanPartMaterial_Option)
CREATE TABLE IF NOT EXISTS [FANInfo] (
    [USE_OK] INTEGER, [DISP_SEQ] INTEGER, [FanID] INTEGER, [FanNo] INTEGER, [FanInitial] TEXT,
    [FanName] TEXT, [FanDNo] INTEGER, [FanDName] TEXT, [FanAsmName] TEXT, [ImageName] TEXT
);
CREATE TABLE IF NOT EXISTS [정보목록] (
    [FanType] INTEGER, [NO] INTEGER, [Model] REAL, [FanName] TEXT, [날개깃수] REAL, [날개중량] REAL, [팬중량] REAL,
    [방진갯수] REAL, [SEARCHRPM] REAL, [TEST_TUBE] REAL, [날개경] REAL, [DIA] REAL, [X] REAL, [Y] REAL, [안전율] REAL,
    [출구유속] REAL, [GD2] REAL, [사용유무] INTEGER, [검색시작풍량] REAL, [검색종료풍량] REAL, [날개각도] REAL,
    [AMCA_NO_성능] TEXT, [AMCA_NO_소음] TEXT, [MODEL_NAME] TEXT, [POLE_HZ_KW_RPM] TEXT
);
CREATE TABLE IF NOT EXISTS [CURVE] ([FANTYPE] INTEGER, [MODEL] REAL, [MODEL_SIZE] REAL, [풍량] REAL, [정압] REAL, [축동력] REAL);
CREATE TABLE IF NOT EXISTS [SEARCH] ([FANTYPE] INTEGER, [MODEL] REAL, [풍량] REAL, [정압] REAL, [축동력] REAL);
-- AMCA test data (frm_QA_암카_TEST_Data) and what the catalogue forms read from it
CREATE TABLE IF NOT EXISTS [AMCA_MASTER_T] (
    [AMCA_NO] TEXT, [MODEL] TEXT, [검사업체] TEXT, [검사일] TEXT, [FAN모델] TEXT, [시험규격_성능] TEXT, [시험형식_성능] TEXT,
    [TESTNO_성능] TEXT, [시험규격_소음] TEXT, [설치형식_소음] TEXT, [TESTNO_소음] TEXT, [검사담당] TEXT,
    [InletArea_dia_inch] TEXT, [InletArea_dia_mm] TEXT, [rho] TEXT, [Pb] TEXT, [RPM] TEXT, [SHR] TEXT, [blade] TEXT,
    [RPM_SOUND] TEXT, [시작풍량] TEXT, [최대풍량] TEXT, [효율선갯수] TEXT, [풍량단위] TEXT, [정압단위] TEXT, [축동력단위] TEXT,
    [풍량눈금갯수] TEXT, [정압눈금갯수] TEXT, [축동력눈금갯수] TEXT, [풍량사용구간시작] REAL, [풍량사용구간종료] REAL,
    [풍량시작_CMS] REAL, [풍량종료_CMS] REAL, [풍량시작_PT] INTEGER, [풍량종료_PT] INTEGER, [효율표시포인트] TEXT,
    [효율표시_PT] TEXT, [암카단위기준] TEXT
);
CREATE TABLE IF NOT EXISTS [AMCA_성능_T] ([AMCA_NO] TEXT, [NO] INTEGER, [Pt] REAL, [Pv] REAL, [Ps] REAL, [Q] REAL, [H] REAL, [Kp] REAL, [etat] REAL, [etas] REAL);
CREATE TABLE IF NOT EXISTS [AMCA_소음_T] (
    [AMCA_NO] TEXT, [NO] INTEGER, [63] REAL, [125] REAL, [250] REAL, [500] REAL, [1K] REAL, [2K] REAL, [4K] REAL, [8K] REAL,
    [풍량] REAL, [정압] REAL, [LWA] REAL
);
CREATE TABLE IF NOT EXISTS [AMCA_SEARCH_T] ([AMCA_NO] TEXT, [풍량] REAL, [정압] REAL, [축동력] REAL, [전압] REAL, [동압] REAL, [KP] REAL, [ETAT] REAL, [ETAS] REAL, [X] REAL, [Z] REAL);
