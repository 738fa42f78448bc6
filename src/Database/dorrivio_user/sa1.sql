-- The customer names the lists show.
CREATE VIEW IF NOT EXISTS [CUST_ALL_T] AS SELECT [거래처명] AS [거래처] FROM [CUST_T];
