-- Stand-in update database for TdsServer (see TdsServer.vb): the tables the updater reads through SqlClient.
-- Status 1 = withdrawn; AltPath NULL = install beside the program; Filehash = base64 of the MD5 of DataZip (24 chars).
CREATE TABLE Applications (ID INT PRIMARY KEY, Name NVARCHAR(100) NOT NULL, Status INT NOT NULL DEFAULT 0);
CREATE TABLE Redirection (Application_ID INT NOT NULL, Home NVARCHAR(400), Status INT NOT NULL DEFAULT 0);
CREATE TABLE Updates (ID INTEGER PRIMARY KEY, Application_ID INT NOT NULL, Revision FLOAT NOT NULL, FileName NVARCHAR(260) NOT NULL,
  Description NVARCHAR(255), AltPath NVARCHAR(260), Filehash NVARCHAR(24) NOT NULL, Overwritable BIT NOT NULL, Runnable BIT NOT NULL,
  DataZip VARBINARY, Run_Order INT NOT NULL DEFAULT 0, Status INT NOT NULL DEFAULT 0);
INSERT INTO Applications (ID, Name) VALUES (1, 'RalbeVows');

-- Sample rows of application -1: the id InitializeData leaves when the updater's own (hidden) home can't be reached.
-- Revision 2 is newer than a fresh install's (1). One plain file that can be overwritten, one that is in use
-- (Overwritable 0: it waits for the restarter) and one the restarter runs after download.
INSERT INTO Updates (Application_ID, Revision, FileName, Description, AltPath, Filehash, Overwritable, Runnable, DataZip, Run_Order) VALUES
  (-1, 2, 'readme-update.txt', 'Release notes', NULL, '4R1NqdCMcyWtRk8E55HSGw==', 1, 0, X'52656C65617365206E6F7465732C207265766973696F6E20320A', 1),
  (-1, 2, 'settings-update.txt', 'File in use, replaced on restart', NULL, '4rp2uxln/dw6BYbg/kZFDg==', 0, 0, X'6E65772073657474696E67730A', 2),
  (-1, 2, 'postinstall.sh', 'Runs after download', NULL, '0PcWa/TxeV9nMDc515Ho2w==', 0, 1, X'23212F62696E2F73680A6563686F20757064617465640A', 3);

-- The restarter (application 0); its bytes come from the built program: --blob Updates.DataZip:FileName=Restarter.exe:<path>
INSERT INTO Updates (Application_ID, Revision, FileName, Description, Filehash, Overwritable, Runnable, DataZip) VALUES
  (0, 1, 'Restarter.exe', 'Restarter', '', 1, 0, NULL);
