-- Part QA, catalog DORRIVIO_USER
-- frm_QA_내부감사
CREATE TABLE IF NOT EXISTS [_QA_내부감사_MASTER_T] ([년도] TEXT, [작성일자] TEXT, [팀명] TEXT,
  [_1월] INTEGER, [_2월] INTEGER, [_3월] INTEGER, [_4월] INTEGER, [_5월] INTEGER, [_6월] INTEGER, [_7월] INTEGER, [_8월] INTEGER, [_9월] INTEGER, [_10월] INTEGER, [_11월] INTEGER, [_12월] INTEGER, [감사적용] TEXT);
CREATE TABLE IF NOT EXISTS [_QA_내부감사_체크리스트_MASTER_T] ([년도] TEXT, [페이지] INTEGER, [작성일자] TEXT, [작성부서] TEXT, [대상부서] TEXT, [감사일자] TEXT, [감사원] TEXT);
CREATE TABLE IF NOT EXISTS [_QA_내부감사_체크리스트_LIST_T] ([년도] TEXT, [페이지] INTEGER, [SEQ_NO] INTEGER, [감사항목] TEXT, [결과] INTEGER, [수행상태] TEXT, [부적합번호] TEXT);
-- An audit result is found again by its number under the name 페이지 (수정등록), as a checklist by its page.
CREATE TABLE IF NOT EXISTS [_QA_내부감사_결과_MASTER_T] ([년도] TEXT, [감사결과번호] INTEGER, [감사일자] TEXT, [감사범위] TEXT, [감사목적] TEXT, [피감사팀] TEXT, [감사소견] TEXT, [감사종류] TEXT, [감사원] TEXT,
  [페이지] INTEGER GENERATED ALWAYS AS ([감사결과번호]) VIRTUAL);
CREATE TABLE IF NOT EXISTS [_QA_내부감사_결과LIST_T] ([년도] TEXT, [감사결과번호] INTEGER, [SEQ_NO] INTEGER, [감사권고사항] TEXT, [완료예정일] TEXT, [완료일자] TEXT, [확인] INTEGER, [만족] INTEGER);
CREATE TABLE IF NOT EXISTS [_QA_내부감사_종합_T] ([감사번호] INTEGER, [년도] TEXT, [감사대상팀] TEXT, [감사일자] TEXT, [감사범위] TEXT, [감사팀] TEXT, [감사종류] TEXT, [감사결과] TEXT, [감사유효성] TEXT, [유효] TEXT,
  [배포처] TEXT, [작성자] TEXT, [작성일] TEXT, [검토자] TEXT, [검토일] TEXT, [승인자] TEXT, [승인일] TEXT);
-- frm_QA_오류대장관리
CREATE TABLE IF NOT EXISTS [_J_QA_ERROR_T] ([ERROR_NO] TEXT, [CREATE_DATE] TEXT, [ERROR_CUST] TEXT, [ERROR_DEPT] TEXT, [ERROR_ORDER] TEXT, [ERROR_TEXT] TEXT, [ERROR_CAUSE] TEXT,
  [ERROR_RECOVERY] TEXT, [ERROR_MEASURES] TEXT, [ERROR_COST_MAN] REAL, [ERROR_COST_MATERIAL] REAL, [ERROR_FILE_NAME] TEXT);
-- frm_QA_연구소과제관리
CREATE TABLE IF NOT EXISTS [_QA_RND_T] ([관리번호] TEXT, [시작년도] TEXT, [완료년도] TEXT, [과제명] TEXT, [주관기관] TEXT, [진행현황] TEXT, [채택여부] TEXT, [진행율] TEXT, [현상태] TEXT, [완료여부] TEXT, [비고] TEXT);
-- frm_QA_성적서출하대장
CREATE TABLE IF NOT EXISTS [_QA_성적서관리_T] ([성적서번호] TEXT, [작성일자] TEXT, [주문서번호] TEXT, [납품처] TEXT, [영업담당] TEXT, [작성자] TEXT, [송부방법] TEXT, [성적서전달인] TEXT, [성적서수령인] TEXT, [금성통화자] TEXT, [비고] TEXT, [FILE_NAME] TEXT);
-- frm_QA_부적합보고서관리
CREATE TABLE IF NOT EXISTS [_QA_부적합보고서_T] ([부적합번호] TEXT, [발생일] TEXT, [품명] TEXT, [제작지시번호] TEXT, [고객명] TEXT, [발생공정] TEXT, [수량] TEXT, [불량수] TEXT,
  [부적합내용_부서명] TEXT, [부적합내용_작성일] TEXT, [부적합내용_작성자] TEXT, [부적합내용_검토자] TEXT, [부적합내용_승인자] TEXT, [부적합내용_내용] TEXT,
  [부적합발생_부서명] TEXT, [부적합발생_작성일] TEXT, [부적합발생_작성자] TEXT, [부적합발생_검토자] TEXT, [부적합발생_승인자] TEXT, [부적합발생_내용] TEXT, [부적합발생_구분] TEXT,
  [부적합조치_부서명] TEXT, [부적합조치_작성일] TEXT, [부적합조치_작성자] TEXT, [부적합조치_검토자] TEXT, [부적합조치_승인자] TEXT, [부적합조치_내용] TEXT, [부적합조치_구분] TEXT,
  [재검사_부서명] TEXT, [재검사_작성일] TEXT, [재검사_작성자] TEXT, [재검사_검토자] TEXT, [재검사_승인자] TEXT, [재검사_내용] TEXT, [재검사_구분] TEXT);
CREATE TABLE IF NOT EXISTS [_QA_시정조치_T] ([시정조치번호] TEXT, [부적합번호] TEXT, [제목] TEXT, [책임부서] TEXT, [조치기한] TEXT,
  [적용_메뉴얼] INTEGER, [적용_절차서] INTEGER, [적용_규격] INTEGER, [적용_표준] INTEGER, [적용_시방서] INTEGER, [적용_기타] INTEGER, [지적내용] TEXT, [완료내용] TEXT, [작성일자] TEXT, [작성자] TEXT,
  [회신부서명] TEXT, [회신일자] TEXT, [확인일자] TEXT, [확인부서] TEXT, [승인일자] TEXT, [승인자] TEXT, [발행동기] TEXT, [확인결과] TEXT);
CREATE TABLE IF NOT EXISTS [_QA_시정조치_권고사항_T] ([시정조치번호] TEXT, [SEQ_NO] INTEGER, [권고사항] TEXT, [담당자] TEXT, [권고일자] TEXT, [부서장] TEXT, [권고승인일자] TEXT);
-- frm_QA_인증서관리대장
CREATE TABLE IF NOT EXISTS [QA_LICENCE_T] ([IDX] INTEGER PRIMARY KEY AUTOINCREMENT, [LICENCE_TYPE] TEXT, [FanName] TEXT, [FanDName] TEXT, [SIZE] TEXT, [SPEC] TEXT, [LICENCE_NO] TEXT,
  [LICENCE_DATE] TEXT, [LICENCE_END_DATE] TEXT, [CMM] TEXT, [LICENCE_RANGE] TEXT, [MMAQ] TEXT, [KW] TEXT, [EFF] TEXT, [LICENCE_PLAN] TEXT, [COST] TEXT, [PLAN_EXE] INTEGER, [UPLOAD] INTEGER, [FILE_NAME] TEXT);
-- frm_QA_시험성적서_이력관리
CREATE TABLE IF NOT EXISTS [_TestSheetInfo_History] ([출력일] TEXT, [출력자] TEXT, [화면이미지] TEXT, [출력이미지1] TEXT, [출력이미지2] TEXT, [출력이미지3] TEXT);
-- frm_QA_시험성적서_실테스트 (Test_Project is also read by frm_CurveManager)
CREATE TABLE IF NOT EXISTS [Test_Project] ([Project_No] TEXT, [Project_00] TEXT, [Project_01] TEXT, [Project_02] TEXT, [Project_03] TEXT, [Project_04] TEXT, [Project_05] TEXT, [Project_06] TEXT, [Project_07] TEXT, [Project_08] TEXT, [Project_09] TEXT,
  [Fan_00] TEXT, [Fan_01] TEXT, [Fan_02] TEXT, [Fan_03] TEXT, [Fan_04] TEXT, [Fan_05] TEXT, [Fan_06] TEXT, [Fan_07] TEXT, [Fan_08] TEXT, [Fan_09] TEXT, [Fan_10] TEXT, [Fan_11] TEXT, [Fan_12] TEXT, [Fan_13] TEXT, [Fan_14] TEXT, [Fan_15] TEXT, [Fan_16] TEXT, [Fan_17] TEXT, [Fan_18] TEXT, [Fan_19] TEXT, [Fan_20] TEXT,
  [Pulley_00] TEXT, [Pulley_01] TEXT, [Pulley_02] TEXT, [Pulley_03] TEXT, [Pulley_04] TEXT, [Pulley_05] TEXT, [Motor_00] TEXT, [Motor_01] TEXT, [Motor_02] TEXT, [Motor_03] TEXT, [Motor_04] TEXT, [Motor_05] TEXT, [Motor_06] TEXT, [Motor_07] TEXT, [Motor_08] TEXT, [Motor_09] TEXT, [Motor_10] TEXT, [Motor_11] TEXT, [Motor_12] TEXT, [Motor_13] TEXT, [Motor_14] TEXT, [Motor_15] TEXT,
  [Test_Date] TEXT, [FAN_TYPE] TEXT, [EFF_TYPE] TEXT, [INOUT] TEXT, [PeakPoint] INTEGER, [PeakCMM] TEXT, [Invertor] TEXT);
CREATE TABLE IF NOT EXISTS [Test_Fan_Data] ([Project_No] TEXT, [Seq_No] INTEGER,
  [Pressure_00] TEXT, [Pressure_01] TEXT, [Pressure_02] TEXT, [Pressure_03] TEXT, [Pressure_04] TEXT, [Pressure_05] TEXT, [Pressure_06] TEXT, [Pressure_07] TEXT, [Pressure_08] TEXT, [Pressure_09] TEXT, [Pressure_10] TEXT, [Pressure_11] TEXT, [Pressure_12] TEXT, [Pressure_13] TEXT, [Pressure_14] TEXT, [Pressure_15] TEXT, [Pressure_16] TEXT, [Pressure_17] TEXT, [Pressure_18] TEXT, [Pressure_19] TEXT, [Pressure_20] TEXT, [Pressure_21] TEXT, [Pressure_22] TEXT, [Pressure_23] TEXT, [Pressure_24] TEXT, [Pressure_25] TEXT, [Pressure_26] TEXT, [Pressure_27] TEXT, [Pressure_28] TEXT, [Pressure_29] TEXT, [Pressure_30] TEXT, [Pressure_31] TEXT, [Pressure_32] TEXT, [Pressure_33] TEXT, [Pressure_34] TEXT, [Pressure_35] TEXT, [Pressure_36] TEXT, [Pressure_37] TEXT, [Pressure_38] TEXT, [Pressure_39] TEXT, [Pressure_40] TEXT, [Pressure_41] TEXT, [Pressure_42] TEXT, [Pressure_43] TEXT, [Pressure_44] TEXT, [Pressure_45] TEXT, [Pressure_46] TEXT, [Pressure_47] TEXT, [Pressure_48] TEXT, [Pressure_49] TEXT, [Pressure_50] TEXT, [Pressure_51] TEXT, [Pressure_52] TEXT, [Pressure_53] TEXT, [Pressure_54] TEXT, [Pressure_55] TEXT);
CREATE TABLE IF NOT EXISTS [Test_CURVE] ([Project_No] TEXT, [풍량] REAL, [정압] REAL, [전압] REAL, [축동력] REAL);
