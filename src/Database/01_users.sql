-- Users and sign-in (userMaster, spLogin).
CREATE TABLE userMaster (
    id INT IDENTITY(1,1) PRIMARY KEY,
    empid VARCHAR(20) NOT NULL,
    empname VARCHAR(100) NOT NULL,
    docDate DATETIME NOT NULL DEFAULT GETDATE(),
    whscode VARCHAR(50) NOT NULL DEFAULT '',
    dept VARCHAR(50) NOT NULL DEFAULT '',
    uType VARCHAR(30) NOT NULL DEFAULT '',
    status VARCHAR(20) NOT NULL DEFAULT 'ACTIVE',
    userName VARCHAR(50) NOT NULL,
    userPassword VARCHAR(50) NOT NULL,
    Notedby_Flag BIT NOT NULL DEFAULT 0,
    Notedby_Status_Flag BIT NOT NULL DEFAULT 0,
    ApprovedBy_Flag BIT NOT NULL DEFAULT 0,
    ApprovedBy_Status_Flag BIT NOT NULL DEFAULT 0,
    activatedBy VARCHAR(100) NOT NULL DEFAULT '',
    position VARCHAR(100) NOT NULL DEFAULT '',
    emailAdd VARCHAR(100) NOT NULL DEFAULT '',
    mobileNo VARCHAR(30) NOT NULL DEFAULT '',
    telNo VARCHAR(30) NOT NULL DEFAULT ''
)
GO

-- @function 'checkLogin': the signed-in user's name, id and type, for an active account whose
-- user name and password match.
CREATE PROCEDURE spLogin
    @function VARCHAR(30),
    @username VARCHAR(50) = NULL,
    @password VARCHAR(50) = NULL
AS
BEGIN
    SET NOCOUNT ON

    IF @function = 'checkLogin'
    BEGIN
        SELECT empname, empid, uType
        FROM userMaster
        WHERE userName = @username
          AND userPassword = @password
          AND status = 'ACTIVE'
    END
END
GO
