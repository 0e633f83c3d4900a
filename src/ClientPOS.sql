-- Schema of the branch's local database (ClientPOS), in SQLite's dialect of the Jet tables.
-- The column types give the data sets Long, Currency (Decimal), Boolean and DateTime columns.
CREATE TABLE Product (
    PKProductID BIGINT PRIMARY KEY,
    ProductType VARCHAR(50),
    ProductDescription VARCHAR(255),
    RecommendedPrice CURRENCY,
    SellingPrice CURRENCY,
    Active BOOLEAN DEFAULT 1
);

CREATE TABLE [Order] (
    PKOrderID BIGINT PRIMARY KEY,
    FKProductID BIGINT,
    Status VARCHAR(20),
    OrderDateTime DATETIME,
    TopUpNumber VARCHAR(255),
    TopUpPassword VARCHAR(255),
    BalanceLeft CURRENCY,
    SellPrice CURRENCY,
    FKUserID BIGINT,
    SellDateTime DATETIME
);

CREATE TABLE BranchUser (
    PKUserID INTEGER PRIMARY KEY AUTOINCREMENT,
    UserName VARCHAR(20),
    [Password] VARCHAR(255),
    Role VARCHAR(20)
);

-- The seeded login admin/admin; the password is stored as Helper.EncryptData("admin") gives it.
INSERT INTO BranchUser (UserName, [Password], Role) VALUES ('admin', '4LrvOCmqklQ=', 'Admin');
