CREATE TABLE StockClassification (
    id INT IDENTITY(1,1) PRIMARY KEY,
    stockClassification VARCHAR(50) NOT NULL,
    stockClassCode VARCHAR(3) NOT NULL
)
GO
INSERT INTO StockClassification (stockClassification, stockClassCode) VALUES ('COMMERCIAL', 'A')
INSERT INTO StockClassification (stockClassification, stockClassCode) VALUES ('CLASS B', 'B')
INSERT INTO StockClassification (stockClassification, stockClassCode) VALUES ('CLASS C', 'C')
INSERT INTO StockClassification (stockClassification, stockClassCode) VALUES ('QUARANTINE', 'D')
GO
CREATE TABLE ItemMaster (
    id INT IDENTITY(1,1) PRIMARY KEY,
    itemcode VARCHAR(30) NULL,
    itemname VARCHAR(200) NULL,
    MYOBCode VARCHAR(50) NULL,
    SKUCODE VARCHAR(50) NULL,
    SKUCODE1 VARCHAR(50) NULL,
    uom VARCHAR(10) NULL,
    conv VARCHAR(10) NULL,
    stockStatus VARCHAR(20) NULL,
    stockClassification VARCHAR(50) NULL,
    stockClassCode VARCHAR(3) NULL,
    stockCondition VARCHAR(50) NULL,
    brand VARCHAR(100) NULL,
    brandCode VARCHAR(3) NULL,
    category1 VARCHAR(100) NULL,
    category2 VARCHAR(100) NULL,
    storageCondition VARCHAR(50) NULL,
    itemLength VARCHAR(30) NULL,
    itemWidth VARCHAR(30) NULL,
    itemWeight VARCHAR(30) NULL,
    remarks VARCHAR(500) NULL,
    SRP DECIMAL(18,2) NULL,
    srpCurrency VARCHAR(10) NULL,
    poCost DECIMAL(18,2) NULL,
    poCurrency VARCHAR(10) NULL,
    unitCost DECIMAL(18,2) NULL,
    unitCurrency VARCHAR(10) NULL,
    qtyInnerBox INT NULL
)
GO
CREATE TABLE Brand (
    cardcode VARCHAR(20) NOT NULL,
    brand VARCHAR(100) NOT NULL
)
GO
CREATE TABLE VendorMaint (
    VendorCode INT IDENTITY(1,1) PRIMARY KEY,
    VendorName VARCHAR(200) NOT NULL,
    Stat INT NOT NULL DEFAULT 1,
    EnBy VARCHAR(100) NULL,
    EnDate DATETIME NULL,
    UpdBy VARCHAR(100) NULL,
    UpdDate DATETIME NULL
)
GO
CREATE TABLE VendorAdd (
    Docentry INT IDENTITY(1,1) PRIMARY KEY,
    VendorCode INT NOT NULL,
    Addrss VARCHAR(500) NULL,
    ContP INT NULL,
    Email VARCHAR(100) NULL,
    ContN VARCHAR(50) NULL,
    Brand VARCHAR(100) NULL
)
GO
CREATE PROCEDURE spItemMaster
    @param VARCHAR(50) = '',
    @id VARCHAR(20) = '',
    @itemcode VARCHAR(30) = '',
    @itemname VARCHAR(200) = '',
    @MYOBCode VARCHAR(50) = '',
    @SKUCODE VARCHAR(50) = '',
    @SKUCODE1 VARCHAR(50) = '',
    @uom VARCHAR(10) = 'PC',
    @conv VARCHAR(10) = '1',
    @stockStatus VARCHAR(20) = '',
    @stockClassification VARCHAR(50) = '',
    @stockClassCode VARCHAR(3) = '',
    @stockCondition VARCHAR(50) = '',
    @brand VARCHAR(100) = '',
    @brandCode VARCHAR(3) = '',
    @category1 VARCHAR(100) = '',
    @category2 VARCHAR(100) = '',
    @storageCondition VARCHAR(50) = '',
    @itemLength VARCHAR(30) = '',
    @itemWidth VARCHAR(30) = '',
    @itemWeight VARCHAR(30) = '',
    @remarks VARCHAR(500) = '',
    @SRP VARCHAR(30) = '0',
    @srpCurrency VARCHAR(10) = '',
    @poCost VARCHAR(30) = '0',
    @poCurrency VARCHAR(10) = '',
    @unitCost VARCHAR(30) = '0',
    @unitCurrency VARCHAR(10) = '',
    @qtyInnerBox VARCHAR(30) = '0'
AS
BEGIN
    SET NOCOUNT ON
    DECLARE @n INT
    DECLARE @newid INT
    DECLARE @base INT
    DECLARE @bc VARCHAR(3)
    DECLARE @cc VARCHAR(3)
    SET @itemcode = ISNULL(@itemcode, '')
    SET @SKUCODE = ISNULL(@SKUCODE, '')
    SET @MYOBCode = ISNULL(@MYOBCode, '')
    SET @brand = ISNULL(@brand, '')
    IF ISNULL(@SRP, '') = '' SET @SRP = '0'
    IF ISNULL(@poCost, '') = '' SET @poCost = '0'
    IF ISNULL(@unitCost, '') = '' SET @unitCost = '0'
    IF ISNULL(@qtyInnerBox, '') = '' SET @qtyInnerBox = '0'

    IF @param = 'select-brand'
    BEGIN
        SELECT DISTINCT brand FROM Brand WHERE ISNULL(brand, '') <> '' ORDER BY brand
        RETURN
    END
    IF @param = 'select-brandCode'
    BEGIN
        SELECT TOP 1 cardcode FROM Brand WHERE brand = @brand
        RETURN
    END
    IF @param = 'select-category1'
    BEGIN
        SELECT DISTINCT category1 FROM ItemMaster WHERE brand = @brand AND ISNULL(category1, '') <> '' ORDER BY category1
        RETURN
    END
    IF @param = 'select-category2'
    BEGIN
        SELECT DISTINCT category2 FROM ItemMaster WHERE brand = @brand AND ISNULL(category2, '') <> '' ORDER BY category2
        RETURN
    END
    IF @param = 'select-storageCondition'
    BEGIN
        SELECT DISTINCT storageCondition FROM ItemMaster WHERE brand = @brand AND ISNULL(storageCondition, '') <> '' ORDER BY storageCondition
        RETURN
    END
    IF @param = 'select-stockClassCode'
    BEGIN
        SELECT stockClassCode FROM StockClassification WHERE stockClassification = @stockClassification
        RETURN
    END
    IF @param = 'check-SKU-MYOB'
    BEGIN
        SELECT TOP 1 ISNULL(itemcode, '') AS itemcode FROM ItemMaster
        WHERE (@SKUCODE <> '' AND SKUCODE = @SKUCODE) OR (@MYOBCode <> '' AND MYOBCode = @MYOBCode)
        RETURN
    END
    IF @param = 'insert'
    BEGIN
        INSERT INTO ItemMaster (itemcode, itemname, MYOBCode, SKUCODE, SKUCODE1, uom, conv, stockStatus,
            stockClassification, stockClassCode, stockCondition, brand, brandCode, category1, category2,
            storageCondition, itemLength, itemWidth, itemWeight, remarks, SRP, srpCurrency, poCost, poCurrency,
            unitCost, unitCurrency, qtyInnerBox)
        VALUES ('', @itemname, @MYOBCode, @SKUCODE, @SKUCODE1, @uom, @conv, @stockStatus,
            @stockClassification, @stockClassCode, @stockCondition, @brand, @brandCode, @category1, @category2,
            @storageCondition, @itemLength, @itemWidth, @itemWeight, @remarks, CAST(@SRP AS DECIMAL(18,2)), @srpCurrency,
            CAST(@poCost AS DECIMAL(18,2)), @poCurrency, CAST(@unitCost AS DECIMAL(18,2)), @unitCurrency, CAST(@qtyInnerBox AS INT))
        SET @newid = SCOPE_IDENTITY()
        SELECT @n = COUNT(*) FROM Brand WHERE brand = @brand
        IF @n = 0 AND @brand <> ''
            INSERT INTO Brand (cardcode, brand) VALUES (@brandCode, @brand)
        SELECT @newid AS id
        RETURN
    END
    IF @param = 'update-itemcode'
    BEGIN
        SELECT @bc = ISNULL(brandCode, ''), @cc = ISNULL(stockClassCode, '') FROM ItemMaster WHERE id = @id
        SELECT @base = MAX(id) FROM ItemMaster WHERE id <= @id AND stockClassCode = 'A' AND ISNULL(brandCode, '') = @bc
        SELECT @n = COUNT(*) FROM ItemMaster WHERE stockClassCode = 'A' AND ISNULL(brandCode, '') = @bc AND id <= ISNULL(@base, 0)
        UPDATE ItemMaster SET itemcode = @bc + RIGHT('0000' + CAST(@n AS VARCHAR(10)), 4) + @cc WHERE id = @id
        RETURN
    END
    IF @param = 'update'
    BEGIN
        UPDATE ItemMaster SET itemname = @itemname, MYOBCode = @MYOBCode, SKUCODE = @SKUCODE, SKUCODE1 = @SKUCODE1,
            stockStatus = @stockStatus, stockClassification = @stockClassification, stockClassCode = @stockClassCode,
            stockCondition = @stockCondition, brand = @brand, brandCode = @brandCode, category1 = @category1,
            category2 = @category2, storageCondition = @storageCondition, itemLength = @itemLength,
            itemWidth = @itemWidth, itemWeight = @itemWeight, remarks = @remarks, SRP = CAST(@SRP AS DECIMAL(18,2)),
            srpCurrency = @srpCurrency, poCost = CAST(@poCost AS DECIMAL(18,2)), poCurrency = @poCurrency,
            unitCost = CAST(@unitCost AS DECIMAL(18,2)), unitCurrency = @unitCurrency, qtyInnerBox = CAST(@qtyInnerBox AS INT)
        WHERE itemcode = @itemcode
        RETURN
    END
    IF @param = 'loadItems'
    BEGIN
        SELECT ISNULL(itemcode, '') AS itemcode, ISNULL(itemname, '') AS itemname, ISNULL(SKUCODE, '') AS SKUCODE,
            ISNULL(SKUCODE1, '') AS SKUCODE1, ISNULL(MYOBCode, '') AS MYOBCode, ISNULL(stockClassification, '') AS stockClassification,
            ISNULL(stockStatus, '') AS stockStatus
        FROM ItemMaster
        WHERE brand = @brand AND ISNULL(SKUCODE, '') LIKE '%' + @SKUCODE + '%' AND ISNULL(itemcode, '') LIKE '%' + @itemcode + '%'
        ORDER BY id
        RETURN
    END
    IF @param = 'loadItemInformation'
    BEGIN
        SELECT ISNULL(itemcode, '') AS itemcode, ISNULL(itemname, '') AS itemname, ISNULL(stockStatus, '') AS stockStatus,
            ISNULL(brand, '') AS brand, ISNULL(brandCode, '') AS brandCode, ISNULL(category1, '') AS category1,
            ISNULL(category2, '') AS category2, ISNULL(stockClassification, '') AS stockClassification,
            ISNULL(stockClassCode, '') AS stockClassCode, ISNULL(storageCondition, '') AS storageCondition,
            ISNULL(SKUCODE, '') AS SKUCODE, ISNULL(SKUCODE1, '') AS SKUCODE1, ISNULL(MYOBCode, '') AS MYOBCode,
            ISNULL(itemLength, '') AS itemLength, ISNULL(itemWidth, '') AS itemWidth, ISNULL(itemWeight, '') AS itemWeight,
            ISNULL(remarks, '') AS remarks, ISNULL(unitCost, 0) AS unitCost, ISNULL(unitCurrency, '') AS unitCurrency,
            ISNULL(poCost, 0) AS poCost, ISNULL(poCurrency, '') AS poCurrency, ISNULL(SRP, 0) AS srp,
            ISNULL(srpCurrency, '') AS srpCurrency, ISNULL(qtyInnerBox, 0) AS qtyInnerBox
        FROM ItemMaster WHERE itemcode = @itemcode
        RETURN
    END
    IF @param = 'select-allocated'
    BEGIN
        SELECT ISNULL(SUM(d.Qty), 0) AS allocated
        FROM SalesOrderDtl d JOIN SalesOrderHdr h ON h.Docentry = d.Docentry
        WHERE d.Itemcode = @itemcode AND h.Status IN ('CREATED', 'CONFIRMED', 'FOR PICKING')
        RETURN
    END
END
GO
CREATE PROCEDURE SP_VendorMaint
    @param VARCHAR(50) = '',
    @VendorCode VARCHAR(20) = NULL,
    @VendorName VARCHAR(200) = ''
AS
BEGIN
    SET NOCOUNT ON
    IF @param = 'Select'
    BEGIN
        IF @VendorCode IS NULL
            SELECT VendorCode, VendorName AS Vendorname, Stat FROM VendorMaint
            WHERE VendorName LIKE '%' + ISNULL(@VendorName, '') + '%' ORDER BY VendorName
        ELSE
            SELECT VendorCode, VendorName AS Vendorname, Stat FROM VendorMaint
            WHERE CAST(VendorCode AS VARCHAR(20)) LIKE '%' + @VendorCode + '%' ORDER BY VendorCode
        RETURN
    END
    IF @param = 'selectAddrs'
    BEGIN
        SELECT a.Docentry, ISNULL(a.Addrss, '') AS Addrss, ISNULL(u.empname, '') AS ContP, ISNULL(a.Email, '') AS Email,
            ISNULL(a.ContN, '') AS ContN, ISNULL(a.Brand, '') AS bRAND
        FROM VendorAdd a LEFT JOIN UserMaster u ON u.ID = a.ContP
        WHERE a.VendorCode = @VendorCode
        ORDER BY a.Docentry
        RETURN
    END
END
GO
CREATE PROCEDURE SPVendorUpdateInsert
    @param VARCHAR(50) = '',
    @VendorCode INT = 0,
    @VendorName VARCHAR(200) = '',
    @Stat INT = 1,
    @CreatedBy VARCHAR(100) = '',
    @Docentry INT = 0,
    @ContP INT = 0,
    @Email VARCHAR(100) = '',
    @ContN VARCHAR(50) = '',
    @Brand VARCHAR(100) = '',
    @VendorAddress VARCHAR(500) = ''
AS
BEGIN
    SET NOCOUNT ON
    DECLARE @n INT
    DECLARE @newid INT
    IF @param = 'insert-vendor'
    BEGIN
        SELECT @n = COUNT(*) FROM VendorMaint WHERE VendorName = @VendorName
        IF @n > 0
        BEGIN
            SELECT 0 AS VendorCode
            RETURN
        END
        INSERT INTO VendorMaint (VendorName, Stat, EnBy, EnDate) VALUES (@VendorName, @Stat, @CreatedBy, GETDATE())
        SET @newid = SCOPE_IDENTITY()
        SELECT @newid AS VendorCode
        RETURN
    END
    IF @param = 'update-vendor'
    BEGIN
        SELECT @n = COUNT(*) FROM VendorMaint WHERE VendorName = @VendorName AND VendorCode <> @VendorCode
        IF @n > 0
        BEGIN
            SELECT 0 AS VendorCode
            RETURN
        END
        UPDATE VendorMaint SET VendorName = @VendorName, Stat = @Stat, UpdBy = @CreatedBy, UpdDate = GETDATE()
        WHERE VendorCode = @VendorCode
        SELECT @VendorCode AS VendorCode
        RETURN
    END
    IF @param = 'update-insert-vendor-address'
    BEGIN
        IF @Docentry = 0
            INSERT INTO VendorAdd (VendorCode, Addrss, ContP, Email, ContN, Brand)
            VALUES (@VendorCode, @VendorAddress, @ContP, @Email, @ContN, @Brand)
        ELSE
            UPDATE VendorAdd SET Addrss = @VendorAddress, ContP = @ContP, Email = @Email, ContN = @ContN, Brand = @Brand
            WHERE Docentry = @Docentry
        RETURN
    END
END
GO
