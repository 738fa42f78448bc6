-- Catalog DORRIVIO (CNN, CNN_IN, CNN_IDC): the tables that CORE's modules read and write. Each table stands
-- once, in one catalog (a connection finds a table that its own catalog lacks in another: the curve and AMCA
-- forms reach FANInfo, 정보목록, CURVE, SEARCH and AMCA_* here through PROJECT_CNN); a part that needs more
-- columns of a table adds them to its one definition.
CREATE TABLE IF NOT EXISTS [AMCA_CURVE_T] ([AMCA_NO] TEXT, [풍량] REAL, [정압] REAL, [축동력] REAL, [전압] REAL, [동압] REAL, [KP] REAL, [ETAT] REAL, [ETAS] REAL, [X] REAL, [Z] REAL);

CREATE TABLE IF NOT EXISTS [AMCA_MASTER_T] (
    [AMCA_NO] TEXT, [MODEL] TEXT, [검사업체] TEXT, [검사일] TEXT, [FAN모델] TEXT, [시험규격_성능] TEXT, [시험형식_성능] TEXT,
    [TESTNO_성능] TEXT, [시험규격_소음] TEXT, [설치형식_소음] TEXT, [TESTNO_소음] TEXT, [검사담당] TEXT,
    [InletArea_dia_inch] TEXT, [InletArea_dia_mm] TEXT, [rho] TEXT, [Pb] TEXT, [RPM] TEXT, [SHR] TEXT, [blade] TEXT,
    [RPM_SOUND] TEXT, [시작풍량] TEXT, [최대풍량] TEXT, [효율선갯수] TEXT, [풍량단위] TEXT, [정압단위] TEXT, [축동력단위] TEXT,
    [풍량눈금갯수] TEXT, [정압눈금갯수] TEXT, [축동력눈금갯수] TEXT, [풍량사용구간시작] REAL, [풍량사용구간종료] REAL,
    [풍량시작_CMS] REAL, [풍량종료_CMS] REAL, [풍량시작_PT] INTEGER, [풍량종료_PT] INTEGER, [효율표시포인트] TEXT,
    [효율표시_PT] TEXT, [암카단위기준] TEXT
);

CREATE TABLE IF NOT EXISTS [AMCA_SEARCH_T] ([AMCA_NO] TEXT, [풍량] REAL, [정압] REAL, [축동력] REAL, [전압] REAL, [동압] REAL, [KP] REAL, [ETAT] REAL, [ETAS] REAL, [X] REAL, [Z] REAL);

CREATE TABLE IF NOT EXISTS [AMCA_성능_T] ([AMCA_NO] TEXT, [NO] INTEGER, [Pt] REAL, [Pv] REAL, [Ps] REAL, [Q] REAL, [H] REAL, [Kp] REAL, [etat] REAL, [etas] REAL);

CREATE TABLE IF NOT EXISTS [AMCA_소음_T] (
    [AMCA_NO] TEXT, [NO] INTEGER, [63] REAL, [125] REAL, [250] REAL, [500] REAL, [1K] REAL, [2K] REAL, [4K] REAL, [8K] REAL,
    [풍량] REAL, [정압] REAL, [lwa] REAL
);

CREATE TABLE IF NOT EXISTS [CODE_T] (
    [CODE_NAME] TEXT, [SUB_NAME] TEXT, [TITLE] TEXT, [VAL0] TEXT, [IDX] INTEGER, [SEQ_NO] INTEGER,
    [USE_OK] INTEGER, [REMARK] TEXT,
    [VAL1] TEXT, [VAL2] TEXT, [VAL3] TEXT, [VAL4] TEXT, [VAL5] TEXT, [VAL6] TEXT, [VAL7] TEXT, [VAL8] TEXT, [VAL9] TEXT, [VAL10] TEXT, [VAL11] TEXT, [VAL12] TEXT, [VAL13] TEXT, [VAL14] TEXT, [VAL15] TEXT,
    [VAL16] TEXT, [VAL17] TEXT, [VAL18] TEXT, [VAL19] TEXT, [VAL20] TEXT, [VAL21] TEXT, [VAL22] TEXT, [VAL23] TEXT, [VAL24] TEXT, [VAL25] TEXT, [VAL26] TEXT, [VAL27] TEXT, [VAL28] TEXT, [VAL29] TEXT, [VAL30] TEXT
);

CREATE TABLE IF NOT EXISTS [CURVE] (
    [FanType] INTEGER, [풍량] REAL, [정압] REAL, [축동력] REAL, [MODEL] REAL, [MODEL_SIZE] REAL
);

CREATE TABLE IF NOT EXISTS [CURVE_NON] (
    [FanType] INTEGER, [MODEL] REAL, [Non_Name] TEXT, [MODEL_SIZE] REAL, [풍량] REAL, [정압] REAL, [축동력] REAL
);

CREATE TABLE IF NOT EXISTS [FANInfo] (
    [USE_OK] INTEGER, [DISP_SEQ] INTEGER, [FanID] INTEGER, [FanNo] INTEGER, [FanInitial] TEXT,
    [FanName] TEXT, [FanDNo] INTEGER, [FanImageNo] INTEGER, [FanImageNo_Direct] INTEGER,
    [FanDName] TEXT, [Fan_HNAME] TEXT, [Fan_DType] TEXT, [FanAsmGrp] INTEGER, [FanAsmNo] INTEGER,
    [FanAsmName] TEXT, [ShaftNo] INTEGER, [Fan_Select] TEXT, [ImageName] TEXT, [imageNo] TEXT,
    [tooltip] TEXT, [MOTOR] TEXT, [TOCHUL] TEXT, [CASING] TEXT, [WHEEL] TEXT, [FanDName_dft] TEXT,
    [FanAsmName_dft] TEXT, [FanImage_Name] TEXT, [OPTION_NO] INTEGER, [공조용표준단가] TEXT, [건설용표준단가] TEXT,
    [옵션표준단가] TEXT, [DATA_SHEET_TYPE] INTEGER, [DFT_CMM] INTEGER, [DFT_MMAQ] INTEGER
);

CREATE TABLE IF NOT EXISTS [FANInfo_ETC] (
    [USE_OK] INTEGER, [FanNo] INTEGER, [Seq_No] INTEGER, [Model_Name] TEXT, [CMM] REAL,
    [Description] TEXT, [DATA_SHEET] TEXT, [구입가격] REAL, [판매가격] REAL, [옵션구입가격] REAL, [옵션판매가격] REAL,
    [MODEL_DFT] TEXT, [MMAQ] REAL, [DB] REAL, [RPM] REAL, [VOLT] REAL, [HZ] INTEGER, [POLE] INTEGER,
    [WATT] REAL, [Model] TEXT
);

CREATE TABLE IF NOT EXISTS [FANOption] (
    [OPTION_NO] TEXT, [OPTION_NAME] TEXT, [Damper_In] TEXT, [Damper_Out] TEXT, [Joint] TEXT,
    [Joint_Position] TEXT, [Silencer] TEXT, [Filter] TEXT, [Packing] TEXT, [CasingSplit] TEXT,
    [Material_Casing] TEXT, [Material_Wheel] TEXT, [Material_Boss] TEXT, [Material_Shaft] TEXT,
    [Material_BR_Base] TEXT, [Material_BR_Housing] TEXT, [Material_Flexible] TEXT,
    [Material_IsolatorBase] TEXT, [Material_isolator] TEXT, [Material_IsolPart] TEXT,
    [Material_IsolMaker] TEXT, [Material_IsolDelta1] TEXT, [Material_IsolDelta2] TEXT,
    [Faninfo_No] TEXT
);

CREATE TABLE IF NOT EXISTS [FAN_AIR_SELECT_T] (
    [정압] REAL, [출구_MIN] REAL, [출구_MAX] REAL
);

CREATE TABLE IF NOT EXISTS [GRAPH_GRID_LINE_DEFINE_T] (
    [GUBUN] TEXT, [MAX_VALUE] REAL, [LINE_CNT] REAL, [LINE_VALUE] REAL
);

CREATE TABLE IF NOT EXISTS [IG] (
    [IG] TEXT, [출구유속] REAL, [정압손실] REAL
);

CREATE TABLE IF NOT EXISTS [Noise_Data_Casing_t] (
    [MATERIAL] TEXT, [DENSITY] REAL, [Hz63] TEXT, [Hz125] TEXT, [Hz250] TEXT, [Hz500] TEXT,
    [Hz1000] TEXT, [Hz2000] TEXT, [Hz4000] TEXT, [Hz8000] TEXT
);

CREATE TABLE IF NOT EXISTS [Noise_Data_Mat_t] (
    [MATERIAL] TEXT
);

CREATE TABLE IF NOT EXISTS [_BOM_제품CODE_T] (
    [그룹번호] INTEGER, [SEQ_NO] INTEGER, [코드그룹] TEXT, [코드명칭] TEXT, [CODE] TEXT, [참고1] TEXT, [참고2] TEXT,
    [참고3] TEXT, [참고4] TEXT, [참고5] TEXT, [참고6] TEXT, [참고7] TEXT, [참고8] TEXT, [참고9] TEXT, [참고10] TEXT
);

CREATE TABLE IF NOT EXISTS [_E_MESSAGE_TYPE_T] (
    [MESSAGE_TYPE] INTEGER, [MESSAGE_NAME] TEXT
);

CREATE TABLE IF NOT EXISTS [_J_ETC_FAN_T] (
    [USE_OK] INTEGER, [MAKER] TEXT, [MODEL] TEXT, [CMM] REAL, [CMH] REAL, [견적단가] REAL, [매입단가] REAL,
    [실행단가] REAL, [MATERIAL] TEXT, [MMAQ] REAL, [DB] REAL, [RPM] REAL, [VOLT] REAL, [HZ] INTEGER,
    [POLE] INTEGER, [WEIGHT] REAL, [WATT] REAL, [AMPHERE] REAL, [DIA] REAL, [WIDTH] REAL,
    [HEIGHT] REAL
);

CREATE TABLE IF NOT EXISTS [__J_COST_MOTOR_T] (
    [MAKER] TEXT, [HP] REAL, [KW] REAL, [소비자가_4P] REAL, [공장도가_4P] REAL, [납품가_4P] REAL,
    [소비자가_2P] REAL, [공장도가_2P] REAL, [납품가_2P] REAL, [소비자가_6P] REAL, [공장도가_6P] REAL, [납품가_6P] REAL,
    [소비자가_8P] REAL, [공장도가_8P] REAL, [납품가_8P] REAL
);

CREATE TABLE IF NOT EXISTS [__J_COST_OPTION_T] (
    [FanName] TEXT, [FanDName] TEXT, [FanAsmName] TEXT
);

CREATE TABLE IF NOT EXISTS [__J_COST_T] (
    [단가구분] TEXT, [FanName] TEXT, [FanDName] TEXT, [FanAsmName] TEXT, [사이즈] TEXT, [견적가] REAL,
    [실행가] REAL
);

CREATE TABLE IF NOT EXISTS [__구매_풀리_T] (
    [길이] REAL, [풀리] TEXT
);

CREATE TABLE IF NOT EXISTS [_분리형_기본자료_T] (
    [MODEL] REAL, [FB] REAL, [FLANGE] REAL, [JANNEL_H] REAL, [JANNEL_W] REAL
);

CREATE TABLE IF NOT EXISTS [_송풍기_회전_T] (
    [출구방향] TEXT, [모터방향] TEXT, [출구0] TEXT, [모터0] TEXT, [REM0] TEXT, [출구1] TEXT, [모터1] TEXT, [REM1] TEXT,
    [출구2] TEXT, [모터2] TEXT, [REM2] TEXT, [출구3] TEXT, [모터3] TEXT, [REM3] TEXT, [출구4] TEXT, [모터4] TEXT, [REM4] TEXT
);

CREATE TABLE IF NOT EXISTS [shaft] (
    [FanType] INTEGER, [MotorNo] INTEGER, [반부하] TEXT, [부하] TEXT, [중앙] TEXT, [A] REAL, [B] REAL,
    [C] REAL, [평균직경] REAL, [풀리측직경] REAL
);

CREATE TABLE IF NOT EXISTS [공용문서관리] (
    [문서번호] TEXT, [문서종류] TEXT, [부서명] TEXT, [REV] TEXT
);

CREATE TABLE IF NOT EXISTS [모터HP] (
    [DATA] REAL, [MODEL] REAL, [KW] REAL, [커플링] REAL
);

CREATE TABLE IF NOT EXISTS [모터P] (
    [MOTORHP] REAL, [POLE] INTEGER, [업체명] TEXT, [Hz] INTEGER, [고효율] TEXT, [KW] REAL, [RPM] REAL,
    [V220] REAL, [V380] REAL, [V440] REAL, [효율] REAL, [역률] REAL, [중량] REAL, [벨트타입] TEXT,
    [열수] INTEGER, [풀리최소직경] REAL
);

CREATE TABLE IF NOT EXISTS [정보목록] (
    [NO] INTEGER, [FanType] INTEGER, [Model] REAL, [SEARCHCOUNT] REAL, [SEARCHRPM] REAL, [X] REAL,
    [Y] REAL, [RPMMin] REAL, [날개각도] REAL, [DIA] REAL, [날개경] REAL, [사용유무] INTEGER, [MODEL_NAME] TEXT,
    [AMCA_NO_성능] TEXT, [AMCA_NO_소음] TEXT, [POLE_HZ_KW_RPM] TEXT, [날개깃수] INTEGER, [안전율] REAL, [날개중량] REAL,
    [팬중량] REAL, [출구유속] REAL, [TEST_TUBE] REAL, [GD2] REAL, [방진갯수] INTEGER, [검색시작풍량] REAL, [검색종료풍량] REAL,
    [FanName] TEXT
);

CREATE TABLE IF NOT EXISTS [정압보정] (
    [출구유속] REAL, [보정압] REAL
);

CREATE TABLE IF NOT EXISTS [축동력배율] (
    [INDEX] REAL, [VALUE] REAL
);

CREATE TABLE IF NOT EXISTS [SEARCH] (
    [FanType] INTEGER, [MODEL] REAL, [MODEL_SIZE] REAL, [풍량] REAL, [정압] REAL, [축동력] REAL
);

CREATE TABLE IF NOT EXISTS [SEARCH_NON] (
    [FanType] INTEGER, [MODEL] REAL, [MODEL_SIZE] REAL, [Non_Name] TEXT, [풍량] REAL, [정압] REAL, [축동력] REAL
);

CREATE TABLE IF NOT EXISTS [풍량배율] ([INDEX] REAL, [VALUE] REAL, [IDX] INTEGER);
CREATE TABLE IF NOT EXISTS [정압배율] ([INDEX] REAL, [VALUE] REAL, [IDX] INTEGER);

CREATE TABLE IF NOT EXISTS [_E_MESSAGE_USER_T] ([USER_ID] TEXT, [USER_NAME] TEXT);

CREATE TABLE IF NOT EXISTS [___SYSTEM_UPDATE_USER_T] ([LOCAL_FILE] TEXT, [DATE] TEXT);

CREATE TABLE IF NOT EXISTS [불만유형] ([불만유형] TEXT);
