-- Part MA (purchasing, production, documents, system): tables of its forms (a table another part made first gets the columns it lacks).
-- Work orders and the shipping register (frm_작업지시서작성, 작업지시서관리, 출고대장관리)
CREATE TABLE IF NOT EXISTS [WORKING_ORDER_T] ([작업지시서번호] TEXT, [출고대장번호] TEXT, [출고대장번호_LIST] TEXT, [작업진행] INTEGER DEFAULT 0, [현장명] TEXT, [납품예정] TEXT, [작성일] TEXT, [비표준] TEXT, [도면] TEXT, [완료일자] TEXT, [작업완료] TEXT, [출하일자] TEXT, [주문서번호] TEXT, [NO] TEXT, [납품처] TEXT, [장단축] TEXT, [제품코드] TEXT, [품명] TEXT, [수량] INTEGER DEFAULT 0, [방향] TEXT, [방향_LIST] TEXT, [풍량] TEXT, [정압] TEXT, [온도] TEXT, [철판] TEXT, [형강] TEXT, [MOTOR] TEXT, [SER번호] TEXT, [케이싱] TEXT, [임펠라] TEXT, [축] TEXT, [베어링] TEXT, [펜풀리] TEXT, [모터풀리] TEXT, [벨트] TEXT, [RPM] TEXT, [발주일] TEXT, [도면번호] TEXT, [명판각인] INTEGER DEFAULT 0, [도면검토] INTEGER DEFAULT 0, [비고] TEXT, [장비번호] TEXT, [장비번호_LIST] TEXT);
-- Work order list (frm_작업지시서관리, 작업지시서통계)
CREATE TABLE IF NOT EXISTS [WORKING_ORDER_LIST_T] ([작업지시서번호] TEXT, [출고대장번호] TEXT, [출고대장번호_LIST] TEXT, [작업진행] INTEGER DEFAULT 0, [현장명] TEXT, [납품예정] TEXT, [작성일] TEXT, [비표준] TEXT, [도면] TEXT, [완료일자] TEXT, [작업완료] TEXT, [출하일자] TEXT, [주문서번호] TEXT, [NO] TEXT, [납품처] TEXT, [장단축] TEXT, [제품코드] TEXT, [품명] TEXT, [수량] INTEGER DEFAULT 0, [방향] TEXT, [방향_LIST] TEXT, [풍량] TEXT, [정압] TEXT, [온도] TEXT, [철판] TEXT, [형강] TEXT, [MOTOR] TEXT, [SER번호] TEXT, [케이싱] TEXT, [임펠라] TEXT, [축] TEXT, [베어링] TEXT, [펜풀리] TEXT, [모터풀리] TEXT, [벨트] TEXT, [RPM] TEXT, [발주일] TEXT, [도면번호] TEXT, [명판각인] INTEGER DEFAULT 0, [도면검토] INTEGER DEFAULT 0, [비고] TEXT, [장비번호] TEXT, [장비번호_LIST] TEXT, [작성일자] TEXT);
-- Stock board layout: per group, rows of cells, the cell CODE before an item code and END closing a row (frm_재고현황판)
CREATE TABLE IF NOT EXISTS [WORK_ITEM_CODE_T] ([CODE_NAME] TEXT, [SEQ_NO] INTEGER DEFAULT 0, [SEQ_TYPE] TEXT, [VALUE_00] TEXT, [VALUE_01] TEXT, [VALUE_02] TEXT, [VALUE_03] TEXT, [VALUE_04] TEXT, [VALUE_05] TEXT, [VALUE_06] TEXT, [VALUE_07] TEXT, [VALUE_08] TEXT, [VALUE_09] TEXT, [VALUE_10] TEXT, [VALUE_11] TEXT, [VALUE_12] TEXT, [VALUE_13] TEXT, [VALUE_14] TEXT, [VALUE_15] TEXT, [VALUE_16] TEXT, [VALUE_17] TEXT, [VALUE_18] TEXT, [VALUE_19] TEXT, [VALUE_20] TEXT, [VALUE_21] TEXT, [VALUE_22] TEXT, [VALUE_23] TEXT, [VALUE_24] TEXT, [VALUE_25] TEXT, [VALUE_26] TEXT, [VALUE_27] TEXT, [VALUE_28] TEXT, [VALUE_29] TEXT, [VALUE_30] TEXT, [VALUE_31] TEXT, [VALUE_32] TEXT, [VALUE_33] TEXT, [VALUE_34] TEXT, [VALUE_35] TEXT, [VALUE_36] TEXT, [VALUE_37] TEXT, [VALUE_38] TEXT, [VALUE_39] TEXT, [VALUE_40] TEXT, [VALUE_41] TEXT, [VALUE_42] TEXT, [VALUE_43] TEXT, [VALUE_44] TEXT, [VALUE_45] TEXT, [VALUE_46] TEXT, [VALUE_47] TEXT, [VALUE_48] TEXT, [VALUE_49] TEXT, [VALUE_50] TEXT);
-- Materials (Module_STOCK)
CREATE TABLE IF NOT EXISTS [WORK_ITEM_T] ([ITEM_CODE] TEXT, [ITEM_NAME] TEXT, [STORE_CODE] TEXT, [ITEM_PRICE] REAL, [REAMRK] TEXT);
-- Stock per store (frm_자재입출고관리, frm_재고현황판)
CREATE TABLE IF NOT EXISTS [WORK_STOCK_T] ([STORE_CODE] TEXT, [ITEM_CODE] TEXT, [ITEM_STOCK] INTEGER DEFAULT 0, [ITEM_SAFE_QTY] INTEGER DEFAULT 0);
-- Stores
CREATE TABLE IF NOT EXISTS [WORK_STORE_T] ([STORE_CODE] TEXT);
-- Document classes (frm_분류등록, frm_문서관리, frm_TREE_CODE등록)
CREATE TABLE IF NOT EXISTS [분류코드] ([P_CODE] TEXT, [C_CODE] TEXT, [CODE_NAME] TEXT, [COMMENT] TEXT, [CODELEVEL] INTEGER DEFAULT 0, [COMBI_CODE] TEXT, [COMBI_NAME] TEXT, [DIR] TEXT);
-- Property names of a class
CREATE TABLE IF NOT EXISTS [폼목속성] ([P_CODE] TEXT, [PROP1] TEXT, [PROP2] TEXT, [PROP3] TEXT, [PROP4] TEXT, [PROP5] TEXT, [PROP6] TEXT, [PROP7] TEXT, [PROP8] TEXT, [PROP9] TEXT, [PROP10] TEXT, [PROP11] TEXT, [PROP12] TEXT, [PROP13] TEXT, [PROP14] TEXT, [PROP15] TEXT, [PROP16] TEXT, [PROP17] TEXT, [PROP18] TEXT, [PROP19] TEXT, [PROP20] TEXT);
-- Documents (frm_문서관리)
CREATE TABLE IF NOT EXISTS [DOC_T] ([DOC_CODE] TEXT, [SEQ_NO] INTEGER DEFAULT 0, [FILE_CODE] TEXT, [FILE_NAME] TEXT, [FILE_EXT] TEXT, [작성일] TEXT, [수정일] TEXT, [REVISION] TEXT, [PROP1] TEXT, [PROP2] TEXT, [PROP3] TEXT, [PROP4] TEXT, [PROP5] TEXT, [PROP6] TEXT, [PROP7] TEXT, [PROP8] TEXT, [PROP9] TEXT, [PROP10] TEXT, [PROP11] TEXT, [PROP12] TEXT, [PROP13] TEXT, [PROP14] TEXT, [PROP15] TEXT, [PROP16] TEXT, [PROP17] TEXT, [PROP18] TEXT, [PROP19] TEXT, [PROP20] TEXT);
-- Document code tree (frm_TREE_VIEW, frm_TREE_VIEW_DOC)
CREATE TABLE IF NOT EXISTS [DOC_C] ([P_CODE] TEXT, [C_CODE] TEXT, [CODE_NAME] TEXT, [COMMENT] TEXT, [CODELEVEL] INTEGER DEFAULT 0, [COMBI_CODE] TEXT, [COMBI_NAME] TEXT, [DIR] TEXT);
-- Property names of a document code
CREATE TABLE IF NOT EXISTS [DOC_P] ([P_CODE] TEXT, [PROP1] TEXT, [PROP2] TEXT, [PROP3] TEXT, [PROP4] TEXT, [PROP5] TEXT, [PROP6] TEXT, [PROP7] TEXT, [PROP8] TEXT, [PROP9] TEXT, [PROP10] TEXT, [PROP11] TEXT, [PROP12] TEXT, [PROP13] TEXT, [PROP14] TEXT, [PROP15] TEXT, [PROP16] TEXT, [PROP17] TEXT, [PROP18] TEXT, [PROP19] TEXT, [PROP20] TEXT);
-- Item class tree (frm_TREE_VIEW and frm_TREE_VIEW_DOC with MODE 1)
CREATE TABLE IF NOT EXISTS [_PART_C] ([P_CODE] TEXT, [C_CODE] TEXT, [CODE_NAME] TEXT, [COMMENT] TEXT, [CODELEVEL] INTEGER DEFAULT 0, [COMBI_CODE] TEXT, [COMBI_NAME] TEXT, [DIR] TEXT);
-- Property names of an item class
CREATE TABLE IF NOT EXISTS [_PART_P] ([P_CODE] TEXT, [PROP1] TEXT, [PROP2] TEXT, [PROP3] TEXT, [PROP4] TEXT, [PROP5] TEXT, [PROP6] TEXT, [PROP7] TEXT, [PROP8] TEXT, [PROP9] TEXT, [PROP10] TEXT, [PROP11] TEXT, [PROP12] TEXT, [PROP13] TEXT, [PROP14] TEXT, [PROP15] TEXT, [PROP16] TEXT, [PROP17] TEXT, [PROP18] TEXT, [PROP19] TEXT, [PROP20] TEXT);
-- Items of a class
CREATE TABLE IF NOT EXISTS [_PART_T] ([PART_CODE] TEXT, [SEQ_NO] INTEGER DEFAULT 0, [FILE_CODE] TEXT, [FILE_NAME] TEXT, [FILE_EXT] TEXT, [PROP1] TEXT, [PROP2] TEXT, [PROP3] TEXT, [PROP4] TEXT, [PROP5] TEXT, [PROP6] TEXT, [PROP7] TEXT, [PROP8] TEXT, [PROP9] TEXT, [PROP10] TEXT, [PROP11] TEXT, [PROP12] TEXT, [PROP13] TEXT, [PROP14] TEXT, [PROP15] TEXT, [PROP16] TEXT, [PROP17] TEXT, [PROP18] TEXT, [PROP19] TEXT, [PROP20] TEXT);
-- Isolators: maker, type, deflection, model, allowed load (kg), spring constant (kg/mm) (frm_MA_방진계산서)
CREATE TABLE IF NOT EXISTS [ISOLATION] ([업체명] TEXT, [방진형식] TEXT, [변위량] REAL, [MODEL] TEXT, [허용하중] REAL, [스프링상수] REAL);
-- System messages (frm_SYSTEM_MSG, frm_SYSTEM_MSG_SHOW)
CREATE TABLE IF NOT EXISTS [___SYSTEM_MSG_T] ([MSG_NO] TEXT, [DATE_START] TEXT, [DATE_END] TEXT, [MSG_TITLE] TEXT, [BT_GSIN] INTEGER DEFAULT 0, [BT_GSOUT] INTEGER DEFAULT 0, [MSG_IMAGE] TEXT, [MSG_IMAGE_SERVER] TEXT, [MSG_FILE] TEXT, [MSG_FILE_SERVER] TEXT, [MSG_CONTENTS] TEXT);
-- Messages a user has seen
CREATE TABLE IF NOT EXISTS [___SYSTEM_MSG_USER_T] ([MSG_NO] TEXT, [USER_ID] TEXT);
-- Program files and their update dates (frm_SE_SYSTEM_업데이트_New, the main window's update check through CNN_IN)
CREATE TABLE IF NOT EXISTS [___SYSTEM_UPDATE_T] ([IDX] INTEGER DEFAULT 0, [FILE_DIR] TEXT, [LOCAL_FILE] TEXT, [FILE_NAME] TEXT, [DATE] TEXT, [UPDATE_] TEXT, [REMARK] TEXT, [FULL_NAME] TEXT);
-- Update log, newest by IDX
CREATE TABLE IF NOT EXISTS [___SYSTEM_UPDATE_LOG_T] ([IDX] INTEGER PRIMARY KEY, [FILE_NAME] TEXT, [업데이트] TEXT, [DATE] TEXT);
-- Suppliers as frm_MA_발주거래처관리 writes them (it reads them through PROJECT_CNN)
CREATE TABLE IF NOT EXISTS [__구매_거래처_T] ([거래처] TEXT, [발주품목] TEXT, [업체상태] TEXT, [ERPCODE] TEXT, [암호] TEXT, [비고] TEXT, [전화번호] TEXT, [팩스번호] TEXT);
-- Supplier contacts as written
CREATE TABLE IF NOT EXISTS [__구매_거래처_담당자_T] ([거래처] TEXT, [담당자] TEXT, [담당업무] TEXT, [전화번호] TEXT, [팩스번호] TEXT, [핸드폰] TEXT, [문자여부] INTEGER DEFAULT 0, [비고] TEXT);
-- Purchase order lines as 발주서관리 inserts them and the work orders read them (CNN); columns in the order its revision copy (INSERT ... SELECT) takes them
CREATE TABLE IF NOT EXISTS [__구매_발주_LIST_T] ([발주번호] TEXT, [REVISION] TEXT, [일련번호] INTEGER DEFAULT 0, [주문서번호] TEXT, [품명] TEXT, [규격] TEXT, [수량] INTEGER DEFAULT 0, [전압] TEXT, [방향] TEXT, [금액] REAL, [입고수량] INTEGER DEFAULT 0, [납기일자] TEXT, [납품처] TEXT, [비고] TEXT, [품목코드] TEXT, [단가] TEXT);
-- Purchase orders (frm_MA_발주서관리, 발주서_입고관리; the revision number is read through CNN, the rest through PROJECT_CNN; columns in the order its revision copy takes them; 발주취소 a bit, read back as a Boolean as the revision's guard tests it)
CREATE TABLE IF NOT EXISTS [__구매_발주_MASTER_T] ([발주번호] TEXT, [REVISION] TEXT, [작성자] TEXT, [발주일자] TEXT, [납기일자] TEXT, [거래처] TEXT, [발주품목] TEXT, [특기사항] TEXT, [주문서번호] TEXT, [납기일수] TEXT, [담당자] TEXT, [발주취소] BIT DEFAULT 0);
-- Home-page library (frm_US_홈페이지자료다운받기)
CREATE TABLE IF NOT EXISTS [HOME_PDS] ([NO] TEXT, [자료그룹] TEXT, [자료명] TEXT, [자료설명] TEXT, [화일명] TEXT, [등록담당자] TEXT, [등록일] TEXT, [다운로드] INTEGER DEFAULT 0);
