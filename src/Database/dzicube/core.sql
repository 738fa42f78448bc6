-- Catalog DZICUBE (the ERP's database, reached as [DZICUBE].[dbo].[...] from the other catalogs):
-- the items that Mod_DB_Process looks up.
CREATE TABLE IF NOT EXISTS [SITEM] ([ITEM_CD] TEXT);
