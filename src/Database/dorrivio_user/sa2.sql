CREATE TABLE IF NOT EXISTS [_ERP_수금_CALANDER_T] ([수금번호] TEXT, [수금일] TEXT, [CUST_CODE] TEXT, [거래처명] TEXT, [수금종류] TEXT,
  [구분] TEXT, [정상수금] REAL, [어음발행일] TEXT, [어음만기일] TEXT);
CREATE TABLE IF NOT EXISTS [ERPCODE] ([코드그룹] TEXT, [CODE] TEXT, [코드명칭] TEXT, [참고1] TEXT, [참고2] TEXT, [참고3] TEXT,
  [참고4] TEXT, [참고5] TEXT);
CREATE TABLE IF NOT EXISTS [tbl_member] ([mem_id] TEXT PRIMARY KEY, [mem_name] TEXT);
