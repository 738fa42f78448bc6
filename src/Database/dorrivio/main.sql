-- Part MAIN (main window, fan selection, projects): the tables its jobs read and write, columns as the queries name them
-- and typed as the fields they fill. A table another part creates too gets the columns it lacks from here.
CREATE TABLE IF NOT EXISTS [FANInfo_ETC] ([Model] TEXT);
CREATE TABLE IF NOT EXISTS [정보목록] ([AMCA_NO_소음] TEXT, [POLE_HZ_KW_RPM] TEXT, [날개깃수] INTEGER, [안전율] REAL, [날개중량] REAL, [팬중량] REAL, [출구유속] REAL, [Test_Tube] REAL, [GD2] REAL, [방진갯수] INTEGER, [검색시작풍량] REAL, [검색종료풍량] REAL);
CREATE TABLE IF NOT EXISTS [Noise] ([FanType] TEXT, [Noise] REAL, [NoiseRev] REAL);
CREATE TABLE IF NOT EXISTS [SEARCH] ([Non_Name] TEXT);
CREATE TABLE IF NOT EXISTS [CURVE] ([Non_Name] TEXT);
CREATE TABLE IF NOT EXISTS [FAN_DIRECTION_MOTOR] ([FanType] TEXT, [Model] TEXT, [날개각도] REAL, [HZ] INTEGER, [POLE] INTEGER, [KW] REAL, [RPM] INTEGER);
CREATE TABLE IF NOT EXISTS [FANINFO_GOOD_DEATIL] ([SEQ] REAL);
CREATE TABLE IF NOT EXISTS [_송풍기_회전_T] ([출구0] TEXT, [모터0] TEXT, [REM0] TEXT, [출구1] TEXT, [모터1] TEXT, [REM1] TEXT, [출구2] TEXT, [모터2] TEXT, [REM2] TEXT, [출구3] TEXT, [모터3] TEXT, [REM3] TEXT, [출구4] TEXT, [모터4] TEXT, [REM4] TEXT);
CREATE TABLE IF NOT EXISTS [견적서관리] ([작성자] TEXT);
CREATE TABLE IF NOT EXISTS [FAN_STD_DWG_T] ([CODE] TEXT, [참고1] TEXT, [참고2] TEXT, [참고3] TEXT, [참고4] TEXT, [참고5] TEXT, [참고6] TEXT, [코드그룹] TEXT, [코드명칭] TEXT);
CREATE TABLE IF NOT EXISTS [모터HP] ([커플링] REAL);
CREATE TABLE IF NOT EXISTS [정압배율] ([IDX] INTEGER);
CREATE TABLE IF NOT EXISTS [풍량배율] ([IDX] INTEGER);
CREATE TABLE IF NOT EXISTS [_AUTO_APPROVAL_DWG_T] ([AT_MAX] REAL, [AT_MAX_VALUE] REAL, [CMM_INPUT] REAL, [CMM_UNIT] REAL, [DDL_DDH_] REAL, [DOBLE_CMM] REAL, [DOBLE_MMAQ] REAL, [DOUBLE_FAN] REAL, [EA] REAL, [FAN_SIZE] REAL, [FAN_모델] REAL, [HP] TEXT, [HP_UNIT] REAL, [HZ] INTEGER, [LINE_NO] REAL, [MMAQ_INPUT] REAL, [MMAQ_UNIT] REAL, [MOTOR_EDIT] REAL, [OUT_D] REAL, [OUT_E] REAL, [OUT_H_CNT] REAL, [OUT_W] REAL, [OUT_축간거리] REAL, [POLE] INTEGER, [PrjNo] TEXT, [REMARK] TEXT, [금액] REAL, [단가] TEXT, [도면번호] REAL, [도면생성결과] REAL, [모터] REAL, [모터크기] REAL, [모터타입] REAL, [자동검색_OK] REAL, [장비번호] REAL, [재질] REAL, [적용도면코드] TEXT, [토출] REAL, [표준도면코드] TEXT, [품명] REAL, [흡입형태] REAL);
CREATE TABLE IF NOT EXISTS [_E_MESSAGE_USER_T] ([REVISION_NO] REAL, [MESSAGE] REAL, [DOC_NO] REAL, [GUBUN] REAL, [MESSAGE_IDATE] REAL, [MESSAGE_TYPE] REAL, [MAKE_NAME] TEXT);
CREATE TABLE IF NOT EXISTS [HELP_LIST_T] ([IDX] INTEGER, [SEQ_NO] INTEGER, [X] INTEGER, [Y] INTEGER, [W] INTEGER, [H] INTEGER, [SUBJECT] TEXT, [REMARK] TEXT);
CREATE TABLE IF NOT EXISTS [HELP_MASTER_T] ([IDX] INTEGER, [TITLE] TEXT, [IMAGE] TEXT, [FILE_SIZE] REAL, [IDX_SEQ_NO] INTEGER);
CREATE TABLE IF NOT EXISTS [_AUTO_주문서_DWG_MASTER_T] ([FanAsmName] TEXT, [FanDName] TEXT, [FanName] TEXT, [HP] TEXT, [HZ] INTEGER, [NO] INTEGER, [결과] REAL, [도면번호] REAL, [모터방향] TEXT, [방진코드] TEXT, [방향] TEXT, [비고] REAL, [사양] REAL, [수량] REAL, [옥내외] REAL, [온도] REAL, [임펠라] REAL, [자동생성_C] REAL, [자동생성_D] REAL, [장비번호] REAL, [적용도면] REAL, [정압] REAL, [축] REAL, [출구방향] TEXT, [케이싱] REAL, [표준도면] REAL, [품명] REAL, [풍량] REAL);
CREATE TABLE IF NOT EXISTS [_AUTO_주문서_DWG_LIST_T] ([HP] TEXT, [HZ] INTEGER, [PAINT1] REAL, [PAINT2] REAL, [발주처] REAL, [방향] TEXT, [사양] REAL, [설계담당자] REAL, [수량] REAL, [시트생성] REAL, [옥내외] REAL, [온도] REAL, [임펠라] REAL, [자동생성_C] REAL, [자동생성_D] REAL, [작성일] REAL, [정압] REAL, [축] REAL, [케이싱] REAL, [풍량] REAL, [현장명] REAL);
CREATE TABLE IF NOT EXISTS [견적서관리_자동검색_T] ([DWG] INTEGER, [SHEET] INTEGER);
CREATE TABLE IF NOT EXISTS [___SYSTEM_UPDATE_T] ([REMARK] TEXT, [FULL_NAME] TEXT, [LOCAL_FILE] TEXT, [FILE_DIR] TEXT);
CREATE TABLE IF NOT EXISTS [고객불만처리] ([거래처담당자] TEXT, [주문번호] TEXT, [현장담당자] TEXT, [현장담당전화] TEXT, [처리예정일자] TEXT, [불만수량] TEXT, [고객불만내용] TEXT, [처리방안] TEXT, [처리내용] TEXT, [문제점발생요인] TEXT, [재발방지대책] TEXT);
