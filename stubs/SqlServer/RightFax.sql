-- The fax server's RightFax database, outside this product: the two tables the service counts
-- members of a group code in.
CREATE TABLE [dbo].[Groups] (
    [handle] NVARCHAR(50) NOT NULL PRIMARY KEY,
    [GroupID] NVARCHAR(50) NULL
)
GO
CREATE TABLE [dbo].[Users] (
    [UserID] NVARCHAR(50) NOT NULL PRIMARY KEY,
    [GroupID] NVARCHAR(50) NULL
)
GO
