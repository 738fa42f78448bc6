-- Supplier contacts
CREATE TABLE IF NOT EXISTS [__구매_거래처_담당자_T] ([거래처] TEXT, [담당자] TEXT, [담당업무] TEXT, [전화번호] TEXT, [팩스번호] TEXT, [핸드폰] TEXT, [문자여부] INTEGER DEFAULT 0, [비고] TEXT);
-- Purchase orders (frm_MA_발주서관리, 발주서_입고관리)
CREATE TABLE IF NOT EXISTS [__구매_발주_MASTER_T] ([발주번호] TEXT, [REVISION] TEXT, [주문서번호] TEXT, [작성자] TEXT, [발주일자] TEXT, [납기일자] TEXT, [납기일수] INTEGER DEFAULT 0, [발주품목] TEXT, [거래처] TEXT, [담당자] TEXT, [특기사항] TEXT, [발주취소] INTEGER DEFAULT 0);
-- Goods received (frm_MA_발주서_입고관리, 입고_이력조회)
CREATE TABLE IF NOT EXISTS [__구매_발주_입고_H_T] ([발주번호] TEXT, [일련번호] INTEGER DEFAULT 0, [담당자] TEXT, [입고일자] TEXT, [입고수량] INTEGER DEFAULT 0);
-- Program files of the user update (frm_SE_SYSTEM_업데이트_User)
CREATE TABLE IF NOT EXISTS [___SYSTEM_UPDATE_T] ([IDX] INTEGER DEFAULT 0, [FILE_DIR] TEXT, [LOCAL_FILE] TEXT, [FILE_NAME] TEXT, [DATE] TEXT, [UPDATE_] TEXT);
-- Update log, newest by IDX
CREATE TABLE IF NOT EXISTS [___SYSTEM_UPDATE_LOG_T] ([IDX] INTEGER PRIMARY KEY, [FILE_NAME] TEXT, [업데이트] TEXT, [DATE] TEXT);
