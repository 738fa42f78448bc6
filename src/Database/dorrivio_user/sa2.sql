CREATE TABLE IF NOT EXISTS [ERPCODE] ([코드그룹] TEXT, [CODE] TEXT, [코드명칭] TEXT, [참고1] TEXT, [참고2] TEXT, [참고3] TEXT,
  [참고4] TEXT, [참고5] TEXT);
CREATE TABLE IF NOT EXISTS [tbl_member] ([mem_id] TEXT PRIMARY KEY, [mem_name] TEXT);
