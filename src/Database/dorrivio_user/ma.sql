-- Goods received (frm_MA_발주서_입고관리, 입고_이력조회)
CREATE TABLE IF NOT EXISTS [__구매_발주_입고_H_T] ([발주번호] TEXT, [일련번호] INTEGER DEFAULT 0, [담당자] TEXT, [입고일자] TEXT, [입고수량] INTEGER DEFAULT 0);
-- Program files of the user update (frm_SE_SYSTEM_업데이트_User, the main window's check through CNN_IDC_USER):
-- a table of its own beside the company's of the same name in dorrivio/ma.sql, as is the log
CREATE TABLE IF NOT EXISTS [___SYSTEM_UPDATE_T] ([IDX] INTEGER DEFAULT 0, [FILE_DIR] TEXT, [LOCAL_FILE] TEXT, [FILE_NAME] TEXT, [DATE] TEXT, [UPDATE_] TEXT, [FULL_NAME] TEXT);
-- Update log, newest by IDX
CREATE TABLE IF NOT EXISTS [___SYSTEM_UPDATE_LOG_T] ([IDX] INTEGER PRIMARY KEY, [FILE_NAME] TEXT, [업데이트] TEXT, [DATE] TEXT);
