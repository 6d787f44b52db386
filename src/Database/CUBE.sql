-- The CUBE database's schema: the tables the offline reports read and write, and their stored
-- procedures. Plain T-SQL; the stand-in SQL Server of stubs/SqlServer runs it too.

CREATE TABLE [dbo].[Settings_Global] (
    [ID] BigInt NOT NULL IDENTITY(1,1) PRIMARY KEY,
    [TimerInterval] BigInt NOT NULL,
    [DefaultCompanyID] BigInt NOT NULL,
    [RightFaxDBNAme] NVarChar(50) NOT NULL,
    [RightFaxServerIP] NVarChar(50) NOT NULL,
    [FromEmail] NVarChar(100) NOT NULL,
    [EmailUsername] NVarChar(100) NOT NULL,
    [EmailPassword] NVarChar(100) NOT NULL,
    [EmailServer] NVarChar(50) NOT NULL,
    [DefaultRouteType] NVarChar(50) NOT NULL,
    [InboundGroupcode] NVarChar(50) NOT NULL,
    [AccountsDeptEmail] NVarChar(50) NOT NULL,
    [BulkFaxRecipients] NVarChar(100) NOT NULL,
    [BulkFaxFromEmail] NVarChar(100) NOT NULL,
    [SendInvitationsToAdministrator] Bit NOT NULL,
    [EnableNumberBankSelection] Bit NOT NULL,
    [EnableUsername] Bit NOT NULL,
    [EnableBilling] Bit NOT NULL,
    [SendEmails] Bit NOT NULL,
    [EnableNumberBank] Bit NOT NULL,
    [EnableProvisionImmediately] Bit NOT NULL,
    [Corporate] Bit NOT NULL,
    [InvitationExpiryDays] BigInt NOT NULL,
    [LimitGroupCodes] Bit NOT NULL,
    [BaseURL] NVarChar(100) NOT NULL,
    [API_URL] NVarChar(80) NOT NULL,
    [PolicyURL] NVarChar(50) NOT NULL,
    [ReportFileSizeLimit] BigInt NOT NULL,
    [ReleaseNotesPath] NVarChar(150) NOT NULL,
    [ManualsPath] NVarChar(200) NOT NULL,
    [OffineExcelPath] NVarChar(200) NOT NULL,
    [ReportFilesPath] NVarChar(200) NOT NULL,
    [ApplicationDBName] NVarChar(50) NOT NULL,
    [ADusername] NVarChar(50) NOT NULL,
    [ADDomainString] NVarChar(50) NOT NULL,
    [ADPass] NVarChar(100) NOT NULL,
    [UseLotusEmailServer] Bit NOT NULL,
    [LotusNotesDatabase] NVarChar(100) NOT NULL,
    [LotusSyntax] NVarChar(50) NOT NULL,
    [Callback_url] NVarChar(250),
    [ContactSubject] NVarChar(50)
)
GO

CREATE TABLE [dbo].[Company] (
    [ID] BigInt NOT NULL IDENTITY(1,1) PRIMARY KEY,
    [ParentID] BigInt,
    [LevelID] Int,
    [CompanyTypeID] Int,
    [FormatID] Int,
    [Name] VarChar(500),
    [VATNumber] NVarChar(50),
    [IDNumber] NVarChar(50),
    [Phone] NVarChar(50),
    [ContactPerson] NVarChar(500),
    [PostalAddress] Text,
    [PhysicalAddress] Text,
    [GroupCode] NVarChar(500),
    [IsAgent] Bit,
    [IsActive] Bit,
    [RequestConfirmation] Bit,
    [CreatedBy] NVarChar(500),
    [DateCreated] DateTime,
    [UpdatedBy] NVarChar(500),
    [DateUpdated] DateTime,
    [Deleted] Bit,
    [OutboundConfirmed] Bit,
    [URL] VarChar(500),
    [Skin] VarChar(50),
    [MaxImportRecords] Int,
    [ImportedRecords] Int,
    [Target] BigInt,
    [Reference] NVarChar(50),
    [Enable087] Bit,
    [MinimumBilling] Money,
    [MinimumBillingCode] NVarChar(50),
    [ServerID] Int,
    [SalesPersonID] Int,
    [OverrideInbound] Float,
    [OverrideOutbound] Float,
    [OverrideInboundCommissionTypeID] Int,
    [OverrideOutboundCommissionTypeID] Int,
    [EnableCustomUsernames] Bit
)
GO

CREATE TABLE [dbo].[CompanyType] (
    [ID] Int NOT NULL IDENTITY(1,1) PRIMARY KEY,
    [Name] NVarChar(500)
)
GO

CREATE TABLE [dbo].[Level] (
    [ID] Int NOT NULL IDENTITY(1,1) PRIMARY KEY,
    [Name] NVarChar(500)
)
GO

CREATE TABLE [dbo].[CommissionType] (
    [ID] Int NOT NULL IDENTITY(1,1) PRIMARY KEY,
    [Name] NVarChar(500)
)
GO

CREATE TABLE [dbo].[ProductType] (
    [ID] Int NOT NULL IDENTITY(1,1) PRIMARY KEY,
    [Name] VarChar(500),
    [Deleted] Bit
)
GO

CREATE TABLE [dbo].[Product] (
    [ID] Int NOT NULL IDENTITY(1,1) PRIMARY KEY,
    [DirectionID] Int,
    [CommissionTypeID] Int,
    [Name] NVarChar(50),
    [Value] Float,
    [RegularExpression] NVarChar(MAX),
    [Deleted] Bit,
    [ProductTypeID] Int,
    [Code] NVarChar(50),
    [Revenue] Money
)
GO

CREATE TABLE [dbo].[ProductLevel] (
    [ID] Int NOT NULL IDENTITY(1,1) PRIMARY KEY,
    [ProductID] Int,
    [LevelID] Int,
    [Commission] Float,
    [SubCommission] Float,
    [Deleted] Bit,
    [Target] Float
)
GO

CREATE TABLE [dbo].[Status] (
    [ID] BigInt NOT NULL PRIMARY KEY,
    [Status] NVarChar(500),
    [IsBillable] Bit
)
GO

CREATE TABLE [dbo].[Fax] (
    [FID] BigInt NOT NULL IDENTITY(1,1) PRIMARY KEY,
    [Username] NVarChar(50),
    [FromNumber] NVarChar(50),
    [ToNumber] NVarChar(50),
    [StatusID] BigInt,
    [Pages] Int,
    [Minutes] Int,
    [DateSent] DateTime,
    [Coversheet] Bit,
    [CompanyID] BigInt,
    [Received] Bit,
    [LevelID] Int,
    [Price] Money,
    [ProductID] Int,
    [GroupCode] VarChar(500),
    [Cost] Money,
    [Commission] Money,
    [SubCommission] Money,
    [Seconds] BigInt,
    [CompanyTypeID] Int,
    [Rated] Bit,
    [Delivered] Bit
)
GO

CREATE TABLE [dbo].[MinimumBilling] (
    [ID] Int NOT NULL IDENTITY(1,1) PRIMARY KEY,
    [MinMembers] BigInt,
    [MaxMembers] BigInt,
    [Price] Money,
    [Code] NVarChar(50)
)
GO

CREATE TABLE [dbo].[RecurrenceDefinations] (
    [ID] Int NOT NULL IDENTITY(1,1) PRIMARY KEY,
    [Recurrence] NVarChar(50) NOT NULL,
    [Description] NVarChar(250)
)
GO

CREATE TABLE [dbo].[ReportParameters] (
    [ID] Int NOT NULL IDENTITY(1,1) PRIMARY KEY,
    [UserID] UniqueIdentifier NOT NULL,
    [UserEmail] NVarChar(250) NOT NULL,
    [ReportType] NVarChar(250) NOT NULL,
    [StartDate] DateTime NOT NULL,
    [EndDate] DateTime NOT NULL,
    [CompanyID] BigInt NOT NULL,
    [SubCompanies] Bit NOT NULL,
    [CallRecords] Bit NOT NULL,
    [Frequency] Int NOT NULL,
    [LastSentDate] DateTime,
    [NextSendDate] DateTime NOT NULL,
    [ErrorDetail] Text,
    [Name] NVarChar(250)
)
GO

CREATE TABLE [dbo].[ScheduledEmails] (
    [id] Int NOT NULL IDENTITY(1,1) PRIMARY KEY,
    [FilePath] NVarChar(500),
    [Receipients] Text NOT NULL,
    [Subject] NVarChar(150) NOT NULL,
    [BodyText] Text,
    [Format] NChar(10),
    [DateTimeToSend] DateTime NOT NULL,
    [Sent] Bit NOT NULL,
    [ErrorMessage] Text,
    [SentAtDateTime] DateTime
)
GO

CREATE TABLE [dbo].[Error] (
    [ID] Int NOT NULL IDENTITY(1,1) PRIMARY KEY,
    [Details] NText,
    [Message] NText,
    [ErrorDate] DateTime,
    [CompanyID] BigInt,
    [Username] NVarChar(250)
)
GO

CREATE TABLE [dbo].[aspnet_Users] (
    [ApplicationId] UniqueIdentifier NOT NULL,
    [UserId] UniqueIdentifier NOT NULL PRIMARY KEY,
    [UserName] NVarChar(256) NOT NULL,
    [LoweredUserName] NVarChar(256) NOT NULL,
    [MobileAlias] NVarChar(16),
    [IsAnonymous] Bit NOT NULL,
    [LastActivityDate] DateTime NOT NULL
)
GO

CREATE TABLE [dbo].[aspnet_Roles] (
    [RoleId] UniqueIdentifier NOT NULL PRIMARY KEY,
    [RoleName] NVarChar(256) NOT NULL
)
GO

CREATE TABLE [dbo].[aspnet_UsersInRoles] (
    [UserId] UniqueIdentifier NOT NULL,
    [RoleId] UniqueIdentifier NOT NULL,
    PRIMARY KEY ([UserId], [RoleId])
)
GO

CREATE TABLE [dbo].[aspnet_Membership] (
    [ApplicationId] UniqueIdentifier NOT NULL,
    [UserId] UniqueIdentifier NOT NULL PRIMARY KEY,
    [Password] NVarChar(128) NOT NULL,
    [PasswordFormat] Int NOT NULL,
    [PasswordSalt] NVarChar(128) NOT NULL,
    [MobilePIN] NVarChar(16),
    [Email] NVarChar(256),
    [LoweredEmail] NVarChar(256),
    [PasswordQuestion] NVarChar(256),
    [PasswordAnswer] NVarChar(128),
    [IsApproved] Bit NOT NULL,
    [IsLockedOut] Bit NOT NULL,
    [CreateDate] DateTime NOT NULL,
    [LastLoginDate] DateTime NOT NULL,
    [LastPasswordChangedDate] DateTime NOT NULL,
    [LastLockoutDate] DateTime NOT NULL,
    [FailedPasswordAttemptCount] Int NOT NULL,
    [FailedPasswordAttemptWindowStart] DateTime NOT NULL,
    [FailedPasswordAnswerAttemptCount] Int NOT NULL,
    [FailedPasswordAnswerAttemptWindowStart] DateTime NOT NULL,
    [Comment] NText
)
GO

CREATE TABLE [dbo].[UserData] (
    [UserDataID] BigInt NOT NULL IDENTITY(1,1) PRIMARY KEY,
    [Userid] UniqueIdentifier,
    [Firstname] NVarChar(500),
    [Surname] NVarChar(500),
    [Reference] NVarChar(50),
    [Fax] NVarChar(500),
    [Phone] NVarChar(50),
    [Username] NVarChar(50),
    [CreatedBy] NVarChar(50),
    [UpdatedBy] NVarChar(50),
    [DateUpdated] NVarChar(50),
    [ID] NVarChar(500),
    [CompanyID] BigInt,
    [FormatID] Int,
    [Deleted] Bit,
    [SendLoginDetails] Bit,
    [NumberBank] NVarChar(500),
    [OutboundCreatedDate] DateTime,
    [CompanyTypeID] Int,
    [Notify] Bit,
    [NotificationEmail] NVarChar(500),
    [Promotions] Bit NOT NULL,
    [FaxForward] NVarChar(500)
)
GO

CREATE TABLE [dbo].[SalesPerson] (
    [ID] Int NOT NULL IDENTITY(1,1) PRIMARY KEY,
    [Name] NVarChar(500),
    [Email] NVarChar(500),
    [Target] Money,
    [Commission] Money,
    [UserID] UniqueIdentifier
)
GO

CREATE TABLE [dbo].[BLOBS] (
    [ID] Int NOT NULL,
    [BLOB] Image
)
GO

-- Agents at and below a company: itself and its sub-companies through ParentID that are agents.
CREATE PROCEDURE [dbo].[GetAllAgentsByCompany] @CompanyID INT
AS
WITH Tree AS (SELECT ID FROM Company WHERE ID = @CompanyID UNION ALL SELECT c.ID FROM Company c JOIN Tree t ON c.ParentID = t.ID)
SELECT c.ID AS Id, c.Name, c.LevelID FROM Company c JOIN Tree t ON c.ID = t.ID WHERE c.IsAgent = 1
GO

CREATE PROCEDURE [dbo].[GetAllErrorLogByCompany] @CompanyID INT, @StartDate DATETIME, @EndDate DATETIME
AS
WITH Tree AS (SELECT ID FROM Company WHERE ID = @CompanyID UNION ALL SELECT c.ID FROM Company c JOIN Tree t ON c.ParentID = t.ID)
SELECT e.Details, e.ErrorDate, e.Username, c.Name FROM Error e JOIN Company c ON c.ID = e.CompanyID JOIN Tree t ON t.ID = c.ID
WHERE e.ErrorDate >= @StartDate AND e.ErrorDate < @EndDate ORDER BY e.ErrorDate
GO

CREATE PROCEDURE [dbo].[GetErrorLogByCompany] @CompanyID INT, @StartDate DATETIME, @EndDate DATETIME
AS
SELECT e.Details, e.ErrorDate, e.Username, c.Name FROM Error e JOIN Company c ON c.ID = e.CompanyID
WHERE c.ID = @CompanyID AND e.ErrorDate >= @StartDate AND e.ErrorDate < @EndDate ORDER BY e.ErrorDate
GO

-- Faxes of the group code and its sub-companies' faxes, priced per fax.
CREATE PROCEDURE [dbo].[GetAllItemizedBillByCompany] @CompanyID INT, @GCode NVARCHAR(150), @StartDate DATETIME, @EndDate DATETIME
AS
WITH Tree AS (SELECT ID FROM Company WHERE ID = @CompanyID UNION ALL SELECT c.ID FROM Company c JOIN Tree t ON c.ParentID = t.ID)
SELECT f.Price, p.Name, f.DateSent, f.Username, f.FromNumber, f.ToNumber, f.Pages, f.Minutes, u.Firstname, u.Surname,
    CONVERT(VARCHAR(500), CASE WHEN f.Received = 1 THEN 'Inbound' ELSE 'Outbound' END) AS Direction, c.Name AS CompanyName
FROM Fax f JOIN Tree t ON t.ID = f.CompanyID JOIN Company c ON c.ID = f.CompanyID
LEFT JOIN Product p ON p.ID = f.ProductID LEFT JOIN UserData u ON u.Username = f.Username
WHERE f.DateSent >= @StartDate AND f.DateSent < @EndDate ORDER BY f.DateSent
GO

-- One company's faxes; a UserID of '0' takes every user's.
CREATE PROCEDURE [dbo].[GetItemizedBill] @CompanyID INT, @StartDate DATETIME, @EndDate DATETIME, @UserID NVARCHAR(100)
AS
SELECT f.Price, p.Name, f.DateSent, f.Username, f.FromNumber, f.ToNumber, f.Pages, f.Minutes, u.Firstname, u.Surname,
    CONVERT(VARCHAR(500), CASE WHEN f.Received = 1 THEN 'Inbound' ELSE 'Outbound' END) AS Direction, c.Name AS CompanyName
FROM Fax f JOIN Company c ON c.ID = f.CompanyID
LEFT JOIN Product p ON p.ID = f.ProductID LEFT JOIN UserData u ON u.Username = f.Username
WHERE f.CompanyID = @CompanyID AND f.DateSent >= @StartDate AND f.DateSent < @EndDate AND (@UserID = '0' OR CONVERT(NVARCHAR(100), u.Userid) = @UserID)
ORDER BY f.DateSent
GO

-- Users whose membership is not approved.
CREATE PROCEDURE [dbo].[GetAllInactiveUsersByCompany] @CompanyID INT
AS
WITH Tree AS (SELECT ID FROM Company WHERE ID = @CompanyID UNION ALL SELECT c.ID FROM Company c JOIN Tree t ON c.ParentID = t.ID)
SELECT u.Userid AS UserID, u.Firstname, u.Surname, u.Reference, u.Fax, u.Phone, u.CreatedBy, u.UpdatedBy, u.DateUpdated, m.CreateDate,
    u.CompanyID, u.FormatID, u.Deleted, u.SendLoginDetails, u.NumberBank, a.UserName AS Username, m.Password AS password, c.Name, m.Email
FROM UserData u JOIN Tree t ON t.ID = u.CompanyID JOIN Company c ON c.ID = u.CompanyID
JOIN aspnet_Users a ON a.UserId = u.Userid JOIN aspnet_Membership m ON m.UserId = u.Userid
WHERE m.IsApproved = 0
GO

CREATE PROCEDURE [dbo].[GetInactiveUsersByCompany] @CompanyID INT
AS
SELECT u.Userid AS UserID, u.Firstname, u.Surname, u.Fax, u.Phone, m.CreateDate, a.UserName AS Username, m.Password AS password, c.Name, m.Email
FROM UserData u JOIN Company c ON c.ID = u.CompanyID
JOIN aspnet_Users a ON a.UserId = u.Userid JOIN aspnet_Membership m ON m.UserId = u.Userid
WHERE u.CompanyID = @CompanyID AND m.IsApproved = 0
GO

-- Users with their account types: a count of 1 for each of the Inbound, Outbound, BulkFax and
-- Administrators roles they are in.
CREATE PROCEDURE [dbo].[GetAllUsersByCompanyWithAccountTypes] @CompanyID INT
AS
WITH Tree AS (SELECT ID FROM Company WHERE ID = @CompanyID UNION ALL SELECT c.ID FROM Company c JOIN Tree t ON c.ParentID = t.ID)
SELECT u.Userid AS UserID, u.Firstname, u.Surname, u.Reference, u.Fax, u.Phone, u.CreatedBy, u.UpdatedBy, u.DateUpdated, m.CreateDate,
    u.CompanyID, u.FormatID, u.Deleted, u.SendLoginDetails, u.NumberBank, a.UserName AS Username, m.Password AS password, c.Name, m.Email,
    CONVERT(INT, (SELECT COUNT(*) FROM aspnet_UsersInRoles ur JOIN aspnet_Roles r ON r.RoleId = ur.RoleId WHERE ur.UserId = u.Userid AND r.RoleName = 'Inbound')) AS Inbound,
    CONVERT(INT, (SELECT COUNT(*) FROM aspnet_UsersInRoles ur JOIN aspnet_Roles r ON r.RoleId = ur.RoleId WHERE ur.UserId = u.Userid AND r.RoleName = 'Outbound')) AS Outbound,
    CONVERT(INT, (SELECT COUNT(*) FROM aspnet_UsersInRoles ur JOIN aspnet_Roles r ON r.RoleId = ur.RoleId WHERE ur.UserId = u.Userid AND r.RoleName = 'BulkFax')) AS BulkFax,
    CONVERT(INT, (SELECT COUNT(*) FROM aspnet_UsersInRoles ur JOIN aspnet_Roles r ON r.RoleId = ur.RoleId WHERE ur.UserId = u.Userid AND r.RoleName = 'Administrators')) AS Administrators
FROM UserData u JOIN Tree t ON t.ID = u.CompanyID JOIN Company c ON c.ID = u.CompanyID
JOIN aspnet_Users a ON a.UserId = u.Userid JOIN aspnet_Membership m ON m.UserId = u.Userid
GO

CREATE PROCEDURE [dbo].[GetUsersByCompanyWithAccountTypes] @CompanyID INT
AS
SELECT u.Userid, u.Firstname, u.Surname, u.Reference, u.Fax, u.Phone, u.CreatedBy, u.UpdatedBy, u.DateUpdated, m.CreateDate,
    u.CompanyID, u.FormatID, u.Deleted, u.SendLoginDetails, u.NumberBank, a.UserName, m.Password, c.Name, m.Email,
    CONVERT(INT, (SELECT COUNT(*) FROM aspnet_UsersInRoles ur JOIN aspnet_Roles r ON r.RoleId = ur.RoleId WHERE ur.UserId = u.Userid AND r.RoleName = 'Inbound')) AS Inbound,
    CONVERT(INT, (SELECT COUNT(*) FROM aspnet_UsersInRoles ur JOIN aspnet_Roles r ON r.RoleId = ur.RoleId WHERE ur.UserId = u.Userid AND r.RoleName = 'Outbound')) AS Outbound,
    CONVERT(INT, (SELECT COUNT(*) FROM aspnet_UsersInRoles ur JOIN aspnet_Roles r ON r.RoleId = ur.RoleId WHERE ur.UserId = u.Userid AND r.RoleName = 'BulkFax')) AS BulkFax,
    CONVERT(INT, (SELECT COUNT(*) FROM aspnet_UsersInRoles ur JOIN aspnet_Roles r ON r.RoleId = ur.RoleId WHERE ur.UserId = u.Userid AND r.RoleName = 'Administrators')) AS Administrators
FROM UserData u JOIN Company c ON c.ID = u.CompanyID
JOIN aspnet_Users a ON a.UserId = u.Userid JOIN aspnet_Membership m ON m.UserId = u.Userid
WHERE u.CompanyID = @CompanyID
GO

-- A company's faxes with their status, company and company type.
CREATE PROCEDURE [dbo].[GetFaxesByAllCompany] @CompanyID INT, @StartDate DATETIME, @EndDate DATETIME
AS
WITH Tree AS (SELECT ID FROM Company WHERE ID = @CompanyID UNION ALL SELECT c.ID FROM Company c JOIN Tree t ON c.ParentID = t.ID)
SELECT f.FID, CONVERT(BIGINT, NULL) AS ID, f.Username, f.FromNumber, f.ToNumber, f.StatusID, f.Pages, f.Minutes, f.DateSent, f.Coversheet, f.CompanyID,
    f.Received, f.LevelID, f.Price, f.ProductID, f.GroupCode, CONVERT(VARCHAR(500), NULL) AS Email, f.Cost, f.Commission, f.SubCommission, f.Seconds,
    f.CompanyTypeID, f.Rated, f.Delivered, CONVERT(MONEY, f.Commission) AS FaxCommission, c.Name, s.Status AS FaxStatus, c.Reference, ct.Name AS CompanyTypeName
FROM Fax f JOIN Tree t ON t.ID = f.CompanyID JOIN Company c ON c.ID = f.CompanyID
LEFT JOIN Status s ON s.ID = f.StatusID LEFT JOIN CompanyType ct ON ct.ID = c.CompanyTypeID
WHERE f.DateSent >= @StartDate AND f.DateSent < @EndDate ORDER BY f.DateSent
GO

CREATE PROCEDURE [dbo].[GetFaxesByCompany] @CompanyID INT, @StartDate DATETIME, @EndDate DATETIME
AS
SELECT f.FID, CONVERT(BIGINT, NULL) AS ID, f.Username, f.FromNumber, f.ToNumber, f.StatusID, f.Pages, f.Minutes, f.DateSent, f.Coversheet, f.CompanyID,
    f.Received, f.LevelID, f.Price, f.ProductID, f.GroupCode, CONVERT(VARCHAR(500), NULL) AS Email, f.Cost, f.Commission, f.SubCommission, f.Seconds,
    f.CompanyTypeID, f.Rated, f.Delivered, CONVERT(MONEY, f.Commission) AS FaxCommission, c.Name, s.Status AS FaxStatus, c.Reference, ct.Name AS CompanyTypeName
FROM Fax f JOIN Company c ON c.ID = f.CompanyID
LEFT JOIN Status s ON s.ID = f.StatusID LEFT JOIN CompanyType ct ON ct.ID = c.CompanyTypeID
WHERE f.CompanyID = @CompanyID AND f.DateSent >= @StartDate AND f.DateSent < @EndDate ORDER BY f.DateSent
GO

-- A company's own and its sub-companies' faxes: minutes, commission in cents, base, count.
CREATE PROCEDURE [dbo].[GetMinutesAndCommissionByCompany] @CompanyID INT, @StartDate DATETIME, @EndDate DATETIME
AS
WITH Tree AS (SELECT ID FROM Company WHERE ID = @CompanyID UNION ALL SELECT c.ID FROM Company c JOIN Tree t ON c.ParentID = t.ID)
SELECT CONVERT(FLOAT, ISNULL(SUM(f.Minutes), 0)) AS Minutes, CONVERT(FLOAT, ISNULL(SUM(f.Commission), 0) * 100) AS Commission,
    CONVERT(FLOAT, ISNULL(SUM(f.Price), 0)) AS Base, COUNT(*) AS Faxes
FROM Fax f JOIN Tree t ON t.ID = f.CompanyID WHERE f.DateSent >= @StartDate AND f.DateSent < @EndDate
GO

-- Per product of a company's own faxes: minutes, commission in cents, product name, product ID,
-- seconds, pages, base, commission type.
CREATE PROCEDURE [dbo].[GetMinutesAndCommissionByThisCompany] @CompanyID INT, @StartDate DATETIME, @EndDate DATETIME, @LevelID INT
AS
SELECT CONVERT(FLOAT, SUM(f.Minutes)) AS Minutes, CONVERT(FLOAT, SUM(f.Commission) * 100) AS Commission, p.Name AS Product, p.ID AS ProductID,
    CONVERT(FLOAT, SUM(f.Seconds)) AS Seconds, CONVERT(FLOAT, SUM(f.Pages)) AS Pages, CONVERT(FLOAT, SUM(f.Price)) AS Base, p.CommissionTypeID
FROM Fax f JOIN Product p ON p.ID = f.ProductID
WHERE f.CompanyID = @CompanyID AND f.DateSent >= @StartDate AND f.DateSent < @EndDate
GROUP BY p.Name, p.ID, p.CommissionTypeID
GO

-- The same per product for the faxes of a company's sub-companies.
CREATE PROCEDURE [dbo].[GetChildMinutesAndCommissionByCompany] @CompanyID INT, @StartDate DATETIME, @EndDate DATETIME
AS
WITH Tree AS (SELECT ID FROM Company WHERE ParentID = @CompanyID UNION ALL SELECT c.ID FROM Company c JOIN Tree t ON c.ParentID = t.ID)
SELECT CONVERT(FLOAT, SUM(f.Minutes)) AS Minutes, CONVERT(FLOAT, SUM(f.SubCommission) * 100) AS Commission, p.Name AS Product, p.ID AS ProductID,
    CONVERT(FLOAT, SUM(f.Seconds)) AS Seconds, CONVERT(FLOAT, SUM(f.Pages)) AS Pages, CONVERT(FLOAT, SUM(f.Price)) AS Base, p.CommissionTypeID
FROM Fax f JOIN Tree t ON t.ID = f.CompanyID JOIN Product p ON p.ID = f.ProductID
WHERE f.DateSent >= @StartDate AND f.DateSent < @EndDate
GROUP BY p.Name, p.ID, p.CommissionTypeID
GO

-- Per sales person, company, month and product: minutes, pages, revenue, the company's target
-- and a commission of 5% of the revenue.
CREATE PROCEDURE [dbo].[GetSalesPersonCommission] @StartDate DATETIME, @EndDate DATETIME
AS
SELECT sp.Name AS SalesPerson, c.Name AS Company, CONVERT(NVARCHAR(30), SUBSTRING(CONVERT(NVARCHAR(30), f.DateSent, 120), 1, 7)) AS Month, p.Name AS Product,
    CONVERT(INT, SUM(f.Minutes)) AS minutes, CONVERT(INT, SUM(f.Pages)) AS Pages, CONVERT(MONEY, SUM(f.Price)) AS revenue,
    CONVERT(MONEY, c.Target) AS Target, CONVERT(MONEY, SUM(f.Price) * 0.05) AS Commission
FROM Fax f JOIN Company c ON c.ID = f.CompanyID JOIN SalesPerson sp ON sp.ID = c.SalesPersonID JOIN Product p ON p.ID = f.ProductID
WHERE f.DateSent >= @StartDate AND f.DateSent < @EndDate
GROUP BY sp.Name, c.Name, SUBSTRING(CONVERT(NVARCHAR(30), f.DateSent, 120), 1, 7), p.Name, c.Target
GO
