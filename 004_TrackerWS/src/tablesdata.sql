-- tablesdata.sql: the Tracker database (tables, views, stored procedures, seed data).
-- Loaded by the DatabaseInstaller through isql (-d tracker -i tablesdata.sql). Plain T-SQL, batches split on GO.
-- ChangeStamp is a counter that each update raises by one; the data tier sends it back as the UTF-8 bytes of its
-- text, so the procedures that take @ChangeStamp compare it as text and leave the row alone when it is stale.
-- First login: trackeradmin@tracker.example, password trackeradmin.

CREATE TABLE Config (
    ConfigID int IDENTITY(1,1) PRIMARY KEY, AttachPath nvarchar(260) NOT NULL
)
GO

CREATE TABLE Company (
    CompanyID int IDENTITY(1,1) PRIMARY KEY, CompanyName nvarchar(100) NOT NULL, Address nvarchar(100) NULL,
    City nvarchar(50) NULL, State nvarchar(50) NULL, ZipCode nvarchar(20) NULL, BillToAddress nvarchar(100) NULL,
    BillToCity nvarchar(50) NULL, BillToState nvarchar(50) NULL, BillToZipCode nvarchar(20) NULL,
    DateAdded datetime NOT NULL DEFAULT GETDATE(), AddedBy int NOT NULL DEFAULT 0, Active bit NOT NULL DEFAULT 1,
    ChangeStamp int NOT NULL DEFAULT 1
)
GO

CREATE TABLE Roles (
    RoleID int IDENTITY(1,1) PRIMARY KEY, RoleName nvarchar(50) NOT NULL, ChangeStamp int NOT NULL DEFAULT 1
)
GO

CREATE TABLE Users (
    UserID int IDENTITY(1,1) PRIMARY KEY, CompanyID int NOT NULL, FirstName nvarchar(50) NULL, LastName nvarchar(50) NULL,
    Email nvarchar(100) NOT NULL, Password nvarchar(50) NOT NULL, DateAdded datetime NOT NULL DEFAULT GETDATE(),
    RoleID int NOT NULL, HotContact int NOT NULL DEFAULT 0, ChangeStamp int NOT NULL DEFAULT 1
)
GO

CREATE TABLE WorkspaceStatus (
    WorkspaceStatusID int IDENTITY(1,1) PRIMARY KEY, Description nvarchar(50) NOT NULL,
    DateAdded datetime NOT NULL DEFAULT GETDATE(), AddedBy int NOT NULL DEFAULT 0, ChangeStamp int NOT NULL DEFAULT 1
)
GO

CREATE TABLE Workspaces (
    WorkspaceID int IDENTITY(1,1) PRIMARY KEY, Description nvarchar(100) NOT NULL, CompanyID int NOT NULL,
    DateAdded datetime NOT NULL DEFAULT GETDATE(), AddedBy int NOT NULL DEFAULT 0, WorkspaceStatusID int NOT NULL,
    ChangeStamp int NOT NULL DEFAULT 1
)
GO

CREATE TABLE WorkspaceModules (
    workspaceModuleID int IDENTITY(1,1) PRIMARY KEY, workspaceID int NOT NULL, Description nvarchar(100) NOT NULL, ChangeStamp int NOT NULL DEFAULT 1
)
GO

CREATE TABLE IssueType (
    IssueTypeID int IDENTITY(1,1) PRIMARY KEY, Description nvarchar(50) NOT NULL, ChangeStamp int NOT NULL DEFAULT 1
)
GO

CREATE TABLE IssueStatus (
    IssueStatusID int IDENTITY(1,1) PRIMARY KEY, Description nvarchar(50) NOT NULL, ChangeStamp int NOT NULL DEFAULT 1
)
GO

CREATE TABLE IssuePriority (
    IssuePriorityID int IDENTITY(1,1) PRIMARY KEY, Description nvarchar(50) NOT NULL, ChangeStamp int NOT NULL DEFAULT 1
)
GO

CREATE TABLE Issues (
    IssueID int IDENTITY(1,1) PRIMARY KEY, WorkspaceID int NOT NULL, TypeID int NOT NULL, StatusID int NOT NULL,
    PriorityID int NOT NULL, ProductModuleID int NOT NULL DEFAULT 0, AssignedTo int NOT NULL DEFAULT 0, AssignedBy int NOT NULL DEFAULT 0,
    Title nvarchar(200) NOT NULL, DateAssigned datetime NULL, DateDue datetime NULL, DateStarted datetime NULL,
    DateCompleted datetime NULL, DateAdded datetime NOT NULL DEFAULT GETDATE(), EstimatedHours int NOT NULL DEFAULT 0,
    ActualHours int NOT NULL DEFAULT 0, Detail nvarchar(4000) NULL, Resolution nvarchar(4000) NULL,
    EstimatedProgress int NOT NULL DEFAULT 0, ChangeStamp int NOT NULL DEFAULT 1
)
GO

CREATE TABLE IssueAttachments (
    IssueAttachmentID int IDENTITY(1,1) PRIMARY KEY, IssueID int NOT NULL, FileName nvarchar(260) NOT NULL,
    FilePath nvarchar(260) NOT NULL, DateAdded datetime NOT NULL DEFAULT GETDATE(), AddedBy int NOT NULL DEFAULT 0,
    ChangeStamp int NOT NULL DEFAULT 1
)
GO

CREATE TABLE History (
    HistoryID int IDENTITY(1,1) PRIMARY KEY, IssueID int NOT NULL, Description nvarchar(4000) NOT NULL,
    DateAdded datetime NOT NULL DEFAULT GETDATE(), UserID int NOT NULL, ChangeStamp int NOT NULL DEFAULT 1
)
GO

CREATE TABLE Timesheet (
    TimesheetID int IDENTITY(1,1) PRIMARY KEY, UserID int NOT NULL, IssueID int NOT NULL, Notes nvarchar(4000) NULL,
    Hours int NOT NULL DEFAULT 0, DateWorkedOn datetime NOT NULL, DateAdded datetime NOT NULL DEFAULT GETDATE(),
    AddedBy int NOT NULL DEFAULT 0, Approved bit NOT NULL DEFAULT 0
)
GO

CREATE VIEW UserAuthenticateView AS
SELECT Users.UserID, Users.CompanyID, Users.FirstName, Users.LastName, Users.Email, Users.Password, Users.DateAdded,
    Users.RoleID, Users.HotContact, Users.ChangeStamp, Config.AttachPath
FROM Users, Config
GO

CREATE PROCEDURE Company_Sel
AS
SELECT CompanyID, CompanyName, Address, City, State, ZipCode, BillToAddress, BillToCity, BillToState, BillToZipCode, DateAdded, AddedBy, ChangeStamp
FROM Company WHERE Active = 1 ORDER BY CompanyName
GO

CREATE PROCEDURE Company_Sel_ByID
    @CompanyID int
AS
SELECT CompanyID, CompanyName, Address, City, State, ZipCode, BillToAddress, BillToCity, BillToState, BillToZipCode, DateAdded, AddedBy, ChangeStamp
FROM Company WHERE CompanyID = @CompanyID
GO

CREATE PROCEDURE Company_Ins
    @CompanyName nvarchar(100),
    @Address nvarchar(100),
    @City nvarchar(100),
    @State nvarchar(100),
    @ZipCode nvarchar(100),
    @BillToAddress nvarchar(100),
    @BillToCity nvarchar(100),
    @BillToState nvarchar(100),
    @BillToZipCode nvarchar(100),
    @AddedBy int
AS
INSERT INTO Company (CompanyName, Address, City, State, ZipCode, BillToAddress, BillToCity, BillToState, BillToZipCode, AddedBy)
VALUES (@CompanyName, @Address, @City, @State, @ZipCode, @BillToAddress, @BillToCity, @BillToState, @BillToZipCode, @AddedBy)
GO

CREATE PROCEDURE Company_Upd
    @CompanyID int,
    @CompanyName nvarchar(100),
    @Address nvarchar(100),
    @City nvarchar(100),
    @State nvarchar(100),
    @ZipCode nvarchar(100),
    @BillToAddress nvarchar(100),
    @BillToCity nvarchar(100),
    @BillToState nvarchar(100),
    @BillToZipCode nvarchar(100),
    @AddedBy int,
    @ChangeStamp varbinary(50)
AS
UPDATE Company SET CompanyName = @CompanyName, Address = @Address, City = @City, State = @State, ZipCode = @ZipCode, BillToAddress = @BillToAddress, BillToCity = @BillToCity, BillToState = @BillToState, BillToZipCode = @BillToZipCode, AddedBy = @AddedBy,
    ChangeStamp = ChangeStamp + 1
WHERE CompanyID = @CompanyID AND ChangeStamp = CAST(CAST(@ChangeStamp AS varchar(20)) AS int)
GO

CREATE PROCEDURE company_Del
    @CompanyID int,
    @ChangeStamp varbinary(50)
AS
UPDATE Company SET Active = 0, ChangeStamp = ChangeStamp + 1
WHERE CompanyID = @CompanyID AND ChangeStamp = CAST(CAST(@ChangeStamp AS varchar(20)) AS int)
GO

CREATE PROCEDURE History_Sel
AS
SELECT History.HistoryID, History.IssueID, History.Description, History.DateAdded, History.UserID, History.ChangeStamp
FROM History ORDER BY History.DateAdded
GO

CREATE PROCEDURE History_Sel_ByID
    @ID int
AS
SELECT History.HistoryID, History.IssueID, History.Description, History.DateAdded, History.UserID, History.ChangeStamp
FROM History WHERE History.HistoryID = @ID ORDER BY History.DateAdded
GO

CREATE PROCEDURE History_SelByUserID
    @ID int
AS
SELECT History.HistoryID, History.IssueID, History.Description, History.DateAdded, History.UserID, History.ChangeStamp
FROM History WHERE History.UserID = @ID ORDER BY History.DateAdded
GO

CREATE PROCEDURE History_SelByIssueID
    @ID int
AS
SELECT History.HistoryID, History.IssueID, History.Description, History.DateAdded, History.UserID, History.ChangeStamp
FROM History WHERE History.IssueID = @ID ORDER BY History.DateAdded
GO

CREATE PROCEDURE History_SelByWorkspaceID
    @WorkspaceID int
AS
SELECT History.HistoryID, History.IssueID, History.Description, History.DateAdded, History.UserID, History.ChangeStamp
FROM History JOIN Issues ON History.IssueID = Issues.IssueID
WHERE Issues.WorkspaceID = @WorkspaceID ORDER BY History.DateAdded
GO

CREATE PROCEDURE History_Ins
    @IssueID int,
    @Description nvarchar(4000),
    @DateAdded datetime,
    @UserID int
AS
INSERT INTO History (IssueID, Description, DateAdded, UserID)
VALUES (@IssueID, @Description, @DateAdded, @UserID)
GO

CREATE PROCEDURE History_Upd
    @HistoryID int,
    @IssueID int,
    @Description nvarchar(4000),
    @DateAdded datetime,
    @UserID int,
    @ChangeStamp varbinary(50)
AS
UPDATE History SET IssueID = @IssueID, Description = @Description, DateAdded = @DateAdded, UserID = @UserID,
    ChangeStamp = ChangeStamp + 1
WHERE HistoryID = @HistoryID AND ChangeStamp = CAST(CAST(@ChangeStamp AS varchar(20)) AS int)
GO

CREATE PROCEDURE history_Del
    @HistoryID int,
    @ChangeStamp varbinary(50)
AS
DELETE FROM History WHERE HistoryID = @HistoryID AND ChangeStamp = CAST(CAST(@ChangeStamp AS varchar(20)) AS int)
GO

CREATE PROCEDURE IssueAttachments_Sel
AS
SELECT IssueAttachments.IssueAttachmentID, IssueAttachments.IssueID, IssueAttachments.FileName, IssueAttachments.FilePath,
    IssueAttachments.DateAdded, IssueAttachments.AddedBy, IssueAttachments.ChangeStamp
FROM IssueAttachments ORDER BY IssueAttachments.DateAdded
GO

CREATE PROCEDURE IssueAttachments_Sel_ByID
    @IssueAttachmentID int
AS
SELECT IssueAttachments.IssueAttachmentID, IssueAttachments.IssueID, IssueAttachments.FileName, IssueAttachments.FilePath,
    IssueAttachments.DateAdded, IssueAttachments.AddedBy, IssueAttachments.ChangeStamp
FROM IssueAttachments WHERE IssueAttachments.IssueAttachmentID = @IssueAttachmentID
GO

CREATE PROCEDURE IssueAttachments_Sel_ByIssueID
    @IssueID int
AS
SELECT IssueAttachments.IssueAttachmentID, IssueAttachments.IssueID, IssueAttachments.FileName, IssueAttachments.FilePath,
    IssueAttachments.DateAdded, IssueAttachments.AddedBy, IssueAttachments.ChangeStamp
FROM IssueAttachments WHERE IssueAttachments.IssueID = @IssueID ORDER BY IssueAttachments.DateAdded
GO

CREATE PROCEDURE IssueAttachments_Sel_ByWorkspaceID
    @WorkspaceID int
AS
SELECT IssueAttachments.IssueAttachmentID, IssueAttachments.IssueID, IssueAttachments.FileName, IssueAttachments.FilePath,
    IssueAttachments.DateAdded, IssueAttachments.AddedBy, IssueAttachments.ChangeStamp
FROM IssueAttachments JOIN Issues ON IssueAttachments.IssueID = Issues.IssueID
WHERE Issues.WorkspaceID = @WorkspaceID ORDER BY IssueAttachments.DateAdded
GO

CREATE PROCEDURE IssueAttachments_Ins
    @IssueID int,
    @FileName nvarchar(260),
    @FilePath nvarchar(260),
    @DateAdded datetime,
    @AddedBy int
AS
INSERT INTO IssueAttachments (IssueID, FileName, FilePath, DateAdded, AddedBy)
VALUES (@IssueID, @FileName, @FilePath, @DateAdded, @AddedBy)
GO

CREATE PROCEDURE IssueAttachments_Upd
    @IssueAttachmentID int,
    @IssueID int,
    @FileName nvarchar(260),
    @FilePath nvarchar(260),
    @DateAdded datetime,
    @AddedBy int,
    @ChangeStamp varbinary(50)
AS
UPDATE IssueAttachments SET IssueID = @IssueID, FileName = @FileName, FilePath = @FilePath, DateAdded = @DateAdded,
    AddedBy = @AddedBy, ChangeStamp = ChangeStamp + 1
WHERE IssueAttachmentID = @IssueAttachmentID AND ChangeStamp = CAST(CAST(@ChangeStamp AS varchar(20)) AS int)
GO

CREATE PROCEDURE issueattachments_Del
    @IssueAttachmentID int,
    @ChangeStamp nvarchar(50)
AS
-- the data tier sends an empty stamp here
DELETE FROM IssueAttachments WHERE IssueAttachmentID = @IssueAttachmentID
GO

CREATE PROCEDURE IssuePriority_Sel
AS
SELECT IssuePriorityID, Description, ChangeStamp FROM IssuePriority ORDER BY IssuePriorityID
GO

CREATE PROCEDURE IssuePriority_SelByID
    @IssuePriorityID int
AS
SELECT IssuePriorityID, Description, ChangeStamp FROM IssuePriority WHERE IssuePriorityID = @IssuePriorityID
GO

CREATE PROCEDURE IssuePriority_Ins
    @Description nvarchar(50)
AS
INSERT INTO IssuePriority (Description) VALUES (@Description)
GO

CREATE PROCEDURE IssuePriority_Upd
    @IssuePriorityID int,
    @Description nvarchar(50),
    @ChangeStamp varbinary(50)
AS
UPDATE IssuePriority SET Description = @Description, ChangeStamp = ChangeStamp + 1
WHERE IssuePriorityID = @IssuePriorityID AND ChangeStamp = CAST(CAST(@ChangeStamp AS varchar(20)) AS int)
GO

CREATE PROCEDURE issuepriority_Del
    @IssuePriorityID int,
    @ChangeStamp varbinary(50)
AS
DELETE FROM IssuePriority WHERE IssuePriorityID = @IssuePriorityID AND ChangeStamp = CAST(CAST(@ChangeStamp AS varchar(20)) AS int)
GO

CREATE PROCEDURE IssueStatus_Sel
AS
SELECT IssueStatusID, Description, ChangeStamp FROM IssueStatus ORDER BY IssueStatusID
GO

CREATE PROCEDURE IssueStatus_SelByID
    @IssueStatusID int
AS
SELECT IssueStatusID, Description, ChangeStamp FROM IssueStatus WHERE IssueStatusID = @IssueStatusID
GO

CREATE PROCEDURE IssueStatus_Ins
    @Description nvarchar(50)
AS
INSERT INTO IssueStatus (Description) VALUES (@Description)
GO

CREATE PROCEDURE IssueStatus_Upd
    @IssueStatusID int,
    @Description nvarchar(50),
    @ChangeStamp varbinary(50)
AS
UPDATE IssueStatus SET Description = @Description, ChangeStamp = ChangeStamp + 1
WHERE IssueStatusID = @IssueStatusID AND ChangeStamp = CAST(CAST(@ChangeStamp AS varchar(20)) AS int)
GO

CREATE PROCEDURE issuestatus_Del
    @IssueStatusID int,
    @ChangeStamp varbinary(50)
AS
DELETE FROM IssueStatus WHERE IssueStatusID = @IssueStatusID AND ChangeStamp = CAST(CAST(@ChangeStamp AS varchar(20)) AS int)
GO

CREATE PROCEDURE IssueType_Sel
AS
SELECT IssueTypeID, Description, ChangeStamp FROM IssueType ORDER BY IssueTypeID
GO

CREATE PROCEDURE IssueType_SelByID
    @IssueTypeID int
AS
SELECT IssueTypeID, Description, ChangeStamp FROM IssueType WHERE IssueTypeID = @IssueTypeID
GO

CREATE PROCEDURE IssueType_Ins
    @Description nvarchar(50)
AS
INSERT INTO IssueType (Description) VALUES (@Description)
GO

CREATE PROCEDURE IssueType_Upd
    @IssueTypeID int,
    @Description nvarchar(50),
    @ChangeStamp varbinary(50)
AS
UPDATE IssueType SET Description = @Description, ChangeStamp = ChangeStamp + 1
WHERE IssueTypeID = @IssueTypeID AND ChangeStamp = CAST(CAST(@ChangeStamp AS varchar(20)) AS int)
GO

CREATE PROCEDURE issuetype_Del
    @IssueTypeID int,
    @ChangeStamp varbinary(50)
AS
DELETE FROM IssueType WHERE IssueTypeID = @IssueTypeID AND ChangeStamp = CAST(CAST(@ChangeStamp AS varchar(20)) AS int)
GO

CREATE PROCEDURE Issues_Sel
AS
SELECT Issues.IssueID, Issues.WorkspaceID, Issues.TypeID, Issues.StatusID, Issues.PriorityID, Issues.ProductModuleID,
    Issues.AssignedTo, Issues.AssignedBy, Issues.Title, Issues.DateAssigned, Issues.DateDue, Issues.DateStarted,
    Issues.DateCompleted, Issues.DateAdded, Issues.EstimatedHours, Issues.ActualHours, Issues.Detail, Issues.Resolution,
    Issues.EstimatedProgress, Issues.ChangeStamp
FROM Issues ORDER BY Issues.IssueID
GO

CREATE PROCEDURE Issues_Sel_ByID
    @ID int
AS
SELECT Issues.IssueID, Issues.WorkspaceID, Issues.TypeID, Issues.StatusID, Issues.PriorityID, Issues.ProductModuleID,
    Issues.AssignedTo, Issues.AssignedBy, Issues.Title, Issues.DateAssigned, Issues.DateDue, Issues.DateStarted,
    Issues.DateCompleted, Issues.DateAdded, Issues.EstimatedHours, Issues.ActualHours, Issues.Detail, Issues.Resolution,
    Issues.EstimatedProgress, Issues.ChangeStamp,
    IssuePriority.Description AS IssuePriorityDescription, IssueStatus.Description AS IssueStatusDescription,
    IssueType.Description AS IssueTypeDescription, Users.FirstName, Users.LastName, Users.Email
FROM Issues
    LEFT JOIN IssuePriority ON Issues.PriorityID = IssuePriority.IssuePriorityID
    LEFT JOIN IssueStatus ON Issues.StatusID = IssueStatus.IssueStatusID
    LEFT JOIN IssueType ON Issues.TypeID = IssueType.IssueTypeID
    LEFT JOIN Users ON Issues.AssignedTo = Users.UserID
WHERE Issues.IssueID = @ID ORDER BY Issues.IssueID
GO

CREATE PROCEDURE Issues_Sel_ByIssuePriority
    @ID int
AS
SELECT Issues.IssueID, Issues.WorkspaceID, Issues.TypeID, Issues.StatusID, Issues.PriorityID, Issues.ProductModuleID,
    Issues.AssignedTo, Issues.AssignedBy, Issues.Title, Issues.DateAssigned, Issues.DateDue, Issues.DateStarted,
    Issues.DateCompleted, Issues.DateAdded, Issues.EstimatedHours, Issues.ActualHours, Issues.Detail, Issues.Resolution,
    Issues.EstimatedProgress, Issues.ChangeStamp,
    IssuePriority.Description AS IssuePriorityDescription, IssueStatus.Description AS IssueStatusDescription,
    IssueType.Description AS IssueTypeDescription, Users.FirstName, Users.LastName, Users.Email
FROM Issues
    LEFT JOIN IssuePriority ON Issues.PriorityID = IssuePriority.IssuePriorityID
    LEFT JOIN IssueStatus ON Issues.StatusID = IssueStatus.IssueStatusID
    LEFT JOIN IssueType ON Issues.TypeID = IssueType.IssueTypeID
    LEFT JOIN Users ON Issues.AssignedTo = Users.UserID
WHERE Issues.PriorityID = @ID ORDER BY Issues.IssueID
GO

CREATE PROCEDURE Issues_Sel_ByIssueStatus
    @ID int
AS
SELECT Issues.IssueID, Issues.WorkspaceID, Issues.TypeID, Issues.StatusID, Issues.PriorityID, Issues.ProductModuleID,
    Issues.AssignedTo, Issues.AssignedBy, Issues.Title, Issues.DateAssigned, Issues.DateDue, Issues.DateStarted,
    Issues.DateCompleted, Issues.DateAdded, Issues.EstimatedHours, Issues.ActualHours, Issues.Detail, Issues.Resolution,
    Issues.EstimatedProgress, Issues.ChangeStamp,
    IssuePriority.Description AS IssuePriorityDescription, IssueStatus.Description AS IssueStatusDescription,
    IssueType.Description AS IssueTypeDescription, Users.FirstName, Users.LastName, Users.Email
FROM Issues
    LEFT JOIN IssuePriority ON Issues.PriorityID = IssuePriority.IssuePriorityID
    LEFT JOIN IssueStatus ON Issues.StatusID = IssueStatus.IssueStatusID
    LEFT JOIN IssueType ON Issues.TypeID = IssueType.IssueTypeID
    LEFT JOIN Users ON Issues.AssignedTo = Users.UserID
WHERE Issues.StatusID = @ID ORDER BY Issues.IssueID
GO

CREATE PROCEDURE Issues_Sel_ByIssueType
    @ID int
AS
SELECT Issues.IssueID, Issues.WorkspaceID, Issues.TypeID, Issues.StatusID, Issues.PriorityID, Issues.ProductModuleID,
    Issues.AssignedTo, Issues.AssignedBy, Issues.Title, Issues.DateAssigned, Issues.DateDue, Issues.DateStarted,
    Issues.DateCompleted, Issues.DateAdded, Issues.EstimatedHours, Issues.ActualHours, Issues.Detail, Issues.Resolution,
    Issues.EstimatedProgress, Issues.ChangeStamp,
    IssuePriority.Description AS IssuePriorityDescription, IssueStatus.Description AS IssueStatusDescription,
    IssueType.Description AS IssueTypeDescription, Users.FirstName, Users.LastName, Users.Email
FROM Issues
    LEFT JOIN IssuePriority ON Issues.PriorityID = IssuePriority.IssuePriorityID
    LEFT JOIN IssueStatus ON Issues.StatusID = IssueStatus.IssueStatusID
    LEFT JOIN IssueType ON Issues.TypeID = IssueType.IssueTypeID
    LEFT JOIN Users ON Issues.AssignedTo = Users.UserID
WHERE Issues.TypeID = @ID ORDER BY Issues.IssueID
GO

CREATE PROCEDURE Issues_Sel_ByUser
    @ID int
AS
SELECT Issues.IssueID, Issues.WorkspaceID, Issues.TypeID, Issues.StatusID, Issues.PriorityID, Issues.ProductModuleID,
    Issues.AssignedTo, Issues.AssignedBy, Issues.Title, Issues.DateAssigned, Issues.DateDue, Issues.DateStarted,
    Issues.DateCompleted, Issues.DateAdded, Issues.EstimatedHours, Issues.ActualHours, Issues.Detail, Issues.Resolution,
    Issues.EstimatedProgress, Issues.ChangeStamp,
    IssuePriority.Description AS IssuePriorityDescription, IssueStatus.Description AS IssueStatusDescription,
    IssueType.Description AS IssueTypeDescription, Users.FirstName, Users.LastName, Users.Email
FROM Issues
    LEFT JOIN IssuePriority ON Issues.PriorityID = IssuePriority.IssuePriorityID
    LEFT JOIN IssueStatus ON Issues.StatusID = IssueStatus.IssueStatusID
    LEFT JOIN IssueType ON Issues.TypeID = IssueType.IssueTypeID
    LEFT JOIN Users ON Issues.AssignedTo = Users.UserID
WHERE Issues.AssignedTo = @ID ORDER BY Issues.IssueID
GO

CREATE PROCEDURE Issues_Sel_ByWorkspace
    @ID int
AS
SELECT Issues.IssueID, Issues.WorkspaceID, Issues.TypeID, Issues.StatusID, Issues.PriorityID, Issues.ProductModuleID,
    Issues.AssignedTo, Issues.AssignedBy, Issues.Title, Issues.DateAssigned, Issues.DateDue, Issues.DateStarted,
    Issues.DateCompleted, Issues.DateAdded, Issues.EstimatedHours, Issues.ActualHours, Issues.Detail, Issues.Resolution,
    Issues.EstimatedProgress, Issues.ChangeStamp,
    IssuePriority.Description AS IssuePriorityDescription, IssueStatus.Description AS IssueStatusDescription,
    IssueType.Description AS IssueTypeDescription, Users.FirstName, Users.LastName, Users.Email
FROM Issues
    LEFT JOIN IssuePriority ON Issues.PriorityID = IssuePriority.IssuePriorityID
    LEFT JOIN IssueStatus ON Issues.StatusID = IssueStatus.IssueStatusID
    LEFT JOIN IssueType ON Issues.TypeID = IssueType.IssueTypeID
    LEFT JOIN Users ON Issues.AssignedTo = Users.UserID
WHERE Issues.WorkspaceID = @ID ORDER BY Issues.IssueID
GO

CREATE PROCEDURE Issues_Ins
    @WorkspaceID int,
    @TypeID int,
    @StatusID int,
    @PriorityID int,
    @ProductModuleID int,
    @AssignedTo int,
    @AssignedBy int,
    @Title nvarchar(200),
    @DateAssigned datetime,
    @DateDue datetime,
    @DateStarted datetime,
    @DateCompleted datetime,
    @DateAdded datetime,
    @EstimatedHours int,
    @ActualHours int,
    @Detail nvarchar(4000),
    @Resolution nvarchar(4000),
    @EstimatedProgress int
AS
INSERT INTO Issues (WorkspaceID, TypeID, StatusID, PriorityID, ProductModuleID, AssignedTo, AssignedBy, Title, DateAssigned, DateDue, DateStarted, DateCompleted, DateAdded, EstimatedHours, ActualHours, Detail, Resolution, EstimatedProgress)
VALUES (@WorkspaceID, @TypeID, @StatusID, @PriorityID, @ProductModuleID, @AssignedTo, @AssignedBy, @Title, @DateAssigned, @DateDue, @DateStarted, @DateCompleted, @DateAdded, @EstimatedHours, @ActualHours, @Detail, @Resolution, @EstimatedProgress)
GO

CREATE PROCEDURE Issues_Upd
    @IssueID int,
    @WorkspaceID int,
    @TypeID int,
    @StatusID int,
    @PriorityID int,
    @ProductModuleID int,
    @AssignedTo int,
    @AssignedBy int,
    @Title nvarchar(200),
    @DateAssigned datetime,
    @DateDue datetime,
    @DateStarted datetime,
    @DateCompleted datetime,
    @DateAdded datetime,
    @EstimatedHours int,
    @ActualHours int,
    @Detail nvarchar(4000),
    @Resolution nvarchar(4000),
    @EstimatedProgress int
AS
UPDATE Issues SET WorkspaceID = @WorkspaceID, TypeID = @TypeID, StatusID = @StatusID, PriorityID = @PriorityID, ProductModuleID = @ProductModuleID, AssignedTo = @AssignedTo, AssignedBy = @AssignedBy, Title = @Title, DateAssigned = @DateAssigned, DateDue = @DateDue, DateStarted = @DateStarted, DateCompleted = @DateCompleted, DateAdded = @DateAdded, EstimatedHours = @EstimatedHours, ActualHours = @ActualHours, Detail = @Detail, Resolution = @Resolution, EstimatedProgress = @EstimatedProgress,
    ChangeStamp = ChangeStamp + 1
WHERE IssueID = @IssueID
GO

CREATE PROCEDURE issues_Del
    @IssueID int,
    @ChangeStamp varbinary(50)
AS
DELETE FROM Issues WHERE IssueID = @IssueID AND ChangeStamp = CAST(CAST(@ChangeStamp AS varchar(20)) AS int)
GO

CREATE PROCEDURE Roles_Sel
AS
SELECT RoleID, RoleName, ChangeStamp FROM Roles ORDER BY RoleID
GO

CREATE PROCEDURE Roles_SelByID
    @RoleID int
AS
SELECT RoleID, RoleName, ChangeStamp FROM Roles WHERE RoleID = @RoleID
GO

CREATE PROCEDURE Roles_Ins
    @RoleName nvarchar(50)
AS
INSERT INTO Roles (RoleName) VALUES (@RoleName)
GO

CREATE PROCEDURE Roles_Upd
    @RoleID int,
    @RoleName nvarchar(50),
    @ChangeStamp varbinary(50)
AS
UPDATE Roles SET RoleName = @RoleName, ChangeStamp = ChangeStamp + 1
WHERE RoleID = @RoleID AND ChangeStamp = CAST(CAST(@ChangeStamp AS varchar(20)) AS int)
GO

CREATE PROCEDURE roles_Del
    @RoleID int,
    @ChangeStamp varbinary(50)
AS
DELETE FROM Roles WHERE RoleID = @RoleID AND ChangeStamp = CAST(CAST(@ChangeStamp AS varchar(20)) AS int)
GO

CREATE PROCEDURE Timesheet_Sel
AS
SELECT Timesheet.TimesheetID, Timesheet.UserID, Timesheet.IssueID, Timesheet.Notes, Timesheet.Hours, Timesheet.DateWorkedOn,
    Timesheet.DateAdded, Timesheet.AddedBy, Timesheet.Approved
FROM Timesheet ORDER BY Timesheet.DateWorkedOn
GO

CREATE PROCEDURE Timesheet_Sel_ByApproved
AS
SELECT Timesheet.TimesheetID, Timesheet.UserID, Timesheet.IssueID, Timesheet.Notes, Timesheet.Hours, Timesheet.DateWorkedOn,
    Timesheet.DateAdded, Timesheet.AddedBy, Timesheet.Approved
FROM Timesheet WHERE Timesheet.Approved = 1 ORDER BY Timesheet.DateWorkedOn
GO

CREATE PROCEDURE Timesheet_Sel_ByUnApproved
AS
SELECT Timesheet.TimesheetID, Timesheet.UserID, Timesheet.IssueID, Timesheet.Notes, Timesheet.Hours, Timesheet.DateWorkedOn,
    Timesheet.DateAdded, Timesheet.AddedBy, Timesheet.Approved
FROM Timesheet WHERE Timesheet.Approved = 0 ORDER BY Timesheet.DateWorkedOn
GO

CREATE PROCEDURE Timesheet_Sel_ByID
    @ID int
AS
SELECT Timesheet.TimesheetID, Timesheet.UserID, Timesheet.IssueID, Timesheet.Notes, Timesheet.Hours, Timesheet.DateWorkedOn,
    Timesheet.DateAdded, Timesheet.AddedBy, Timesheet.Approved
FROM Timesheet WHERE Timesheet.TimesheetID = @ID ORDER BY Timesheet.DateWorkedOn
GO

CREATE PROCEDURE Timesheet_Sel_ByIssue
    @ID int
AS
SELECT Timesheet.TimesheetID, Timesheet.UserID, Timesheet.IssueID, Timesheet.Notes, Timesheet.Hours, Timesheet.DateWorkedOn,
    Timesheet.DateAdded, Timesheet.AddedBy, Timesheet.Approved
FROM Timesheet WHERE Timesheet.IssueID = @ID ORDER BY Timesheet.DateWorkedOn
GO

CREATE PROCEDURE Timesheet_Sel_ByUser
    @ID int
AS
SELECT Timesheet.TimesheetID, Timesheet.UserID, Timesheet.IssueID, Timesheet.Notes, Timesheet.Hours, Timesheet.DateWorkedOn,
    Timesheet.DateAdded, Timesheet.AddedBy, Timesheet.Approved
FROM Timesheet WHERE Timesheet.UserID = @ID ORDER BY Timesheet.DateWorkedOn
GO

CREATE PROCEDURE Timesheet_Sel_ByWorkspace
    @WorkspaceID int
AS
SELECT Timesheet.TimesheetID, Timesheet.UserID, Timesheet.IssueID, Timesheet.Notes, Timesheet.Hours, Timesheet.DateWorkedOn,
    Timesheet.DateAdded, Timesheet.AddedBy, Timesheet.Approved
FROM Timesheet JOIN Issues ON Timesheet.IssueID = Issues.IssueID
WHERE Issues.WorkspaceID = @WorkspaceID ORDER BY Timesheet.DateWorkedOn
GO

CREATE PROCEDURE Timesheet_Ins
    @UserID int,
    @IssueID int,
    @Notes nvarchar(4000),
    @Hours int,
    @DateWorkedOn datetime,
    @DateAdded datetime,
    @AddedBy int,
    @Approved bit
AS
INSERT INTO Timesheet (UserID, IssueID, Notes, Hours, DateWorkedOn, DateAdded, AddedBy, Approved)
VALUES (@UserID, @IssueID, @Notes, @Hours, @DateWorkedOn, @DateAdded, @AddedBy, @Approved)
GO

CREATE PROCEDURE Timesheet_Upd
    @TimesheetID int,
    @UserID int,
    @IssueID int,
    @Notes nvarchar(4000),
    @Hours int,
    @DateWorkedOn datetime,
    @DateAdded datetime,
    @AddedBy int,
    @Approved bit
AS
UPDATE Timesheet SET UserID = @UserID, IssueID = @IssueID, Notes = @Notes, Hours = @Hours, DateWorkedOn = @DateWorkedOn, DateAdded = @DateAdded, AddedBy = @AddedBy, Approved = @Approved
WHERE TimesheetID = @TimesheetID
GO

CREATE PROCEDURE timesheet_Del
    @TimesheetID int,
    @ChangeStamp varbinary(50)
AS
-- timesheets carry no stamp
DELETE FROM Timesheet WHERE TimesheetID = @TimesheetID
GO

CREATE PROCEDURE Users_Sel
AS
SELECT Users.UserID, Users.CompanyID, Users.FirstName, Users.LastName, Users.Email, Users.Password, Users.DateAdded, Users.RoleID,
    Users.HotContact, Users.ChangeStamp
FROM Users ORDER BY Users.LastName, Users.FirstName
GO

CREATE PROCEDURE Users_Sel_ByID
    @UserID int
AS
SELECT Users.UserID, Users.CompanyID, Users.FirstName, Users.LastName, Users.Email, Users.Password, Users.DateAdded, Users.RoleID,
    Users.HotContact, Users.ChangeStamp
FROM Users WHERE Users.UserID = @UserID ORDER BY Users.LastName, Users.FirstName
GO

CREATE PROCEDURE Users_Sel_ByCompany
    @CompanyID int
AS
SELECT Users.UserID, Users.CompanyID, Users.FirstName, Users.LastName, Users.Email, Users.Password, Users.DateAdded, Users.RoleID,
    Users.HotContact, Users.ChangeStamp
FROM Users WHERE Users.CompanyID = @CompanyID ORDER BY Users.LastName, Users.FirstName
GO

CREATE PROCEDURE Users_Sel_ByEmail
    @Email nvarchar(100)
AS
SELECT Users.UserID, Users.CompanyID, Users.FirstName, Users.LastName, Users.Email, Users.Password, Users.DateAdded, Users.RoleID,
    Users.HotContact, Users.ChangeStamp
FROM Users WHERE Users.Email = @Email ORDER BY Users.LastName, Users.FirstName
GO

CREATE PROCEDURE Users_Sel_ByWorkspace
    @WorkspaceID int
AS
SELECT Users.UserID, Users.CompanyID, Users.FirstName, Users.LastName, Users.Email, Users.Password, Users.DateAdded, Users.RoleID,
    Users.HotContact, Users.ChangeStamp
FROM Users JOIN Workspaces ON Users.CompanyID = Workspaces.CompanyID
WHERE Workspaces.WorkspaceID = @WorkspaceID ORDER BY Users.LastName, Users.FirstName
GO

CREATE PROCEDURE Users_Ins
    @CompanyID int,
    @FirstName nvarchar(50),
    @LastName nvarchar(50),
    @Email nvarchar(100),
    @Password nvarchar(50),
    @RoleID int,
    @HotContact int
AS
INSERT INTO Users (CompanyID, FirstName, LastName, Email, Password, RoleID, HotContact)
VALUES (@CompanyID, @FirstName, @LastName, @Email, @Password, @RoleID, @HotContact)
GO

CREATE PROCEDURE Users_Upd
    @UserID int,
    @CompanyID int,
    @FirstName nvarchar(50),
    @LastName nvarchar(50),
    @Email nvarchar(100),
    @Password nvarchar(50),
    @RoleID int,
    @HotContact int
AS
UPDATE Users SET CompanyID = @CompanyID, FirstName = @FirstName, LastName = @LastName, Email = @Email, Password = @Password, RoleID = @RoleID, HotContact = @HotContact,
    ChangeStamp = ChangeStamp + 1
WHERE UserID = @UserID
GO

CREATE PROCEDURE users_Del
    @UserID int,
    @ChangeStamp varbinary(50)
AS
DELETE FROM Users WHERE UserID = @UserID AND ChangeStamp = CAST(CAST(@ChangeStamp AS varchar(20)) AS int)
GO

CREATE PROCEDURE workspaceModules_Sel
AS
SELECT workspaceModuleID, workspaceID, Description, ChangeStamp FROM WorkspaceModules ORDER BY workspaceModuleID
GO

CREATE PROCEDURE workspaceModules_Sel_ByID
    @workspaceID int
AS
-- the callers pass a workspace: its modules
SELECT workspaceModuleID AS ModuleID, workspaceID, Description, ChangeStamp
FROM WorkspaceModules WHERE workspaceID = @workspaceID ORDER BY workspaceModuleID
GO

CREATE PROCEDURE workspaceModules_Ins
    @workspaceID int,
    @Description nvarchar(100)
AS
INSERT INTO WorkspaceModules (workspaceID, Description) VALUES (@workspaceID, @Description)
GO

CREATE PROCEDURE workspaceModules_Upd
    @workspaceModuleID int,
    @workspaceID int,
    @Description nvarchar(100)
AS
UPDATE WorkspaceModules SET workspaceID = @workspaceID, Description = @Description, ChangeStamp = ChangeStamp + 1
WHERE workspaceModuleID = @workspaceModuleID
GO

CREATE PROCEDURE workspacemodules_Del
    @workspaceModuleID int,
    @ChangeStamp varbinary(50)
AS
DELETE FROM WorkspaceModules WHERE workspaceModuleID = @workspaceModuleID AND ChangeStamp = CAST(CAST(@ChangeStamp AS varchar(20)) AS int)
GO

CREATE PROCEDURE WorkspaceStatus_Sel
AS
SELECT WorkspaceStatusID, Description, DateAdded, AddedBy, ChangeStamp FROM WorkspaceStatus ORDER BY WorkspaceStatusID
GO

CREATE PROCEDURE WorkspaceStatus_SelByID
    @WorkspaceStatusID int
AS
SELECT WorkspaceStatusID, Description, DateAdded, AddedBy, ChangeStamp FROM WorkspaceStatus WHERE WorkspaceStatusID = @WorkspaceStatusID
GO

CREATE PROCEDURE WorkspaceStatus_Ins
    @Description nvarchar(50),
    @DateAdded datetime,
    @AddedBy int
AS
INSERT INTO WorkspaceStatus (Description, DateAdded, AddedBy) VALUES (@Description, @DateAdded, @AddedBy)
GO

CREATE PROCEDURE WorkspaceStatus_Upd
    @WorkspaceStatusID int,
    @Description nvarchar(50),
    @DateAdded datetime,
    @AddedBy int
AS
UPDATE WorkspaceStatus SET Description = @Description, DateAdded = @DateAdded, AddedBy = @AddedBy,
    ChangeStamp = ChangeStamp + 1
WHERE WorkspaceStatusID = @WorkspaceStatusID
GO

CREATE PROCEDURE workspacestatus_Del
    @WorkspaceStatusID int,
    @ChangeStamp varbinary(50)
AS
DELETE FROM WorkspaceStatus WHERE WorkspaceStatusID = @WorkspaceStatusID AND ChangeStamp = CAST(CAST(@ChangeStamp AS varchar(20)) AS int)
GO

CREATE PROCEDURE Workspaces_Sel
AS
SELECT WorkspaceID, Description, CompanyID, DateAdded, AddedBy, WorkspaceStatusID, ChangeStamp
FROM Workspaces ORDER BY Description
GO

CREATE PROCEDURE Workspaces_Sel_ByID
    @WorkspaceID int
AS
SELECT WorkspaceID, Description, CompanyID, DateAdded, AddedBy, WorkspaceStatusID, ChangeStamp
FROM Workspaces WHERE WorkspaceID = @WorkspaceID ORDER BY Description
GO

CREATE PROCEDURE Workspaces_Sel_ByCompany
    @CompanyID int
AS
SELECT WorkspaceID, Description, CompanyID, DateAdded, AddedBy, WorkspaceStatusID, ChangeStamp
FROM Workspaces WHERE CompanyID = @CompanyID ORDER BY Description
GO

CREATE PROCEDURE Workspaces_Sel_ByAddedBy
    @AddedBy int
AS
SELECT WorkspaceID, Description, CompanyID, DateAdded, AddedBy, WorkspaceStatusID, ChangeStamp
FROM Workspaces WHERE AddedBy = @AddedBy ORDER BY Description
GO

CREATE PROCEDURE Workspaces_Sel_ByWorkspaceStatus
    @WorkspaceStatusID int
AS
SELECT WorkspaceID, Description, CompanyID, DateAdded, AddedBy, WorkspaceStatusID, ChangeStamp
FROM Workspaces WHERE WorkspaceStatusID = @WorkspaceStatusID ORDER BY Description
GO

CREATE PROCEDURE Workspaces_Ins
    @Description nvarchar(100),
    @CompanyID int,
    @DateAdded datetime,
    @AddedBy int,
    @WorkspaceStatusID int
AS
INSERT INTO Workspaces (Description, CompanyID, DateAdded, AddedBy, WorkspaceStatusID)
VALUES (@Description, @CompanyID, @DateAdded, @AddedBy, @WorkspaceStatusID)
GO

CREATE PROCEDURE Workspaces_Upd
    @WorkspaceID int,
    @Description nvarchar(100),
    @CompanyID int,
    @DateAdded datetime,
    @AddedBy int,
    @WorkspaceStatusID int
AS
UPDATE Workspaces SET Description = @Description, CompanyID = @CompanyID, DateAdded = @DateAdded, AddedBy = @AddedBy, WorkspaceStatusID = @WorkspaceStatusID,
    ChangeStamp = ChangeStamp + 1
WHERE WorkspaceID = @WorkspaceID
GO

CREATE PROCEDURE workspaces_Del
    @WorkspaceID int,
    @ChangeStamp varbinary(50)
AS
DELETE FROM Workspaces WHERE WorkspaceID = @WorkspaceID AND ChangeStamp = CAST(CAST(@ChangeStamp AS varchar(20)) AS int)
GO

CREATE PROCEDURE Report_HoursByUser
AS
SELECT Users.FirstName AS UserName, SUM(Timesheet.Hours) AS Hours
FROM Timesheet JOIN Users ON Timesheet.UserID = Users.UserID
GROUP BY Users.FirstName ORDER BY Users.FirstName
GO

CREATE PROCEDURE Report_HoursByMonth
AS
SELECT MONTH(Timesheet.DateWorkedOn) AS MonthWorked, SUM(Timesheet.Hours) AS Hours
FROM Timesheet
GROUP BY MONTH(Timesheet.DateWorkedOn) ORDER BY MONTH(Timesheet.DateWorkedOn)
GO

CREATE PROCEDURE Report_HoursByWorkspace
AS
SELECT Workspaces.Description AS Workspace, SUM(Timesheet.Hours) AS Hours
FROM Timesheet JOIN Issues ON Timesheet.IssueID = Issues.IssueID
    JOIN Workspaces ON Issues.WorkspaceID = Workspaces.WorkspaceID
GROUP BY Workspaces.Description ORDER BY Workspaces.Description
GO

CREATE PROCEDURE Report_TasksByUser
AS
SELECT Users.FirstName AS UserName, COUNT(Issues.IssueID) AS Tasks
FROM Issues JOIN Users ON Issues.AssignedTo = Users.UserID
GROUP BY Users.FirstName ORDER BY Users.FirstName
GO

CREATE PROCEDURE Report_TypeOfTasks
AS
SELECT IssueType.Description AS TaskType, COUNT(Issues.IssueID) AS Tasks
FROM Issues JOIN IssueType ON Issues.TypeID = IssueType.IssueTypeID
GROUP BY IssueType.Description ORDER BY IssueType.Description
GO

-- seed data: lookups (IDs as the client's filters use them), the first user and workspace
INSERT INTO Config (AttachPath) VALUES ('/tmp')
INSERT INTO IssueType (Description) VALUES ('Bug')
INSERT INTO IssueType (Description) VALUES ('Suggestions')
INSERT INTO IssueType (Description) VALUES ('Requests')
INSERT INTO IssueType (Description) VALUES ('Tasks')
INSERT INTO IssueStatus (Description) VALUES ('Working On')
INSERT INTO IssueStatus (Description) VALUES ('Not Started')
INSERT INTO IssueStatus (Description) VALUES ('Waiting')
INSERT INTO IssueStatus (Description) VALUES ('Cancelled')
INSERT INTO IssueStatus (Description) VALUES ('Completed')
INSERT INTO IssuePriority (Description) VALUES ('Critical')
INSERT INTO IssuePriority (Description) VALUES ('High')
INSERT INTO IssuePriority (Description) VALUES ('Medium')
INSERT INTO IssuePriority (Description) VALUES ('Low')
INSERT INTO Roles (RoleName) VALUES ('Support')
INSERT INTO Roles (RoleName) VALUES ('Client')
INSERT INTO Roles (RoleName) VALUES ('Administrator')
INSERT INTO WorkspaceStatus (Description, AddedBy) VALUES ('Active', 1)
INSERT INTO WorkspaceStatus (Description, AddedBy) VALUES ('On Hold', 1)
INSERT INTO WorkspaceStatus (Description, AddedBy) VALUES ('Closed', 1)
INSERT INTO Company (CompanyName, AddedBy) VALUES ('Tracker', 1)
INSERT INTO Users (CompanyID, FirstName, LastName, Email, Password, RoleID, HotContact)
VALUES (1, 'Tracker', 'Admin', 'trackeradmin@tracker.example', 'trackeradmin', 3, 0)
INSERT INTO Workspaces (Description, CompanyID, AddedBy, WorkspaceStatusID) VALUES ('Tracker', 1, 1, 1)
GO
