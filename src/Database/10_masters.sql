-- Master data: customers and their addresses, group codes (grand fathers), payers, terms,
-- divisions, order types and delivery destinations.

CREATE TABLE GrpCode (
    GroupCode int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    GroupName nvarchar(100) NOT NULL,
    stat int NOT NULL DEFAULT 1
)
GO

CREATE TABLE CustMasterHdr (
    Docentry int NOT NULL PRIMARY KEY,
    CustomerName nvarchar(200) NOT NULL,
    isActive int NOT NULL DEFAULT 1,
    GroupCode int NULL
)
GO

CREATE TABLE CustMasterDtl (
    CustomerCode int NOT NULL PRIMARY KEY,
    BaseEntry int NOT NULL,
    Branch nvarchar(250) NOT NULL DEFAULT '',
    Address nvarchar(250) NOT NULL DEFAULT '',
    TraderName nvarchar(200) NOT NULL DEFAULT '',
    Owner nvarchar(200) NOT NULL DEFAULT '',
    PayerCode varchar(20) NULL,
    PayerDescription nvarchar(100) NULL,
    Division varchar(20) NULL,
    Method nvarchar(50) NULL,
    SalesPerson varchar(50) NULL,
    SalesPosition nvarchar(100) NULL,
    Mobile nvarchar(50) NULL,
    Telephone nvarchar(50) NULL,
    EmailAddress nvarchar(100) NULL,
    OrderType nvarchar(100) NULL,
    Terms varchar(20) NULL,
    CreditLimit varchar(30) NOT NULL DEFAULT '',
    CheckLimit varchar(30) NOT NULL DEFAULT '',
    ReqSL nvarchar(50) NOT NULL DEFAULT '',
    SL nvarchar(50) NOT NULL DEFAULT '',
    Remarks nvarchar(500) NOT NULL DEFAULT '',
    CreateBy nvarchar(100) NULL,
    CreateDate datetime NULL,
    UpdateBy nvarchar(100) NULL,
    UpdateDate datetime NULL,
    isActive int NOT NULL DEFAULT 1
)
GO

CREATE TABLE PyrMaint (
    PayerCode int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    PayerDesc nvarchar(100) NOT NULL,
    Stat int NOT NULL DEFAULT 1
)
GO

CREATE TABLE Terms (
    DocEntry int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    TermsDesc nvarchar(100) NOT NULL,
    NumOfDays int NOT NULL DEFAULT 0,
    stat int NOT NULL DEFAULT 1,
    CreateBy nvarchar(100) NULL,
    CreateDate datetime NULL
)
GO

CREATE TABLE DivHdr (
    DivCode int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    DivName nvarchar(100) NOT NULL,
    stat int NOT NULL DEFAULT 1
)
GO

CREATE TABLE OrdrHdr (
    OrdrCode int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    OrdrName nvarchar(100) NOT NULL,
    stat int NOT NULL DEFAULT 1
)
GO

CREATE TABLE DeliveryDestination (
    DestinationId int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    DestinationDesc nvarchar(200) NOT NULL,
    IsActive int NOT NULL DEFAULT 1,
    CreatedBy nvarchar(100) NULL,
    CreatedDate datetime NULL,
    UpdateBy nvarchar(100) NULL,
    UpdateDate datetime NULL
)
GO

CREATE PROCEDURE SPTerms
    @param varchar(20) = '',
    @Docentry int = 0,
    @TermsDesc nvarchar(100) = '',
    @NumOfDays int = 0,
    @stat int = 1
AS
BEGIN
    IF @param = 'select'
    BEGIN
        SELECT DocEntry, TermsDesc, NumOfDays, stat, CreateBy, CreateDate FROM Terms WHERE stat = 1 ORDER BY TermsDesc
    END
    ELSE IF @param = 'insert'
    BEGIN
        INSERT INTO Terms (TermsDesc, NumOfDays, stat, CreateDate) VALUES (@TermsDesc, @NumOfDays, @stat, GETDATE())
        SELECT 1
    END
    ELSE IF @param = 'update'
    BEGIN
        UPDATE Terms SET TermsDesc = @TermsDesc, NumOfDays = @NumOfDays, stat = @stat WHERE DocEntry = @Docentry
        SELECT 1
    END
    ELSE IF @param = 'delete'
    BEGIN
        DELETE FROM Terms WHERE DocEntry = @Docentry
    END
END
GO

CREATE PROCEDURE SPDeliveryDestination
    @param varchar(20) = '',
    @DestinationId int = 0,
    @DestinationDesc nvarchar(200) = '',
    @IsActive int = NULL,
    @CreatedBy nvarchar(100) = ''
AS
BEGIN
    IF @param = 'Select'
    BEGIN
        SELECT DestinationId, DestinationDesc, CreatedBy, CreatedDate, UpdateBy, UpdateDate, IsActive
        FROM DeliveryDestination
        WHERE DestinationDesc LIKE '%' + @DestinationDesc + '%' AND (@IsActive IS NULL OR IsActive = @IsActive)
        ORDER BY DestinationDesc
    END
    ELSE IF @param = 'Insert'
    BEGIN
        INSERT INTO DeliveryDestination (DestinationDesc, IsActive, CreatedBy, CreatedDate)
        VALUES (@DestinationDesc, @IsActive, @CreatedBy, GETDATE())
    END
    ELSE IF @param = 'Update'
    BEGIN
        UPDATE DeliveryDestination SET DestinationDesc = @DestinationDesc, IsActive = @IsActive,
            UpdateBy = @CreatedBy, UpdateDate = GETDATE()
        WHERE DestinationId = @DestinationId
    END
    ELSE IF @param = 'check-if-exists'
    BEGIN
        SELECT TOP 1 DestinationId FROM DeliveryDestination
        WHERE DestinationDesc = @DestinationDesc AND DestinationId <> @DestinationId
    END
END
GO
