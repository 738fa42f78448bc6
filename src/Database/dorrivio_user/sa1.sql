-- The same tables as Database/dorrivio/sa1.sql: the program reaches them through both catalogs (CNN() and PROJECT_CNN()).
-- Part SA1: quotations, orders, customers (frm_SA_견적서관리, frm_SA_주문서관리, frm_SA_주문서_종합검색,
-- frm_SA_고객관리, frm_담당자복사, frm_SA_거래처명변경, frm_SA_주문서검색). Shared tables are made with their key
-- and each part adds its own columns.
CREATE TABLE IF NOT EXISTS [CUST_T] ([IDX] INTEGER PRIMARY KEY AUTOINCREMENT, [거래처명] TEXT);
ALTER TABLE [CUST_T] ADD [제품그룹] TEXT;
ALTER TABLE [CUST_T] ADD [영업담당] TEXT;
ALTER TABLE [CUST_T] ADD [관리등급] TEXT;
ALTER TABLE [CUST_T] ADD [사업자등록번호] TEXT;
ALTER TABLE [CUST_T] ADD [우편번호] TEXT;
ALTER TABLE [CUST_T] ADD [주소] TEXT;
ALTER TABLE [CUST_T] ADD [대표자] TEXT;
ALTER TABLE [CUST_T] ADD [회사설립일] TEXT;
ALTER TABLE [CUST_T] ADD [전화] TEXT;
ALTER TABLE [CUST_T] ADD [팩스] TEXT;
ALTER TABLE [CUST_T] ADD [홈페이지] TEXT;
ALTER TABLE [CUST_T] ADD [모기업] TEXT;
ALTER TABLE [CUST_T] ADD [업태] TEXT;
ALTER TABLE [CUST_T] ADD [종목] TEXT;
ALTER TABLE [CUST_T] ADD [매출액] TEXT;
ALTER TABLE [CUST_T] ADD [종업원수] TEXT;
ALTER TABLE [CUST_T] ADD [결재방법] TEXT;
ALTER TABLE [CUST_T] ADD [결재월] TEXT;
ALTER TABLE [CUST_T] ADD [정기결재일] TEXT;
ALTER TABLE [CUST_T] ADD [비고] TEXT;
ALTER TABLE [CUST_T] ADD [은행] TEXT;
ALTER TABLE [CUST_T] ADD [결재계좌] TEXT;
ALTER TABLE [CUST_T] ADD [ERP_NO] TEXT;
ALTER TABLE [CUST_T] ADD [계약조건] TEXT;
ALTER TABLE [CUST_T] ADD [계산서] TEXT;
ALTER TABLE [CUST_T] ADD [증권] TEXT;
-- The customer names the lists show.
CREATE VIEW IF NOT EXISTS [CUST_ALL_T] AS SELECT [거래처명] AS [거래처] FROM [CUST_T];

CREATE TABLE IF NOT EXISTS [담당자] ([거래처명] TEXT, [담당자명] TEXT);
ALTER TABLE [담당자] ADD [직급] TEXT;
ALTER TABLE [담당자] ADD [지사명] TEXT;
ALTER TABLE [담당자] ADD [부서명] TEXT;
ALTER TABLE [담당자] ADD [담당업무] TEXT;
ALTER TABLE [담당자] ADD [전화번호1] TEXT;
ALTER TABLE [담당자] ADD [전화번호2] TEXT;
ALTER TABLE [담당자] ADD [전화번호3] TEXT;
ALTER TABLE [담당자] ADD [HP] TEXT;
ALTER TABLE [담당자] ADD [FAX] TEXT;
ALTER TABLE [담당자] ADD [메일주소] TEXT;
ALTER TABLE [담당자] ADD [담당자주소] TEXT;
ALTER TABLE [담당자] ADD [비고] TEXT;
ALTER TABLE [담당자] ADD [퇴사] INTEGER DEFAULT 0;

CREATE TABLE IF NOT EXISTS [견적서관리] ([견적서번호] TEXT, [Revision] TEXT DEFAULT '0');
ALTER TABLE [견적서관리] ADD [수주예상] TEXT;
ALTER TABLE [견적서관리] ADD [수주여부] INTEGER DEFAULT 0;
ALTER TABLE [견적서관리] ADD [중요견적] INTEGER DEFAULT 0;
ALTER TABLE [견적서관리] ADD [시운전유보금] TEXT;
ALTER TABLE [견적서관리] ADD [거래처] TEXT;
ALTER TABLE [견적서관리] ADD [견적일] TEXT;
ALTER TABLE [견적서관리] ADD [발주예정일] TEXT;
ALTER TABLE [견적서관리] ADD [현장명] TEXT;
ALTER TABLE [견적서관리] ADD [대표제품] TEXT;
ALTER TABLE [견적서관리] ADD [COST_GROUP] TEXT;
ALTER TABLE [견적서관리] ADD [담당자] TEXT;
ALTER TABLE [견적서관리] ADD [고객담당자] TEXT;
ALTER TABLE [견적서관리] ADD [견적금액] TEXT;
ALTER TABLE [견적서관리] ADD [네고금액] TEXT;
ALTER TABLE [견적서관리] ADD [부가세] INTEGER DEFAULT 0;
ALTER TABLE [견적서관리] ADD [비고] TEXT;
ALTER TABLE [견적서관리] ADD [비고1] TEXT;
ALTER TABLE [견적서관리] ADD [작성자] TEXT;
ALTER TABLE [견적서관리] ADD [작성일] TEXT;
ALTER TABLE [견적서관리] ADD [품명] TEXT;
ALTER TABLE [견적서관리] ADD [수량] TEXT;
ALTER TABLE [견적서관리] ADD [견적화일] TEXT;
ALTER TABLE [견적서관리] ADD [작성] INTEGER DEFAULT 0;
ALTER TABLE [견적서관리] ADD [설계] INTEGER DEFAULT 0;
ALTER TABLE [견적서관리] ADD [완료] INTEGER DEFAULT 0;
ALTER TABLE [견적서관리] ADD [발송] INTEGER DEFAULT 0;
ALTER TABLE [견적서관리] ADD [모터구입] TEXT;
ALTER TABLE [견적서관리] ADD [모터HZ] TEXT;
ALTER TABLE [견적서관리] ADD [납품방법] TEXT;
ALTER TABLE [견적서관리] ADD [시운전포함] INTEGER DEFAULT 0;
ALTER TABLE [견적서관리] ADD [결재조건] TEXT;
ALTER TABLE [견적서관리] ADD [결재방법] TEXT;
ALTER TABLE [견적서관리] ADD [결재마감] TEXT;
ALTER TABLE [견적서관리] ADD [계약이행] TEXT;
ALTER TABLE [견적서관리] ADD [선급이행] TEXT;
ALTER TABLE [견적서관리] ADD [하자이행] TEXT;
ALTER TABLE [견적서관리] ADD [하자이행율] TEXT;
ALTER TABLE [견적서관리] ADD [견적적용] TEXT;
ALTER TABLE [견적서관리] ADD [견적비율] TEXT;
ALTER TABLE [견적서관리] ADD [모터메이커1] TEXT;
ALTER TABLE [견적서관리] ADD [모터메이커3] TEXT;
ALTER TABLE [견적서관리] ADD [보호방식1] TEXT;
ALTER TABLE [견적서관리] ADD [보호방식3] TEXT;
ALTER TABLE [견적서관리] ADD [볼트1] TEXT;
ALTER TABLE [견적서관리] ADD [볼트3] TEXT;

CREATE TABLE IF NOT EXISTS [주문서] ([주문서번호] TEXT PRIMARY KEY);
ALTER TABLE [주문서] ADD [발주처] TEXT;
ALTER TABLE [주문서] ADD [현장명] TEXT;
ALTER TABLE [주문서] ADD [작성자] TEXT;
ALTER TABLE [주문서] ADD [접수일] TEXT;
ALTER TABLE [주문서] ADD [요청납기] TEXT;
ALTER TABLE [주문서] ADD [출하일자] TEXT;
ALTER TABLE [주문서] ADD [결재조건] TEXT;
ALTER TABLE [주문서] ADD [결재조건1] TEXT;
ALTER TABLE [주문서] ADD [고객관리번호] TEXT;
ALTER TABLE [주문서] ADD [납품장소] TEXT;
ALTER TABLE [주문서] ADD [용도] TEXT;
ALTER TABLE [주문서] ADD [특이사항] TEXT;
ALTER TABLE [주문서] ADD [고객담당자] TEXT;
ALTER TABLE [주문서] ADD [인수자] TEXT;
ALTER TABLE [주문서] ADD [인수전화번호] TEXT;
ALTER TABLE [주문서] ADD [주문취소] INTEGER DEFAULT 0;
ALTER TABLE [주문서] ADD [모터구매] TEXT;
ALTER TABLE [주문서] ADD [사급모터] TEXT;
ALTER TABLE [주문서] ADD [부가세] INTEGER DEFAULT 0;
ALTER TABLE [주문서] ADD [주문변경사항] TEXT;
ALTER TABLE [주문서] ADD [예상금액] TEXT;
ALTER TABLE [주문서] ADD [운송] TEXT;
ALTER TABLE [주문서] ADD [증권] TEXT;
ALTER TABLE [주문서] ADD [계산서담당자] TEXT;
ALTER TABLE [주문서] ADD [입회검사유무] INTEGER DEFAULT 0;
ALTER TABLE [주문서] ADD [ITP] INTEGER DEFAULT 0;
ALTER TABLE [주문서] ADD [검사일] TEXT;
ALTER TABLE [주문서] ADD [검사업체] TEXT;
ALTER TABLE [주문서] ADD [검사이메일] TEXT;
ALTER TABLE [주문서] ADD [검사담당자] TEXT;
ALTER TABLE [주문서] ADD [검사연락처] TEXT;
ALTER TABLE [주문서] ADD [팬색상] TEXT;
ALTER TABLE [주문서] ADD [커버색상] TEXT;
ALTER TABLE [주문서] ADD [포장방법] TEXT;
ALTER TABLE [주문서] ADD [방진업체] TEXT;
ALTER TABLE [주문서] ADD [하도] TEXT;
ALTER TABLE [주문서] ADD [중도] TEXT;
ALTER TABLE [주문서] ADD [상도] TEXT;
ALTER TABLE [주문서] ADD [모터대리점] TEXT;
ALTER TABLE [주문서] ADD [모터대리점TEL] TEXT;
ALTER TABLE [주문서] ADD [공정사진요청] INTEGER DEFAULT 0;
ALTER TABLE [주문서] ADD [완성사진요청] INTEGER DEFAULT 0;
ALTER TABLE [주문서] ADD [공정사진저장] INTEGER DEFAULT 0;
ALTER TABLE [주문서] ADD [완성사진저장] INTEGER DEFAULT 0;
ALTER TABLE [주문서] ADD [사진발송] INTEGER DEFAULT 0;
ALTER TABLE [주문서] ADD [검사완료] INTEGER DEFAULT 0;
ALTER TABLE [주문서] ADD [성적서발송] INTEGER DEFAULT 0;
ALTER TABLE [주문서] ADD [모터사급] INTEGER DEFAULT 0;
ALTER TABLE [주문서] ADD [고객요청사항] TEXT;
ALTER TABLE [주문서] ADD [검수결과] TEXT;
ALTER TABLE [주문서] ADD [검사예정일] TEXT;

CREATE TABLE IF NOT EXISTS [주문서리스트] ([일련번호] INTEGER PRIMARY KEY AUTOINCREMENT, [주문서번호] TEXT);
ALTER TABLE [주문서리스트] ADD [NO] TEXT;
ALTER TABLE [주문서리스트] ADD [품명] TEXT;
ALTER TABLE [주문서리스트] ADD [비표준] TEXT;
ALTER TABLE [주문서리스트] ADD [옥내외] TEXT;
ALTER TABLE [주문서리스트] ADD [수량] REAL;
ALTER TABLE [주문서리스트] ADD [방향] TEXT;
ALTER TABLE [주문서리스트] ADD [풍량] TEXT;
ALTER TABLE [주문서리스트] ADD [정압] TEXT;
ALTER TABLE [주문서리스트] ADD [온도] TEXT;
ALTER TABLE [주문서리스트] ADD [HP] TEXT;
ALTER TABLE [주문서리스트] ADD [P] TEXT;
ALTER TABLE [주문서리스트] ADD [V] TEXT;
ALTER TABLE [주문서리스트] ADD [HZ] TEXT;
ALTER TABLE [주문서리스트] ADD [사양] TEXT;
ALTER TABLE [주문서리스트] ADD [케이싱] TEXT;
ALTER TABLE [주문서리스트] ADD [임펠라] TEXT;
ALTER TABLE [주문서리스트] ADD [축] TEXT;
ALTER TABLE [주문서리스트] ADD [단가] REAL;
ALTER TABLE [주문서리스트] ADD [납품예정] TEXT;
ALTER TABLE [주문서리스트] ADD [입고일자] TEXT;
ALTER TABLE [주문서리스트] ADD [출하일자] TEXT;
ALTER TABLE [주문서리스트] ADD [납기완료] INTEGER DEFAULT 0;
ALTER TABLE [주문서리스트] ADD [계산서일자] TEXT;
ALTER TABLE [주문서리스트] ADD [장비번호] TEXT;
ALTER TABLE [주문서리스트] ADD [비고] TEXT;
ALTER TABLE [주문서리스트] ADD [주문취소] INTEGER DEFAULT 0;

CREATE TABLE IF NOT EXISTS [주문서리스트_SUM] ([주문서번호] TEXT, [담당자] TEXT, [수량] REAL, [단가] REAL, [NO] TEXT, [품명] TEXT,
  [HP] TEXT, [P] TEXT, [V] TEXT, [HZ] TEXT, [계약일] TEXT, [납품예정] TEXT, [출하일자] TEXT, [입고일자] TEXT, [납기완료] TEXT,
  [계산서일자] TEXT, [NOW_STS] TEXT);

-- Consultation log and the weekly work diary built from it (frm_SA_고객관리).
CREATE TABLE IF NOT EXISTS [상담일지] ([IDX] INTEGER PRIMARY KEY AUTOINCREMENT, [거래처] TEXT, [상담일] TEXT, [영업담당] TEXT,
  [거래처담당] TEXT, [진행상태] TEXT, [상담장소] TEXT, [전화번호] TEXT, [상담내용] TEXT, [상담결과] TEXT, [일정체크] INTEGER DEFAULT 0,
  [차후일정] TEXT, [업무일지] INTEGER DEFAULT 0);
CREATE TABLE IF NOT EXISTS [업무일지_T] ([IDX] TEXT, [담당자] TEXT, [날짜] TEXT, [거래처] TEXT, [진행] TEXT, [처리] TEXT,
  [업무내용] TEXT, [업무결과] TEXT, [문서구분] INTEGER, [문서번호] TEXT, [주간보고] INTEGER DEFAULT 0);
-- Complaints as the work diary reads them.
CREATE TABLE IF NOT EXISTS [고객불만처리] ([접수번호] TEXT, [거래처] TEXT, [사내담당자] TEXT, [접수일자] TEXT, [처리일] TEXT,
  [현장명] TEXT, [제품명] TEXT, [출하일자] TEXT, [불량유형] TEXT, [유상수리] INTEGER DEFAULT 0, [무상수리] INTEGER DEFAULT 0,
  [부품교환] INTEGER DEFAULT 0, [전체교환] INTEGER DEFAULT 0);
CREATE TABLE IF NOT EXISTS [고객불만_T] ([접수번호] TEXT);
ALTER TABLE [고객불만_T] ADD [거래처] TEXT;
ALTER TABLE [고객불만_T] ADD [작성일] TEXT;
ALTER TABLE [고객불만_T] ADD [현장명] TEXT;

-- Code lists (CODE_NAME / SUB_NAME / comma-separated TITLE).
CREATE TABLE IF NOT EXISTS [CODE_T] ([CODE_NAME] TEXT, [SUB_NAME] TEXT, [TITLE] TEXT);
CREATE TABLE IF NOT EXISTS [__기술의뢰서_T] ([접수번호] TEXT);
