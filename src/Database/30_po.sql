CREATE TABLE OPOR (
    docEntry INT IDENTITY(1,1) PRIMARY KEY,
    po VARCHAR(20) NULL,
    status VARCHAR(20) NOT NULL DEFAULT 'OPEN',
    docdate DATETIME NOT NULL DEFAULT GETDATE(),
    cardcode VARCHAR(20) NULL,
    cardName VARCHAR(200) NULL,
    whsCode VARCHAR(100) NULL,
    gross DECIMAL(18,2) NOT NULL DEFAULT 0,
    discount DECIMAL(18,2) NOT NULL DEFAULT 0,
    net DECIMAL(18,2) NOT NULL DEFAULT 0,
    encodeBy VARCHAR(100) NULL,
    _address VARCHAR(500) NULL,
    person VARCHAR(100) NULL,
    number VARCHAR(50) NULL,
    prepBy VARCHAR(100) NULL,
    prepByPosition VARCHAR(100) NULL,
    notedBy VARCHAR(100) NULL,
    notedByPosition VARCHAR(100) NULL,
    notedBy1 VARCHAR(100) NULL,
    notedBy1Position VARCHAR(100) NULL,
    appby VARCHAR(100) NULL,
    appbyPosition VARCHAR(100) NULL,
    remarks VARCHAR(500) NULL
)
GO
CREATE TABLE POR1 (
    lineNum INT IDENTITY(1,1) PRIMARY KEY,
    docentry VARCHAR(20) NOT NULL,
    itemCode VARCHAR(30) NULL,
    itemName VARCHAR(200) NULL,
    UOM VARCHAR(10) NULL,
    Quantity INT NOT NULL DEFAULT 0,
    u_Qty INT NOT NULL DEFAULT 0,
    openQty INT NOT NULL DEFAULT 0,
    U_price DECIMAL(18,2) NOT NULL DEFAULT 0,
    lineTotal DECIMAL(18,2) NOT NULL DEFAULT 0,
    remarks VARCHAR(500) NULL
)
GO
CREATE PROCEDURE spPO
    @function VARCHAR(50) = '',
    @docentry VARCHAR(20) = '',
    @PO VARCHAR(20) = '',
    @cardcode VARCHAR(20) = '',
    @cardName VARCHAR(200) = '',
    @whsCode VARCHAR(100) = '',
    @gross DECIMAL(18,2) = 0,
    @discount DECIMAL(18,2) = 0,
    @net DECIMAL(18,2) = 0,
    @encodeBy VARCHAR(100) = '',
    @_address VARCHAR(500) = '',
    @person VARCHAR(100) = '',
    @number VARCHAR(50) = '',
    @prepBy VARCHAR(100) = '',
    @prepByPosition VARCHAR(100) = '',
    @notedBy VARCHAR(100) = '',
    @notedByPosition VARCHAR(100) = '',
    @notedBy1 VARCHAR(100) = '',
    @notedBy1Position VARCHAR(100) = '',
    @appby VARCHAR(100) = '',
    @appbyPosition VARCHAR(100) = '',
    @remarks VARCHAR(500) = '',
    @itemCode VARCHAR(30) = '',
    @itemName VARCHAR(200) = '',
    @UOM VARCHAR(10) = 'PC',
    @openQty INT = 0,
    @u_Qty INT = 0,
    @U_price DECIMAL(18,2) = 0,
    @Quantity INT = 0,
    @lineTotal DECIMAL(18,2) = 0,
    @brand VARCHAR(100) = '',
    @stockClassification VARCHAR(50) = ''
AS
BEGIN
    SET NOCOUNT ON
    DECLARE @newid INT
    IF @function = 'inserOPOR'
    BEGIN
        INSERT INTO OPOR (cardcode, cardName, whsCode, gross, discount, net, encodeBy, _address, person, number,
            prepBy, prepByPosition, notedBy, notedByPosition, notedBy1, notedBy1Position, appby, appbyPosition, remarks)
        VALUES (@cardcode, @cardName, @whsCode, @gross, @discount, @net, @encodeBy, @_address, @person, @number,
            @prepBy, @prepByPosition, @notedBy, @notedByPosition, @notedBy1, @notedBy1Position, @appby, @appbyPosition, @remarks)
        SET @newid = SCOPE_IDENTITY()
        SELECT @newid AS docEntry
        RETURN
    END
    IF @function = 'updatePONumber'
    BEGIN
        UPDATE OPOR SET po = 'PO' + RIGHT('000000' + CAST(docEntry AS VARCHAR(10)), 6) WHERE docEntry = @docentry
        SELECT po FROM OPOR WHERE docEntry = @docentry
        RETURN
    END
    IF @function = 'insertPOR1'
    BEGIN
        INSERT INTO POR1 (docentry, itemCode, itemName, UOM, Quantity, u_Qty, openQty, U_price, lineTotal, remarks)
        VALUES (@docentry, @itemCode, @itemName, @UOM, @Quantity, @u_Qty, @openQty, @U_price, @lineTotal, @remarks)
        RETURN
    END
    IF @function = 'select-Brand'
    BEGIN
        SELECT DISTINCT Brand AS brand FROM VendorAdd
        WHERE CAST(VendorCode AS VARCHAR(20)) = @brand AND ISNULL(Brand, '') <> '' ORDER BY Brand
        RETURN
    END
    IF @function = 'select-Items'
    BEGIN
        SELECT ISNULL(itemcode, '') AS itemcode, ISNULL(itemname, '') AS itemname, ISNULL(SKUCODE, '') AS SKUCODE,
            ISNULL(poCost, 0) AS poCost
        FROM ItemMaster
        WHERE brand = @brand AND stockClassification = @stockClassification AND ISNULL(itemname, '') LIKE '%' + @itemName + '%'
        ORDER BY itemname
        RETURN
    END
    IF @function = 'loadPOList'
    BEGIN
        SELECT po, status, docdate, ISNULL(cardName, '') AS cardname, net FROM OPOR
        WHERE ISNULL(po, '') <> '' AND (po LIKE '%' + @PO + '%' OR ISNULL(cardName, '') LIKE '%' + @PO + '%')
        ORDER BY docEntry DESC
        RETURN
    END
    IF @function = 'loadPostedPO' OR @function = 'printPO'
    BEGIN
        IF @function = 'printPO' SET @PO = @docentry
        SELECT h.po, h.status, ISNULL(h.cardcode, '') AS cardcode, ISNULL(h.cardName, '') AS cardname,
            ISNULL(h._address, '') AS _address, ISNULL(h.person, '') AS person, ISNULL(h.number, '') AS number,
            ISNULL(h.whsCode, '') AS warehouse, ISNULL(h.remarks, '') AS remarksHdr, ISNULL(h.encodeBy, '') AS encodeBy,
            h.docdate, h.gross, h.discount, h.net, ISNULL(d.itemCode, '') AS itemcode, ISNULL(d.itemName, '') AS itemname,
            ISNULL(i.SKUCODE, '') AS skuCode, d.u_Qty AS u_qty, d.U_price AS poCost, d.lineTotal AS linetotal,
            ISNULL(d.remarks, '') AS remarksdtl
        FROM OPOR h JOIN POR1 d ON d.docentry = h.po LEFT JOIN ItemMaster i ON i.itemcode = d.itemCode
        WHERE h.po = @PO
        ORDER BY d.lineNum
        RETURN
    END
    IF @function = 'cancelPO'
    BEGIN
        UPDATE OPOR SET status = 'CANCELLED' WHERE po = @PO
        RETURN
    END
    IF @function = 'duplicatePOHdr'
    BEGIN
        INSERT INTO OPOR (cardcode, cardName, whsCode, gross, discount, net, encodeBy, _address, person, number,
            prepBy, prepByPosition, notedBy, notedByPosition, notedBy1, notedBy1Position, appby, appbyPosition, remarks)
        SELECT cardcode, cardName, whsCode, gross, discount, net, encodeBy, _address, person, number,
            prepBy, prepByPosition, notedBy, notedByPosition, notedBy1, notedBy1Position, appby, appbyPosition, remarks
        FROM OPOR WHERE po = @PO
        SET @newid = SCOPE_IDENTITY()
        SELECT @newid AS docEntry
        RETURN
    END
    IF @function = 'duplicatePODtl'
    BEGIN
        INSERT INTO POR1 (docentry, itemCode, itemName, UOM, Quantity, u_Qty, openQty, U_price, lineTotal, remarks)
        SELECT @docentry, itemCode, itemName, UOM, Quantity, u_Qty, Quantity, U_price, lineTotal, remarks
        FROM POR1 WHERE docentry = @PO ORDER BY lineNum
        RETURN
    END
END
GO
CREATE PROCEDURE spTools
    @function VARCHAR(50) = '',
    @AccessStat VARCHAR(50) = '',
    @empname VARCHAR(100) = '',
    @cardname VARCHAR(200) = ''
AS
BEGIN
    SET NOCOUNT ON
    IF @function = 'getStockClassification'
    BEGIN
        SELECT stockClassification, stockClassCode FROM StockClassification ORDER BY id
        RETURN
    END
    IF @function = 'getDeliveryDestination'
    BEGIN
        SELECT DestinationDesc FROM DeliveryDestination WHERE IsActive = 1 ORDER BY DestinationDesc
        RETURN
    END
    IF @function = 'getBrand'
    BEGIN
        SELECT DISTINCT brand FROM Brand ORDER BY brand
        RETURN
    END
    IF @function = 'getUsers'
    BEGIN
        SELECT ID, empid, empname, ISNULL(dept, '') AS dept FROM UserMaster
        WHERE Status = 'ACTIVE' AND (@empname = '' OR empname = @empname)
        ORDER BY empname
        RETURN
    END
    IF @function = 'loadVendor'
    BEGIN
        SELECT ISNULL(a.Docentry, 0) AS docentry, CAST(v.VendorCode AS VARCHAR(20)) AS cardCode, v.VendorName AS cardName,
            ISNULL(a.Addrss, '') AS _address, ISNULL(u.empname, '') AS person, ISNULL(a.ContN, '') AS number
        FROM VendorMaint v LEFT JOIN VendorAdd a ON a.VendorCode = v.VendorCode LEFT JOIN UserMaster u ON u.ID = a.ContP
        WHERE v.Stat = 1 AND v.VendorName LIKE '%' + @cardname + '%'
        ORDER BY v.VendorName, a.Docentry
        RETURN
    END
END
GO
