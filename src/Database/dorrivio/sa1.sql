-- Part SA1: quotations, orders, customers (frm_SA_견적서관리, frm_SA_주문서관리, frm_SA_주문서_종합검색,
-- frm_SA_고객관리, frm_담당자복사, frm_SA_거래처명변경, frm_SA_주문서검색). BIT is a SQL Server bit column,
-- read back as Boolean as the forms expect.
CREATE TABLE IF NOT EXISTS [CUST_T] ([IDX] INTEGER PRIMARY KEY AUTOINCREMENT, [거래처명] TEXT, [제품그룹] TEXT, [영업담당] TEXT, [관리등급] TEXT, [사업자등록번호] TEXT, [우편번호] TEXT, [주소] TEXT, [대표자] TEXT, [회사설립일] TEXT, [전화] TEXT, [팩스] TEXT, [홈페이지] TEXT, [모기업] TEXT, [업태] TEXT, [종목] TEXT, [매출액] TEXT, [종업원수] TEXT, [결재방법] TEXT, [결재월] TEXT, [정기결재일] TEXT, [비고] TEXT, [은행] TEXT, [결재계좌] TEXT, [ERP_NO] TEXT, [계약조건] TEXT, [계산서] TEXT, [증권] TEXT);
-- The customer names the lists show.
CREATE VIEW IF NOT EXISTS [CUST_ALL_T] AS SELECT [거래처명] AS [거래처] FROM [CUST_T];

CREATE TABLE IF NOT EXISTS [담당자] ([거래처명] TEXT, [담당자명] TEXT, [직급] TEXT, [지사명] TEXT, [부서명] TEXT, [담당업무] TEXT, [전화번호1] TEXT, [전화번호2] TEXT, [전화번호3] TEXT, [HP] TEXT, [FAX] TEXT, [메일주소] TEXT, [담당자주소] TEXT, [비고] TEXT, [퇴사] BIT DEFAULT 0);

CREATE TABLE IF NOT EXISTS [견적서관리] ([견적서번호] TEXT, [Revision] TEXT DEFAULT '0', [수주예상] TEXT, [수주여부] BIT DEFAULT 0, [중요견적] BIT DEFAULT 0, [시운전유보금] TEXT, [거래처] TEXT, [견적일] TEXT, [발주예정일] TEXT, [현장명] TEXT, [대표제품] TEXT, [COST_GROUP] TEXT, [담당자] TEXT, [고객담당자] TEXT, [견적금액] TEXT, [네고금액] TEXT, [부가세] BIT DEFAULT 0, [비고] TEXT, [비고1] TEXT, [작성자] TEXT, [작성일] TEXT, [품명] TEXT, [수량] TEXT, [견적화일] TEXT, [작성] BIT DEFAULT 0, [설계] BIT DEFAULT 0, [완료] BIT DEFAULT 0, [발송] BIT DEFAULT 0, [모터구입] TEXT, [모터HZ] TEXT, [납품방법] TEXT, [시운전포함] BIT DEFAULT 0, [결재조건] TEXT, [결재방법] TEXT, [결재마감] TEXT, [계약이행] TEXT, [선급이행] TEXT, [하자이행] TEXT, [하자이행율] TEXT, [견적적용] TEXT, [견적비율] TEXT, [모터메이커1] TEXT, [모터메이커3] TEXT, [보호방식1] TEXT, [보호방식3] TEXT, [볼트1] TEXT, [볼트3] TEXT);

CREATE TABLE IF NOT EXISTS [주문서] ([주문서번호] TEXT PRIMARY KEY, [발주처] TEXT, [현장명] TEXT, [작성자] TEXT, [접수일] TEXT, [요청납기] TEXT, [출하일자] TEXT, [결재조건] TEXT, [결재조건1] TEXT, [고객관리번호] TEXT, [납품장소] TEXT, [용도] TEXT, [특이사항] TEXT, [고객담당자] TEXT, [인수자] TEXT, [인수전화번호] TEXT, [주문취소] BIT DEFAULT 0, [모터구매] TEXT, [사급모터] TEXT, [부가세] INTEGER DEFAULT 0, [주문변경사항] TEXT, [예상금액] TEXT, [운송] TEXT, [증권] TEXT, [계산서담당자] TEXT, [입회검사유무] BIT DEFAULT 0, [ITP] BIT DEFAULT 0, [검사일] TEXT, [검사업체] TEXT, [검사이메일] TEXT, [검사담당자] TEXT, [검사연락처] TEXT, [팬색상] TEXT, [커버색상] TEXT, [포장방법] TEXT, [방진업체] TEXT, [하도] TEXT, [중도] TEXT, [상도] TEXT, [모터대리점] TEXT, [모터대리점TEL] TEXT, [공정사진요청] BIT DEFAULT 0, [완성사진요청] BIT DEFAULT 0, [공정사진저장] BIT DEFAULT 0, [완성사진저장] BIT DEFAULT 0, [사진발송] BIT DEFAULT 0, [검사완료] BIT DEFAULT 0, [성적서발송] BIT DEFAULT 0, [모터사급] BIT DEFAULT 0, [고객요청사항] TEXT, [검수결과] TEXT, [검사예정일] TEXT);

CREATE TABLE IF NOT EXISTS [주문서리스트] ([일련번호] INTEGER PRIMARY KEY AUTOINCREMENT, [주문서번호] TEXT, [NO] TEXT, [품명] TEXT, [비표준] BIT DEFAULT 0, [옥내외] TEXT, [수량] REAL, [방향] TEXT, [풍량] TEXT, [정압] TEXT, [온도] TEXT, [HP] TEXT, [P] TEXT, [V] TEXT, [HZ] TEXT, [사양] TEXT, [케이싱] TEXT, [임펠라] TEXT, [축] TEXT, [단가] REAL, [납품예정] TEXT, [입고일자] TEXT, [출하일자] TEXT, [납기완료] BIT DEFAULT 0, [계산서일자] TEXT, [장비번호] TEXT, [비고] TEXT, [주문취소] BIT DEFAULT 0);
-- Each order's sum of its lines, as Module_영업관리 reads it.
CREATE VIEW IF NOT EXISTS [주문서합계금액] AS
    SELECT [주문서번호], SUM([수량] * [단가]) AS [금액] FROM [주문서리스트] GROUP BY [주문서번호];

CREATE TABLE IF NOT EXISTS [주문서리스트_SUM] ([주문서번호] TEXT, [담당자] TEXT, [수량] REAL, [단가] REAL, [NO] TEXT, [품명] TEXT,
  [HP] TEXT, [P] TEXT, [V] TEXT, [HZ] TEXT, [계약일] TEXT, [납품예정] TEXT, [출하일자] TEXT, [입고일자] TEXT, [납기완료] TEXT,
  [계산서일자] TEXT, [NOW_STS] TEXT);

-- Consultation log and the weekly work diary built from it (frm_SA_고객관리).
CREATE TABLE IF NOT EXISTS [상담일지] ([IDX] INTEGER PRIMARY KEY AUTOINCREMENT, [거래처] TEXT, [상담일] TEXT, [영업담당] TEXT,
  [거래처담당] TEXT, [진행상태] TEXT, [상담장소] TEXT, [전화번호] TEXT, [상담내용] TEXT, [상담결과] TEXT, [일정체크] BIT DEFAULT 0,
  [차후일정] TEXT, [업무일지] BIT DEFAULT 0);
CREATE TABLE IF NOT EXISTS [업무일지_T] ([IDX] TEXT, [담당자] TEXT, [날짜] TEXT, [거래처] TEXT, [진행] TEXT, [처리] TEXT,
  [업무내용] TEXT, [업무결과] TEXT, [문서구분] INTEGER, [문서번호] TEXT, [주간보고] BIT DEFAULT 0);
-- Complaints as the work diary reads them and the AS form writes them.
CREATE TABLE IF NOT EXISTS [고객불만처리] ([접수번호] TEXT, [거래처] TEXT, [사내담당자] TEXT, [접수일자] TEXT, [처리일] TEXT,
  [현장명] TEXT, [제품명] TEXT, [출하일자] TEXT, [불량유형] TEXT, [유상수리] BIT DEFAULT 0, [무상수리] BIT DEFAULT 0,
  [부품교환] BIT DEFAULT 0, [전체교환] BIT DEFAULT 0, [거래처담당자] TEXT, [주문번호] TEXT, [현장담당자] TEXT, [현장담당전화] TEXT,
  [처리예정일자] TEXT, [불만수량] TEXT, [고객불만내용] TEXT, [처리방안] TEXT, [처리내용] TEXT, [문제점발생요인] TEXT, [재발방지대책] TEXT);

-- Code lists (CODE_T of core.sql: CODE_NAME / SUB_NAME / comma-separated TITLE).
-- The customer screen's lists (frm_SA_고객관리.LOAD_ETC): 제품그룹 and 관리등급 it needs to open; the others as
-- the forms' own fixed lists and the work diary's states and places give them.
INSERT INTO [CODE_T] ([CODE_NAME], [SUB_NAME], [TITLE]) SELECT '거래처', '제품그룹', '공조,산업' WHERE NOT EXISTS (SELECT 1 FROM [CODE_T] WHERE [CODE_NAME] = '거래처' AND [SUB_NAME] = '제품그룹');
INSERT INTO [CODE_T] ([CODE_NAME], [SUB_NAME], [TITLE]) SELECT '거래처', '관리등급', 'A,B,C' WHERE NOT EXISTS (SELECT 1 FROM [CODE_T] WHERE [CODE_NAME] = '거래처' AND [SUB_NAME] = '관리등급');
INSERT INTO [CODE_T] ([CODE_NAME], [SUB_NAME], [TITLE]) SELECT '거래처', '결재방법', '현금,어음,기타' WHERE NOT EXISTS (SELECT 1 FROM [CODE_T] WHERE [CODE_NAME] = '거래처' AND [SUB_NAME] = '결재방법');
INSERT INTO [CODE_T] ([CODE_NAME], [SUB_NAME], [TITLE]) SELECT '거래처', '결재월', '당월,익월' WHERE NOT EXISTS (SELECT 1 FROM [CODE_T] WHERE [CODE_NAME] = '거래처' AND [SUB_NAME] = '결재월');
INSERT INTO [CODE_T] ([CODE_NAME], [SUB_NAME], [TITLE]) SELECT '거래처', '계산서마감', '납품전,25일마감,월말마감,납품건별마감' WHERE NOT EXISTS (SELECT 1 FROM [CODE_T] WHERE [CODE_NAME] = '거래처' AND [SUB_NAME] = '계산서마감');
INSERT INTO [CODE_T] ([CODE_NAME], [SUB_NAME], [TITLE]) SELECT '거래처', '진행상태', '진행,완료,보류,임시저장' WHERE NOT EXISTS (SELECT 1 FROM [CODE_T] WHERE [CODE_NAME] = '거래처' AND [SUB_NAME] = '진행상태');
INSERT INTO [CODE_T] ([CODE_NAME], [SUB_NAME], [TITLE]) SELECT '거래처', '상담장소', '업체방문,사무실,전화' WHERE NOT EXISTS (SELECT 1 FROM [CODE_T] WHERE [CODE_NAME] = '거래처' AND [SUB_NAME] = '상담장소');
