-- Part MAIN (main window, fan selection, projects): the tables its jobs read and write, columns as the queries name them
-- and typed as the fields they fill. A table another part creates too gets the columns it lacks from here.
CREATE TABLE IF NOT EXISTS [권한코드발급] ([권한코드] TEXT);
CREATE TABLE IF NOT EXISTS [정보목록] ([RPMMin] REAL, [SEARCHCOUNT] INTEGER);
CREATE TABLE IF NOT EXISTS [_NoiseResult] ([N] REAL);
CREATE TABLE IF NOT EXISTS [_AUTO_APPROVAL_DWG_T] ([AT_MAX] REAL, [AT_MAX_VALUE] REAL, [CMM_INPUT] REAL, [CMM_UNIT] REAL, [DDL_DDH_] REAL, [DOBLE_CMM] REAL, [DOBLE_MMAQ] REAL, [DOUBLE_FAN] REAL, [EA] REAL, [FAN_SIZE] REAL, [FAN_모델] REAL, [HP] TEXT, [HP_UNIT] REAL, [HZ] INTEGER, [LINE_NO] REAL, [MMAQ_INPUT] REAL, [MMAQ_UNIT] REAL, [MOTOR_EDIT] REAL, [OUT_D] REAL, [OUT_E] REAL, [OUT_H_CNT] REAL, [OUT_W] REAL, [OUT_축간거리] REAL, [POLE] INTEGER, [PrjNo] TEXT, [REMARK] TEXT, [금액] REAL, [단가] TEXT, [도면번호] REAL, [도면생성결과] REAL, [모터] REAL, [모터크기] REAL, [모터타입] REAL, [자동검색_OK] REAL, [장비번호] REAL, [재질] REAL, [적용도면코드] TEXT, [토출] REAL, [표준도면코드] TEXT, [품명] REAL, [흡입형태] REAL);
CREATE TABLE IF NOT EXISTS [__구매_거래처_담당자_T] ([발주서] REAL, [모터발주서] REAL);
CREATE TABLE IF NOT EXISTS [_E_MESSAGE_USER_T] ([REVISION_NO] REAL, [MESSAGE] REAL, [DOC_NO] REAL, [USER_NAME] TEXT, [GUBUN] REAL, [MESSAGE_IDATE] REAL, [MESSAGE_TYPE] REAL, [USER_ID] TEXT, [MAKE_NAME] TEXT);
CREATE TABLE IF NOT EXISTS [_GET_DOC_NO] ([DOC_NO] REAL);
CREATE TABLE IF NOT EXISTS [_ModelInfo_Search_T] ([RPM] INTEGER, [SEQ_NO] INTEGER, [Set정압] REAL, [prjNo] TEXT, [공기동력전압] REAL, [공기동력정압] REAL, [동압] REAL, [소음] REAL, [전압] REAL, [전압효율] REAL, [정압] REAL, [정압효율] REAL, [축동력] REAL, [풍량] REAL);
CREATE TABLE IF NOT EXISTS [_ModelInfo_Curve_T] ([RPM] INTEGER, [SEQ_NO] INTEGER, [Set정압] REAL, [prjNo] TEXT, [공기동력전압] REAL, [공기동력정압] REAL, [동압] REAL, [소음] REAL, [전압] REAL, [전압효율] REAL, [정압] REAL, [정압효율] REAL, [축동력] REAL, [풍량] REAL);
CREATE TABLE IF NOT EXISTS [___SYSTEM_UPDATE_T] ([REMARK] TEXT, [FULL_NAME] TEXT, [LOCAL_FILE] TEXT, [FILE_DIR] TEXT);
CREATE TABLE IF NOT EXISTS [고객불만처리] ([거래처담당자] TEXT, [주문번호] TEXT, [현장담당자] TEXT, [현장담당전화] TEXT, [처리예정일자] TEXT, [불만수량] TEXT, [고객불만내용] TEXT, [처리방안] TEXT, [처리내용] TEXT, [문제점발생요인] TEXT, [재발방지대책] TEXT);
