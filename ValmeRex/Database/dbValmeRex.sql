-- The ValmeRex database: the tables and columns the program reads and writes, in SQLite's
-- plain form (the program reaches it through the System.Data.OleDb stand-in in stubs/OleDb).
-- The build makes Database/dbValmeRex.mdb beside the program from this file (App.vbproj).
-- Access types: Text = TEXT COLLATE NOCASE (Jet compares text without case), AutoNumber =
-- INTEGER PRIMARY KEY AUTOINCREMENT, Long = INT, Yes/No = BIT NOT NULL DEFAULT 0,
-- Date/Time = DATETIME, Currency = CURRENCY, Double = DOUBLE.

CREATE TABLE Country (
    ID           INTEGER PRIMARY KEY AUTOINCREMENT,
    CountryCode  INT,
    CountryName  TEXT COLLATE NOCASE,
    CurrencyName TEXT COLLATE NOCASE,
    CurrencyCode TEXT COLLATE NOCASE,
    MainUnit     TEXT COLLATE NOCASE,
    FractionUnit TEXT COLLATE NOCASE
);

CREATE TABLE Company (
    CompID          INTEGER PRIMARY KEY AUTOINCREMENT,
    CompanyName     TEXT COLLATE NOCASE,
    AmountFormatID  INT,
    Address1        TEXT COLLATE NOCASE,
    Address2        TEXT COLLATE NOCASE,
    Phone           TEXT COLLATE NOCASE,
    Fax             TEXT COLLATE NOCASE,
    PostalCode      TEXT COLLATE NOCASE,
    Email           TEXT COLLATE NOCASE,
    TaxReference1   TEXT COLLATE NOCASE,
    TaxReference2   TEXT COLLATE NOCASE,
    TaxReference3   TEXT COLLATE NOCASE,
    Country         TEXT COLLATE NOCASE,
    RenewDepositRpt BIT NOT NULL DEFAULT 0,
    RenewVoucherRpt BIT NOT NULL DEFAULT 0,
    StartVoucherNo  INT
);

CREATE TABLE AmountFormat (
    FormatID     INTEGER PRIMARY KEY AUTOINCREMENT,
    FormatName   TEXT COLLATE NOCASE,
    Created_By   TEXT COLLATE NOCASE,
    NumberFormat INT,
    NoOfDigit    INT DEFAULT 2
);

CREATE TABLE AmountFormatDetail (
    FormatDetailID INTEGER PRIMARY KEY AUTOINCREMENT,
    FormatID       INT,
    AmountName     TEXT COLLATE NOCASE,
    [Size]         INT,
    Sequence       INT
);

CREATE TABLE Bank (
    BankCode     TEXT COLLATE NOCASE PRIMARY KEY,
    Description  TEXT COLLATE NOCASE,
    CountryCode  INT,
    Active       BIT NOT NULL DEFAULT 0,
    AmountFormat INT
);

CREATE TABLE AlignmentDetail (
    BankCode    TEXT COLLATE NOCASE,
    ControlName TEXT COLLATE NOCASE,
    [Left]      INT,
    [Top]       INT,
    Width       INT,
    Height      INT,
    FontName    TEXT COLLATE NOCASE,
    FontSize    INT,
    Bold        BIT NOT NULL DEFAULT 0,
    Star        BIT NOT NULL DEFAULT 0,
    AllCap      BIT NOT NULL DEFAULT 0,
    ShowGrid    BIT NOT NULL DEFAULT 0,
    Orientation TEXT COLLATE NOCASE,
    DateUpdated DATETIME,
    QuickAlign  TEXT COLLATE NOCASE,
    BgImage     TEXT COLLATE NOCASE
);

CREATE TABLE Chq_LRTB (
    BankCode   TEXT COLLATE NOCASE,
    Chq_Left   INT,
    Chq_Top    INT,
    Chq_Right  INT,
    Chq_Bottom INT
);

CREATE TABLE Account (
    AccountID        INTEGER PRIMARY KEY AUTOINCREMENT,
    AccountNumber    TEXT COLLATE NOCASE,
    BankCode         TEXT COLLATE NOCASE,
    CompID           INT,
    CurrencyCode     TEXT COLLATE NOCASE,
    StartChequeNo    INT,
    EndChequeNo      INT,
    NumberofCheque   INT,
    OpeningBalance   CURRENCY,
    Active           BIT NOT NULL DEFAULT 0,
    AuthorizedPerson TEXT COLLATE NOCASE,
    MainUnit         TEXT COLLATE NOCASE,
    FractionUnit     TEXT COLLATE NOCASE,
    ShowBefore       BIT NOT NULL DEFAULT 0
);

CREATE TABLE ChequeBook (
    CheqBookID INTEGER PRIMARY KEY AUTOINCREMENT,
    AccountID  INT,
    BookName   TEXT COLLATE NOCASE,
    NoofCheque INT,
    StartNo    INT,
    EndNo      INT,
    Complete   BIT NOT NULL DEFAULT 0
);

CREATE TABLE Customer_Payee (
    ID          INTEGER PRIMARY KEY AUTOINCREMENT,
    Name        TEXT COLLATE NOCASE,
    Type        TEXT COLLATE NOCASE,
    CompID      INT,
    Address1    TEXT COLLATE NOCASE,
    Address2    TEXT COLLATE NOCASE,
    PhoneNumber TEXT COLLATE NOCASE,
    FaxNumber   TEXT COLLATE NOCASE,
    Email       TEXT COLLATE NOCASE,
    Country     TEXT COLLATE NOCASE,
    PostalCode  TEXT COLLATE NOCASE
);

CREATE TABLE DepositType (
    DepositTypeID INTEGER PRIMARY KEY AUTOINCREMENT,
    DepositName   TEXT COLLATE NOCASE,
    Description   TEXT COLLATE NOCASE
);

CREATE TABLE Deposit (
    DepositID     INTEGER PRIMARY KEY AUTOINCREMENT,
    DepositDate   DATETIME,
    DepositTypeID INT,
    AccountID     INT,
    PayeeID       INT,
    Description   TEXT COLLATE NOCASE,
    Amount        CURRENCY,
    ReconStatus   TEXT COLLATE NOCASE,
    ReconDate     DATETIME,
    ReceiptNo     INT,
    ReceiptYear   INT
);

CREATE TABLE WithdrawalType (
    WithdrawalTypeID INTEGER PRIMARY KEY AUTOINCREMENT,
    WithdrawalName   TEXT COLLATE NOCASE,
    Description      TEXT COLLATE NOCASE
);

CREATE TABLE IssuedChq_Voucher (
    IssuedID         INTEGER PRIMARY KEY AUTOINCREMENT,
    AccountID        INT,
    PayeeID          INT,
    ChequeNumber     INT,
    IssuedDate       DATETIME,
    ChequeDate       DATETIME,
    Amount           CURRENCY,
    Description      TEXT COLLATE NOCASE,
    IssuedBy         TEXT COLLATE NOCASE,
    CrossStatus      BIT NOT NULL DEFAULT 0,
    ChequeStatus     TEXT COLLATE NOCASE,
    VoucherNo        INT,
    WithdrawalTypeID INT,
    ReconDate        DATETIME,
    ReconStatus      TEXT COLLATE NOCASE,
    TotalTax         DOUBLE,
    Status           TEXT COLLATE NOCASE,
    UpdatedBy        TEXT COLLATE NOCASE,
    CompID           INT,
    ReceiptNo        INT,
    ReceiptYear      INT,
    ChequeBookID     INT
);

CREATE TABLE VoucherDetail (
    DetailID    INTEGER PRIMARY KEY AUTOINCREMENT,
    IssuedID    INT,
    VoucherNo   INT,
    Description TEXT COLLATE NOCASE,
    AcctCode    INT,
    Amount      DOUBLE,
    Tax1        DOUBLE,
    Tax2        DOUBLE,
    Tax3        DOUBLE
);

CREATE TABLE ACCategory (
    CatID       INTEGER PRIMARY KEY AUTOINCREMENT,
    CatName     TEXT COLLATE NOCASE,
    Description TEXT COLLATE NOCASE
);

CREATE TABLE ACCode (
    CodeID      INTEGER PRIMARY KEY AUTOINCREMENT,
    CatID       INT,
    AcctCode    TEXT COLLATE NOCASE,
    Description TEXT COLLATE NOCASE
);

CREATE TABLE Voucher_Setup (
    TaxID         INTEGER PRIMARY KEY AUTOINCREMENT,
    VoucherActive BIT NOT NULL DEFAULT 0,
    SaleText1     TEXT COLLATE NOCASE,
    Rate1         DOUBLE,
    Active1       BIT NOT NULL DEFAULT 0,
    SaleText2     TEXT COLLATE NOCASE,
    Rate2         DOUBLE,
    Active2       BIT NOT NULL DEFAULT 0,
    SaleText3     TEXT COLLATE NOCASE,
    Rate3         DOUBLE,
    Active3       BIT NOT NULL DEFAULT 0,
    CompID        INT
);

-- The voucher item list (predefined voucher lines) of a company.
CREATE TABLE Voucher_Items (
    ItemID     INTEGER PRIMARY KEY AUTOINCREMENT,
    ItemCompID INT,
    Item       TEXT COLLATE NOCASE,
    ACCat      INT,
    ACCode     INT,
    Amount     DOUBLE
);

CREATE TABLE DefaultPrinter (
    ChqPrinter TEXT COLLATE NOCASE,
    VouPrinter TEXT COLLATE NOCASE
);

CREATE TABLE LoginConfig (
    LoginDefault BIT NOT NULL DEFAULT 0,
    Remember     BIT NOT NULL DEFAULT 0,
    UserName     TEXT COLLATE NOCASE,
    Password     TEXT COLLATE NOCASE,
    CompanyName  TEXT COLLATE NOCASE
);

CREATE TABLE Users (
    UserID                     INTEGER PRIMARY KEY AUTOINCREMENT,
    UserName                   TEXT COLLATE NOCASE,
    Password                   TEXT COLLATE NOCASE,
    CompID                     INT,
    Active                     BIT NOT NULL DEFAULT 0,
    UserType                   TEXT COLLATE NOCASE,
    AllowSignature             TEXT COLLATE NOCASE,
    tbAddPayee                 BIT NOT NULL DEFAULT 0,
    tbEditPayee                BIT NOT NULL DEFAULT 0,
    tbAddCustomer              BIT NOT NULL DEFAULT 0,
    tbEditCustomer             BIT NOT NULL DEFAULT 0,
    tbImportPayee              BIT NOT NULL DEFAULT 0,
    tbImportCustomer           BIT NOT NULL DEFAULT 0,
    tbAddDepositType           BIT NOT NULL DEFAULT 0,
    tbManageACCategories       BIT NOT NULL DEFAULT 0,
    tbManageACCodes            BIT NOT NULL DEFAULT 0,
    tbAddDepositDetails        BIT NOT NULL DEFAULT 0,
    tbImportDepositDetails     BIT NOT NULL DEFAULT 0,
    tbDepositwithReceipt       BIT NOT NULL DEFAULT 0,
    tbDepositReport            BIT NOT NULL DEFAULT 0,
    tbPostdatedChequeReport    BIT NOT NULL DEFAULT 0,
    tbPayeeWiseReport          BIT NOT NULL DEFAULT 0,
    tbBankWiseReport           BIT NOT NULL DEFAULT 0,
    tbAccountReport            BIT NOT NULL DEFAULT 0,
    tbChequeBookReport         BIT NOT NULL DEFAULT 0,
    tbVoucherSetup             BIT NOT NULL DEFAULT 0,
    tbBankReconciliation       BIT NOT NULL DEFAULT 0,
    tbAddWithdrawalDetails     BIT NOT NULL DEFAULT 0,
    tbBatchPrinting            BIT NOT NULL DEFAULT 0,
    tbEditVoucher              BIT NOT NULL DEFAULT 0,
    tbEditDeposit              BIT NOT NULL DEFAULT 0,
    tbChequeAlignment          BIT NOT NULL DEFAULT 0,
    tbAddUser                  BIT NOT NULL DEFAULT 0,
    tbEditUser                 BIT NOT NULL DEFAULT 0,
    tbBank                     BIT NOT NULL DEFAULT 0,
    tbEditCompany              BIT NOT NULL DEFAULT 0,
    tbDBBackup                 BIT NOT NULL DEFAULT 0,
    tbNewCompanyWizard         BIT NOT NULL DEFAULT 0,
    tbAddWithdrawalType        BIT NOT NULL DEFAULT 0,
    tbDepositReceiptNumber     BIT NOT NULL DEFAULT 0,
    tbAmountFormat             BIT NOT NULL DEFAULT 0,
    tbChangeDBConnection       BIT NOT NULL DEFAULT 0,
    tbItemList                 BIT NOT NULL DEFAULT 0,
    tbResetDatabase            BIT NOT NULL DEFAULT 0,
    tbChequePrinting           BIT NOT NULL DEFAULT 0,
    tbChequePrintingVoucher    BIT NOT NULL DEFAULT 0,
    tbBankWiseReportReconciled BIT NOT NULL DEFAULT 0,
    tbPrintLastCheque          BIT NOT NULL DEFAULT 0,
    tbManageCheque             BIT NOT NULL DEFAULT 0,
    tbChqeueTemplate           BIT NOT NULL DEFAULT 0,
    tbSetupPrinter             BIT NOT NULL DEFAULT 0,
    tbWithdrawalVoucherReport  BIT NOT NULL DEFAULT 0,
    tbAdvancedSearch           BIT NOT NULL DEFAULT 0,
    tbChangePassword           BIT NOT NULL DEFAULT 0,
    tbSalesTaxReport           BIT NOT NULL DEFAULT 0,
    CloseStatistic             BIT NOT NULL DEFAULT 0,
    CloseActiveBank            BIT NOT NULL DEFAULT 0
);

CREATE TABLE User_Rights (
    UserName                TEXT COLLATE NOCASE,
    Add_Customer             BIT NOT NULL DEFAULT 0,
    Edit_Customer            BIT NOT NULL DEFAULT 0,
    Import_Customer          BIT NOT NULL DEFAULT 0,
    Add_Payee                BIT NOT NULL DEFAULT 0,
    Edit_Payee               BIT NOT NULL DEFAULT 0,
    Import_Payee             BIT NOT NULL DEFAULT 0,
    Add_User                 BIT NOT NULL DEFAULT 0,
    Edit_User                BIT NOT NULL DEFAULT 0,
    Add_Deposit_Type          BIT NOT NULL DEFAULT 0,
    Add_Deposit_Detail        BIT NOT NULL DEFAULT 0,
    Import_Deposit_Detail     BIT NOT NULL DEFAULT 0,
    Add_Withdrawal_Type       BIT NOT NULL DEFAULT 0,
    Add_Withdrawal_Detail     BIT NOT NULL DEFAULT 0,
    Bank_Reconciliation      BIT NOT NULL DEFAULT 0,
    Bank_Reconciiation_Report BIT NOT NULL DEFAULT 0,
    BankWise_Report          BIT NOT NULL DEFAULT 0,
    Deposit_Report           BIT NOT NULL DEFAULT 0,
    Postdated_Cheque_Report   BIT NOT NULL DEFAULT 0,
    PayeeWise_Report         BIT NOT NULL DEFAULT 0,
    Print_LastCheque         BIT NOT NULL DEFAULT 0,
    Batch_Printing           BIT NOT NULL DEFAULT 0,
    Manage_ACCategory        BIT NOT NULL DEFAULT 0,
    Manage_ACCode            BIT NOT NULL DEFAULT 0,
    Edit_Voucher             BIT NOT NULL DEFAULT 0,
    Alignment               BIT NOT NULL DEFAULT 0,
    Company                 BIT NOT NULL DEFAULT 0,
    Bank_Setup               BIT NOT NULL DEFAULT 0,
    Cancel_Cheque            BIT NOT NULL DEFAULT 0,
    Cancel_Voucher           BIT NOT NULL DEFAULT 0,
    Edit_Deposit             BIT NOT NULL DEFAULT 0,
    BackupDB                BIT NOT NULL DEFAULT 0,
    Default_Printer          BIT NOT NULL DEFAULT 0,
    Voucher                 BIT NOT NULL DEFAULT 0,
    Deposit_Receipt          BIT NOT NULL DEFAULT 0,
    Deposit_Print_Range       BIT NOT NULL DEFAULT 0,
    Config_Deposit_Receipt    BIT NOT NULL DEFAULT 0,
    Config_Voucher_Receipt    BIT NOT NULL DEFAULT 0,
    Config_Amount_Format      BIT NOT NULL DEFAULT 0,
    Add_Amount_Format         BIT NOT NULL DEFAULT 0,
    Account_Report           BIT NOT NULL DEFAULT 0,
    Cheque_Book_Report        BIT NOT NULL DEFAULT 0,
    Delete_Cheque            BIT NOT NULL DEFAULT 0,
    Delete_Payee             BIT NOT NULL DEFAULT 0,
    Delete_Customer          BIT NOT NULL DEFAULT 0,
    Delete_ACCategory        BIT NOT NULL DEFAULT 0,
    Delete_ACCode            BIT NOT NULL DEFAULT 0,
    BackupPrompt            BIT NOT NULL DEFAULT 0,
    Sale_Tax_Report           BIT NOT NULL DEFAULT 0,
    Advanced_Search          BIT NOT NULL DEFAULT 0,
    Allow_Changed_Company     BIT NOT NULL DEFAULT 0,
    Save_User_Form            BIT NOT NULL DEFAULT 0,
    Withdrawal_Report        BIT NOT NULL DEFAULT 0,
    Voucher_Items            BIT NOT NULL DEFAULT 0,
    Change_DB_Connection      BIT NOT NULL DEFAULT 0,
    Reset_Database           BIT NOT NULL DEFAULT 0,
    Setup_Printer            BIT NOT NULL DEFAULT 0,
    Cheque_SavePrint         BIT NOT NULL DEFAULT 0
);

-- The countries with their currency and its main and fraction units (CountryCode: ISO 3166 number).
INSERT INTO Country (CountryCode, CountryName, CurrencyName, CurrencyCode, MainUnit, FractionUnit) VALUES
(36, 'Australia', 'Australian Dollar', 'AUD', 'Dollar', 'Cent'),
(50, 'Bangladesh', 'Bangladeshi Taka', 'BDT', 'Taka', 'Poisha'),
(56, 'Belgium', 'Euro', 'EUR', 'Euro', 'Cent'),
(76, 'Brazil', 'Brazilian Real', 'BRL', 'Real', 'Centavo'),
(96, 'Brunei', 'Brunei Dollar', 'BND', 'Dollar', 'Cent'),
(116, 'Cambodia', 'Cambodian Riel', 'KHR', 'Riel', 'Sen'),
(124, 'Canada', 'Canadian Dollar', 'CAD', 'Dollar', 'Cent'),
(156, 'China', 'Chinese Yuan', 'CNY', 'Yuan', 'Fen'),
(208, 'Denmark', 'Danish Krone', 'DKK', 'Krone', 'Ore'),
(818, 'Egypt', 'Egyptian Pound', 'EGP', 'Pound', 'Piastre'),
(250, 'France', 'Euro', 'EUR', 'Euro', 'Cent'),
(276, 'Germany', 'Euro', 'EUR', 'Euro', 'Cent'),
(344, 'Hong Kong', 'Hong Kong Dollar', 'HKD', 'Dollar', 'Cent'),
(356, 'India', 'Indian Rupee', 'INR', 'Rupee', 'Paisa'),
(360, 'Indonesia', 'Indonesian Rupiah', 'IDR', 'Rupiah', 'Sen'),
(372, 'Ireland', 'Euro', 'EUR', 'Euro', 'Cent'),
(380, 'Italy', 'Euro', 'EUR', 'Euro', 'Cent'),
(392, 'Japan', 'Japanese Yen', 'JPY', 'Yen', 'Sen'),
(404, 'Kenya', 'Kenyan Shilling', 'KES', 'Shilling', 'Cent'),
(410, 'South Korea', 'South Korean Won', 'KRW', 'Won', 'Jeon'),
(414, 'Kuwait', 'Kuwaiti Dinar', 'KWD', 'Dinar', 'Fils'),
(458, 'Malaysia', 'Malaysian Ringgit', 'MYR', 'Ringgit', 'Sen'),
(484, 'Mexico', 'Mexican Peso', 'MXN', 'Peso', 'Centavo'),
(104, 'Myanmar', 'Myanmar Kyat', 'MMK', 'Kyat', 'Pya'),
(524, 'Nepal', 'Nepalese Rupee', 'NPR', 'Rupee', 'Paisa'),
(528, 'Netherlands', 'Euro', 'EUR', 'Euro', 'Cent'),
(554, 'New Zealand', 'New Zealand Dollar', 'NZD', 'Dollar', 'Cent'),
(566, 'Nigeria', 'Nigerian Naira', 'NGN', 'Naira', 'Kobo'),
(578, 'Norway', 'Norwegian Krone', 'NOK', 'Krone', 'Ore'),
(586, 'Pakistan', 'Pakistani Rupee', 'PKR', 'Rupee', 'Paisa'),
(608, 'Philippines', 'Philippine Peso', 'PHP', 'Peso', 'Centavo'),
(620, 'Portugal', 'Euro', 'EUR', 'Euro', 'Cent'),
(634, 'Qatar', 'Qatari Riyal', 'QAR', 'Riyal', 'Dirham'),
(682, 'Saudi Arabia', 'Saudi Riyal', 'SAR', 'Riyal', 'Halala'),
(702, 'Singapore', 'Singapore Dollar', 'SGD', 'Dollar', 'Cent'),
(710, 'South Africa', 'South African Rand', 'ZAR', 'Rand', 'Cent'),
(724, 'Spain', 'Euro', 'EUR', 'Euro', 'Cent'),
(144, 'Sri Lanka', 'Sri Lankan Rupee', 'LKR', 'Rupee', 'Cent'),
(752, 'Sweden', 'Swedish Krona', 'SEK', 'Krona', 'Ore'),
(756, 'Switzerland', 'Swiss Franc', 'CHF', 'Franc', 'Centime'),
(158, 'Taiwan', 'New Taiwan Dollar', 'TWD', 'Dollar', 'Cent'),
(764, 'Thailand', 'Thai Baht', 'THB', 'Baht', 'Satang'),
(792, 'Turkey', 'Turkish Lira', 'TRY', 'Lira', 'Kurus'),
(784, 'United Arab Emirates', 'UAE Dirham', 'AED', 'Dirham', 'Fils'),
(826, 'United Kingdom', 'Pound Sterling', 'GBP', 'Pound', 'Penny'),
(840, 'United States', 'US Dollar', 'USD', 'Dollar', 'Cent'),
(704, 'Vietnam', 'Vietnamese Dong', 'VND', 'Dong', 'Hao');

-- Amount format 1: the default, grouped in threes with two decimals, units named for the words.
INSERT INTO AmountFormat (FormatID, FormatName, Created_By, NumberFormat, NoOfDigit) VALUES
(1, 'Default(999,999,999,999,999.00)', 'admin', 0, 2);
INSERT INTO AmountFormatDetail (FormatID, AmountName, [Size], Sequence) VALUES
(1, 'Hundred', 3, 5), (1, 'Thousand', 3, 4), (1, 'Million', 3, 3), (1, 'Billion', 3, 2), (1, 'Trillion', 3, 1);

-- Company 1, the demo company, with its demo bank, account and cheque book.
INSERT INTO Company (CompID, CompanyName, AmountFormatID, Address1, Address2, Phone, Fax, PostalCode, Email, TaxReference1, TaxReference2, TaxReference3, Country, RenewDepositRpt, RenewVoucherRpt, StartVoucherNo) VALUES
(1, 'Demo Company', 1, '1 Demo Street', '', '', '', '', '', '', '', '', 'Singapore', 0, 0, 1);
INSERT INTO Bank (BankCode, Description, CountryCode, Active, AmountFormat) VALUES
('DBS(Demo)', 'DBS Bank (Demo)', 702, 1, 1);
INSERT INTO Account (AccountID, AccountNumber, BankCode, CompID, CurrencyCode, StartChequeNo, EndChequeNo, NumberofCheque, OpeningBalance, Active, AuthorizedPerson, MainUnit, FractionUnit, ShowBefore) VALUES
(1, '001-000001-1', 'DBS(Demo)', 1, 'SGD', 1, 100, 100, 0, 1, 'Director', 'Dollar', 'Cent', 0);
INSERT INTO ChequeBook (CheqBookID, AccountID, BookName, NoofCheque, StartNo, EndNo, Complete) VALUES
(1, 1, 'Default Book', 100, 1, 100, 0);
INSERT INTO Voucher_Setup (VoucherActive, SaleText1, Rate1, Active1, SaleText2, Rate2, Active2, SaleText3, Rate3, Active3, CompID) VALUES
(1, '', 0, 0, '', 0, 0, '', 0, 0, 1);

-- Print to this machine's PDF printer (setup.sh makes the queue "PDF").
INSERT INTO DefaultPrinter (ChqPrinter, VouPrinter) VALUES ('PDF', 'PDF');
-- The default cheque layout (BankCode 'Default'), which a bank's alignment is reset to.
INSERT INTO AlignmentDetail (BankCode, ControlName, [Left], [Top], Width, Height, FontName, FontSize, Bold, Star, AllCap, ShowGrid, Orientation, DateUpdated, QuickAlign, BgImage) VALUES
('Default', 'lblACPay', 20, 15, 160, 34, 'Arial', 10, 0, 0, 0, 0, 'P', '2011-01-01 00:00:00', 'Manual', ''),
('Default', 'lblRecipient', 60, 80, 480, 22, 'Arial', 10, 0, 0, 0, 0, 'P', '2011-01-01 00:00:00', 'Manual', ''),
('Default', 'lblAmountWord1', 90, 120, 400, 22, 'Arial', 10, 0, 0, 0, 0, 'P', '2011-01-01 00:00:00', 'Manual', ''),
('Default', 'lblAmountWord2', 40, 150, 440, 22, 'Arial', 10, 0, 0, 0, 0, 'P', '2011-01-01 00:00:00', 'Manual', ''),
('Default', 'lblLine', 20, 60, 660, 2, 'Arial', 10, 0, 0, 0, 0, 'P', '2011-01-01 00:00:00', 'Manual', ''),
('Default', 'lblAmount', 500, 125, 180, 26, 'Arial', 10, 0, 0, 0, 0, 'P', '2011-01-01 00:00:00', 'Manual', ''),
('Default', 'lblCompany', 460, 190, 220, 20, 'Arial', 10, 0, 0, 0, 0, 'P', '2011-01-01 00:00:00', 'Manual', ''),
('Default', 'lblAuthorizedPerson', 460, 265, 200, 20, 'Arial', 10, 0, 0, 0, 0, 'P', '2011-01-01 00:00:00', 'Manual', ''),
('Default', 'lblD1', 470, 20, 20, 22, 'Arial', 10, 0, 0, 0, 0, 'P', '2011-01-01 00:00:00', 'Manual', ''),
('Default', 'lblD2', 490, 20, 20, 22, 'Arial', 10, 0, 0, 0, 0, 'P', '2011-01-01 00:00:00', 'Manual', ''),
('Default', 'lblM1', 520, 20, 20, 22, 'Arial', 10, 0, 0, 0, 0, 'P', '2011-01-01 00:00:00', 'Manual', ''),
('Default', 'lblM2', 540, 20, 20, 22, 'Arial', 10, 0, 0, 0, 0, 'P', '2011-01-01 00:00:00', 'Manual', ''),
('Default', 'lblY1', 570, 20, 20, 22, 'Arial', 10, 0, 0, 0, 0, 'P', '2011-01-01 00:00:00', 'Manual', ''),
('Default', 'lblY2', 590, 20, 20, 22, 'Arial', 10, 0, 0, 0, 0, 'P', '2011-01-01 00:00:00', 'Manual', ''),
('Default', 'pLayout', 20, 25, 700, 310, 'Arial', 10, 0, 0, 0, 0, 'P', '2011-01-01 00:00:00', 'Manual', ''),
('Default', 'pGrid', 0, 0, 764, 340, 'Arial', 10, 0, 0, 0, 0, 'P', '2011-01-01 00:00:00', 'Manual', '');
INSERT INTO Chq_LRTB (BankCode, Chq_Left, Chq_Top, Chq_Right, Chq_Bottom) VALUES ('Default', 0, 0, 0, 0);
INSERT INTO LoginConfig (LoginDefault, Remember, UserName, Password, CompanyName) VALUES (0, 0, '', '', '');

-- The first login: user admin, password admin, in company 1, with every right.
INSERT INTO Users (UserID, UserName, Password, CompID, Active, UserType, AllowSignature) VALUES
(1, 'admin', 'admin', 1, 1, '', 'TRUE');

INSERT INTO User_Rights (UserName, Add_Customer, Edit_Customer, Import_Customer, Add_Payee, Edit_Payee, Import_Payee, Add_User, Edit_User, Add_Deposit_Type, Add_Deposit_Detail, Import_Deposit_Detail, Add_Withdrawal_Type, Add_Withdrawal_Detail, Bank_Reconciliation, Bank_Reconciiation_Report, BankWise_Report, Deposit_Report, Postdated_Cheque_Report, PayeeWise_Report, Print_LastCheque, Batch_Printing, Manage_ACCategory, Manage_ACCode, Edit_Voucher, Alignment, Company, Bank_Setup, Cancel_Cheque, Cancel_Voucher, Edit_Deposit, BackupDB, Default_Printer, Voucher, Deposit_Receipt, Deposit_Print_Range, Config_Deposit_Receipt, Config_Voucher_Receipt, Config_Amount_Format, Add_Amount_Format, Account_Report, Cheque_Book_Report, Delete_Cheque, Delete_Payee, Delete_Customer, Delete_ACCategory, Delete_ACCode, BackupPrompt, Sale_Tax_Report, Advanced_Search, Allow_Changed_Company, Save_User_Form, Withdrawal_Report, Voucher_Items, Change_DB_Connection, Reset_Database, Setup_Printer, Cheque_SavePrint) VALUES
('admin', 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 0, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1);
