-- Part SA1, catalog ssiCube: the postal code table that frm_ZipSelect searches ([ssiCube].[dbo].[_ZIP_CODE_T]).
CREATE TABLE IF NOT EXISTS [_ZIP_CODE_T] ([구역번호] TEXT, [시도] TEXT, [시군구] TEXT, [읍면] TEXT, [도로명] TEXT,
  [다량배달처명] TEXT, [시군구용건물명] TEXT, [법정동명] TEXT, [리] TEXT, [행정동명] TEXT, [우편번호] TEXT);
