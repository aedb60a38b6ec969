-- The Masonry database: tables, the procedures the Masonry data access classes call, seed rows.
-- Load it with the SQL Server stand-in's isql: isql -S 127.0.0.1,1433 -U sa -P x -i Masonry.sql (README).
IF EXISTS (SELECT name FROM master.dbo.sysdatabases WHERE name = 'Masonry')
	DROP DATABASE Masonry
GO
CREATE DATABASE Masonry
GO
USE Masonry
GO
CREATE TABLE Users (
	UserPK int IDENTITY(1,1) PRIMARY KEY,
	UserID varchar(20) NOT NULL,
	Password varchar(20) NOT NULL,
	UserName varchar(50) NULL)
GO
CREATE TABLE Employee (
	EmployeePK int IDENTITY(1,1) PRIMARY KEY,
	FirstName varchar(30) NULL,
	LastName varchar(30) NULL,
	SSN varchar(11) NULL,
	Address1 varchar(50) NULL,
	Address2 varchar(50) NULL,
	City varchar(30) NULL,
	State varchar(2) NULL,
	ZipCode varchar(10) NULL,
	HomePhone varchar(20) NULL,
	CellPhone varchar(20) NULL,
	Fax varchar(20) NULL,
	Email varchar(50) NULL,
	Comments varchar(255) NULL,
	EmployeeFlag bit NOT NULL DEFAULT 0,
	LastUpdate datetime NULL,
	LastUserFK int NULL)
GO
-- One row per changed column of a saved row.
CREATE TABLE AuditLog (
	AuditLogPK int IDENTITY(1,1) PRIMARY KEY,
	TableName varchar(50) NOT NULL,
	PrimaryKey int NOT NULL,
	ColName varchar(50) NOT NULL,
	OldValue varchar(255) NULL,
	NewValue varchar(255) NULL,
	LastUpdate datetime NOT NULL,
	LastUserFK int NULL)
GO
-- Costs booked per job location, for the cost graph report.
CREATE TABLE JobCost (
	JobCostPK int IDENTITY(1,1) PRIMARY KEY,
	Location varchar(50) NOT NULL,
	CostDate datetime NOT NULL,
	Amount money NOT NULL)
GO
CREATE PROCEDURE talnenixValidateUserID
	@cUserID varchar(20),
	@cPassword varchar(20)
AS
SELECT UserPK, UserID, UserName FROM Users WHERE UserID = @cUserID AND Password = @cPassword
GO
CREATE PROCEDURE GetEmployeeByPK
	@nEmployeePK int
AS
SELECT EmployeePK, FirstName, LastName, SSN, Address1, Address2, City, State, ZipCode, HomePhone, CellPhone, Fax, Email,
	Comments, EmployeeFlag, LastUpdate, LastUserFK
FROM Employee WHERE EmployeePK = @nEmployeePK
GO
-- A text search matches a row when any of the given columns holds the text; the dates bound LastUpdate
-- by whole days.
CREATE PROCEDURE GetEmployeeByCriteria
	@lTextSearch bit,
	@cFirstname varchar(50) = NULL,
	@cLastName varchar(50) = NULL,
	@cAddress varchar(50) = NULL,
	@cCity varchar(50) = NULL,
	@cState varchar(50) = NULL,
	@cZipcode varchar(50) = NULL,
	@cEmail varchar(50) = NULL,
	@cComments varchar(50) = NULL,
	@dStartLastUpdate datetime = NULL,
	@dEndLastUpdate datetime = NULL
AS
SELECT EmployeePK, FirstName, LastName, Address1, City, State, LastUpdate, EmployeeFlag
FROM Employee
WHERE (@lTextSearch = 0
		OR FirstName LIKE '%' + @cFirstname + '%'
		OR LastName LIKE '%' + @cLastName + '%'
		OR Address1 LIKE '%' + @cAddress + '%'
		OR Address2 LIKE '%' + @cAddress + '%'
		OR City LIKE '%' + @cCity + '%'
		OR State LIKE '%' + @cState + '%'
		OR ZipCode LIKE '%' + @cZipcode + '%'
		OR Email LIKE '%' + @cEmail + '%'
		OR Comments LIKE '%' + @cComments + '%')
	AND (@dStartLastUpdate IS NULL OR LastUpdate >= @dStartLastUpdate)
	AND (@dEndLastUpdate IS NULL OR LastUpdate < DATEADD(day, 1, @dEndLastUpdate))
ORDER BY LastName, FirstName
GO
-- EmployeePK 0 adds the row; otherwise each changed column is logged and the row updated.
-- Returns the saved row.
CREATE PROCEDURE SaveEmployeeData
	@EmployeePK int,
	@FirstName varchar(30),
	@LastName varchar(30),
	@EmployeeFlag bit,
	@Address1 varchar(50),
	@Address2 varchar(50),
	@City varchar(30),
	@State varchar(2),
	@ZipCode varchar(10),
	@HomePhone varchar(20),
	@CellPhone varchar(20),
	@Email varchar(50),
	@Fax varchar(20),
	@Comments varchar(255),
	@LastUserFK int,
	@SSN varchar(11)
AS
IF @EmployeePK = 0
BEGIN
	INSERT INTO Employee (FirstName, LastName, SSN, Address1, Address2, City, State, ZipCode, HomePhone, CellPhone,
		Fax, Email, Comments, EmployeeFlag, LastUpdate, LastUserFK)
	VALUES (@FirstName, @LastName, @SSN, @Address1, @Address2, @City, @State, @ZipCode, @HomePhone, @CellPhone,
		@Fax, @Email, @Comments, @EmployeeFlag, GETDATE(), @LastUserFK)
	SET @EmployeePK = SCOPE_IDENTITY()
END
ELSE
BEGIN
	INSERT INTO AuditLog (TableName, PrimaryKey, ColName, OldValue, NewValue, LastUpdate, LastUserFK)
		SELECT 'Employee', EmployeePK, 'FirstName', FirstName, @FirstName, GETDATE(), @LastUserFK FROM Employee
		WHERE EmployeePK = @EmployeePK AND ISNULL(FirstName, '') <> ISNULL(@FirstName, '')
	INSERT INTO AuditLog (TableName, PrimaryKey, ColName, OldValue, NewValue, LastUpdate, LastUserFK)
		SELECT 'Employee', EmployeePK, 'LastName', LastName, @LastName, GETDATE(), @LastUserFK FROM Employee
		WHERE EmployeePK = @EmployeePK AND ISNULL(LastName, '') <> ISNULL(@LastName, '')
	INSERT INTO AuditLog (TableName, PrimaryKey, ColName, OldValue, NewValue, LastUpdate, LastUserFK)
		SELECT 'Employee', EmployeePK, 'SSN', SSN, @SSN, GETDATE(), @LastUserFK FROM Employee
		WHERE EmployeePK = @EmployeePK AND ISNULL(SSN, '') <> ISNULL(@SSN, '')
	INSERT INTO AuditLog (TableName, PrimaryKey, ColName, OldValue, NewValue, LastUpdate, LastUserFK)
		SELECT 'Employee', EmployeePK, 'Address1', Address1, @Address1, GETDATE(), @LastUserFK FROM Employee
		WHERE EmployeePK = @EmployeePK AND ISNULL(Address1, '') <> ISNULL(@Address1, '')
	INSERT INTO AuditLog (TableName, PrimaryKey, ColName, OldValue, NewValue, LastUpdate, LastUserFK)
		SELECT 'Employee', EmployeePK, 'Address2', Address2, @Address2, GETDATE(), @LastUserFK FROM Employee
		WHERE EmployeePK = @EmployeePK AND ISNULL(Address2, '') <> ISNULL(@Address2, '')
	INSERT INTO AuditLog (TableName, PrimaryKey, ColName, OldValue, NewValue, LastUpdate, LastUserFK)
		SELECT 'Employee', EmployeePK, 'City', City, @City, GETDATE(), @LastUserFK FROM Employee
		WHERE EmployeePK = @EmployeePK AND ISNULL(City, '') <> ISNULL(@City, '')
	INSERT INTO AuditLog (TableName, PrimaryKey, ColName, OldValue, NewValue, LastUpdate, LastUserFK)
		SELECT 'Employee', EmployeePK, 'State', State, @State, GETDATE(), @LastUserFK FROM Employee
		WHERE EmployeePK = @EmployeePK AND ISNULL(State, '') <> ISNULL(@State, '')
	INSERT INTO AuditLog (TableName, PrimaryKey, ColName, OldValue, NewValue, LastUpdate, LastUserFK)
		SELECT 'Employee', EmployeePK, 'ZipCode', ZipCode, @ZipCode, GETDATE(), @LastUserFK FROM Employee
		WHERE EmployeePK = @EmployeePK AND ISNULL(ZipCode, '') <> ISNULL(@ZipCode, '')
	INSERT INTO AuditLog (TableName, PrimaryKey, ColName, OldValue, NewValue, LastUpdate, LastUserFK)
		SELECT 'Employee', EmployeePK, 'HomePhone', HomePhone, @HomePhone, GETDATE(), @LastUserFK FROM Employee
		WHERE EmployeePK = @EmployeePK AND ISNULL(HomePhone, '') <> ISNULL(@HomePhone, '')
	INSERT INTO AuditLog (TableName, PrimaryKey, ColName, OldValue, NewValue, LastUpdate, LastUserFK)
		SELECT 'Employee', EmployeePK, 'CellPhone', CellPhone, @CellPhone, GETDATE(), @LastUserFK FROM Employee
		WHERE EmployeePK = @EmployeePK AND ISNULL(CellPhone, '') <> ISNULL(@CellPhone, '')
	INSERT INTO AuditLog (TableName, PrimaryKey, ColName, OldValue, NewValue, LastUpdate, LastUserFK)
		SELECT 'Employee', EmployeePK, 'Fax', Fax, @Fax, GETDATE(), @LastUserFK FROM Employee
		WHERE EmployeePK = @EmployeePK AND ISNULL(Fax, '') <> ISNULL(@Fax, '')
	INSERT INTO AuditLog (TableName, PrimaryKey, ColName, OldValue, NewValue, LastUpdate, LastUserFK)
		SELECT 'Employee', EmployeePK, 'Email', Email, @Email, GETDATE(), @LastUserFK FROM Employee
		WHERE EmployeePK = @EmployeePK AND ISNULL(Email, '') <> ISNULL(@Email, '')
	INSERT INTO AuditLog (TableName, PrimaryKey, ColName, OldValue, NewValue, LastUpdate, LastUserFK)
		SELECT 'Employee', EmployeePK, 'Comments', Comments, @Comments, GETDATE(), @LastUserFK FROM Employee
		WHERE EmployeePK = @EmployeePK AND ISNULL(Comments, '') <> ISNULL(@Comments, '')
	INSERT INTO AuditLog (TableName, PrimaryKey, ColName, OldValue, NewValue, LastUpdate, LastUserFK)
		SELECT 'Employee', EmployeePK, 'EmployeeFlag', CONVERT(varchar(5), EmployeeFlag), CONVERT(varchar(5), @EmployeeFlag), GETDATE(), @LastUserFK
		FROM Employee WHERE EmployeePK = @EmployeePK AND EmployeeFlag <> @EmployeeFlag
	UPDATE Employee SET FirstName = @FirstName, LastName = @LastName, SSN = @SSN, Address1 = @Address1,
		Address2 = @Address2, City = @City, State = @State, ZipCode = @ZipCode, HomePhone = @HomePhone,
		CellPhone = @CellPhone, Fax = @Fax, Email = @Email, Comments = @Comments, EmployeeFlag = @EmployeeFlag,
		LastUpdate = GETDATE(), LastUserFK = @LastUserFK
	WHERE EmployeePK = @EmployeePK
END
SELECT EmployeePK, FirstName, LastName, SSN, Address1, Address2, City, State, ZipCode, HomePhone, CellPhone, Fax, Email,
	Comments, EmployeeFlag, LastUpdate, LastUserFK
FROM Employee WHERE EmployeePK = @EmployeePK
GO
CREATE PROCEDURE GetAuditTrail
	@TableName varchar(50),
	@PrimaryKey int
AS
SELECT ColName, OldValue, NewValue AS newvalue, LastUpdate
FROM AuditLog WHERE TableName = @TableName AND PrimaryKey = @PrimaryKey
ORDER BY AuditLogPK DESC
GO
-- @cLocationList: location names separated by commas.
CREATE PROCEDURE GetGraphReportData
	@cLocationList varchar(255),
	@dTYStartDate datetime,
	@dTYEndDate datetime
AS
SELECT Location, SUM(Amount) AS TotalCost
FROM JobCost
WHERE ',' + @cLocationList + ',' LIKE '%,' + Location + ',%'
	AND CostDate >= @dTYStartDate AND CostDate < DATEADD(day, 1, @dTYEndDate)
GROUP BY Location
ORDER BY Location
GO
INSERT INTO Users (UserID, Password, UserName) VALUES ('ADMIN', 'MASONRY', 'ADMINISTRATOR')
INSERT INTO Users (UserID, Password, UserName) VALUES ('CLERK', 'BRICK', 'OFFICE CLERK')
GO
INSERT INTO Employee (FirstName, LastName, SSN, Address1, City, State, ZipCode, HomePhone, Email, EmployeeFlag, LastUpdate, LastUserFK)
	VALUES ('JOHN', 'MASON', '123-45-6789', '12 QUARRY ROAD', 'SPRINGFIELD', 'IL', '62701', '217-555-0101', 'JMASON@EXAMPLE.COM', 1, '2024-01-15 09:30:00', 1)
INSERT INTO Employee (FirstName, LastName, SSN, Address1, City, State, ZipCode, HomePhone, Email, EmployeeFlag, LastUpdate, LastUserFK)
	VALUES ('MARY', 'STONE', '234-56-7890', '7 GRANITE AVE', 'SPRINGFIELD', 'IL', '62702', '217-555-0102', 'MSTONE@EXAMPLE.COM', 1, '2024-02-03 14:00:00', 1)
INSERT INTO Employee (FirstName, LastName, SSN, Address1, City, State, ZipCode, HomePhone, Email, EmployeeFlag, LastUpdate, LastUserFK)
	VALUES ('PETER', 'BRICKMAN', '345-67-8901', '400 MORTAR ST', 'PEORIA', 'IL', '61602', '309-555-0103', 'PBRICK@EXAMPLE.COM', 0, '2024-02-20 11:15:00', 1)
INSERT INTO Employee (FirstName, LastName, SSN, Address1, City, State, ZipCode, HomePhone, Email, EmployeeFlag, LastUpdate, LastUserFK)
	VALUES ('ANNA', 'STONE', '456-78-9012', '55 SLATE LANE', 'DECATUR', 'IL', '62521', '217-555-0104', 'ASTONE@EXAMPLE.COM', 1, '2024-03-05 08:45:00', 2)
INSERT INTO Employee (FirstName, LastName, SSN, Address1, City, State, ZipCode, HomePhone, Email, EmployeeFlag, LastUpdate, LastUserFK)
	VALUES ('CARLOS', 'RIVERA', '567-89-0123', '9 CEMENT CT', 'CHAMPAIGN', 'IL', '61820', '217-555-0105', 'CRIVERA@EXAMPLE.COM', 1, '2024-03-18 16:20:00', 2)
INSERT INTO Employee (FirstName, LastName, SSN, Address1, City, State, ZipCode, HomePhone, Email, EmployeeFlag, LastUpdate, LastUserFK)
	VALUES ('LINDA', 'WALLACE', '678-90-1234', '31 BLOCK BLVD', 'PEORIA', 'IL', '61603', '309-555-0106', 'LWALLACE@EXAMPLE.COM', 0, '2024-04-02 10:00:00', 1)
GO
INSERT INTO JobCost (Location, CostDate, Amount) VALUES ('PEORIA', '2024-01-10', 1200.00)
INSERT INTO JobCost (Location, CostDate, Amount) VALUES ('PEORIA', '2024-02-14', 800.50)
INSERT INTO JobCost (Location, CostDate, Amount) VALUES ('SPRINGFIELD', '2024-01-22', 2500.00)
INSERT INTO JobCost (Location, CostDate, Amount) VALUES ('DECATUR', '2024-03-01', 640.25)
GO
