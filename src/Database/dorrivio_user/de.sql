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
