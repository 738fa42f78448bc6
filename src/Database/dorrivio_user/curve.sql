-- Part CURVE, catalog DORRIVIO_USER (PROJECT_CNN): curves, standard data and AMCA.
-- Fan types and standard models (frm_DB_표준커브관리, frm_DB_정보목록관리, frm_CurveManager, frm_FanPartMaterial_Option)
CREATE TABLE IF NOT EXISTS [FANInfo] (
    [USE_OK] INTEGER, [DISP_SEQ] INTEGER, [FanID] INTEGER, [FanNo] INTEGER, [FanInitial] TEXT,
    [FanName] TEXT, [FanDNo] INTEGER, [FanDName] TEXT, [FanAsmName] TEXT, [ImageName] TEXT
);
CREATE TABLE IF NOT EXISTS [FAN] ([FanType] INTEGER, [Name] TEXT, [TYPENAME] TEXT);
CREATE TABLE IF NOT EXISTS [정보목록] (
    [FanType] INTEGER, [NO] INTEGER, [Model] REAL, [FanName] TEXT, [날개깃수] REAL, [날개중량] REAL, [팬중량] REAL,
    [방진갯수] REAL, [SEARCHRPM] REAL, [TEST_TUBE] REAL, [날개경] REAL, [DIA] REAL, [X] REAL, [Y] REAL, [안전율] REAL,
    [출구유속] REAL, [GD2] REAL, [사용유무] INTEGER, [검색시작풍량] REAL, [검색종료풍량] REAL, [날개각도] REAL,
    [AMCA_NO_성능] TEXT, [AMCA_NO_소음] TEXT, [MODEL_NAME] TEXT, [POLE_HZ_KW_RPM] TEXT
);
CREATE TABLE IF NOT EXISTS [CURVE] ([FANTYPE] INTEGER, [MODEL] REAL, [MODEL_SIZE] REAL, [풍량] REAL, [정압] REAL, [축동력] REAL);
CREATE TABLE IF NOT EXISTS [SEARCH] ([FANTYPE] INTEGER, [MODEL] REAL, [풍량] REAL, [정압] REAL, [축동력] REAL);
CREATE TABLE IF NOT EXISTS [CURVE_TEMP] ([Non_Name] TEXT, [풍량] REAL, [정압] REAL, [축동력] REAL);
CREATE TABLE IF NOT EXISTS [백업테이블] (
    [백업내용] TEXT, [날짜] TEXT, [테이블명] TEXT, [컴퓨터명] TEXT, [비고] TEXT,
    [필드01] TEXT, [필드02] TEXT, [필드03] REAL, [필드04] REAL, [필드05] REAL
);
CREATE TABLE IF NOT EXISTS [History_Update] ([이력명칭] TEXT, [날짜] TEXT, [테이블명] TEXT, [비고] TEXT, [컴퓨터명] TEXT);
-- frm_Curve생성2
CREATE TABLE IF NOT EXISTS [CURVE_IMSI] ([CURVE_NAME] TEXT, [FANNAME] TEXT, [RPM] REAL, [풍량] REAL, [정압] REAL, [축동력] REAL);
-- frm_TableEdit, frm_TableEdit_Old: the tables offered for editing ([NAME] the table, [TABLE_NAME] the name shown)
CREATE TABLE IF NOT EXISTS [TABLE_T] ([NAME] TEXT, [TABLE_NAME] TEXT, [VIEW] INTEGER);
INSERT INTO [TABLE_T] ([NAME], [TABLE_NAME], [VIEW]) VALUES ('정보목록', '정보목록', 1), ('FANInfo', 'FANInfo', 1), ('FAN', 'FAN', 1), ('QA_FEG_T', 'QA_FEG_T', 1);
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
CREATE TABLE IF NOT EXISTS [AMCA_CURVE_T] ([AMCA_NO] TEXT, [풍량] REAL, [정압] REAL, [축동력] REAL, [전압] REAL, [동압] REAL, [KP] REAL, [ETAT] REAL, [ETAS] REAL, [X] REAL, [Z] REAL);
CREATE TABLE IF NOT EXISTS [AMCA_SEARCH_T] ([AMCA_NO] TEXT, [풍량] REAL, [정압] REAL, [축동력] REAL, [전압] REAL, [동압] REAL, [KP] REAL, [ETAT] REAL, [ETAS] REAL, [X] REAL, [Z] REAL);
CREATE TABLE IF NOT EXISTS [AMCA_SEARCH_GRAPH_T] ([AMCA_NO] TEXT, [풍량] REAL, [정압] REAL, [축동력] REAL, [전압] REAL, [동압] REAL, [KP] REAL, [ETAT] REAL, [ETAS] REAL, [X] REAL, [Z] REAL);
-- frm_QA_암카카다로그생성
CREATE TABLE IF NOT EXISTS [AMCA_카다로그_T] (
    [CAT_NO] INTEGER, [FANTYPE] TEXT, [FEG] TEXT, [FANMODEL] TEXT, [FANSIZE] TEXT, [FANSERIES] TEXT, [VERSION] TEXT,
    [AMCA_CURVE] TEXT, [성능자료] TEXT, [AMCA_DBA] TEXT, [소음자료] TEXT, [SOUND_DIST] TEXT, [WHEEL_DIA] TEXT, [TIP_SPEED] TEXT,
    [DIM_OUT_X] TEXT, [DIM_OUT_Y] TEXT, [DIM_OUT_AREA] TEXT, [CLASS1] TEXT, [CLASS2] TEXT, [CLASS1_CONST] TEXT, [CLASS2_CONST] TEXT,
    [LIST_CMM] TEXT, [LIST_MMAQ] TEXT, [MMAQ_DIFF] TEXT, [G_CMM_START] TEXT, [G_CMM_USE_START] TEXT, [G_CMM_USE_END] TEXT,
    [G_DBA_START] TEXT, [G_DBA_END] TEXT, [G_DBA_STEP] TEXT, [풍량시작_CMS] TEXT, [풍량종료_CMS] TEXT, [풍량시작_PT] TEXT,
    [풍량종료_PT] TEXT, [G_LIST_RPM] TEXT, [G_CMM_S] TEXT, [G_CMM_E] TEXT, [G_CMM_Q] TEXT, [G_MMAQ_S] TEXT, [G_MMAQ_E] TEXT,
    [G_MMAQ_Q] TEXT, [G_KW_S] TEXT, [G_KW_E] TEXT, [G_KW_Q] TEXT, [G_LIST_EFF] TEXT, [MIN_CMM] TEXT, [MAX_CMM] TEXT,
    [MIN_MMAQ] TEXT, [MAX_MMAQ] TEXT, [MIN_KW] TEXT, [MAX_KW] TEXT, [MIN_DBA] TEXT, [MAX_DBA] TEXT, [MIN_ETAS] TEXT,
    [MAX_ETAS] TEXT, [COLOR_MMAQ] TEXT, [COLOR_KW] TEXT, [COLOR_DBA] TEXT, [COLOR_EFF] TEXT, [DBA_ADD] TEXT, [COLOR_USE_RANGE] TEXT
);
CREATE TABLE IF NOT EXISTS [AMCA_성능표_T] ([CAT_NO] INTEGER, [CMM] REAL, [MMAQ] REAL, [MMAQ_REAL] REAL, [BHP] REAL, [RPM] REAL, [PWL] REAL, [SPL] REAL, [VELOCITY] REAL, [ETAT] REAL, [PA] REAL);
-- frm_QA_암카카다로그생성_OLD
CREATE TABLE IF NOT EXISTS [AMCA_CATALOG_T] (
    [CAT_NO] INTEGER, [CAT_NAME] TEXT, [송풍기종류] TEXT, [흡입방법] TEXT, [호수] TEXT, [모델번호] TEXT, [성능자료] TEXT,
    [소음자료] TEXT, [날개경] TEXT, [토출X] TEXT, [토출Y] TEXT, [시작정압] TEXT, [최대정압] TEXT, [정압갯수] TEXT, [풍량갯수] TEXT, [RPM] TEXT
);
CREATE TABLE IF NOT EXISTS [AMCA_CATALOG_SHEET_T] ([CAT_NO] INTEGER, [CMM] REAL, [MMAQ] REAL, [RPM] REAL, [BHP] REAL, [DBA] REAL);
-- frm_QA_FEG_관리
CREATE TABLE IF NOT EXISTS [QA_FEG_T] (
    [IDX] INTEGER PRIMARY KEY AUTOINCREMENT, [CUSTOMER] TEXT, [FAN_TYPE] TEXT, [SUCTION] TEXT, [MODEL_NAME] TEXT,
    [WHEEL_DIA] REAL, [PT_EFF] REAL, [FEG] TEXT
);
