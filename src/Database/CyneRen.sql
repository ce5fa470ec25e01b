-- CyneRen database (SQL Server). Run inside the program's database (PETROLBUNK1920).
-- Batches are separated by GO lines. Tables, views, the RemoveChar function, then the rows
-- the program relies on: company 1, cash account 37, the ADMIN user and the TOPSEARCH setting.

-- ---------------------------------------------------------------- masters

CREATE TABLE Master_Company (
    ID INT NOT NULL PRIMARY KEY,
    Name NVARCHAR(200),
    Address NVARCHAR(400),
    City NVARCHAR(100),
    Phone NVARCHAR(50),
    Startdate DATE,
    Enddate DATE
)
GO
-- ID is given by whoever inserts (no IDENTITY): the cash account must be ID 37.
CREATE TABLE Master_Account (
    ID INT NOT NULL PRIMARY KEY,
    Name NVARCHAR(200),
    ShortName NVARCHAR(100),
    Fullname NVARCHAR(200),
    Parent NVARCHAR(200),
    AccountType INT,
    IsGroup BIT DEFAULT 0,
    PartyType NVARCHAR(50),
    ROOT NVARCHAR(50),
    Profession NVARCHAR(100),
    Address1 NVARCHAR(400),
    City NVARCHAR(100),
    Phone1 NVARCHAR(50),
    Description NVARCHAR(400),
    Tank INT,
    TaxRate DECIMAL(18,2),
    PurchaseRate DECIMAL(18,2),
    Margin DECIMAL(18,2),
    Debit_OLD DECIMAL(18,2),
    Credit_OLD DECIMAL(18,2)
)
GO
CREATE TABLE Master_Product (
    ID INT IDENTITY(1,1) PRIMARY KEY,
    Name NVARCHAR(200),
    ShortName NVARCHAR(100),
    Parent NVARCHAR(200),
    IsGroup BIT DEFAULT 0,
    BarCode NVARCHAR(100),
    BatchPrefix NVARCHAR(50),
    Description NVARCHAR(400),
    Tax INT,
    Salesrate DECIMAL(18,2),
    Purchaserate DECIMAL(18,2),
    MRP DECIMAL(18,2),
    OpeningCost DECIMAL(18,2),
    OpeningStock DECIMAL(18,3),
    Quantity DECIMAL(18,3)
)
GO
CREATE TABLE Master_Unit (
    ID INT IDENTITY(1,1) PRIMARY KEY,
    Name NVARCHAR(100),
    Qty DECIMAL(18,3),
    Description NVARCHAR(400)
)
GO
CREATE TABLE Master_Pricelist (
    ID INT IDENTITY(1,1) PRIMARY KEY,
    ProductName INT,
    Unit INT,
    Qty DECIMAL(18,3),
    DiscountRate DECIMAL(18,2),
    Salesrate DECIMAL(18,2),
    MRPRate DECIMAL(18,2),
    Freeproduct INT,
    Freeproductqty DECIMAL(18,3),
    PurchaseRate DECIMAL(18,2),
    Salesrate1 DECIMAL(18,2),
    Salesrate2 DECIMAL(18,2)
)
GO
CREATE TABLE Master_Benefit (
    ID INT IDENTITY(1,1) PRIMARY KEY,
    Name NVARCHAR(200),
    Description1 NVARCHAR(400),
    Description2 NVARCHAR(400),
    Description3 NVARCHAR(400)
)
GO
CREATE TABLE Master_User (
    ID INT IDENTITY(1,1) PRIMARY KEY,
    Name NVARCHAR(100),
    Password NVARCHAR(100),
    UserType NVARCHAR(50)
)
GO
CREATE TABLE USER_RIGHTS (
    ID INT IDENTITY(1,1) PRIMARY KEY,
    USERTYPE NVARCHAR(50)
)
GO
CREATE TABLE Master_Batchlist (
    ID INT IDENTITY(1,1) PRIMARY KEY,
    Batchno NVARCHAR(100),
    Product INT,
    Package NVARCHAR(100),
    Quantity DECIMAL(18,3)
)
GO
CREATE TABLE MASTER_STYLE (ID INT IDENTITY(1,1) PRIMARY KEY, NAME NVARCHAR(200), DESCRIPTION1 NVARCHAR(400))
GO
CREATE TABLE MASTER_SIZE (ID INT IDENTITY(1,1) PRIMARY KEY, NAME NVARCHAR(200), DESCRIPTION1 NVARCHAR(400))
GO
CREATE TABLE MASTER_PATTERN (ID INT IDENTITY(1,1) PRIMARY KEY, NAME NVARCHAR(200), DESCRIPTION1 NVARCHAR(400))
GO
CREATE TABLE MASTER_COLOR (ID INT IDENTITY(1,1) PRIMARY KEY, NAME NVARCHAR(200), DESCRIPTION1 NVARCHAR(400))
GO
CREATE TABLE MASTER_MANUFACTURER (ID INT IDENTITY(1,1) PRIMARY KEY, NAME NVARCHAR(200), DESCRIPTION1 NVARCHAR(400))
GO

-- ---------------------------------------------------------------- settings

CREATE TABLE General_Settings (
    ID INT IDENTITY(1,1) PRIMARY KEY,
    Description NVARCHAR(200),
    Value1 NVARCHAR(1000),
    Value2 NVARCHAR(1000),
    Value3 NVARCHAR(1000),
    Value4 NVARCHAR(1000)
)
GO
-- Visiblity holds 'True'/'False' as written by Boolean.ToString.
CREATE TABLE GridAdjustment (
    ID INT IDENTITY(1,1) PRIMARY KEY,
    GridName NVARCHAR(200),
    Field NVARCHAR(200),
    Width INT,
    LabelName NVARCHAR(200),
    Visiblity NVARCHAR(10),
    Display_at INT
)
GO

-- ---------------------------------------------------------------- vouchers
-- The forms build the names as TABLE & "_Header" / "_Body" with TABLE = Sales or Purchase;
-- both pairs have the same columns. Date is the voucher day, BillTime the 'hh:mm tt' text.
-- Body Tax is the tax account's ID written as quoted text ('' when a line has no tax).

CREATE TABLE Sales_Header (
    ID INT IDENTITY(1,1) PRIMARY KEY,
    VNo NVARCHAR(50),
    RefVNo NVARCHAR(50),
    Date DATE,
    BillTime NVARCHAR(20),
    Account INT,
    Contra INT,
    Doctor INT,
    Patient INT,
    PointsCustomer INT,
    Pricelist NVARCHAR(50),
    Quantity DECIMAL(18,3),
    FreeProductQty DECIMAL(18,3),
    TotalItems INT,
    Gross DECIMAL(18,2),
    Tax DECIMAL(18,2),
    Discount DECIMAL(18,2),
    Discount1 DECIMAL(18,2),
    PointDiscount DECIMAL(18,2),
    Netcharges DECIMAL(18,2),
    NetAmount DECIMAL(18,2),
    RoundedPaise DECIMAL(18,2),
    InvoiceValue DECIMAL(18,2),
    ESTIMATEVALUE DECIMAL(18,2),
    CashAccount INT,
    CashReceipt DECIMAL(18,2),
    DiscountID INT,
    Salesman INT,
    ShiftID INT,
    ShiftManager INT,
    TowardsVNo NVARCHAR(200),
    Remarks1 NVARCHAR(400),
    Message NVARCHAR(1000),
    Status INT,
    Company INT,
    Username INT,
    Systemname NVARCHAR(100)
)
GO
CREATE TABLE Sales_Body (
    ID INT IDENTITY(1,1) PRIMARY KEY,
    VNo NVARCHAR(50),
    Salestype NVARCHAR(50),
    Product INT,
    Unit INT,
    Quantity DECIMAL(18,3),
    UnitQty DECIMAL(18,3),
    SalesRate DECIMAL(18,2),
    Purchaserate DECIMAL(18,2),
    MRPRate DECIMAL(18,2),
    Inclrate DECIMAL(18,2),
    Gross DECIMAL(18,2),
    DiscountRate DECIMAL(18,2),
    DiscountAmount DECIMAL(18,2),
    Tax NVARCHAR(20),
    TaxAmount DECIMAL(18,2),
    NetAmount DECIMAL(18,2),
    Pricelist NVARCHAR(50),
    Salesman INT,
    Remarks1 NVARCHAR(400),
    Company INT,
    Username INT,
    Systemname NVARCHAR(100)
)
GO
CREATE TABLE Purchase_Header (
    ID INT IDENTITY(1,1) PRIMARY KEY,
    VNo NVARCHAR(50),
    RefVNo NVARCHAR(50),
    Date DATE,
    BillTime NVARCHAR(20),
    Account INT,
    Contra INT,
    Doctor INT,
    Patient INT,
    PointsCustomer INT,
    Pricelist NVARCHAR(50),
    Quantity DECIMAL(18,3),
    FreeProductQty DECIMAL(18,3),
    TotalItems INT,
    Gross DECIMAL(18,2),
    Tax DECIMAL(18,2),
    Discount DECIMAL(18,2),
    Discount1 DECIMAL(18,2),
    PointDiscount DECIMAL(18,2),
    Netcharges DECIMAL(18,2),
    NetAmount DECIMAL(18,2),
    RoundedPaise DECIMAL(18,2),
    InvoiceValue DECIMAL(18,2),
    ESTIMATEVALUE DECIMAL(18,2),
    CashAccount INT,
    CashReceipt DECIMAL(18,2),
    DiscountID INT,
    Salesman INT,
    ShiftID INT,
    ShiftManager INT,
    TowardsVNo NVARCHAR(200),
    Remarks1 NVARCHAR(400),
    Message NVARCHAR(1000),
    Status INT,
    Company INT,
    Username INT,
    Systemname NVARCHAR(100)
)
GO
CREATE TABLE Purchase_Body (
    ID INT IDENTITY(1,1) PRIMARY KEY,
    VNo NVARCHAR(50),
    Salestype NVARCHAR(50),
    Product INT,
    Unit INT,
    Quantity DECIMAL(18,3),
    UnitQty DECIMAL(18,3),
    SalesRate DECIMAL(18,2),
    Purchaserate DECIMAL(18,2),
    MRPRate DECIMAL(18,2),
    Inclrate DECIMAL(18,2),
    Gross DECIMAL(18,2),
    DiscountRate DECIMAL(18,2),
    DiscountAmount DECIMAL(18,2),
    Tax NVARCHAR(20),
    TaxAmount DECIMAL(18,2),
    NetAmount DECIMAL(18,2),
    Pricelist NVARCHAR(50),
    Salesman INT,
    Remarks1 NVARCHAR(400),
    Company INT,
    Username INT,
    Systemname NVARCHAR(100)
)
GO
CREATE TABLE Netcharges_Body (
    ID INT IDENTITY(1,1) PRIMARY KEY,
    VNo NVARCHAR(50),
    Account INT,
    Amount DECIMAL(18,2)
)
GO
-- Cash voucher: the header's Account (cash/bank) takes Debit = receipts, Credit = payments;
-- each body row is the other side: Debit = paid to the account, Credit = received from it.
CREATE TABLE Cash_Header (
    ID INT IDENTITY(1,1) PRIMARY KEY,
    VNo NVARCHAR(50),
    Date DATE,
    Account INT,
    Debit DECIMAL(18,2) DEFAULT 0,
    Credit DECIMAL(18,2) DEFAULT 0,
    Salesman INT,
    ShiftID INT,
    Remarks1 NVARCHAR(400),
    Company INT,
    Username INT,
    Systemname NVARCHAR(100)
)
GO
CREATE TABLE Cash_Body (
    ID INT IDENTITY(1,1) PRIMARY KEY,
    VNo NVARCHAR(50),
    Account INT,
    Debit DECIMAL(18,2) DEFAULT 0,
    Credit DECIMAL(18,2) DEFAULT 0,
    Remarks1 NVARCHAR(400)
)
GO
-- Type is one of the sheet's categories ('OIL STOCK', 'PARTY LEDGER', ...).
CREATE TABLE Month_Accounts (
    ID INT IDENTITY(1,1) PRIMARY KEY,
    Account INT,
    Debit DECIMAL(18,2),
    Credit DECIMAL(18,2),
    Date DATE,
    Type NVARCHAR(50)
)
GO
CREATE TABLE Cashbill_Clear (
    ID INT IDENTITY(1,1) PRIMARY KEY,
    VNo NVARCHAR(50),
    Date DATE,
    Account INT,
    Netamount DECIMAL(18,2)
)
GO
CREATE TABLE Daycash_clear (
    ID INT IDENTITY(1,1) PRIMARY KEY,
    VNO NVARCHAR(50),
    DATE DATE,
    BALANCE DECIMAL(18,2),
    TODAYCASH DECIMAL(18,2)
)
GO
CREATE TABLE Orderreport (
    ID INT IDENTITY(1,1) PRIMARY KEY,
    VNo NVARCHAR(50),
    Date DATE,
    Type NVARCHAR(50),
    Account INT,
    Quantity DECIMAL(18,3),
    Invoicevalue DECIMAL(18,2)
)
GO
CREATE TABLE Labproduct_Header (
    ID INT IDENTITY(1,1) PRIMARY KEY,
    VNo NVARCHAR(50),
    Date DATE,
    Patient INT,
    Age NVARCHAR(20)
)
GO
CREATE TABLE Labreport_Header (
    ID INT IDENTITY(1,1) PRIMARY KEY,
    VNo NVARCHAR(50),
    Date DATE,
    Patient INT,
    Age NVARCHAR(20)
)
GO

-- ---------------------------------------------------------------- petrol bunk
-- Status texts: Shift_Register 'OPEN'/'CLOSED', Shiftclose_Header 'OPEN'/'CLOSED',
-- Pumpreading_Body 'OPEN'/'CLOSE'. Pumpname = nozzle account (AccountType 6), Salesman/Manager
-- = staff accounts, Shift = Shift_Register.ID, HID = Shiftclose_Header.ID.

CREATE TABLE Shift_Register (
    ID INT IDENTITY(1,1) PRIMARY KEY,
    Name NVARCHAR(100),
    Date DATE,
    Shift NVARCHAR(20),
    Manager INT,
    Status NVARCHAR(20),
    Dateclose DATETIME
)
GO
CREATE TABLE Shiftclose_Header (
    ID INT IDENTITY(1,1) PRIMARY KEY,
    StartTime DATETIME,
    TimeofClose DATETIME,
    Salesman INT,
    Manager INT,
    Shift INT,
    Status NVARCHAR(20),
    Petrol DECIMAL(18,3),
    Diesel DECIMAL(18,3),
    Power DECIMAL(18,3),
    V2000 INT,
    V500 INT,
    V200 INT,
    V100 INT,
    V50 INT,
    V20 INT,
    V10 INT,
    V5 INT,
    V2 INT,
    V1 INT,
    Amount DECIMAL(18,2),
    OtherSales DECIMAL(18,2),
    Cash DECIMAL(18,2),
    UPI DECIMAL(18,2),
    Card DECIMAL(18,2),
    Credit DECIMAL(18,2),
    Expense DECIMAL(18,2),
    Receipt DECIMAL(18,2),
    Variance DECIMAL(18,2)
)
GO
CREATE TABLE Pumpreading_Body (
    ID INT IDENTITY(1,1) PRIMARY KEY,
    HID INT,
    Date DATE,
    StartTime DATETIME,
    TimeofClose DATETIME,
    Pumpname INT,
    Salesman INT,
    Manager INT,
    Shift INT,
    ShiftID INT,
    Status NVARCHAR(20),
    Opening DECIMAL(18,3),
    Closing DECIMAL(18,3),
    Testing DECIMAL(18,3),
    Balance DECIMAL(18,3),
    Billing DECIMAL(18,3),
    Missing DECIMAL(18,3),
    Salesrate DECIMAL(18,2),
    Sales DECIMAL(18,2),
    Card DECIMAL(18,2),
    Credit DECIMAL(18,2),
    Cash DECIMAL(18,2),
    UPI DECIMAL(18,2)
)
GO
-- Qty is text: the collection list unions it with ''.
CREATE TABLE Shiftamount_Body (
    ID INT IDENTITY(1,1) PRIMARY KEY,
    HID INT,
    Salesman INT,
    Name NVARCHAR(200),
    Type NVARCHAR(50),
    Qty NVARCHAR(20),
    Amount DECIMAL(18,2)
)
GO
CREATE TABLE Bunk_Stock (
    ID INT IDENTITY(1,1) PRIMARY KEY,
    Date DATE,
    Petrol DECIMAL(18,3),
    Diesel DECIMAL(18,3)
)
GO
-- Capacity is text: the tank list shows Name + '/' + Capacity, and Tank_Measurement.tankname
-- holds that Capacity label.
CREATE TABLE Tank_Master (
    ID INT IDENTITY(1,1) PRIMARY KEY,
    Name NVARCHAR(100),
    Capacity NVARCHAR(50),
    OILType NVARCHAR(20),
    Description NVARCHAR(200)
)
GO
CREATE TABLE Tank_Reading (
    ID INT IDENTITY(1,1) PRIMARY KEY,
    TankName INT,
    Date DATE,
    ShiftID INT,
    OpeningStock DECIMAL(18,3),
    Receipt DECIMAL(18,3),
    CumulativeSales DECIMAL(18,3),
    ClosingDIP DECIMAL(18,2),
    ClosingQty DECIMAL(18,3)
)
GO
CREATE TABLE Tank_Measurement (
    ID INT IDENTITY(1,1) PRIMARY KEY,
    tankname NVARCHAR(50),
    dip INT,
    Volume DECIMAL(18,3)
)
GO
-- One service entry (the fields of the add-service dialog) and its receipt/payment rows.
CREATE TABLE Vehicleservice (
    ID INT IDENTITY(1,1) PRIMARY KEY,
    Date DATE,
    Vehicle INT,
    Service NVARCHAR(200),
    Company NVARCHAR(200),
    Amount DECIMAL(18,2),
    NextDate DATE,
    ReadFrom DECIMAL(18,2),
    ReadTo DECIMAL(18,2),
    Distance DECIMAL(18,2),
    Place NVARCHAR(200)
)
GO
CREATE TABLE Vehicleserviceinfo (
    ID INT IDENTITY(1,1) PRIMARY KEY,
    Tid INT,
    Particular NVARCHAR(200),
    Receipt DECIMAL(18,2),
    Payment DECIMAL(18,2)
)
GO

-- ---------------------------------------------------------------- bill layouts
-- Colours are ARGB integers, flags are bits (written as 'True'/'False'), images varbinary.

CREATE TABLE GUI_Page_Settings (
    ID INT IDENTITY(1,1) PRIMARY KEY,
    BillFor NVARCHAR(100),
    BillName NVARCHAR(200),
    Shape NVARCHAR(50),
    ShapeX INT,
    ShapeY INT,
    ShapeX1 INT,
    ShapeY1 INT,
    BackType NVARCHAR(50),
    BackColor INT,
    BackImage VARBINARY(MAX),
    Border BIT,
    BorderColor INT,
    BorderStyle NVARCHAR(50),
    BorderWidth INT,
    Zoom NVARCHAR(20),
    MAll INT,
    MLeft INT,
    MRight INT,
    MTop INT,
    MBottom INT,
    SetDefault BIT,
    PaperType NVARCHAR(50),
    PaperName NVARCHAR(50),
    PaperRows NVARCHAR(20),
    Height INT,
    Width INT,
    PrinterName NVARCHAR(200),
    Tables NVARCHAR(1000),
    BaseTable NVARCHAR(200),
    BaseField NVARCHAR(200),
    Condition NVARCHAR(MAX),
    Defaultqueryvno NVARCHAR(MAX)
)
GO
CREATE TABLE GUI_Line_Settings (
    ID INT IDENTITY(1,1) PRIMARY KEY,
    Bill_ID INT,
    LineHead NVARCHAR(20),
    LineName NVARCHAR(50),
    Visible BIT,
    Shape NVARCHAR(50),
    ShapeX INT,
    ShapeY INT,
    ShapeX1 INT,
    ShapeY1 INT,
    BackType NVARCHAR(50),
    BackColor INT,
    BackImage VARBINARY(MAX),
    Border BIT,
    BorderColor INT,
    BorderStyle NVARCHAR(50),
    BorderWidth INT,
    Width INT,
    Height INT,
    OnPage NVARCHAR(20),
    Condition NVARCHAR(MAX)
)
GO
CREATE TABLE GUI_Field_Settings (
    ID INT IDENTITY(1,1) PRIMARY KEY,
    Bill_ID INT,
    Line_ID INT,
    FieldName NVARCHAR(50),
    FieldType NVARCHAR(50),
    Visible BIT,
    Shape NVARCHAR(50),
    ShapeX INT,
    ShapeY INT,
    ShapeX1 INT,
    ShapeY1 INT,
    BackType NVARCHAR(50),
    BackColor INT,
    BackImage VARBINARY(MAX),
    Border BIT,
    BorderColor INT,
    BorderStyle NVARCHAR(50),
    BorderWidth INT,
    Height INT,
    Width INT,
    Direction NVARCHAR(50),
    Horizantal NVARCHAR(50),
    Vertical NVARCHAR(50),
    DataType NVARCHAR(50),
    DecimalPlace INT,
    Numbertoword BIT,
    DateFormat NVARCHAR(50),
    Prefix NVARCHAR(200),
    Suffix NVARCHAR(200),
    Find1 NVARCHAR(200),
    Replace1 NVARCHAR(200),
    Find2 NVARCHAR(200),
    Replace2 NVARCHAR(200),
    RemoveChar NVARCHAR(50),
    WordWrap BIT,
    FontColor INT,
    FontName NVARCHAR(200),
    Formula BIT,
    FormulaType NVARCHAR(50),
    FormulaExpression NVARCHAR(MAX),
    Sort NVARCHAR(50),
    Functions NVARCHAR(50),
    PageTotal BIT,
    OnPage NVARCHAR(20),
    BaseTable NVARCHAR(200),
    BaseField NVARCHAR(200),
    Table1 NVARCHAR(200),
    Field1 NVARCHAR(200),
    Show1 NVARCHAR(200),
    Table2 NVARCHAR(200),
    Field2 NVARCHAR(200),
    Show2 NVARCHAR(200),
    Table3 NVARCHAR(200),
    Field3 NVARCHAR(200),
    Show3 NVARCHAR(200),
    Table4 NVARCHAR(200),
    Field4 NVARCHAR(200),
    Show4 NVARCHAR(200),
    Condition NVARCHAR(MAX)
)
GO
CREATE TABLE CUI_Page_Settings (
    ID INT IDENTITY(1,1) PRIMARY KEY,
    BillFor NVARCHAR(100),
    BillName NVARCHAR(200),
    Zoom NVARCHAR(20),
    MAll INT,
    MLeft INT,
    MRight INT,
    MTop INT,
    MBottom INT,
    SetDefault BIT,
    PaperType NVARCHAR(50),
    PaperName NVARCHAR(50),
    PaperRows NVARCHAR(20),
    Height INT,
    Width INT,
    PrinterName NVARCHAR(200),
    Tables NVARCHAR(1000),
    BaseTable NVARCHAR(200),
    BaseField NVARCHAR(200),
    Condition NVARCHAR(MAX),
    Defaultqueryvno NVARCHAR(MAX)
)
GO
CREATE TABLE CUI_Line_Settings (
    ID INT IDENTITY(1,1) PRIMARY KEY,
    Bill_ID INT,
    LineHead NVARCHAR(20),
    LineName NVARCHAR(50),
    Visible BIT,
    Border BIT,
    BorderStyle NVARCHAR(50),
    MergeLine NVARCHAR(20),
    Width INT,
    Height INT,
    OnPage NVARCHAR(20)
)
GO
CREATE TABLE CUI_Field_Settings (
    ID INT IDENTITY(1,1) PRIMARY KEY,
    Bill_ID INT,
    Line_ID INT,
    FieldName NVARCHAR(50),
    FieldType NVARCHAR(50),
    Visible BIT,
    Border BIT,
    BorderStyle NVARCHAR(50),
    Height INT,
    Width INT,
    Horizantal NVARCHAR(50),
    DataType NVARCHAR(50),
    DecimalPlace INT,
    Numbertoword BIT,
    DateFormat NVARCHAR(50),
    Prefix NVARCHAR(200),
    Suffix NVARCHAR(200),
    Find1 NVARCHAR(200),
    Replace1 NVARCHAR(200),
    Find2 NVARCHAR(200),
    Replace2 NVARCHAR(200),
    RemoveChar NVARCHAR(50),
    Formula BIT,
    FormulaType NVARCHAR(50),
    FormulaExpression NVARCHAR(MAX),
    Sort NVARCHAR(50),
    Functions NVARCHAR(50),
    PageTotal BIT,
    OnPage NVARCHAR(20),
    BaseTable NVARCHAR(200),
    BaseField NVARCHAR(200),
    Table1 NVARCHAR(200),
    Field1 NVARCHAR(200),
    Show1 NVARCHAR(200),
    Table2 NVARCHAR(200),
    Field2 NVARCHAR(200),
    Show2 NVARCHAR(200),
    Table3 NVARCHAR(200),
    Field3 NVARCHAR(200),
    Show3 NVARCHAR(200),
    Table4 NVARCHAR(200),
    Field4 NVARCHAR(200),
    Show4 NVARCHAR(200),
    Condition NVARCHAR(MAX)
)
GO

-- ---------------------------------------------------------------- function
-- The digits of a voucher, line or field name as a number: 'SA0012' gives 12, 'Line10' gives
-- 10, so names sort and compare by their number. No digits gives 0, NULL gives NULL.

CREATE FUNCTION dbo.RemoveChar (@Text NVARCHAR(4000))
RETURNS BIGINT
AS
BEGIN
    DECLARE @Digits NVARCHAR(4000)
    DECLARE @i INT
    IF @Text IS NULL RETURN NULL
    SET @Digits = ''
    SET @i = 1
    WHILE @i <= LEN(@Text)
    BEGIN
        IF SUBSTRING(@Text, @i, 1) LIKE '[0-9]' SET @Digits = @Digits + SUBSTRING(@Text, @i, 1)
        SET @i = @i + 1
    END
    IF @Digits = '' RETURN 0
    RETURN CONVERT(BIGINT, LEFT(@Digits, 18))
END
GO

-- ---------------------------------------------------------------- ledgers
-- One row per amount an account is debited or credited with: opening balances (dated at the
-- company start), sales (the customer is debited), purchases (the supplier is credited) and
-- cash vouchers (header and body sides).

CREATE VIEW S_Accountledger AS
SELECT 'OPENING' AS VNo, (SELECT Startdate FROM Master_Company WHERE ID = 1) AS Date, ID AS Account,
       'OPENING BALANCE' AS Mode, ISNULL(Debit_OLD, 0) AS Debit, ISNULL(Credit_OLD, 0) AS Credit
FROM Master_Account
WHERE ISNULL(Debit_OLD, 0) <> 0 OR ISNULL(Credit_OLD, 0) <> 0
UNION ALL
SELECT VNo, Date, Account, 'SALES', ISNULL(NetAmount, 0), 0 FROM Sales_Header
UNION ALL
SELECT VNo, Date, Account, 'PURCHASE', 0, ISNULL(NetAmount, 0) FROM Purchase_Header
UNION ALL
SELECT VNo, Date, Account, CASE WHEN ISNULL(Debit, 0) <> 0 THEN 'RECEIPT' ELSE 'PAYMENT' END,
       ISNULL(Debit, 0), ISNULL(Credit, 0)
FROM Cash_Header
UNION ALL
SELECT B.VNo, H.Date, B.Account, CASE WHEN ISNULL(B.Credit, 0) <> 0 THEN 'RECEIPT' ELSE 'PAYMENT' END,
       ISNULL(B.Debit, 0), ISNULL(B.Credit, 0)
FROM Cash_Body B JOIN Cash_Header H ON H.VNo = B.VNo
GO
-- The same amounts with sales and purchases split into their product lines. Vehicle is the
-- sale's vehicle account (Sales_Header.Doctor) and Name that vehicle's name, so a ledger asked
-- for by a vehicle's name lists its fills.
CREATE VIEW P_Accountproductledger AS
SELECT 'OPENING' AS VNo, (SELECT Startdate FROM Master_Company WHERE ID = 1) AS Date, ID AS Account,
       CAST(NULL AS NVARCHAR(200)) AS Name, CAST(NULL AS INT) AS Vehicle, 'OPENING BALANCE' AS Mode,
       CAST(NULL AS INT) AS Product, CAST(NULL AS DECIMAL(18,3)) AS Quantity, CAST(NULL AS DECIMAL(18,2)) AS Rate,
       ISNULL(Debit_OLD, 0) AS Debit, ISNULL(Credit_OLD, 0) AS Credit
FROM Master_Account
WHERE ISNULL(Debit_OLD, 0) <> 0 OR ISNULL(Credit_OLD, 0) <> 0
UNION ALL
SELECT B.VNo, H.Date, H.Account, V.Name, H.Doctor, 'SALES', B.Product, B.Quantity, B.Inclrate,
       ISNULL(B.NetAmount, 0), 0
FROM Sales_Body B JOIN Sales_Header H ON H.VNo = B.VNo LEFT JOIN Master_Account V ON V.ID = H.Doctor
UNION ALL
SELECT B.VNo, H.Date, H.Account, NULL, NULL, 'PURCHASE', B.Product, B.Quantity, B.Inclrate,
       0, ISNULL(B.NetAmount, 0)
FROM Purchase_Body B JOIN Purchase_Header H ON H.VNo = B.VNo
UNION ALL
SELECT VNo, Date, Account, NULL, NULL, CASE WHEN ISNULL(Debit, 0) <> 0 THEN 'RECEIPT' ELSE 'PAYMENT' END,
       NULL, NULL, NULL, ISNULL(Debit, 0), ISNULL(Credit, 0)
FROM Cash_Header
UNION ALL
SELECT B.VNo, H.Date, B.Account, NULL, NULL, CASE WHEN ISNULL(B.Credit, 0) <> 0 THEN 'RECEIPT' ELSE 'PAYMENT' END,
       NULL, NULL, NULL, ISNULL(B.Debit, 0), ISNULL(B.Credit, 0)
FROM Cash_Body B JOIN Cash_Header H ON H.VNo = B.VNo
GO

-- ---------------------------------------------------------------- rows the program relies on

INSERT INTO Master_Company (ID, Name, Address, City, Phone, Startdate, Enddate)
VALUES (1, 'PETROL BUNK', '', '', '', '20190401', '20200331')
GO
INSERT INTO Master_Account (ID, Name, ShortName, Parent, AccountType, IsGroup)
VALUES (37, 'CASH IN HAND', 'CASH', 'CASH', 1, 0)
GO
-- the accounts that sales and purchase vouchers post against (their Contra)
INSERT INTO Master_Account (ID, Name, ShortName, Parent, AccountType, IsGroup)
VALUES (38, 'SALES ACCOUNT', 'SALES', 'SALES ACCOUNTS', 9, 0)
GO
INSERT INTO Master_Account (ID, Name, ShortName, Parent, AccountType, IsGroup)
VALUES (39, 'PURCHASE ACCOUNT', 'PURCHASE', 'PURCHASE ACCOUNTS', 10, 0)
GO
INSERT INTO Master_User (Name, Password, UserType)
VALUES ('ADMIN', 'admin', 'ADMIN')
GO
INSERT INTO General_Settings (Description, Value1, Value2, Value3, Value4)
VALUES ('TOPSEARCH', '100', '', '', '')
GO
