-- Sales: sales orders (SalesOrderHdr/SalesOrderDtl), sales invoices (InvoiceHdr/InvoiceDtl) and
-- applications of payment (AOP_Hdr/AOP_Dtl), with spSalesOrder, spSelectSO and spTransfer.
-- An order goes CREATED, CONFIRMED (approved), FOR PICKING, COMPLETED (picked), or CANCELLED.
-- SalesOrderHdr.CustomerCode is the customer's address (CustMasterDtl.CustomerCode);
-- InvoiceHdr.CustomerCode is the customer (CustMasterHdr.Docentry). A line of an order is
-- keyed by its order and its item code.
-- An item's stock on hand is what was received on PO lines of POs not CANCELLED (ordered less
-- open) less the approved quantity of the lines of COMPLETED orders.

CREATE TABLE SalesOrderHdr (
    Docentry INT IDENTITY(1,1) NOT NULL PRIMARY KEY,
    SONo INT NULL,
    CustomerCode INT NULL,
    Docdate DATETIME NOT NULL DEFAULT GETDATE(),
    Doctotal DECIMAL(18,2) NOT NULL DEFAULT 0,
    Status VARCHAR(20) NOT NULL DEFAULT 'CREATED',
    Docstatus VARCHAR(10) NOT NULL DEFAULT 'OPEN',
    EncoderID VARCHAR(50) NULL,
    Remarks VARCHAR(500) NOT NULL DEFAULT '',
    DeliveryInstruction VARCHAR(500) NOT NULL DEFAULT '',
    PreparedBy VARCHAR(100) NOT NULL DEFAULT '',
    NotedBy VARCHAR(100) NOT NULL DEFAULT '',
    ApprovedBy VARCHAR(100) NOT NULL DEFAULT '',
    Monthofsale INT NOT NULL DEFAULT 0,
    Yrofsale INT NOT NULL DEFAULT 0
)
GO

CREATE TABLE SalesOrderDtl (
    Docentry INT NOT NULL,
    Itemcode VARCHAR(30) NOT NULL,
    SKUCode VARCHAR(50) NOT NULL DEFAULT '',
    SRP DECIMAL(18,2) NOT NULL DEFAULT 0,
    Qty DECIMAL(18,2) NOT NULL DEFAULT 0,
    AppQty DECIMAL(18,2) NOT NULL DEFAULT 0,
    LineTotal DECIMAL(18,2) NOT NULL DEFAULT 0,
    LnStatus VARCHAR(5) NOT NULL DEFAULT 'O',
    PRIMARY KEY (Docentry, Itemcode)
)
GO

CREATE TABLE InvoiceHdr (
    Docentry INT IDENTITY(1,1) NOT NULL PRIMARY KEY,
    InvoiceNo VARCHAR(30) NULL,
    CustomerCode INT NULL,
    Docdate DATETIME NOT NULL DEFAULT GETDATE(),
    DocTotal DECIMAL(18,2) NOT NULL DEFAULT 0,
    CreatedBy VARCHAR(100) NULL
)
GO

CREATE TABLE InvoiceDtl (
    Docentry INT NOT NULL,
    SORNo INT NULL,
    ItemCode VARCHAR(30) NULL,
    ItemName VARCHAR(200) NULL,
    SkuCode VARCHAR(50) NULL,
    Qty DECIMAL(18,2) NOT NULL DEFAULT 0,
    SRP DECIMAL(18,2) NOT NULL DEFAULT 0,
    DealerMargin DECIMAL(18,2) NOT NULL DEFAULT 0,
    AdditionalPercent DECIMAL(18,2) NOT NULL DEFAULT 0,
    LineTotal DECIMAL(18,2) NOT NULL DEFAULT 0,
    LnNetAmt DECIMAL(18,2) NOT NULL DEFAULT 0,
    Stat VARCHAR(5) NULL
)
GO

CREATE TABLE AOP_Hdr (
    DocEntry INT IDENTITY(1,1) NOT NULL PRIMARY KEY,
    AppAmt DECIMAL(18,2) NOT NULL DEFAULT 0,
    Curr VARCHAR(5) NULL,
    PostedBy VARCHAR(100) NULL,
    PostDate DATETIME NOT NULL DEFAULT GETDATE()
)
GO

CREATE TABLE AOP_Dtl (
    Docentry INT NOT NULL,
    Linenum INT NOT NULL,
    BaseEntry INT NULL,
    TransType VARCHAR(1) NOT NULL,
    ChNo VARCHAR(50) NULL,
    BankCode VARCHAR(50) NULL,
    AppAmt DECIMAL(18,2) NOT NULL DEFAULT 0
)
GO

CREATE PROCEDURE spSalesOrder
    @param VARCHAR(30) = '',
    @Docentry INT = 0,
    @SONo INT = 0,
    @CustomerCode INT = 0,
    @Doctotal FLOAT = 0,
    @Status VARCHAR(20) = '',
    @Docstatus VARCHAR(10) = 'OPEN',
    @EncoderID VARCHAR(50) = '',
    @Remarks VARCHAR(500) = '',
    @DeliveryInstruction VARCHAR(500) = '',
    @PreparedBy VARCHAR(100) = '',
    @NotedBy VARCHAR(100) = '',
    @ApprovedBy VARCHAR(100) = '',
    @Monthofsale INT = 0,
    @Yrofsale INT = 0,
    @Itemcode VARCHAR(30) = '',
    @SKUCode VARCHAR(50) = '',
    @SRP FLOAT = 0,
    @Qty FLOAT = 0,
    @AppQty FLOAT = 0,
    @LineTotal FLOAT = 0,
    @LnStatus VARCHAR(5) = 'O'
AS
BEGIN
    SET NOCOUNT ON
    DECLARE @n INT
    IF @param <> 'upsert-hdr' AND @param <> 'insert-dtl'
        SELECT @Docentry = Docentry FROM SalesOrderHdr WHERE SONo = @SONo

    IF @param = 'upsert-hdr'
    BEGIN
        IF @SONo = 0
        BEGIN
            INSERT INTO SalesOrderHdr (CustomerCode, Docdate, Doctotal, Status, Docstatus, EncoderID, Remarks,
                DeliveryInstruction, PreparedBy, NotedBy, ApprovedBy, Monthofsale, Yrofsale)
            VALUES (@CustomerCode, GETDATE(), @Doctotal, @Status, @Docstatus, ISNULL(@EncoderID, ''), ISNULL(@Remarks, ''),
                ISNULL(@DeliveryInstruction, ''), ISNULL(@PreparedBy, ''), ISNULL(@NotedBy, ''), ISNULL(@ApprovedBy, ''),
                @Monthofsale, @Yrofsale)
            SET @Docentry = SCOPE_IDENTITY()
            UPDATE SalesOrderHdr SET SONo = @Docentry WHERE Docentry = @Docentry
        END
        ELSE
        BEGIN
            SELECT @Docentry = Docentry FROM SalesOrderHdr WHERE SONo = @SONo
            UPDATE SalesOrderHdr SET CustomerCode = @CustomerCode, Doctotal = @Doctotal, Remarks = ISNULL(@Remarks, ''),
                DeliveryInstruction = ISNULL(@DeliveryInstruction, ''), PreparedBy = ISNULL(@PreparedBy, ''),
                NotedBy = ISNULL(@NotedBy, ''), ApprovedBy = ISNULL(@ApprovedBy, ''),
                Monthofsale = @Monthofsale, Yrofsale = @Yrofsale
            WHERE Docentry = @Docentry
            DELETE FROM SalesOrderDtl WHERE Docentry = @Docentry
        END
        SELECT @Docentry AS Docentry
        RETURN
    END

    IF @param = 'insert-dtl'
    BEGIN
        INSERT INTO SalesOrderDtl (Docentry, Itemcode, SKUCode, SRP, Qty, AppQty, LineTotal, LnStatus)
        VALUES (@Docentry, @Itemcode, ISNULL(@SKUCode, ''), @SRP, @Qty, @Qty, @LineTotal, @LnStatus)
        SELECT SONo FROM SalesOrderHdr WHERE Docentry = @Docentry
        RETURN
    END

    IF @param = 'select'
    BEGIN
        SELECT h.SONo AS SONO, ISNULL(c.Branch, '') AS Branch, h.CustomerCode, ISNULL(m.Docentry, 0) AS CustomerID,
            ISNULL(m.CustomerName, '') AS CustomerName, ISNULL(c.Address, '') AS Address,
            ISNULL(v.DivName, ISNULL(c.Division, '')) AS Division, ISNULL(u.empname, ISNULL(c.SalesPerson, '')) AS Agent,
            ISNULL(c.EmailAddress, '') AS EmailAddress, h.Remarks, h.Docdate, h.Status, h.DeliveryInstruction,
            h.PreparedBy, h.NotedBy, h.ApprovedBy AS Approvedby, h.Doctotal, h.Monthofsale, h.Yrofsale,
            d.Itemcode, ISNULL(i.itemname, '') AS Itemname, d.SKUCode, d.SRP, d.Qty, d.LineTotal, d.AppQty,
            ISNULL((SELECT SUM(r.u_Qty - r.openQty) FROM POR1 r INNER JOIN OPOR o ON o.po = r.docentry
                WHERE r.itemCode = d.Itemcode AND o.status <> 'CANCELLED'), 0)
            - ISNULL((SELECT SUM(x.AppQty) FROM SalesOrderDtl x INNER JOIN SalesOrderHdr y ON y.Docentry = x.Docentry
                WHERE x.Itemcode = d.Itemcode AND y.Status = 'COMPLETED'), 0) AS onhand
        FROM SalesOrderHdr h
            INNER JOIN SalesOrderDtl d ON d.Docentry = h.Docentry
            LEFT JOIN CustMasterDtl c ON c.CustomerCode = h.CustomerCode
            LEFT JOIN CustMasterHdr m ON m.Docentry = c.BaseEntry
            LEFT JOIN DivHdr v ON v.DivCode = c.Division
            LEFT JOIN userMaster u ON u.empid = c.SalesPerson
            LEFT JOIN ItemMaster i ON i.itemcode = d.Itemcode
        WHERE h.Docentry = @Docentry
        ORDER BY d.Itemcode
        RETURN
    END

    IF @param = 'delete-line'
    BEGIN
        DELETE FROM SalesOrderDtl WHERE Docentry = @Docentry AND Itemcode = @Itemcode
        UPDATE SalesOrderHdr SET Doctotal = ISNULL((SELECT SUM(LineTotal) FROM SalesOrderDtl WHERE Docentry = @Docentry), 0)
        WHERE Docentry = @Docentry
        RETURN
    END

    IF @param = 'Approve-dtl'
    BEGIN
        SELECT @n = COUNT(*) FROM SalesOrderDtl WHERE Docentry = @Docentry AND Itemcode = @Itemcode
        IF @n = 0
            INSERT INTO SalesOrderDtl (Docentry, Itemcode, SKUCode, SRP, Qty, AppQty, LineTotal, LnStatus)
            VALUES (@Docentry, @Itemcode, ISNULL(@SKUCode, ''), @SRP, @Qty, @AppQty, @SRP * @AppQty, 'O')
        ELSE
            UPDATE SalesOrderDtl SET AppQty = @AppQty, LineTotal = SRP * @AppQty
            WHERE Docentry = @Docentry AND Itemcode = @Itemcode
        RETURN
    END

    IF @param = 'Approve-hdr'
    BEGIN
        UPDATE SalesOrderHdr SET Status = @Status,
            Doctotal = ISNULL((SELECT SUM(LineTotal) FROM SalesOrderDtl WHERE Docentry = @Docentry), 0)
        WHERE Docentry = @Docentry
        RETURN
    END

    IF @param = 'update-status'
    BEGIN
        UPDATE SalesOrderHdr SET Status = @Status WHERE Docentry = @Docentry
        RETURN
    END
END
GO

CREATE PROCEDURE spSelectSO
    @param VARCHAR(30) = '',
    @Customer VARCHAR(200) = '',
    @Encoder VARCHAR(100) = '',
    @sdate DATETIME = NULL,
    @edate DATETIME = NULL,
    @Status VARCHAR(20) = NULL,
    @Branch VARCHAR(250) = '',
    @SalesPerson VARCHAR(100) = ''
AS
BEGIN
    SET NOCOUNT ON
    IF @param = 'select'
    BEGIN
        SELECT h.SONo AS SONO, ISNULL(m.CustomerName, '') AS CustomerName, ISNULL(c.Branch, '') AS Branch,
            ISNULL(u.empname, ISNULL(h.EncoderID, '')) AS EncodeBy, h.Docdate AS EncodeDate, h.Status,
            ISNULL(a.empname, ISNULL(c.SalesPerson, '')) AS Agent, h.Doctotal
        FROM SalesOrderHdr h
            LEFT JOIN CustMasterDtl c ON c.CustomerCode = h.CustomerCode
            LEFT JOIN CustMasterHdr m ON m.Docentry = c.BaseEntry
            LEFT JOIN userMaster u ON u.empid = h.EncoderID
            LEFT JOIN userMaster a ON a.empid = c.SalesPerson
        WHERE ISNULL(m.CustomerName, '') LIKE '%' + ISNULL(@Customer, '') + '%'
            AND (ISNULL(u.empname, ISNULL(h.EncoderID, '')) LIKE '%' + ISNULL(@Encoder, '') + '%'
                OR ISNULL(a.empname, ISNULL(c.SalesPerson, '')) LIKE '%' + ISNULL(@SalesPerson, '') + '%')
            AND ISNULL(c.Branch, '') LIKE '%' + ISNULL(@Branch, '') + '%'
            AND (@sdate IS NULL OR h.Docdate >= @sdate)
            AND (@edate IS NULL OR h.Docdate < DATEADD(DAY, 1, @edate))
            AND (@Status IS NULL OR h.Status = @Status)
        ORDER BY h.SONo
        RETURN
    END
END
GO

CREATE PROCEDURE spTransfer
    @function VARCHAR(30) = ''
AS
BEGIN
    SET NOCOUNT ON
    IF @function = 'LoadSOheader'
    BEGIN
        SELECT h.SONo, ISNULL(m.CustomerName, '') AS CustomerName, ISNULL(u.empname, ISNULL(h.EncoderID, '')) AS EncodeBy,
            h.Docdate AS EncodeDate, h.Status
        FROM SalesOrderHdr h
            LEFT JOIN CustMasterDtl c ON c.CustomerCode = h.CustomerCode
            LEFT JOIN CustMasterHdr m ON m.Docentry = c.BaseEntry
            LEFT JOIN userMaster u ON u.empid = h.EncoderID
        WHERE h.Status = 'FOR PICKING'
        ORDER BY h.SONo
        RETURN
    END
END
GO
