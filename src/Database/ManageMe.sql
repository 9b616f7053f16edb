-- ManageMe database: schema and the seed a first start needs (SQLite; the start command and the
-- tests create the database file from this script when it is missing).
CREATE TABLE Settings (settingID INTEGER PRIMARY KEY AUTOINCREMENT, settingName NVARCHAR(50), settingValueString NVARCHAR(255));
CREATE TABLE Clients (clientID INTEGER PRIMARY KEY AUTOINCREMENT, clientName NVARCHAR(255), clientLocation1 NVARCHAR(50), clientLocation2 NVARCHAR(50), clientAMS BIT DEFAULT 0);
CREATE TABLE Contacts (contactID INTEGER PRIMARY KEY AUTOINCREMENT, contactClientID INT, contactName NVARCHAR(255), contactRole NVARCHAR(255), contactEmail NVARCHAR(255), contactMobile NVARCHAR(50), contactPhone NVARCHAR(50));
CREATE TABLE Cases (caseNumber NVARCHAR(50) PRIMARY KEY, caseClientID INT, caseClientContact INT, caseDescription NVARCHAR(255), caseDetails NTEXT, caseEmail NVARCHAR(255), casePriority INT, caseStatus INT);
CREATE TABLE LabelColour (lbLabelID INT PRIMARY KEY, lbLabelDescription NVARCHAR(50), lbLabelColour NVARCHAR(50));
CREATE TABLE StatusColour (stLabelID INT PRIMARY KEY, stLabelDescription NVARCHAR(50), stLabelColour NVARCHAR(50));
CREATE TABLE Notes (notesID INTEGER PRIMARY KEY AUTOINCREMENT, notesCaseID NVARCHAR(50), notesDateTime DATETIME, notesDescription NVARCHAR(255), notesDetails NTEXT);
CREATE TABLE CaseDocuments (caseDocID INTEGER PRIMARY KEY AUTOINCREMENT, caseDocNoteID INT, caseDocDocument NTEXT);
CREATE TABLE ClientNotes (clientNotesID INTEGER PRIMARY KEY AUTOINCREMENT, clientID INT, clientDateTime DATETIME, clientNoteDescription NVARCHAR(255), clientDocDetails NTEXT);
CREATE TABLE ClientDocuments (clientDocID INTEGER PRIMARY KEY AUTOINCREMENT, clientDocNoteID INT, clientDocDocument NTEXT);
CREATE TABLE Tasks (taskID INTEGER PRIMARY KEY AUTOINCREMENT, taskCaseNumber NVARCHAR(50), taskClient NVARCHAR(255), taskContact NVARCHAR(255), taskDescription NVARCHAR(255), taskDetails NTEXT, taskPriority NVARCHAR(50), taskStatus NVARCHAR(50), taskDateDue DATETIME, taskDateAdded DATETIME);
CREATE TABLE TaskNotes (tasknotesID INTEGER PRIMARY KEY AUTOINCREMENT, tasknotesTaskID INT, tasknotesDateTime DATETIME, tasknotesDescription NVARCHAR(255), tasknotesDetails NTEXT);
CREATE TABLE Appointments (UniqueID INTEGER PRIMARY KEY AUTOINCREMENT, Type INT, StartDate DATETIME, EndDate DATETIME, AllDay BIT, Subject NVARCHAR(255), Location NVARCHAR(255), Description NTEXT, Status INT, Label INT, ResourceID INT, ReminderInfo NTEXT, RecurrenceInfo NTEXT, TimeZoneId NVARCHAR(255), CustomField1 NTEXT);
CREATE TABLE Resources (ResourceID INTEGER PRIMARY KEY, ResourceName NVARCHAR(50), Image BLOB);

INSERT INTO Settings (settingName, settingValueString) VALUES
  ('Theme', 'Office 2019 Colorful'), ('Browser1', 'about:blank'), ('Browser2', 'about:blank'),
  ('Browser3', 'about:blank'), ('Browser4', 'about:blank'), ('PromptOnExit', 'false'),
  ('showClosedTasks', 'false'), ('showClosedCases', 'false'), ('showOverdueNotification', 'true');
INSERT INTO LabelColour VALUES (0, 'Critical', 'Red'), (1, 'Urgent', 'OrangeRed'), (2, 'High', 'Orange'),
  (3, 'Medium', 'Yellow'), (4, 'Low', 'LightGreen'), (5, 'Instruction', 'LightBlue');
INSERT INTO StatusColour VALUES (0, 'Scheduled', 'LightBlue'), (1, 'Requiring Work', 'Red'), (2, 'With Customer', 'Orange'),
  (3, 'On Hold', 'Gray'), (4, 'Transferred', 'Purple'), (5, 'Completed', 'Green');
INSERT INTO Resources (ResourceID, ResourceName) VALUES (1, 'Me');
