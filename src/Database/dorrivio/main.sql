-- Part MAIN (main window, fan selection, projects): the tables its jobs read and write, columns as the queries name them
-- and typed as the fields they fill. A table another part creates too gets the columns it lacks from here.
CREATE TABLE IF NOT EXISTS [Noise] ([FanType] TEXT, [Noise] REAL, [NoiseRev] REAL);
CREATE TABLE IF NOT EXISTS [FAN_DIRECTION_MOTOR] ([FanType] TEXT, [Model] TEXT, [날개각도] REAL, [HZ] INTEGER, [POLE] INTEGER, [KW] REAL, [RPM] INTEGER);
CREATE TABLE IF NOT EXISTS [HELP_LIST_T] ([IDX] INTEGER, [SEQ_NO] INTEGER, [X] INTEGER, [Y] INTEGER, [W] INTEGER, [H] INTEGER, [SUBJECT] TEXT, [REMARK] TEXT);
CREATE TABLE IF NOT EXISTS [HELP_MASTER_T] ([IDX] INTEGER, [TITLE] TEXT, [IMAGE] TEXT, [FILE_SIZE] REAL, [IDX_SEQ_NO] INTEGER);
CREATE TABLE IF NOT EXISTS [_AUTO_주문서_DWG_MASTER_T] ([FanAsmName] TEXT, [FanDName] TEXT, [FanName] TEXT, [HP] TEXT, [HZ] INTEGER, [NO] INTEGER, [결과] REAL, [도면번호] REAL, [모터방향] TEXT, [방진코드] TEXT, [방향] TEXT, [비고] REAL, [사양] REAL, [수량] REAL, [옥내외] REAL, [온도] REAL, [임펠라] REAL, [자동생성_C] REAL, [자동생성_D] REAL, [장비번호] REAL, [적용도면] REAL, [정압] REAL, [축] REAL, [출구방향] TEXT, [케이싱] REAL, [표준도면] REAL, [품명] REAL, [풍량] REAL);
CREATE TABLE IF NOT EXISTS [_AUTO_주문서_DWG_LIST_T] ([HP] TEXT, [HZ] INTEGER, [PAINT1] REAL, [PAINT2] REAL, [발주처] REAL, [방향] TEXT, [사양] REAL, [설계담당자] REAL, [수량] REAL, [시트생성] REAL, [옥내외] REAL, [온도] REAL, [임펠라] REAL, [자동생성_C] REAL, [자동생성_D] REAL, [작성일] REAL, [정압] REAL, [축] REAL, [케이싱] REAL, [풍량] REAL, [현장명] REAL);
