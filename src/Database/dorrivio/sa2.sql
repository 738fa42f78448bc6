-- Part SA2: delivery records, certified letters, monthly results, guarantee bonds, sales activity plans,
-- contract and sales status, yearly sales, collections and their calendar, ERP customer check, customer
-- codes, each person's schedule. The _ERP_* tables hold what is taken over from the ERP.
CREATE TABLE IF NOT EXISTS [_내용증명_T] ([등록번호] TEXT PRIMARY KEY, [거래처] TEXT, [담당자] TEXT, [전화번호] TEXT, [FAX] TEXT,
  [EMAIL] TEXT, [발행일] TEXT, [비고] TEXT, [FILE_NAME] TEXT);
CREATE TABLE IF NOT EXISTS [_보증증권_T] ([보증번호] TEXT PRIMARY KEY, [주문서번호] TEXT, [거래처] TEXT, [현장명] TEXT, [보증종류] TEXT,
  [증권번호] TEXT, [발행일] TEXT, [계약금액] REAL, [요율] REAL, [보험료] REAL, [시작일] TEXT, [종료일] TEXT, [비고] TEXT, [FILE_NAME] TEXT);
CREATE TABLE IF NOT EXISTS [__SALES_ACTION_T] ([DOC_NO] INTEGER PRIMARY KEY, [거래처] TEXT, [구분] TEXT, [담당자] TEXT, [목표] TEXT,
  [시작일] TEXT, [종료일] TEXT, [활동일시] TEXT, [활동대상] TEXT, [활동장소] TEXT, [홍보방법] TEXT, [기대성과] TEXT, [지적사항] TEXT);
CREATE TABLE IF NOT EXISTS [__SALES_ACTION_DETAIL_T] ([DOC_NO] INTEGER, [SEQ_NO] INTEGER, [날짜] TEXT, [시간] TEXT, [내용] TEXT, [비고] TEXT);
CREATE TABLE IF NOT EXISTS [담당자별_일정] ([IDX] INTEGER PRIMARY KEY AUTOINCREMENT, [날짜] TEXT, [시간] TEXT, [담당자] TEXT, [거래처] TEXT,
  [거래처담당자] TEXT, [업무내용] TEXT, [완료일] TEXT, [등록일] TEXT DEFAULT (strftime('%Y%m%d', 'now', 'localtime')));
CREATE TABLE IF NOT EXISTS [계매수] ([YM] TEXT, [거래처] TEXT, [계약] REAL, [매출] REAL);
CREATE TABLE IF NOT EXISTS [계매수거래처] ([거래처] TEXT, [계약합계] REAL, [매출합계] REAL,
  [01계약] REAL, [01매출] REAL, [02계약] REAL, [02매출] REAL, [03계약] REAL, [03매출] REAL, [04계약] REAL, [04매출] REAL,
  [05계약] REAL, [05매출] REAL, [06계약] REAL, [06매출] REAL, [07계약] REAL, [07매출] REAL, [08계약] REAL, [08매출] REAL,
  [09계약] REAL, [09매출] REAL, [10계약] REAL, [10매출] REAL, [11계약] REAL, [11매출] REAL, [12계약] REAL, [12매출] REAL);

-- Collections: what each order is owed and has received, and how ERP receipts were applied.
CREATE TABLE IF NOT EXISTS [_수금_T] ([주문서번호] TEXT PRIMARY KEY, [계약금액] REAL DEFAULT 0, [수금금액] REAL DEFAULT 0, [계산서금액] REAL DEFAULT 0);
CREATE TABLE IF NOT EXISTS [_수금_H_T] ([주문서번호] TEXT, [수금번호] TEXT, [수금일] TEXT, [금액] REAL);
CREATE TABLE IF NOT EXISTS [_수금_ERP_T] ([ERP_수금번호] TEXT, [CUST_CODE] TEXT, [수금액] REAL, [적용금액] REAL DEFAULT 0);
CREATE TABLE IF NOT EXISTS [_수금_미수_T] ([ERP_NO] TEXT, [미수잔액] REAL DEFAULT 0, [처리금액] REAL DEFAULT 0);

-- Taken over from the ERP.
CREATE TABLE IF NOT EXISTS [_ERP_매출_T] ([주문서번호] TEXT, [CUST_CODE] TEXT, [CUST_NAME] TEXT, [전표일자] TEXT, [품목코드] TEXT,
  [품명] TEXT, [수량] REAL, [단가] REAL, [공급가액] REAL, [부가세] REAL, [합계금액] REAL);
CREATE TABLE IF NOT EXISTS [_ERP_수금_T] ([수금번호] TEXT, [수금일] TEXT, [CUST_CODE] TEXT, [CUST_NAME] TEXT, [수금종류] TEXT,
  [RCPMG_DC] TEXT, [수금액] REAL);
CREATE TABLE IF NOT EXISTS [_ERP_출고_T] ([주문서번호] TEXT, [출고일] TEXT, [출고금액] REAL, [TR_CD] TEXT, [출고수량] REAL);
CREATE TABLE IF NOT EXISTS [_ERP_주문서_T] ([주문서번호] TEXT, [CUST_CODE] TEXT);
CREATE TABLE IF NOT EXISTS [_ERP_수금_CALANDER_T] ([수금번호] TEXT, [수금일] TEXT, [CUST_CODE] TEXT, [거래처명] TEXT, [수금종류] TEXT,
  [구분] TEXT, [정상수금] REAL, [어음발행일] TEXT, [어음만기일] TEXT);
CREATE TABLE IF NOT EXISTS [_CUST_T_E] ([CUST_CODE] TEXT PRIMARY KEY, [거래처명] TEXT, [사업자등록번호] TEXT, [대표자] TEXT, [주소] TEXT,
  [전화] TEXT, [팩스] TEXT, [EMAIL] TEXT, [홈페이지] TEXT, [업태] TEXT, [종목] TEXT, [우편번호] TEXT);
-- The server's table function _GET_DOC_NO(n): the number the next sales activity plan gets.
CREATE VIEW IF NOT EXISTS [_GET_DOC_NO] AS SELECT IFNULL(MAX([DOC_NO]), 0) + 1 AS [DOC_NO] FROM [__SALES_ACTION_T];
-- Each contract (an order as received, its lines without VAT), sale, collection and delivery by its date (yyyyMMdd),
-- with the person in charge and the customer's trade; the server's table functions below read them.
CREATE VIEW IF NOT EXISTS [_SALES_SUM_ROWS] AS
SELECT a.[접수일] AS [일자], a.[작성자] AS [담당자], (SELECT MAX([제품그룹]) FROM [CUST_T] WHERE [거래처명] = a.[발주처]) AS [업종구분],
  (SELECT ROUND(SUM([수량] * [단가] / (CASE WHEN a.[부가세] = 1 THEN 1.1 ELSE 1 END))) FROM [주문서리스트] WHERE [주문서번호] = a.[주문서번호] AND [주문취소] = 0) AS [계약금액],
  0 AS [매출금액], 0 AS [수금액], 0 AS [출고금액] FROM [주문서] AS a WHERE a.[주문취소] = 0
UNION ALL SELECT s.[전표일자], o.[작성자], (SELECT MAX([제품그룹]) FROM [CUST_T] WHERE [거래처명] = o.[발주처]), 0, s.[공급가액], 0, 0
  FROM [_ERP_매출_T] AS s LEFT JOIN [주문서] AS o ON o.[주문서번호] = s.[주문서번호]
UNION ALL SELECT r.[수금일], (SELECT MAX([영업담당]) FROM [CUST_T] WHERE [ERP_NO] = r.[CUST_CODE]),
  (SELECT MAX([제품그룹]) FROM [CUST_T] WHERE [ERP_NO] = r.[CUST_CODE]), 0, 0, r.[수금액], 0 FROM [_ERP_수금_T] AS r
UNION ALL SELECT d.[출고일], o.[작성자], (SELECT MAX([제품그룹]) FROM [CUST_T] WHERE [거래처명] = o.[발주처]), 0, 0, 0, d.[출고금액]
  FROM [_ERP_출고_T] AS d LEFT JOIN [주문서] AS o ON o.[주문서번호] = d.[주문서번호];
-- _SALES_MONTHLY_REPORT_T(from, to): the rows of the period.
CREATE VIEW IF NOT EXISTS [_SALES_MONTHLY_REPORT_T] AS
SELECT * FROM [_SALES_SUM_ROWS] WHERE [일자] BETWEEN TSQL_ARG(1) AND TSQL_ARG(2);
-- VIEW_ERP_SALES_SUM_T(yyyy): the rows of the year, by month.
CREATE VIEW IF NOT EXISTS [VIEW_ERP_SALES_SUM_T] AS
SELECT SUBSTR([일자], 1, 6) AS [YYMM], [계약금액] AS [CONT], [매출금액] AS [SALE], [수금액] AS [COLL], [출고금액] AS [DELI]
  FROM [_SALES_SUM_ROWS] WHERE SUBSTR([일자], 1, 4) = TSQL_ARG(1);
