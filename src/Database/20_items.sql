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
