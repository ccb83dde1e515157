CREATE TABLE [ID] ([UserName] TEXT COLLATE NOCASE, [password] TEXT, [TableID] INTEGER, [AcctName] TEXT COLLATE NOCASE, [Child] INTEGER, [BeginBal] DOUBLE);
CREATE TABLE [TrialVers345] ([Expired] INTEGER, [Installed] DATE, [LastOpen] DATE);
CREATE TABLE [Transactions] ([TableID] INTEGER, [ListIndex] INTEGER, [TransDate] DATE, [TransType] INTEGER, [CheckNum] TEXT, [Description] TEXT, [Amount] DOUBLE, [Status] INTEGER, [Notes] TEXT, [DepositSymbol] TEXT);
