-- The central database (xdto.mdb): its tables, the BackupDetailsQry query and the items a backup covers.
-- MSApplicationID: 0 Office, 1 Access, 2 Small Business Accounting, 3 Excel, 4 Groove, 5 InfoPath,
-- 6 OneNote, 7 Outlook, 8 PowerPoint, 9 Project, 10 Publisher, 11 Visio, 12 Word.
-- LocTypeID: 1 under the roaming profile folder, 2 under the local profile folder, 3 a registry key.
CREATE TABLE BackupTbl (BackupID INTEGER PRIMARY KEY AUTOINCREMENT, MachineID TEXT, UserID TEXT, StatusID INTEGER, BackupType INTEGER, SelectAll INTEGER, BackupPath TEXT, BackupDate DATETIME DEFAULT (datetime('now', 'localtime')), Restorable INTEGER DEFAULT 1);
CREATE TABLE BackupDetailsTbl (DetailID INTEGER PRIMARY KEY AUTOINCREMENT, BackupID INTEGER, MachineID TEXT, UserID TEXT, BackupItemID INTEGER, isSelected INTEGER);
CREATE TABLE BackupDefaultsTbl (MachineID TEXT, UserID TEXT, BackupItemID INTEGER, isSelected INTEGER);
CREATE TABLE BackupItems (ItemID INTEGER PRIMARY KEY, Option TEXT, isSelected INTEGER, MSApplicationID INTEGER, ItemAffected TEXT, ToolTip TEXT, LocTypeID INTEGER, LocationNotes TEXT);
CREATE TABLE ServerInfoTbl (ServerName TEXT, ServerPath TEXT, BackupPath TEXT, SMTP TEXT, EmailAddress TEXT, RegCode TEXT, EnforceSelections INTEGER, EnforceSchedules INTEGER, DaysToKeep INTEGER, DailyReport INTEGER, CanUnload INTEGER);
CREATE VIEW BackupDetailsQry (BackupID, MachineID, UserID, BackupItemID, isSelected, Option, MSApplicationID, ItemAffected, ToolTip, LocTypeID, LocationNotes) AS
  SELECT d.BackupID, d.MachineID, d.UserID, d.BackupItemID, d.isSelected, i.Option, i.MSApplicationID, i.ItemAffected, i.ToolTip, i.LocTypeID, i.LocationNotes
  FROM BackupDetailsTbl d INNER JOIN BackupItems i ON d.BackupItemID = i.ItemID;
INSERT INTO BackupItems VALUES (1, 'BUALL', -1, 0, 'All Office 2007 settings', 'Every item below.', 0, '');
INSERT INTO BackupItems VALUES (2, 'BUTemplates', -1, 0, 'Templates', 'Your document templates, Normal.dotm among them.', 1, 'Templates\*.*');
INSERT INTO BackupItems VALUES (3, 'BUDictionaries', -1, 0, 'Custom dictionaries', 'Words you added to the spelling dictionaries.', 1, 'Proof\*.dic');
INSERT INTO BackupItems VALUES (4, 'BUAutoCorrect', -1, 0, 'AutoCorrect lists', 'Your AutoCorrect entries.', 1, 'Office\*.acl');
INSERT INTO BackupItems VALUES (5, 'BUOfficeSettings', -1, 0, 'Common Office settings', 'User name, initials and shared options.', 3, 'HKEY_CURRENT_USER\Software\Microsoft\Office\12.0\Common');
INSERT INTO BackupItems VALUES (6, 'BUAccessQAT', -1, 1, 'Quick Access Toolbar', 'The Access Quick Access Toolbar.', 2, 'Access.qat');
INSERT INTO BackupItems VALUES (7, 'BUAccessSettings', -1, 1, 'Access options', 'Settings made in Access Options.', 3, 'HKEY_CURRENT_USER\Software\Microsoft\Office\12.0\Access');
INSERT INTO BackupItems VALUES (8, 'BUSBASettings', -1, 2, 'Small Business Accounting options', 'Settings of Small Business Accounting.', 3, 'HKEY_CURRENT_USER\Software\Microsoft\Small Business Accounting');
INSERT INTO BackupItems VALUES (9, 'BUExcelStart', -1, 3, 'XLSTART folder', 'Workbooks opened when Excel starts.', 1, 'Excel\XLSTART\*.*');
INSERT INTO BackupItems VALUES (10, 'BUExcelToolbars', -1, 3, 'Custom toolbars', 'Excel toolbar customisations.', 1, 'Excel\Excel12.xlb');
INSERT INTO BackupItems VALUES (11, 'BUExcelQAT', -1, 3, 'Quick Access Toolbar', 'The Excel Quick Access Toolbar.', 2, 'Excel.qat');
INSERT INTO BackupItems VALUES (12, 'BUExcelSettings', -1, 3, 'Excel options', 'Settings made in Excel Options.', 3, 'HKEY_CURRENT_USER\Software\Microsoft\Office\12.0\Excel');
INSERT INTO BackupItems VALUES (13, 'BUGrooveSettings', -1, 4, 'Groove options', 'Settings of Groove.', 3, 'HKEY_CURRENT_USER\Software\Microsoft\Office\12.0\Groove');
INSERT INTO BackupItems VALUES (14, 'BUInfoPathQAT', -1, 5, 'Quick Access Toolbar', 'The InfoPath toolbars.', 2, 'InfoPath.qat');
INSERT INTO BackupItems VALUES (15, 'BUInfoPathSettings', -1, 5, 'InfoPath options', 'Settings made in InfoPath Options.', 3, 'HKEY_CURRENT_USER\Software\Microsoft\Office\12.0\InfoPath');
INSERT INTO BackupItems VALUES (16, 'BUOneNoteQAT', -1, 6, 'Quick Access Toolbar', 'The OneNote toolbars.', 2, 'OneNote.qat');
INSERT INTO BackupItems VALUES (17, 'BUOneNoteSettings', -1, 6, 'OneNote options', 'Settings made in OneNote Options.', 3, 'HKEY_CURRENT_USER\Software\Microsoft\Office\12.0\OneNote');
INSERT INTO BackupItems VALUES (18, 'BUOutlookSignatures', -1, 7, 'Signatures', 'Your e-mail signatures.', 1, 'Signatures\*.*');
INSERT INTO BackupItems VALUES (19, 'BUOutlookRules', -1, 7, 'Send/Receive groups', 'Outlook send and receive settings.', 1, 'Outlook\*.srs');
INSERT INTO BackupItems VALUES (20, 'BUOutlookNickNames', -1, 7, 'Auto-complete list', 'Addresses Outlook offers as you type.', 1, 'Outlook\*.nk2');
INSERT INTO BackupItems VALUES (21, 'BUOutlookSettings', -1, 7, 'Outlook options', 'Settings made in Outlook Options.', 3, 'HKEY_CURRENT_USER\Software\Microsoft\Office\12.0\Outlook');
INSERT INTO BackupItems VALUES (22, 'BUPowerPointQAT', -1, 8, 'Quick Access Toolbar', 'The PowerPoint Quick Access Toolbar.', 2, 'PowerPoint.qat');
INSERT INTO BackupItems VALUES (23, 'BUPowerPointSettings', -1, 8, 'PowerPoint options', 'Settings made in PowerPoint Options.', 3, 'HKEY_CURRENT_USER\Software\Microsoft\Office\12.0\PowerPoint');
INSERT INTO BackupItems VALUES (24, 'BUProjectGlobal', -1, 9, 'Global template', 'Views, tables and macros of Global.MPT.', 1, 'MS Project\12\1033\Global.MPT');
INSERT INTO BackupItems VALUES (25, 'BUProjectSettings', -1, 9, 'Project options', 'Settings made in Project Options.', 3, 'HKEY_CURRENT_USER\Software\Microsoft\Office\12.0\MS Project');
INSERT INTO BackupItems VALUES (26, 'BUPublisherSettings', -1, 10, 'Publisher options', 'Settings made in Publisher Options.', 3, 'HKEY_CURRENT_USER\Software\Microsoft\Office\12.0\Publisher');
INSERT INTO BackupItems VALUES (27, 'BUPublisherBuildingBlocks', -1, 10, 'Building blocks', 'Your Publisher building blocks.', 1, 'Publisher Building Blocks\*.*');
INSERT INTO BackupItems VALUES (28, 'BUVisioSettings', -1, 11, 'Visio options', 'Settings made in Visio Options.', 3, 'HKEY_CURRENT_USER\Software\Microsoft\Office\12.0\Visio');
INSERT INTO BackupItems VALUES (29, 'BUWordQAT', -1, 12, 'Quick Access Toolbar', 'The Word Quick Access Toolbar.', 2, 'Word.qat');
INSERT INTO BackupItems VALUES (30, 'BUWordBuildingBlocks', -1, 12, 'Building blocks', 'Your Word building blocks.', 1, 'Document Building Blocks\*.*');
INSERT INTO BackupItems VALUES (31, 'BUOutlookProfiles', 0, 7, 'E-mail account profiles', 'Your Outlook e-mail accounts. Restoring them replaces accounts made since the backup.', 3, 'HKEY_CURRENT_USER\Software\Microsoft\Windows NT\CurrentVersion\Windows Messaging Subsystem\Profiles');
INSERT INTO BackupItems VALUES (32, 'BUWordSettings', -1, 12, 'Word options', 'Settings made in Word Options.', 3, 'HKEY_CURRENT_USER\Software\Microsoft\Office\12.0\Word');
