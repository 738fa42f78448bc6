-- Part DE (design and drawings): tables of the drawing forms (a table another part made first gets the columns it lacks).
-- Drawing register (frm_DE_도면관리, 도면검색, 도면내용복사, 도면자동생성, Module_COMMON)
CREATE TABLE IF NOT EXISTS [제작도면] ([도면번호] TEXT, [주문서번호] TEXT, [주문일련번호] TEXT, [거래처] TEXT, [모델] TEXT, [규격] TEXT, [풍량] TEXT, [정압] TEXT, [온도] TEXT, [마력] TEXT, [HP] TEXT, [p] TEXT, [Hz] TEXT, [Volt] TEXT, [RPM] TEXT, [F_BEARING] TEXT, [M_BEARING] TEXT, [EQUIP_NO] TEXT, [PROJECT] TEXT, [DRIVER] TEXT, [방진] INTEGER DEFAULT 0, [댐퍼] TEXT, [조인트] TEXT, [소음기] TEXT, [IVD] INTEGER DEFAULT 0, [방향] TEXT, [케이싱] TEXT, [임펠라] TEXT, [축] TEXT, [비고1] TEXT, [비고2] TEXT, [비고3] TEXT, [케이싱도면] INTEGER DEFAULT 0, [날개도면] INTEGER DEFAULT 0, [축도면] INTEGER DEFAULT 0, [BOSS도면] INTEGER DEFAULT 0, [MOTOR도면] INTEGER DEFAULT 0, [M_BASE도면] INTEGER DEFAULT 0, [기타도면1] TEXT, [기타도면2] TEXT, [기타도면3] TEXT, [기타도면4] TEXT, [자동도면] INTEGER DEFAULT 0, [PRJNO] INTEGER DEFAULT 0, [작성자] TEXT, [작성일] TEXT, [REVISION] TEXT, [외장_A] TEXT, [외장_D1] TEXT, [외장_D2] TEXT, [MOTOR_DIR] TEXT, [방진종류] TEXT, [IP등급] TEXT, [케이싱보온유무] TEXT, [냉각날개유무] TEXT, [샤프트두께] TEXT, [샤프트길이] TEXT, [FAN풀리형식] TEXT, [FAN풀리외경] TEXT, [MOTOR풀리형식] TEXT, [MOTOR풀리외경] TEXT, [제작도진행] TEXT, [견적자동생성] TEXT);
-- NS design sheets (frm_DE_NS_DESIGN)
CREATE TABLE IF NOT EXISTS [_NS_DESIGN_T] ([설계서번호] TEXT, [작성자] TEXT, [검토자] TEXT, [승인자] TEXT, [작성일자] TEXT, [수량] INTEGER DEFAULT 0, [거래처] TEXT, [현장명] TEXT, [장비번호] TEXT, [설치장소] TEXT, [용도] TEXT, [비고] TEXT, [FAN_TYPE] TEXT, [풍량] TEXT, [정압] TEXT, [온도] TEXT, [흡입구] TEXT, [토출구_가로] TEXT, [토출구_세로] TEXT, [회전수] TEXT, [안전율] REAL, [모터_POLE] TEXT, [모터_HZ] TEXT, [모터_VOLT] TEXT, [NS_CURVE_TYPE] TEXT, [NS_CURVE_TYPE_LIST] TEXT, [단면적] TEXT, [출구유속] TEXT, [동압] TEXT, [전압] TEXT, [수두] TEXT, [비속도] TEXT, [주속도] TEXT, [외경] TEXT, [이론동력] TEXT, [축동력] TEXT, [전동기출력] TEXT, [D7] TEXT, [D8] TEXT, [D9] TEXT, [D10] TEXT, [C11] TEXT, [D11] TEXT, [D12] TEXT, [I15] TEXT, [I16] TEXT, [G15] TEXT, [G17] TEXT, [G19] TEXT, [G22] TEXT, [G25] TEXT, [G28] TEXT, [I30] TEXT, [I36] TEXT, [G30] TEXT, [G32] TEXT, [G34] TEXT, [I37] TEXT, [G36] TEXT, [A38] TEXT, [KW] TEXT);
-- Load lists (frm_DE_LOAD_LIST)
CREATE TABLE IF NOT EXISTS [__LOAD_LIST_MASTER_T] ([접수번호] TEXT, [작성자] TEXT, [작성일자] TEXT, [발주처] TEXT, [업체명] TEXT, [현장명] TEXT, [ORG_FILE_NAME] TEXT, [FILE_NAME] TEXT, [EXCELL_PROPERTY] TEXT);
-- Technical requests (frm_DE_기술의뢰서관리)
CREATE TABLE IF NOT EXISTS [__기술의뢰서_T] ([접수번호] TEXT, [REVISION] TEXT, [작성자] TEXT, [작성일자] TEXT, [요청일자] TEXT, [발주처] TEXT, [접수자] TEXT, [견적용] INTEGER DEFAULT 0, [승인용] INTEGER DEFAULT 0, [참고용] INTEGER DEFAULT 0, [승인접수] INTEGER DEFAULT 0, [업체명] TEXT, [현장명] TEXT, [고객명] TEXT, [고객연락처] TEXT, [고객이메일] TEXT, [고객명_원청] TEXT, [고객이메일_원청] TEXT, [고객연락처_원청] TEXT, [첨부서류] TEXT, [담당자] TEXT, [접수일자] TEXT, [처리완료일자] TEXT, [업무구분] TEXT, [구분] TEXT, [특기사항] TEXT, [도면번호] TEXT, [기타사항] TEXT, [견적서번호] TEXT, [주문서번호] TEXT);
-- Attachments of the technical requests
CREATE TABLE IF NOT EXISTS [__기술의뢰서_FILE_T] ([접수번호] TEXT, [REVISION] TEXT, [SEQ_NO] INTEGER DEFAULT 0, [FILE_NAME] TEXT);
-- Standard drawings registered (frm_DE_표준도면등록)
CREATE TABLE IF NOT EXISTS [표준도면등록이력] ([표준도면] TEXT, [송풍기] TEXT, [구동방식] TEXT, [제작방식] TEXT, [크기] TEXT, [재질] TEXT, [프레임] TEXT, [출구방향] TEXT, [전동기위치] TEXT, [방진재종류] TEXT, [표준도면폴더] TEXT, [표준도면명] TEXT, [작성자] TEXT);
-- Drawings made by the automatic generation (frm_DE_표준도면관리)
CREATE TABLE IF NOT EXISTS [__LIMIT_PROCESS] ([도면명] TEXT, [ERR_TEXT] TEXT);
-- Long-shaft fan sizes (frm_DE_도면관리)
CREATE TABLE IF NOT EXISTS [_송풍기_장축_T] ([FAN_TYPE] TEXT, [호수] TEXT);
-- Running numbers (frm_DE_도면내용복사)
CREATE TABLE IF NOT EXISTS [번호관리] ([구분] TEXT, [접두] TEXT, [번호] REAL);
-- Codes the standard drawing names are made of (frm_DE_표준도면등록 lists them): fan 3 letters, drive,
-- make, size 3 digits, material, frame 4, outlet 2 (fixed in the form), motor side, isolator, one a row.
CREATE TABLE IF NOT EXISTS [ERPCODE] ([코드그룹] TEXT, [CODE] TEXT, [코드명칭] TEXT, [참고1] TEXT, [참고2] TEXT, [참고3] TEXT, [참고4] TEXT, [참고5] TEXT, [참고6] TEXT);
INSERT INTO [ERPCODE] ([코드그룹], [CODE], [코드명칭], [참고1], [참고2])
SELECT * FROM (SELECT '송풍기', 'SRC', '시로코', '', 'SIROCCO' UNION ALL SELECT '송풍기', 'TBO', '터보', '', 'TURBO'
 UNION ALL SELECT '구동방식', 'D', '직결', '직결', '' UNION ALL SELECT '구동방식', 'B', '벨트', '벨트', ''
 UNION ALL SELECT '제작방식', 'S', '편흡입', '편흡입', '' UNION ALL SELECT '제작방식', 'D', '양흡입', '양흡입', ''
 UNION ALL SELECT '크기', '020', '#2', '', '' UNION ALL SELECT '크기', '025', '#2.5', '', '' UNION ALL SELECT '크기', '030', '#3', '', ''
 UNION ALL SELECT '크기', '035', '#3.5', '', '' UNION ALL SELECT '크기', '040', '#4', '', ''
 UNION ALL SELECT '재질', 'S', 'SS400', '일반강', '' UNION ALL SELECT '재질', 'T', 'STS304', '스테인리스', ''
 UNION ALL SELECT '재질', 'A', 'AL', '알루미늄', '' UNION ALL SELECT '재질', 'G', 'GI', '아연도', ''
 UNION ALL SELECT '전동기위치', 'L', '좌측', '좌측', '' UNION ALL SELECT '전동기위치', 'R', '우측', '우측', ''
 UNION ALL SELECT '방진재종류', '0', '없음', '', '' UNION ALL SELECT '방진재종류', '1', '방진고무', '', ''
 UNION ALL SELECT '방진재종류', '2', '스프링', '', '' UNION ALL SELECT '방진재종류', '3', '행거', '', ''
 UNION ALL SELECT '방진재종류', '4', '방진패드', '', '' UNION ALL SELECT '방진재종류', '5', '스프링마운트', '', '')
WHERE NOT EXISTS (SELECT 1 FROM [ERPCODE] WHERE [코드그룹] = '방진재종류');
-- _DEVELOP_CALENDAR_DWG(from, to): the drawings of the technical requests written in the period, by their designer
-- (frm_DE_주간업무)
CREATE VIEW IF NOT EXISTS [_DEVELOP_CALENDAR_DWG] AS
SELECT [담당자], [작성일자] AS [작성일], [발주처] AS [거래처], [현장명], [구분], [도면번호] FROM [__기술의뢰서_T]
 WHERE [도면번호] <> '' AND [작성일자] BETWEEN TSQL_ARG(1) AND TSQL_ARG(2);
