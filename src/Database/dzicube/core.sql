-- Catalog DZICUBE (the ERP's database, reached as [DZICUBE].[dbo].[...] from the other catalogs):
-- the items that Mod_DB_Process looks up and the yearly sales report names.
CREATE TABLE IF NOT EXISTS [SITEM] ([ITEM_CD] TEXT, [ITEM_NM] TEXT);
