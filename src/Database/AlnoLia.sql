-- AlnoLia database (SQLite), standing in for the program's SQL Server database.
-- Create a database: sqlite3 <file> < src/Database/AlnoLia.sql
--
-- Every table the program's SQL names, with the columns its statements name (INSERT lists, UPDATE SETs,
-- WHERE/SELECT columns) and the columns the forms read after SELECT *.
-- Types follow how the code uses each column:
--   DATETIME  dates, stored as ISO text 'yyyy-MM-dd HH:mm:ss'
--   BIT       yes/no flags, 0/1
--   NUMERIC   amounts, quantities, rates
--   TEXT COLLATE NOCASE  text; SQL Server compares text without regard to case
--   BLOB      pictures
-- Times of day (office hours, appointment times) are text, as the forms write them ("9:00 AM").
-- DBUSERS.USER_PASSWORD is plain TEXT, so a password compares case-sensitively.
-- The stored procedures are in Procedures/*.sql.

CREATE TABLE AccommodationAllocation (
    TrackNumber TEXT COLLATE NOCASE,
    EntryOn DATETIME DEFAULT (datetime('now','localtime')),
    AdmitFor TEXT COLLATE NOCASE,
    Unit TEXT COLLATE NOCASE,
    AdmitUnder TEXT COLLATE NOCASE
);

CREATE TABLE AccommodationPayment (
    ReceivedOn DATETIME,
    TrackNumber TEXT COLLATE NOCASE,
    AccommodationFrom TEXT COLLATE NOCASE,
    Amount NUMERIC,
    ReceivedBy TEXT COLLATE NOCASE,
    ChargeItem TEXT COLLATE NOCASE,
    Note TEXT COLLATE NOCASE
);

CREATE TABLE AccommodationPaymentMaster (
    TrackNumber TEXT COLLATE NOCASE,
    EntryBy TEXT COLLATE NOCASE,
    EntryOn DATETIME DEFAULT (datetime('now','localtime')),
    AccommodationFrom TEXT COLLATE NOCASE,
    TotalPayment NUMERIC,
    Note TEXT COLLATE NOCASE,
    PaymentType TEXT COLLATE NOCASE,
    PaymentDetails TEXT COLLATE NOCASE
);

CREATE TABLE AdminPage (
    AutoUpdateCheck BIT,
    InventoryModule BIT,
    AccommodationModule BIT,
    OfficeManagementModule BIT,
    LoginRecord TEXT COLLATE NOCASE,
    PatientManagementModule BIT,
    AccountsModule BIT,
    StudentManagementModule BIT,
    WebPageCMSModule BIT,
    SystemWorning TEXT COLLATE NOCASE,
    StartPage TEXT COLLATE NOCASE,
    StatusLabelMessage TEXT COLLATE NOCASE,
    HotelManagementModule BIT,
    AirlineManagementModule BIT,
    SCMModule BIT,
    SystemStatus TEXT COLLATE NOCASE,
    LicenseExpireDate DATETIME,
    SystemLanguage TEXT COLLATE NOCASE,
    SMSModule BIT,
    EmailModule TEXT COLLATE NOCASE,
    UserScheduleCheck BIT
);

CREATE TABLE Airline_Agency (
    BillingType TEXT COLLATE NOCASE,
    Zone TEXT COLLATE NOCASE,
    IATABSPBDLimit NUMERIC,
    Bank1Name TEXT COLLATE NOCASE,
    Bank1Branch TEXT COLLATE NOCASE,
    Bank1GuranteeAmount NUMERIC,
    Bank1GuaranteeExpireDate DATETIME,
    Bank2Name TEXT COLLATE NOCASE,
    Bank2Branch TEXT COLLATE NOCASE,
    Bank2GuranteeAmount NUMERIC,
    Bank2GuaranteeExpireDate DATETIME,
    Bank3Name TEXT COLLATE NOCASE,
    Bank3Branch TEXT COLLATE NOCASE,
    Bank3GuranteeAmount NUMERIC,
    Bank3GuaranteeExpireDate DATETIME,
    Bank4Name TEXT COLLATE NOCASE,
    Bank4Branch TEXT COLLATE NOCASE,
    Bank4GuranteeAmount NUMERIC,
    Bank4GuaranteeExpireDate DATETIME,
    TotalBankGuarantee TEXT COLLATE NOCASE,
    AGENCY_CODE TEXT COLLATE NOCASE,
    Agency_TITLE TEXT COLLATE NOCASE,
    AGENCY_NAME TEXT COLLATE NOCASE,
    Agency_TYPE TEXT COLLATE NOCASE,
    Agency_ADDRESS_1 TEXT COLLATE NOCASE,
    Agency_ADDRESS_2 TEXT COLLATE NOCASE,
    Agency_ADDRESS_CITY TEXT COLLATE NOCASE,
    Agency_ADDRESS_ZIPCODE TEXT COLLATE NOCASE,
    Agency_ADDRESS_COUNTRY TEXT COLLATE NOCASE,
    AGENCY_TELEPHONE TEXT COLLATE NOCASE,
    Agency_FAX TEXT COLLATE NOCASE,
    Agency_MOBILE TEXT COLLATE NOCASE,
    AGENCY_EMAIL TEXT COLLATE NOCASE,
    Agency_WEB TEXT COLLATE NOCASE,
    Agency_VAT_REG_NO TEXT COLLATE NOCASE,
    AgencyActive BIT,
    IATACode TEXT COLLATE NOCASE,
    Credit1Name TEXT COLLATE NOCASE,
    Credit1Details TEXT COLLATE NOCASE,
    Credit1Amount NUMERIC,
    Credit2Name TEXT COLLATE NOCASE,
    Credit2Details TEXT COLLATE NOCASE,
    Credit2Amount NUMERIC,
    Credit3Name TEXT COLLATE NOCASE,
    Credit3Details TEXT COLLATE NOCASE,
    Credit3Amount NUMERIC,
    Credit4Name TEXT COLLATE NOCASE,
    Credit4Details TEXT COLLATE NOCASE,
    Credit4Amount NUMERIC,
    TotalCreditApprove TEXT COLLATE NOCASE,
    InitialAmount NUMERIC,
    OpeningAmount NUMERIC,
    TotalCreditLimit NUMERIC,
    KeyContactPerson TEXT COLLATE NOCASE,
    ContactNumber TEXT COLLATE NOCASE,
    AGENCY_IMAGE BLOB
);

CREATE TABLE Airline_Branch (
    Branch TEXT COLLATE NOCASE,
    Location TEXT COLLATE NOCASE
);

CREATE TABLE Airline_City (
    CityCode TEXT COLLATE NOCASE,
    CityName TEXT COLLATE NOCASE,
    AirportName TEXT COLLATE NOCASE
);

CREATE TABLE Airline_CollectionBankDeposit (
    DepositDate DATETIME,
    DepositStatus BIT DEFAULT 1,
    StatusUpdateFor TEXT COLLATE NOCASE,
    StatusUpdateBy TEXT COLLATE NOCASE,
    StatusUpdateOn DATETIME,
    DepositID TEXT COLLATE NOCASE,
    DepositBy TEXT COLLATE NOCASE,
    DepositByDesignation TEXT COLLATE NOCASE,
    DepositByDepartment TEXT COLLATE NOCASE,
    DepositBankName TEXT COLLATE NOCASE,
    DepositBankAccount TEXT COLLATE NOCASE,
    EntryBy TEXT COLLATE NOCASE,
    EntryOn DATETIME DEFAULT (datetime('now','localtime')),
    DepositAmount NUMERIC,
    Remarks TEXT COLLATE NOCASE,
    BankReconciliationStatus TEXT COLLATE NOCASE,
    BankReconciliationBy TEXT COLLATE NOCASE,
    DepositRefNo TEXT COLLATE NOCASE,
    DepositMethod TEXT COLLATE NOCASE,
    DepositType TEXT COLLATE NOCASE,
    Branch TEXT COLLATE NOCASE,
    Location TEXT COLLATE NOCASE,
    Currency TEXT COLLATE NOCASE,
    PaymentMethod TEXT COLLATE NOCASE
);

CREATE TABLE Airline_CollectionEntry (
    CollectionDate DATETIME,
    CollectionStatus BIT DEFAULT 1,
    StatusUpdateFor TEXT COLLATE NOCASE,
    StatusUpdateBy TEXT COLLATE NOCASE,
    StatusUpdateOn DATETIME,
    CollectionID TEXT COLLATE NOCASE,
    CollectionBy TEXT COLLATE NOCASE,
    CollectionType TEXT COLLATE NOCASE,
    Currency TEXT COLLATE NOCASE,
    PaymentMethod TEXT COLLATE NOCASE,
    CollectionByDesignation TEXT COLLATE NOCASE,
    CollectionByDepartment TEXT COLLATE NOCASE,
    EntryBy TEXT COLLATE NOCASE,
    EntryOn DATETIME DEFAULT (datetime('now','localtime')),
    CollectionAmount NUMERIC,
    Remarks TEXT COLLATE NOCASE
);

CREATE TABLE Airline_CollectionEntryItems (
    Branch TEXT COLLATE NOCASE,
    ReceiptNo TEXT COLLATE NOCASE
);

CREATE TABLE Airline_CollectionFundDeposit (
    DepositDate DATETIME,
    DepositStatus BIT DEFAULT 1,
    StatusUpdateFor TEXT COLLATE NOCASE,
    StatusUpdateBy TEXT COLLATE NOCASE,
    StatusUpdateOn DATETIME,
    DepositID TEXT COLLATE NOCASE,
    DepositBy TEXT COLLATE NOCASE,
    DepositType TEXT COLLATE NOCASE,
    Branch TEXT COLLATE NOCASE,
    Location TEXT COLLATE NOCASE,
    Currency TEXT COLLATE NOCASE,
    PaymentMethod TEXT COLLATE NOCASE,
    DepositByDesignation TEXT COLLATE NOCASE,
    DepositByDepartment TEXT COLLATE NOCASE,
    DepositBankName TEXT COLLATE NOCASE,
    DepositBankAccount TEXT COLLATE NOCASE,
    DepositRefNo TEXT COLLATE NOCASE,
    EntryBy TEXT COLLATE NOCASE,
    EntryOn DATETIME DEFAULT (datetime('now','localtime')),
    DepositAmount NUMERIC,
    Remarks TEXT COLLATE NOCASE
);

CREATE TABLE Airline_CollectionFundTransfer (
    TransferDate DATETIME,
    TransferStatus BIT DEFAULT 1,
    StatusUpdateFor TEXT COLLATE NOCASE,
    StatusUpdateBy TEXT COLLATE NOCASE,
    StatusUpdateOn DATETIME,
    TransferID TEXT COLLATE NOCASE,
    TransferBy TEXT COLLATE NOCASE,
    TransferTo TEXT COLLATE NOCASE,
    TransferType TEXT COLLATE NOCASE,
    Currency TEXT COLLATE NOCASE,
    PaymentMethod TEXT COLLATE NOCASE,
    TransferByDesignation TEXT COLLATE NOCASE,
    TransferByDepartment TEXT COLLATE NOCASE,
    TransferToDesignation TEXT COLLATE NOCASE,
    TransferToDepartment TEXT COLLATE NOCASE,
    EntryBy TEXT COLLATE NOCASE,
    EntryOn DATETIME DEFAULT (datetime('now','localtime')),
    TransferAmount NUMERIC,
    Remarks TEXT COLLATE NOCASE
);

CREATE TABLE Airline_Customer_Item_Rate (
    Rate NUMERIC,
    FlightNo TEXT COLLATE NOCASE,
    CustomerID TEXT COLLATE NOCASE,
    ItemCode TEXT COLLATE NOCASE,
    MaxQty NUMERIC,
    IncrRate NUMERIC,
    RoundingType TEXT COLLATE NOCASE
);

CREATE TABLE Airline_ExcessBaggageRates (
    AmtPerExcessWeight NUMERIC,
    PerKg NUMERIC,
    DEST TEXT COLLATE NOCASE,
    FlightNo TEXT COLLATE NOCASE,
    ORG TEXT COLLATE NOCASE
);

CREATE TABLE Airline_Invoice (
    IsSettled BIT,
    SettlementOn DATETIME,
    SettlementBy TEXT COLLATE NOCASE,
    SettlementBranch TEXT COLLATE NOCASE,
    SettlementLocation TEXT COLLATE NOCASE,
    SettlementAmount NUMERIC,
    SettlementRemarks TEXT COLLATE NOCASE,
    SettlementReceipts TEXT COLLATE NOCASE,
    InvoiceNumber TEXT COLLATE NOCASE,
    InvoiceTo TEXT COLLATE NOCASE,
    InvoiceAmount NUMERIC,
    InvoiceCurrency TEXT COLLATE NOCASE,
    InvoiceDate DATETIME,
    EntryBy TEXT COLLATE NOCASE,
    EntryOn DATETIME DEFAULT (datetime('now','localtime')),
    InvoiceNote TEXT COLLATE NOCASE,
    Branch TEXT COLLATE NOCASE,
    Location TEXT COLLATE NOCASE,
    InvoiceToType TEXT COLLATE NOCASE,
    InvoiceToID TEXT COLLATE NOCASE,
    InvoiceToAddress TEXT COLLATE NOCASE,
    Attention TEXT COLLATE NOCASE,
    AttentionDesignation TEXT COLLATE NOCASE,
    DueDate DATETIME,
    IssuedBy TEXT COLLATE NOCASE,
    CheckedBy TEXT COLLATE NOCASE,
    AuthorizedBy TEXT COLLATE NOCASE,
    InvoiceStatus BIT DEFAULT 1,
    StatusUpdateFor TEXT COLLATE NOCASE,
    StatusUpdateBy TEXT COLLATE NOCASE,
    StatusUpdateOn DATETIME
);

CREATE TABLE Airline_InvoiceItems (
    IsSettled TEXT COLLATE NOCASE,
    SettlementOn DATETIME,
    SettlementBy TEXT COLLATE NOCASE,
    SettlementBranch TEXT COLLATE NOCASE,
    SettlementLocation TEXT COLLATE NOCASE,
    SettlementAmount NUMERIC,
    SettlementRemarks TEXT COLLATE NOCASE,
    InvoiceNumber TEXT COLLATE NOCASE,
    TicketNumber TEXT COLLATE NOCASE,
    IssueDate DATETIME,
    PNR TEXT COLLATE NOCASE,
    PassengerName TEXT COLLATE NOCASE,
    Sector TEXT COLLATE NOCASE,
    PassengerClass TEXT COLLATE NOCASE,
    Amount NUMERIC,
    Remarks TEXT COLLATE NOCASE
);

CREATE TABLE Airline_ItemFlight_Rate (
    Rate NUMERIC,
    ItemCode TEXT COLLATE NOCASE,
    FlightNo TEXT COLLATE NOCASE,
    MaxQty NUMERIC,
    IncrRate NUMERIC
);

CREATE TABLE Airline_Items (
    ItemCode TEXT COLLATE NOCASE,
    ItemName TEXT COLLATE NOCASE,
    ItemNameDisplay TEXT COLLATE NOCASE,
    ItemType TEXT COLLATE NOCASE,
    ItemUnit TEXT COLLATE NOCASE,
    ItemSize TEXT COLLATE NOCASE,
    ItemDetails TEXT COLLATE NOCASE,
    ItemUnitPrice NUMERIC,
    ItemVatP TEXT COLLATE NOCASE,
    ItemFixedRate NUMERIC,
    ItemMaxWeightForFixedRate NUMERIC,
    ItemIncrementRatePerKG TEXT COLLATE NOCASE,
    ItemRoundingType TEXT COLLATE NOCASE,
    ItemActive BIT
);

CREATE TABLE Airline_Mail_Parcel (
    EntryBy TEXT COLLATE NOCASE,
    ParcelDate DATETIME,
    Active BIT DEFAULT 1,
    ParcelID TEXT COLLATE NOCASE,
    ParcelSender TEXT COLLATE NOCASE,
    ParcelSenderContact TEXT COLLATE NOCASE,
    ParcelSenderAddress TEXT COLLATE NOCASE,
    ParcelSenderType TEXT COLLATE NOCASE,
    ParcelReceiver TEXT COLLATE NOCASE,
    ParcelReceiverContact TEXT COLLATE NOCASE,
    ParcelReceiverAddress TEXT COLLATE NOCASE,
    TotalBill NUMERIC,
    VAT NUMERIC,
    Charge NUMERIC,
    Discount NUMERIC,
    NetBill NUMERIC,
    CashPayment NUMERIC,
    OtherPayment NUMERIC,
    OtherPaymentDetails TEXT COLLATE NOCASE,
    Due NUMERIC,
    Remarks TEXT COLLATE NOCASE,
    EntryOn DATETIME DEFAULT (datetime('now','localtime')),
    EntryByDesignation TEXT COLLATE NOCASE,
    Sector TEXT COLLATE NOCASE,
    FlightNo TEXT COLLATE NOCASE,
    ChalanIssueAddress TEXT COLLATE NOCASE,
    StatusUpdateBy TEXT COLLATE NOCASE,
    StatusUpdateFor TEXT COLLATE NOCASE,
    StatusUpdateOn DATETIME,
    ORG TEXT COLLATE NOCASE,
    DEST TEXT COLLATE NOCASE,
    LoadBy TEXT COLLATE NOCASE,
    DestinationReceiveBy TEXT COLLATE NOCASE,
    CustomerReceiveBy TEXT COLLATE NOCASE
);

CREATE TABLE Airline_Mail_Parcel_Items (
    ParcelID TEXT COLLATE NOCASE,
    Item TEXT COLLATE NOCASE,
    Weight NUMERIC,
    Quantity NUMERIC,
    Amount NUMERIC,
    VAT NUMERIC
);

CREATE TABLE Airline_Passenger (
    PASSENGER_NAME TEXT COLLATE NOCASE,
    PASSENGER_CODE TEXT COLLATE NOCASE
);

CREATE TABLE Airline_Payment_Collection (
    ReceiptNo TEXT COLLATE NOCASE,
    ReceiveDate DATETIME,
    ReceiveFromType TEXT COLLATE NOCASE,
    ReceiveFrom TEXT COLLATE NOCASE,
    ReceiveFromContact TEXT COLLATE NOCASE,
    Currency TEXT COLLATE NOCASE,
    CashPayment NUMERIC,
    OtherPayment NUMERIC,
    OtherPaymentMethod TEXT COLLATE NOCASE,
    OtherPaymentDetails TEXT COLLATE NOCASE,
    Note TEXT COLLATE NOCASE,
    EntryBy TEXT COLLATE NOCASE,
    InvoiceNumber TEXT COLLATE NOCASE,
    PNR TEXT COLLATE NOCASE,
    FlightNumber TEXT COLLATE NOCASE,
    ExcessWeight NUMERIC,
    Station TEXT COLLATE NOCASE,
    Sector TEXT COLLATE NOCASE,
    TicketNo TEXT COLLATE NOCASE,
    FlightDate DATETIME,
    Branch TEXT COLLATE NOCASE,
    Location TEXT COLLATE NOCASE,
    ORG TEXT COLLATE NOCASE,
    DEST TEXT COLLATE NOCASE,
    BankCardNo TEXT COLLATE NOCASE,
    AuthorizationCode TEXT COLLATE NOCASE,
    ReceiveFromID TEXT COLLATE NOCASE,
    PSSRefNo TEXT COLLATE NOCASE,
    issettle BIT,
    SettleAmount NUMERIC,
    PaymentStatus BIT DEFAULT 1,
    EntryOn DATETIME DEFAULT (datetime('now','localtime')),
    PaymentStatusUpdateBy TEXT COLLATE NOCASE,
    PaymentStatusUpdateFor TEXT COLLATE NOCASE,
    PaymentStatusUpdateOn DATETIME
);

CREATE TABLE Airline_PaymentAdjustment (
    ParcelID TEXT COLLATE NOCASE,
    SalesDate DATETIME,
    EntryBy TEXT COLLATE NOCASE,
    ReceiptNumber TEXT COLLATE NOCASE,
    AdjustmentDate DATETIME,
    PaymentBy TEXT COLLATE NOCASE,
    Currency TEXT COLLATE NOCASE,
    CashPayment NUMERIC,
    OtherPayment NUMERIC,
    OtherPaymentMethod TEXT COLLATE NOCASE,
    OtherPaymentDetails TEXT COLLATE NOCASE,
    Remarks TEXT COLLATE NOCASE,
    BankCardNo TEXT COLLATE NOCASE,
    AuthorizationCode TEXT COLLATE NOCASE,
    EntryOn DATETIME DEFAULT (datetime('now','localtime'))
);

CREATE TABLE AlnoLia_VOID_Requests (
    Module TEXT COLLATE NOCASE,
    RequestForm TEXT COLLATE NOCASE,
    ID TEXT COLLATE NOCASE,
    Date DATETIME,
    RequestFor TEXT COLLATE NOCASE,
    EntryBy TEXT COLLATE NOCASE,
    VoidOn DATETIME,
    EntryOn DATETIME DEFAULT (datetime('now','localtime')),
    VoidBy TEXT COLLATE NOCASE,
    RequestStatus TEXT COLLATE NOCASE,
    Remarks TEXT COLLATE NOCASE
);

CREATE TABLE AlnoLiaForms (
    PatientAdmissionForm TEXT COLLATE NOCASE,
    PatientReleaseForm TEXT COLLATE NOCASE,
    PatientDeathRecord TEXT COLLATE NOCASE,
    PatientPrintDocumentForm TEXT COLLATE NOCASE,
    PatientOperationAgreementForm TEXT COLLATE NOCASE,
    PatientOperationForm TEXT COLLATE NOCASE,
    PatientPrePrescriptionForm TEXT COLLATE NOCASE,
    PatientAccountsClearance TEXT COLLATE NOCASE,
    BirthCertificate TEXT COLLATE NOCASE,
    PatientIPDPreOperativeOrder TEXT COLLATE NOCASE,
    PatientEveningRegistrationForm TEXT COLLATE NOCASE,
    DoctorPad TEXT COLLATE NOCASE,
    PatientClinicalHistoryForm TEXT COLLATE NOCASE,
    AirlineMailParcelForm TEXT COLLATE NOCASE,
    scmItemForm TEXT COLLATE NOCASE
);

CREATE TABLE AlnoLiaItemValues (
    ItemName TEXT COLLATE NOCASE,
    ItemValue TEXT COLLATE NOCASE,
    ItemActive BIT
);

CREATE TABLE AlnoLiaModules (
    ModuleName TEXT COLLATE NOCASE,
    ItemName TEXT COLLATE NOCASE
);

CREATE TABLE AlnoLiaPaymentCredential (
    PaymentType TEXT COLLATE NOCASE,
    PaymentLink TEXT COLLATE NOCASE,
    UserName TEXT COLLATE NOCASE,
    UserPassword TEXT COLLATE NOCASE,
    PaymentTo TEXT COLLATE NOCASE,
    PaymentMethod TEXT COLLATE NOCASE,
    ContentType TEXT COLLATE NOCASE,
    SearchField TEXT COLLATE NOCASE,
    ConfirmationResult TEXT COLLATE NOCASE,
    AmountField TEXT COLLATE NOCASE
);

CREATE TABLE AlnoLiaReports (
    ReportName TEXT COLLATE NOCASE,
    ReportTitle TEXT COLLATE NOCASE,
    ReportActive BIT,
    ReportOrder TEXT COLLATE NOCASE,
    ReportForModule TEXT COLLATE NOCASE,
    ReportVisiableFor TEXT COLLATE NOCASE
);

CREATE TABLE Antibiotics (
    AntibioticName TEXT COLLATE NOCASE
);

CREATE TABLE Bacteria (
    BacteriaName TEXT COLLATE NOCASE
);

CREATE TABLE BangladeshLocations (
    District TEXT COLLATE NOCASE,
    Upazila TEXT COLLATE NOCASE
);

CREATE TABLE BangladeshLocationsThana (
    District TEXT COLLATE NOCASE,
    Thana TEXT COLLATE NOCASE,
    SetDefault BIT
);

CREATE TABLE bank (
    BankName TEXT COLLATE NOCASE
);

CREATE TABLE BankAccounts (
    AccountNumber TEXT COLLATE NOCASE,
    BankName TEXT COLLATE NOCASE,
    Active BIT,
    AccountType TEXT COLLATE NOCASE,
    Details TEXT COLLATE NOCASE,
    BankCode TEXT COLLATE NOCASE,
    Branch TEXT COLLATE NOCASE,
    Address TEXT COLLATE NOCASE,
    SwiftCode TEXT COLLATE NOCASE
);

CREATE TABLE BloodCollection (
    CollectionDate DATETIME,
    DonateTo TEXT COLLATE NOCASE,
    DonorID TEXT COLLATE NOCASE,
    ExpireDate DATETIME,
    HBsAgReactive BIT,
    HCVReactive BIT,
    HIVReactive BIT,
    VDRLReactvie BIT,
    MalarialReactive BIT,
    BloodGroup TEXT COLLATE NOCASE,
    EntryOn DATETIME
);

CREATE TABLE BloodDonor (
    DonorId TEXT COLLATE NOCASE,
    DonorName TEXT COLLATE NOCASE,
    DonorBloodGroup TEXT COLLATE NOCASE,
    DonorCareOf TEXT COLLATE NOCASE,
    DonorAddressLine1 TEXT COLLATE NOCASE,
    DonorAddressLine2 TEXT COLLATE NOCASE,
    DonorCity TEXT COLLATE NOCASE,
    DonorZipCode TEXT COLLATE NOCASE,
    DonorPoliceStation TEXT COLLATE NOCASE,
    DonorCountry TEXT COLLATE NOCASE,
    DonorPhone1 TEXT COLLATE NOCASE,
    DonorPhone2 TEXT COLLATE NOCASE,
    DonorStatus BIT,
    DonorSex TEXT COLLATE NOCASE,
    HealthCardIssueDate DATETIME,
    HealthCardExpireDate DATETIME,
    DonorReligion TEXT COLLATE NOCASE,
    DonorOtherAddress TEXT COLLATE NOCASE,
    DonorEducation TEXT COLLATE NOCASE,
    DonorOccupation TEXT COLLATE NOCASE,
    DonorFather TEXT COLLATE NOCASE,
    MaritalStatus TEXT COLLATE NOCASE,
    DonorSpouse TEXT COLLATE NOCASE,
    HealthCardType TEXT COLLATE NOCASE,
    DonorBirthDate DATETIME,
    DonorImage BLOB
);

CREATE TABLE Branches (
    BRANCH_TITLE TEXT COLLATE NOCASE,
    BRANCH_DB_NAME TEXT COLLATE NOCASE,
    BRANCH_EMAIL TEXT COLLATE NOCASE
);

CREATE TABLE CareofSetup (
    CAREOf_NAME TEXT COLLATE NOCASE,
    CAREOF_CODE TEXT COLLATE NOCASE,
    CAREOF_STATUS TEXT COLLATE NOCASE,
    CareofActive BIT,
    CAREOF_NAME_DISPLAY TEXT COLLATE NOCASE,
    CAREOF_DEGREE TEXT COLLATE NOCASE, CAREOF_FEE NUMERIC, CAREOF_DEPARTMENT TEXT COLLATE NOCASE, CAREOF_ADDRESS_1 TEXT COLLATE NOCASE,
    CAREOF_ADDRESS_2 TEXT COLLATE NOCASE, CAREOF_ADDRESS_CITY TEXT COLLATE NOCASE, CAREOF_ADDRESS_ZIPCODE TEXT COLLATE NOCASE,
    CAREOF_ADDRESS_COUNTRY TEXT COLLATE NOCASE, CAREOF_TELEPHONE TEXT COLLATE NOCASE, CAREOF_FAX TEXT COLLATE NOCASE,
    CAREOF_MOBILE TEXT COLLATE NOCASE, CAREOF_EMAIL TEXT COLLATE NOCASE, CAREOF_WEB TEXT COLLATE NOCASE, SETUP_BY TEXT COLLATE NOCASE,
    SETUP_DATE DATETIME, ServiceAvailableDays TEXT COLLATE NOCASE, CAREOF_REFERENCE_FEE NUMERIC, AreaInCharge BIT
);

CREATE TABLE Company (
    COMPANY_BRANCH TEXT COLLATE NOCASE,
    COMPANY_TITLE TEXT COLLATE NOCASE,
    COMPANY_LOGO BLOB,
    COMPANY_NAME TEXT COLLATE NOCASE,
    CompanyShortName TEXT COLLATE NOCASE
);

CREATE TABLE CompanyCharges (
    ChargeHead TEXT COLLATE NOCASE,
    ChargeGroup TEXT COLLATE NOCASE,
    ChargeAmount NUMERIC,
    ChargeStatus BIT
);

CREATE TABLE CompanyHolyday (
    HolydayDate DATETIME,
    HolydayReason TEXT COLLATE NOCASE,
    HolydayActive BIT
);

CREATE TABLE Countries (
    CountryName TEXT COLLATE NOCASE
);

CREATE TABLE CultureTestResult (
    TrackNumber TEXT COLLATE NOCASE,
    ReportCode TEXT COLLATE NOCASE,
    AntibioticName TEXT COLLATE NOCASE,
    MIC TEXT COLLATE NOCASE,
    BacteriaA TEXT COLLATE NOCASE,
    ResultA TEXT COLLATE NOCASE,
    BacteriaB TEXT COLLATE NOCASE,
    ResultB TEXT COLLATE NOCASE,
    BacteriaC TEXT COLLATE NOCASE,
    ResultC TEXT COLLATE NOCASE
);

CREATE TABLE Customer (
    CUSTOMER_CODE TEXT COLLATE NOCASE,
    CUSTOMER_TITLE TEXT COLLATE NOCASE,
    CUSTOMER_NAME TEXT COLLATE NOCASE,
    CUSTOMER_TYPE TEXT COLLATE NOCASE,
    CUSTOMER_ADDRESS_1 TEXT COLLATE NOCASE,
    CUSTOMER_ADDRESS_2 TEXT COLLATE NOCASE,
    CUSTOMER_ADDRESS_CITY TEXT COLLATE NOCASE,
    CUSTOMER_ADDRESS_ZIPCODE TEXT COLLATE NOCASE,
    CUSTOMER_ADDRESS_COUNTRY TEXT COLLATE NOCASE,
    CUSTOMER_TELEPHONE TEXT COLLATE NOCASE,
    CUSTOMER_FAX TEXT COLLATE NOCASE,
    CUSTOMER_MOBILE TEXT COLLATE NOCASE,
    CUSTOMER_EMAIL TEXT COLLATE NOCASE,
    CUSTOMER_WEB TEXT COLLATE NOCASE,
    CustomerActive BIT DEFAULT 1,
    TotalCreditLimit NUMERIC,
    CurrentCredit NUMERIC,
    NID TEXT COLLATE NOCASE,
    PASSPORT TEXT COLLATE NOCASE,
    CustomerShortName TEXT COLLATE NOCASE,
    InvoiceFormat TEXT COLLATE NOCASE,
    TermsAndConditions TEXT COLLATE NOCASE,
    TradeTerms TEXT COLLATE NOCASE,
    Bank1Name TEXT COLLATE NOCASE,
    Bank1Branch TEXT COLLATE NOCASE,
    Bank1GuranteeAmount NUMERIC,
    Bank1GuaranteeExpireDate DATETIME,
    Bank2Name TEXT COLLATE NOCASE,
    Bank2Branch TEXT COLLATE NOCASE,
    Bank2GuranteeAmount NUMERIC,
    Bank2GuaranteeExpireDate DATETIME,
    Bank3Name TEXT COLLATE NOCASE,
    Bank3Branch TEXT COLLATE NOCASE,
    Bank3GuranteeAmount NUMERIC,
    Bank3GuaranteeExpireDate DATETIME,
    Bank4Name TEXT COLLATE NOCASE,
    Bank4Branch TEXT COLLATE NOCASE,
    Bank4GuranteeAmount NUMERIC,
    Bank4GuaranteeExpireDate DATETIME,
    TotalBankGuarantee TEXT COLLATE NOCASE,
    Credit1Name TEXT COLLATE NOCASE,
    Credit1Details TEXT COLLATE NOCASE,
    Credit1Amount NUMERIC,
    Credit2Name TEXT COLLATE NOCASE,
    Credit2Details TEXT COLLATE NOCASE,
    Credit2Amount NUMERIC,
    Credit3Name TEXT COLLATE NOCASE,
    Credit3Details TEXT COLLATE NOCASE,
    Credit3Amount NUMERIC,
    Credit4Name TEXT COLLATE NOCASE,
    Credit4Details TEXT COLLATE NOCASE,
    Credit4Amount NUMERIC,
    TotalCreditApprove TEXT COLLATE NOCASE,
    InitialAmount NUMERIC,
    OpeningAmount NUMERIC,
    GeneralLimit NUMERIC,
    IsDefault BIT,
    CUSTOMER_IMAGE BLOB,
    QR_Image BLOB,
    BirthDate DATETIME,
    Company TEXT COLLATE NOCASE,
    Designation TEXT COLLATE NOCASE,
    Customer_Address_Union TEXT COLLATE NOCASE,
    Customer_Address_Subdistrict TEXT COLLATE NOCASE,
    CUSTOMER_ADDRESS_DIVISION TEXT COLLATE NOCASE,
    ContactPerson TEXT COLLATE NOCASE,
    ContactPersonAddress TEXT COLLATE NOCASE,
    GuaranteeExpireDate DATETIME
);

CREATE TABLE CustomerInvoice (
    InvoiceNumber TEXT COLLATE NOCASE,
    InvoiceDate DATETIME,
    InvoiceForCustomer TEXT COLLATE NOCASE,
    InvoiceType TEXT COLLATE NOCASE,
    EntryBy TEXT COLLATE NOCASE,
    InvoiceSubject TEXT COLLATE NOCASE,
    InvoiceBody TEXT COLLATE NOCASE,
    InvoiceHeader TEXT COLLATE NOCASE
);

CREATE TABLE CustomerInvoiceSetting (
    InvoiceForCustomer TEXT COLLATE NOCASE,
    InvoiceType TEXT COLLATE NOCASE,
    InvoiceTo TEXT COLLATE NOCASE,
    InvoiceToEmail TEXT COLLATE NOCASE,
    InvoiceSubject TEXT COLLATE NOCASE,
    InvoiceReference TEXT COLLATE NOCASE,
    InvoiceBody TEXT COLLATE NOCASE,
    InvoiceItemNo TEXT COLLATE NOCASE,
    InvoiceItem TEXT COLLATE NOCASE,
    InvoiceItemDetails TEXT COLLATE NOCASE,
    InvoiceItemQty NUMERIC,
    InvoiceItemQtyUnit TEXT COLLATE NOCASE,
    InvoiceItemUnitPrice NUMERIC,
    InvoiceItemTotalPrice NUMERIC,
    InvoiceHeader TEXT COLLATE NOCASE,
    InvoiceFooter TEXT COLLATE NOCASE,
    InvoiceActive BIT,
    InvoiceDiscount NUMERIC,
    InvoiceCharges NUMERIC,
    InvoiceTotalBill NUMERIC,
    InvoiceVat NUMERIC,
    InvoiceNetBill NUMERIC,
    InvoiceRemarks TEXT COLLATE NOCASE
);

CREATE TABLE DataImport (
    FileNo TEXT COLLATE NOCASE,
    FileName TEXT COLLATE NOCASE,
    UserName TEXT COLLATE NOCASE,
    Password TEXT COLLATE NOCASE,
    TableName TEXT COLLATE NOCASE,
    SearchField TEXT COLLATE NOCASE,
    SearchExt TEXT COLLATE NOCASE,
    TrackColumnNo TEXT COLLATE NOCASE,
    TestNameColumnNo TEXT COLLATE NOCASE,
    ResultColumnNo TEXT COLLATE NOCASE,
    IP TEXT COLLATE NOCASE,
    Port TEXT COLLATE NOCASE,
    DataRowNo NUMERIC
);

CREATE TABLE DataImportData (
    DataFrom TEXT COLLATE NOCASE,
    EntryBy TEXT COLLATE NOCASE,
    Field1 TEXT COLLATE NOCASE,
    Field2 TEXT COLLATE NOCASE,
    Field3 TEXT COLLATE NOCASE,
    Field4 TEXT COLLATE NOCASE,
    Field5 TEXT COLLATE NOCASE,
    Field6 TEXT COLLATE NOCASE,
    Field7 TEXT COLLATE NOCASE,
    Field8 TEXT COLLATE NOCASE,
    Field9 TEXT COLLATE NOCASE,
    Field10 TEXT COLLATE NOCASE,
    Field11 TEXT COLLATE NOCASE,
    Field12 TEXT COLLATE NOCASE,
    Field13 TEXT COLLATE NOCASE,
    Field14 TEXT COLLATE NOCASE,
    Field15 TEXT COLLATE NOCASE,
    Field16 TEXT COLLATE NOCASE,
    EntryOn DATETIME DEFAULT (datetime('now','localtime')),
    TestTime TEXT COLLATE NOCASE
);

CREATE TABLE DataImportDataChart (
    DataFrom TEXT COLLATE NOCASE,
    EntryOn DATETIME DEFAULT (datetime('now','localtime')),
    EntryBy TEXT COLLATE NOCASE,
    SampleID TEXT COLLATE NOCASE,
    TrackNumber TEXT COLLATE NOCASE,
    TestName TEXT COLLATE NOCASE,
    ChartValue TEXT COLLATE NOCASE
);

CREATE TABLE DBUSERS (
    USER_NAME TEXT COLLATE NOCASE PRIMARY KEY,
    USER_PASSWORD TEXT,
    USER_TYPE TEXT COLLATE NOCASE,
    USER_DISCOUNT_PERCENT NUMERIC,
    USER_MODULE_ACCESS TEXT COLLATE NOCASE,
    USER_REPORT_ACCESS TEXT COLLATE NOCASE,
    USER_SIGN TEXT COLLATE NOCASE,
    USER_SYSTEM_ENTRY_STATUS BIT,
    USER_SYSTEM_ENTRY_TILL DATETIME,
    USER_SYSTEM_ENTRY_SCHEDULE_NO TEXT COLLATE NOCASE,
    USER_SYSTEM_ENTRY_FROM_1 TEXT COLLATE NOCASE,
    USER_SYSTEM_ENTRY_TO_1 TEXT COLLATE NOCASE,
    USER_SYSTEM_ENTRY_FROM_2 TEXT COLLATE NOCASE,
    USER_SYSTEM_ENTRY_TO_2 TEXT COLLATE NOCASE,
    USER_SYSTEM_ENTRY_FROM_3 TEXT COLLATE NOCASE,
    USER_SYSTEM_ENTRY_TO_3 TEXT COLLATE NOCASE,
    USER_NOTE TEXT COLLATE NOCASE,
    USER_COMPUTER_ACCESS TEXT COLLATE NOCASE,
    CreditSale BIT
);

CREATE TABLE DefaultSettingAirline (
    MailParcel_Receipt_DefaultVAT BIT
);

CREATE TABLE DefaultSettingHotel (
    ServerName TEXT COLLATE NOCASE,
    UploadPortNo TEXT COLLATE NOCASE,
    UploadUserName TEXT COLLATE NOCASE,
    UploadUserPassword TEXT COLLATE NOCASE
);

CREATE TABLE DefaultSettingInventory (
    InventoryStockZeroSale BIT,
    SaleAutoCredit NUMERIC
);

CREATE TABLE DefaultSettingOMS (
    ServerName TEXT COLLATE NOCASE,
    UploadPortNo TEXT COLLATE NOCASE,
    UploadUserName TEXT COLLATE NOCASE,
    UploadUserPassword TEXT COLLATE NOCASE,
    OtherAllowanceHead TEXT COLLATE NOCASE,
    OtherAllowance2Head TEXT COLLATE NOCASE,
    OtherAllowance3Head TEXT COLLATE NOCASE,
    OtherAllowance4Head TEXT COLLATE NOCASE,
    OtherAllowance5Head TEXT COLLATE NOCASE,
    OtherAllowance6Head TEXT COLLATE NOCASE,
    OtherAllowance7Head TEXT COLLATE NOCASE,
    OtherAllowance8Head TEXT COLLATE NOCASE,
    OtherAllowance9Head TEXT COLLATE NOCASE,
    OtherAllowance10Head TEXT COLLATE NOCASE,
    OtherAllowance11Head TEXT COLLATE NOCASE,
    OtherDeductionHead TEXT COLLATE NOCASE,
    OtherDeduction2Head TEXT COLLATE NOCASE,
    OtherDeduction3Head TEXT COLLATE NOCASE,
    OtherDeduction4Head TEXT COLLATE NOCASE,
    OtherDeduction5Head TEXT COLLATE NOCASE,
    OtherDeduction6Head TEXT COLLATE NOCASE,
    OtherDeduction7Head TEXT COLLATE NOCASE,
    OtherDeduction8Head TEXT COLLATE NOCASE,
    OtherDeduction9Head TEXT COLLATE NOCASE,
    OtherDeduction10Head TEXT COLLATE NOCASE
);

CREATE TABLE DefaultSettingPMS (
    ReportDeliveryTimeMessage TEXT COLLATE NOCASE,
    PMSMoneyReceiptDouble BIT,
    PMSUserSaleDisplay BIT,
    FullAmountMoneyReceipt BIT,
    PrintInCompanyPad BIT,
    AutoIncludeSupportingItemPMSRegistration BIT,
    ReportDeliveryRoom TEXT COLLATE NOCASE,
    PatientPhoneMandatory BIT,
    PatientReferByMandatory BIT,
    PatientCareofMandatory BIT,
    MoneyReceiptMessage TEXT COLLATE NOCASE,
    RFDiscountBoth BIT,
    RFDiscountLimitPercent NUMERIC,
    LISBarcode8Bit TEXT COLLATE NOCASE,
    BarCodeHeight NUMERIC,
    PatientAppointmentReportOn BIT,
    PatientAppointmentReportOnTime TEXT COLLATE NOCASE,
    PatientPrintQuantity NUMERIC,
    AutoPrintIPDPayment BIT,
    PatientBasicInfoEditFromRegistration BIT,
    MaxSamePhoneNo NUMERIC,
    IsConsultancyTypeMandatory BIT,
    ServerName TEXT COLLATE NOCASE,
    UploadPortNo TEXT COLLATE NOCASE,
    UploadUserName TEXT COLLATE NOCASE,
    UploadUserPassword TEXT COLLATE NOCASE,
    TestResultWBCProfileAutoCal BIT,
    TestResultAutoFormat BIT,
    SampleCollectionCheck BIT,
    SpellCheck BIT,
    TestResultWBCProfile3Parts BIT,
    PatientIDAsHealthCard BIT,
    PMSServicePaymentEntry BIT,
    PatientRFEdit BIT,
    PatientCareOfEdit BIT,
    DiagnosticReportFooterLeftMargin TEXT COLLATE NOCASE,
    DiagnosticReportFooterTopMargin TEXT COLLATE NOCASE,
    DiagnosticReportFooterWidth NUMERIC,
    DiagnosticReportFooterHeight NUMERIC,
    RFDiscountHospitalPortionPercent NUMERIC,
    DiagnosticReportSMS TEXT COLLATE NOCASE,
    SMSDefaultRecipient TEXT COLLATE NOCASE,
    AutoPrintAdmissionForm BIT,
    AutoShowIPDPaymentForm BIT,
    IsAdmissionLocationNotMandatory BIT,
    ShowCareOf BIT,
    IsIPDAdmitUnderMandatory BIT,
    IsIPDAdmitForMandatory BIT,
    IsIPDReferredByMandatory BIT,
    IsIPDHealthCardMandatory BIT,
    AppointmentTimeStarts TEXT COLLATE NOCASE,
    AppointmentInterval TEXT COLLATE NOCASE,
    AppointmentTimeStartsDiag TEXT COLLATE NOCASE,
    AppointmentIntervalDiag TEXT COLLATE NOCASE,
    PrescriptionInvestigationFrom TEXT COLLATE NOCASE,
    NumberOfDiagnosticBooth TEXT COLLATE NOCASE,
    ShowDiagnosticBoothNo BIT,
    RFPaymentType TEXT COLLATE NOCASE
);

CREATE TABLE DefaultSettingSCM (
    ServerName TEXT COLLATE NOCASE,
    UploadPortNo TEXT COLLATE NOCASE,
    UploadUserName TEXT COLLATE NOCASE,
    UploadUserPassword TEXT COLLATE NOCASE,
    Dept1Name TEXT COLLATE NOCASE,
    Dept2Name TEXT COLLATE NOCASE,
    Dept3Name TEXT COLLATE NOCASE
);

CREATE TABLE DefaultSettingStudent (
    ServerName TEXT COLLATE NOCASE,
    UploadPortNo TEXT COLLATE NOCASE,
    UploadUserName TEXT COLLATE NOCASE,
    UploadUserPassword TEXT COLLATE NOCASE
);

CREATE TABLE Department (
    Name TEXT COLLATE NOCASE,
    Active BIT,
    Code TEXT COLLATE NOCASE,
    Description TEXT COLLATE NOCASE,
    DepartmentNameDisplay TEXT COLLATE NOCASE,
    IsDefault BIT
);

CREATE TABLE DoctorConsultancyFees (
    DurationInDays NUMERIC,
    ConsultancyFees NUMERIC,
    ConsultancyStatus TEXT COLLATE NOCASE,
    DoctorCode TEXT COLLATE NOCASE,
    ConsultancyType TEXT COLLATE NOCASE
);

CREATE TABLE DoctorPrescribedMedicine (
    PrescriptionTime TEXT COLLATE NOCASE,
    DoctorCode TEXT COLLATE NOCASE,
    PrescriptionDate DATETIME,
    MedicineName TEXT COLLATE NOCASE
);

CREATE TABLE DoctorPrescription (
    PrescriptionTime TEXT COLLATE NOCASE,
    DoctorCode TEXT COLLATE NOCASE,
    PrescriptionDate DATETIME,
    TrackNumber TEXT COLLATE NOCASE
);

CREATE TABLE DoctorPrescriptionItems (
    PrescriptionItemType TEXT COLLATE NOCASE,
    ItemCode TEXT COLLATE NOCASE,
    PrescriptionItem TEXT COLLATE NOCASE
);

CREATE TABLE DoctorSetup (
    DOCTOR_CODE TEXT COLLATE NOCASE,
    Doctor_Name TEXT COLLATE NOCASE,
    DoctorActive BIT,
    Doctor_Fee NUMERIC,
    Doctor_Status TEXT COLLATE NOCASE,
    ServiceAvailableDays TEXT COLLATE NOCASE,
    DOCTOR_ADDRESS_2 TEXT COLLATE NOCASE,
    Doctor_Department TEXT COLLATE NOCASE,
    DoctorRoomNo TEXT COLLATE NOCASE,
    AppointmentMaxLimitPerDay NUMERIC,
    defaultReferredBy BIT,
    IsDiagnosticReportSupervisor BIT,
    DoctorPrescriptionHeader TEXT COLLATE NOCASE,
    DoctorPrescriptionFooter TEXT COLLATE NOCASE,
    DOCTOR_DEGREE TEXT COLLATE NOCASE, DOCTOR_ADDRESS_1 TEXT COLLATE NOCASE, DOCTOR_ADDRESS_CITY TEXT COLLATE NOCASE,
    DOCTOR_ADDRESS_ZIPCODE TEXT COLLATE NOCASE, DOCTOR_ADDRESS_COUNTRY TEXT COLLATE NOCASE, DOCTOR_TELEPHONE TEXT COLLATE NOCASE,
    DOCTOR_FAX TEXT COLLATE NOCASE, DOCTOR_MOBILE TEXT COLLATE NOCASE, DOCTOR_EMAIL TEXT COLLATE NOCASE, DOCTOR_WEB TEXT COLLATE NOCASE,
    SETUP_BY TEXT COLLATE NOCASE, SETUP_DATE DATETIME, DOCTOR_REFERENCE_FEE NUMERIC, Surgeon BIT, RefName TEXT COLLATE NOCASE,
    PrescriptionFormat TEXT COLLATE NOCASE, ShowInMobileApp BIT, Marketing TEXT COLLATE NOCASE, DoctorDesignation TEXT COLLATE NOCASE,
    AppointmentMaxLimitPerDayMobileApp NUMERIC, DiagnosticReportFooter TEXT COLLATE NOCASE
);

CREATE TABLE Donor (
    DonorAddressLine2 TEXT COLLATE NOCASE
);

CREATE TABLE EmailCommunication (
    EmailFor TEXT COLLATE NOCASE,
    NetworkCredentialUserName TEXT COLLATE NOCASE,
    NetworkCredentialPassword TEXT COLLATE NOCASE,
    SMTPHost TEXT COLLATE NOCASE,
    MailFrom TEXT COLLATE NOCASE,
    MailTo TEXT COLLATE NOCASE,
    MailSubject TEXT COLLATE NOCASE,
    MailBody TEXT COLLATE NOCASE,
    ForModule TEXT COLLATE NOCASE,
    SMTPPort NUMERIC
);

CREATE TABLE EmployeeDailyDutyRoster (
    RosterType TEXT COLLATE NOCASE,
    RosterDate DATETIME,
    EmployeeID TEXT COLLATE NOCASE,
    EntryBy TEXT COLLATE NOCASE
);

CREATE TABLE EmployeeData (
    EmployeeID TEXT COLLATE NOCASE,
    JobID TEXT COLLATE NOCASE,
    JoiningDateTime DATETIME,
    SalaryGrade TEXT COLLATE NOCASE,
    HRStatus TEXT COLLATE NOCASE,
    EmployeePosition TEXT COLLATE NOCASE,
    DepartmentName TEXT COLLATE NOCASE,
    SectionName TEXT COLLATE NOCASE,
    CostCenter TEXT COLLATE NOCASE,
    OfficeTimeFrom TEXT COLLATE NOCASE,
    OfficeTimeTo TEXT COLLATE NOCASE,
    EachAbsentForLateCome TEXT COLLATE NOCASE,
    EachAbsentForEarlyLeave TEXT COLLATE NOCASE,
    LeaveFacilities TEXT COLLATE NOCASE,
    Active BIT,
    JobArea TEXT COLLATE NOCASE,
    WorkingDays NUMERIC,
    BranchName TEXT COLLATE NOCASE,
    LastIncreamentDate DATETIME,
    IncreamentAmount NUMERIC,
    NextIncreamentDate DATETIME,
    OTHour NUMERIC,
    GrossSalary NUMERIC,
    JobDuration TEXT COLLATE NOCASE,
    JobEndDate DATETIME,
    LA_Sick TEXT COLLATE NOCASE,
    LA_Casual TEXT COLLATE NOCASE,
    LA_Earned TEXT COLLATE NOCASE,
    LA_Maternity TEXT COLLATE NOCASE,
    LA_Paternity TEXT COLLATE NOCASE,
    LA_Bereavement TEXT COLLATE NOCASE,
    LA_Compensatory TEXT COLLATE NOCASE,
    LA_Sabbatical TEXT COLLATE NOCASE,
    LA_Unpaid TEXT COLLATE NOCASE,
    LA_Other TEXT COLLATE NOCASE,
    Note TEXT COLLATE NOCASE,
    Line TEXT COLLATE NOCASE,
    LunchTimeFrom TEXT COLLATE NOCASE,
    LunchTimeTo TEXT COLLATE NOCASE,
    OT NUMERIC
);

CREATE TABLE EmployeeSalary (
    SalaryOn DATETIME,
    Remarks TEXT COLLATE NOCASE,
    EmployeeID TEXT COLLATE NOCASE
);

CREATE TABLE EmployeeSalaryAutoCalculationSetting (
    SalaryAutoCalculation TEXT COLLATE NOCASE,
    Active BIT,
    SalaryAutoCalculationName TEXT COLLATE NOCASE
);

CREATE TABLE EmployeeSalarySetup (
    EmployeeID TEXT COLLATE NOCASE,
    Honorium NUMERIC,
    BasicSalary NUMERIC,
    HouseRent NUMERIC,
    ConvAllowance NUMERIC,
    MedicalAllowance NUMERIC,
    FoodAllowance NUMERIC,
    DearnessAllowance NUMERIC,
    EntertainmentAllowance NUMERIC,
    TravelAllowance NUMERIC,
    FestivalBonus NUMERIC,
    PFContribution NUMERIC,
    PPay NUMERIC,
    Arrear NUMERIC,
    AttendanceBonus NUMERIC,
    WeekendDutyRate NUMERIC,
    HolidayDutyRate NUMERIC,
    NoWorkRate NUMERIC,
    LeaveRate NUMERIC,
    TiffinAndNightAllowance NUMERIC,
    LunchAllowance NUMERIC,
    ShiftAllowance NUMERIC,
    LossTimeOTRate NUMERIC,
    ProductionRate NUMERIC,
    ProductionBonus NUMERIC,
    GainSalary NUMERIC,
    OtherAllowance NUMERIC,
    OtherAllowance2 NUMERIC,
    OtherAllowance3 NUMERIC,
    OtherAllowance4 NUMERIC,
    OtherAllowance5 NUMERIC,
    OtherAllowance6 NUMERIC,
    OtherAllowance7 NUMERIC,
    OtherAllowance8 NUMERIC,
    OtherAllowance9 NUMERIC,
    OtherAllowance10 NUMERIC,
    OtherAllowance11 NUMERIC,
    OTRate NUMERIC,
    ExtraOTRate NUMERIC,
    Advance NUMERIC,
    AIT NUMERIC,
    Tax NUMERIC,
    AbsentFineRate NUMERIC,
    PFContributionBoth NUMERIC,
    WellfareFund NUMERIC,
    GroupInsurance NUMERIC,
    StampDeduction NUMERIC,
    LossSalaryDeduction NUMERIC,
    WithoutPayLeaveDeduction NUMERIC,
    LunchDeduction NUMERIC,
    OtherDeduction NUMERIC,
    OtherDeduction2 NUMERIC,
    OtherDeduction3 NUMERIC,
    OtherDeduction4 NUMERIC,
    OtherDeduction5 NUMERIC,
    OtherDeduction6 NUMERIC,
    OtherDeduction7 NUMERIC,
    OtherDeduction8 NUMERIC,
    OtherDeduction9 NUMERIC,
    OtherDeduction10 NUMERIC,
    GrossSalary NUMERIC,
    AutoCalculation TEXT COLLATE NOCASE,
    NoAttendanceCount BIT
);

CREATE TABLE GeneratedReportPredefinedValue (
    PredefinedValue TEXT COLLATE NOCASE,
    Code TEXT COLLATE NOCASE,
    PredefinedField TEXT COLLATE NOCASE,
    Title TEXT COLLATE NOCASE
);

CREATE TABLE GeneratedReports (
    ReportCode TEXT COLLATE NOCASE,
    TrackNumber TEXT COLLATE NOCASE,
    PatientID TEXT COLLATE NOCASE,
    DOCTOR_CODE TEXT COLLATE NOCASE,
    PF_StudyName1 TEXT COLLATE NOCASE,
    PF_StudyName2 TEXT COLLATE NOCASE,
    PF_Dose1 TEXT COLLATE NOCASE,
    PF_Dose2 TEXT COLLATE NOCASE,
    PF_Findings TEXT COLLATE NOCASE,
    CommentsHead TEXT COLLATE NOCASE,
    PF_Comments TEXT COLLATE NOCASE,
    PF_ReportDateTime DATETIME,
    ReportFooter TEXT COLLATE NOCASE,
    EntryBy TEXT COLLATE NOCASE,
    CultureReport BIT,
    DoubleImagePerRow BIT,
    ReportFormat TEXT COLLATE NOCASE,
    ReportByDoctor TEXT COLLATE NOCASE,
    GenerateMachineMac TEXT COLLATE NOCASE,
    SampleCollectionDate DATETIME,
    LabID TEXT COLLATE NOCASE,
    Sample TEXT COLLATE NOCASE,
    IsComplicacy BIT,
    Complicacy TEXT COLLATE NOCASE,
    Advice TEXT COLLATE NOCASE,
    IsCompleted BIT,
    IsReprocessed BIT,
    ReportStatus TEXT COLLATE NOCASE,
    StatusBy TEXT COLLATE NOCASE,
    StatusNote TEXT COLLATE NOCASE,
    TransferTo TEXT COLLATE NOCASE,
    StatusOn DATETIME,
    ReportDeliveryStatus TEXT COLLATE NOCASE,
    entryon DATETIME DEFAULT (datetime('now','localtime')),
    ServiceList TEXT COLLATE NOCASE,
    Head1 TEXT COLLATE NOCASE,
    Head2 TEXT COLLATE NOCASE,
    ReportCollectionNote TEXT COLLATE NOCASE,
    ReportDeliveryNote TEXT COLLATE NOCASE,
    ReportDeliveryBy TEXT COLLATE NOCASE,
    ReportDeliveryOn DATETIME
);

CREATE TABLE Hotel_Properties (
    PropertyDisplayName TEXT COLLATE NOCASE,
    PropertyActive BIT,
    PropertyCode TEXT COLLATE NOCASE,
    PropertyDescription TEXT COLLATE NOCASE,
    PropertyFacilities TEXT COLLATE NOCASE,
    PropertyLocation TEXT COLLATE NOCASE,
    PropertyUnitCharge NUMERIC
);

CREATE TABLE Hotel_Property_Rent (
    PropertyCode TEXT COLLATE NOCASE,
    RentFrom DATETIME,
    RentTo DATETIME,
    CustomerList TEXT COLLATE NOCASE,
    Comments TEXT COLLATE NOCASE,
    RentDuration NUMERIC,
    RentDurationUnit TEXT COLLATE NOCASE,
    UnitCharge NUMERIC,
    TotalRent NUMERIC,
    SecurityDeposit NUMERIC,
    Extra TEXT COLLATE NOCASE,
    ExtraPrice NUMERIC,
    VATPercent NUMERIC,
    VatAmount NUMERIC,
    Charges TEXT COLLATE NOCASE,
    ChargesAmount NUMERIC,
    Discount TEXT COLLATE NOCASE,
    DiscountAmount NUMERIC,
    TotalBill NUMERIC,
    RentStatus TEXT COLLATE NOCASE,
    EntryOn DATETIME,
    EntryBy TEXT COLLATE NOCASE
);

CREATE TABLE Hotel_Property_Rent_Deleted (
    PropertyCode TEXT COLLATE NOCASE,
    RentFrom DATETIME,
    RentTo DATETIME,
    CustomerList TEXT COLLATE NOCASE,
    Comments TEXT COLLATE NOCASE,
    RentDuration NUMERIC,
    RentDurationUnit TEXT COLLATE NOCASE,
    UnitCharge NUMERIC,
    TotalRent NUMERIC,
    SecurityDeposit NUMERIC,
    Extra TEXT COLLATE NOCASE,
    ExtraPrice NUMERIC,
    VATPercent NUMERIC,
    VatAmount NUMERIC,
    Charges TEXT COLLATE NOCASE,
    ChargesAmount NUMERIC,
    Discount TEXT COLLATE NOCASE,
    DiscountAmount NUMERIC,
    TotalBill NUMERIC,
    RentStatus TEXT COLLATE NOCASE,
    EntryOn DATETIME,
    EntryBy TEXT COLLATE NOCASE,
    DeleteFor TEXT COLLATE NOCASE,
    DeleteOn DATETIME,
    DeleteBy TEXT COLLATE NOCASE
);

CREATE TABLE Hotel_Property_Rent_Payment (
    PropertyCode TEXT COLLATE NOCASE,
    RentFrom DATETIME,
    ReceiptNumber NUMERIC,
    PaymentOn DATETIME,
    PaymentAmount NUMERIC,
    VATAmount NUMERIC,
    DiscountAmount NUMERIC,
    PaymentType TEXT COLLATE NOCASE,
    PaymentDetails TEXT COLLATE NOCASE,
    EntryBy TEXT COLLATE NOCASE,
    EntryOn DATETIME
);

CREATE TABLE Hotel_Property_Rent_Payment_Deleted (
    PropertyCode TEXT COLLATE NOCASE,
    RentFrom DATETIME,
    ReceiptNumber NUMERIC,
    PaymentOn DATETIME,
    PaymentAmount NUMERIC,
    VATAmount NUMERIC,
    DiscountAmount NUMERIC,
    PaymentType TEXT COLLATE NOCASE,
    PaymentDetails TEXT COLLATE NOCASE,
    EntryBy TEXT COLLATE NOCASE,
    EntryOn DATETIME,
    DeleteOn DATETIME
);

CREATE TABLE Hotel_Property_Rent_Payment_Details (
    PropertyCode TEXT COLLATE NOCASE,
    RentFrom DATETIME,
    ItemName TEXT COLLATE NOCASE,
    ItemUnitCharge NUMERIC,
    ItemUnitQuantity NUMERIC,
    ItemCharge NUMERIC,
    ItemChargeDescription TEXT COLLATE NOCASE
);

CREATE TABLE Hotel_Property_Rent_Payment_Details_Deleted (
    PropertyCode TEXT COLLATE NOCASE,
    RentFrom DATETIME,
    ItemName TEXT COLLATE NOCASE,
    ItemUnitCharge NUMERIC,
    ItemUnitQuantity NUMERIC,
    ItemCharge NUMERIC,
    ItemChargeDescription TEXT COLLATE NOCASE
);

CREATE TABLE Hotel_Reservation_deleted (
    DeleteOn DATETIME,
    RoomCode TEXT COLLATE NOCASE
);

CREATE TABLE Hotel_Reservation_Payments (
    RoomCode TEXT COLLATE NOCASE,
    CheckedInDate DATETIME,
    PaymentOn DATETIME,
    PaymentAmount NUMERIC,
    PaymentType TEXT COLLATE NOCASE,
    PaymentDetails TEXT COLLATE NOCASE,
    EntryBy TEXT COLLATE NOCASE,
    EntryOn DATETIME DEFAULT (datetime('now','localtime'))
);

CREATE TABLE Hotel_Reservation_payments_deleted (
    deleteOn DATETIME
);

CREATE TABLE Hotel_Restaurant_Foods (
    FOOD_NAME TEXT COLLATE NOCASE,
    FOOD_CATEGORY TEXT COLLATE NOCASE,
    FOOD_MEAL_SAVINGS NUMERIC,
    FOOD_CODE TEXT COLLATE NOCASE
);

CREATE TABLE Hotel_Restaurant_Sales (
    SALES_STATUS TEXT COLLATE NOCASE,
    SALES_DATE DATETIME,
    INVOICE_NUMBER TEXT COLLATE NOCASE,
    SALES_PERSON TEXT COLLATE NOCASE,
    VAT NUMERIC,
    SERVICE_CHARGE NUMERIC,
    DISCOUNT_TYPE TEXT COLLATE NOCASE,
    DISCOUNT NUMERIC,
    AMOUNT_GIVEN TEXT COLLATE NOCASE,
    GUEST_NUMBER TEXT COLLATE NOCASE,
    MEAL_SAVED TEXT COLLATE NOCASE,
    ENTRY_ON DATETIME DEFAULT (datetime('now','localtime')),
    ENTRY_BY TEXT COLLATE NOCASE,
    REMARKS TEXT COLLATE NOCASE,
    TOTAL_AMOUNT NUMERIC,
    CASH_AMOUNT NUMERIC,
    CARD_AMOUNT NUMERIC,
    CHECK_AMOUNT NUMERIC
);

CREATE TABLE Hotel_Restaurant_SalesItems (
    INVOICE_NUMBER TEXT COLLATE NOCASE,
    SALES_DATE DATETIME,
    ITEM_CODE TEXT COLLATE NOCASE,
    QTY NUMERIC,
    AMT NUMERIC
);

CREATE TABLE Hotel_Rooms (
    RoomDisplayName TEXT COLLATE NOCASE,
    RoomCode TEXT COLLATE NOCASE,
    RoomFloor TEXT COLLATE NOCASE,
    RoomDescription TEXT COLLATE NOCASE,
    RoomFacilities TEXT COLLATE NOCASE,
    SingleBed NUMERIC,
    DoubleBed NUMERIC,
    ExtraBed NUMERIC,
    RoomRatePerNight NUMERIC,
    RateOfAdult NUMERIC,
    RateOf15to18 NUMERIC,
    RateOf10to15 NUMERIC,
    RateOf6to10 NUMERIC
);

CREATE TABLE InventoryPurchaseOrderItems (
    InventoryName TEXT COLLATE NOCASE,
    OrderQuantity NUMERIC,
    Rate NUMERIC,
    PurchaseOrderNumber TEXT COLLATE NOCASE
);

CREATE TABLE InventoryQuotation (
    QuotationNumber TEXT COLLATE NOCASE,
    QuotationTo TEXT COLLATE NOCASE,
    QuotationDate DATETIME,
    QuotationPreparedBy TEXT COLLATE NOCASE,
    QuotationStatus TEXT COLLATE NOCASE,
    QuotationApprovedBy TEXT COLLATE NOCASE,
    QuotationNote TEXT COLLATE NOCASE,
    EntryOn DATETIME DEFAULT (datetime('now','localtime')),
    EntryBy TEXT COLLATE NOCASE,
    QuotationToAddress TEXT COLLATE NOCASE,
    QuotationValidTill TEXT COLLATE NOCASE,
    QuotationTermsAndCondition TEXT COLLATE NOCASE,
    QuotationSubTotal NUMERIC,
    QuotationVAT NUMERIC,
    QuotationShippingCost NUMERIC,
    QuotationOtherCost NUMERIC,
    QuotationTotalCost NUMERIC,
    QuotationDiscount NUMERIC,
    QuotationNetPayable TEXT COLLATE NOCASE
);

CREATE TABLE InventoryQuotationItems (
    OrderQuantity NUMERIC,
    Rate NUMERIC,
    QuotationNumber TEXT COLLATE NOCASE,
    InventoryName TEXT COLLATE NOCASE
);

CREATE TABLE InventoryRequisitionDetailsDepartment (
    RequisitionNumber TEXT COLLATE NOCASE,
    RequisitionFrom TEXT COLLATE NOCASE,
    SN NUMERIC,
    InventoryCode TEXT COLLATE NOCASE,
    OrderQuantity NUMERIC
);

CREATE TABLE InventoryRequisitionMasterDepartment (
    RequisitionNumber TEXT COLLATE NOCASE,
    RequisitionFrom TEXT COLLATE NOCASE,
    RequisitionDate DATETIME,
    RequisitionPreparedBy TEXT COLLATE NOCASE,
    RequisitionPreparedByDesignation TEXT COLLATE NOCASE,
    RequisitionStatus TEXT COLLATE NOCASE,
    RequisitionNote TEXT COLLATE NOCASE,
    EntryBy TEXT COLLATE NOCASE,
    EntryOn DATETIME DEFAULT (datetime('now','localtime')),
    IsTransfered BIT,
    TransferBy TEXT COLLATE NOCASE,
    TransferOn DATETIME,
    AuthorizationApproveDate DATETIME,
    RequisitionCheckedBy TEXT COLLATE NOCASE,
    RequisitionApprovedBy TEXT COLLATE NOCASE,
    RequisitionCheckedByDesignation TEXT COLLATE NOCASE,
    RequisitionApprovedByDesignation TEXT COLLATE NOCASE,
    AuthorizationApproveBy TEXT COLLATE NOCASE,
    AuthorizationApproveByDesignation TEXT COLLATE NOCASE,
    RequisitionAuthorizeBy TEXT COLLATE NOCASE,
    RequisitionAuthorizeByDesignation TEXT COLLATE NOCASE,
    RequisitionAuthorizeOn DATETIME
);

CREATE TABLE InventoryServeBy (
    ServeBy_Name TEXT COLLATE NOCASE
);

CREATE TABLE LISAssayList (
    MachineName TEXT COLLATE NOCASE,
    HostIPAddress TEXT COLLATE NOCASE,
    HostPort NUMERIC,
    Department TEXT COLLATE NOCASE,
    ComPort TEXT COLLATE NOCASE,
    ImportImage BIT,
    IsTCP BIT,
    IsHL7 BIT,
    Hl7Version TEXT COLLATE NOCASE,
    LISFormat TEXT COLLATE NOCASE,
    AssayCode TEXT COLLATE NOCASE,
    AssayName TEXT COLLATE NOCASE,
    AssayType TEXT COLLATE NOCASE,
    AssayActive BIT
);

CREATE TABLE ListCommonTestResults (
    TestTitle TEXT COLLATE NOCASE,
    TestResult TEXT COLLATE NOCASE
);

CREATE TABLE MarketingSetup (
    MARKETING_NAME TEXT COLLATE NOCASE,
    MARKETING_CODE TEXT COLLATE NOCASE,
    MarketingActive BIT
);

CREATE TABLE Medicine (
    MedicineName TEXT COLLATE NOCASE,
    MedicineType TEXT COLLATE NOCASE,
    Dose TEXT COLLATE NOCASE,
    Route TEXT COLLATE NOCASE,
    Guidance TEXT COLLATE NOCASE,
    Duration TEXT COLLATE NOCASE,
    Company TEXT COLLATE NOCASE,
    Active BIT,
    GenericName TEXT COLLATE NOCASE,
    Treatments TEXT COLLATE NOCASE
);

CREATE TABLE MemberAllegation (
    MemberID TEXT COLLATE NOCASE,
    AllegationDateTime DATETIME,
    AllegationType TEXT COLLATE NOCASE,
    AllegationBy TEXT COLLATE NOCASE,
    AllegationDescription TEXT COLLATE NOCASE,
    EntryBy TEXT COLLATE NOCASE
);

CREATE TABLE MemberChildren (
    MemberID TEXT COLLATE NOCASE,
    ChildrenName TEXT COLLATE NOCASE,
    Gender TEXT COLLATE NOCASE,
    BirthDate DATETIME,
    Note TEXT COLLATE NOCASE
);

CREATE TABLE MemberDetails (
    MemberID TEXT COLLATE NOCASE,
    FathersName TEXT COLLATE NOCASE,
    MothersName TEXT COLLATE NOCASE,
    HeightFeet TEXT COLLATE NOCASE,
    HeightInch TEXT COLLATE NOCASE,
    IdentificationSymbol TEXT COLLATE NOCASE,
    BloodGroup TEXT COLLATE NOCASE,
    Gender TEXT COLLATE NOCASE,
    BirthPlace TEXT COLLATE NOCASE,
    BirthCertificateNo TEXT COLLATE NOCASE,
    Religion TEXT COLLATE NOCASE,
    SpouseName TEXT COLLATE NOCASE,
    Nationality TEXT COLLATE NOCASE,
    NationalID TEXT COLLATE NOCASE,
    PassportNo TEXT COLLATE NOCASE,
    TaxID TEXT COLLATE NOCASE,
    DrivingLicenseNo TEXT COLLATE NOCASE,
    NominatedByName TEXT COLLATE NOCASE,
    NominatedByRelation TEXT COLLATE NOCASE,
    NominatedByAddress TEXT COLLATE NOCASE,
    NominatedByPhone TEXT COLLATE NOCASE,
    ReferredByName TEXT COLLATE NOCASE,
    ReferredByAddress TEXT COLLATE NOCASE,
    ReferredByPhone TEXT COLLATE NOCASE,
    NomineeName TEXT COLLATE NOCASE,
    NomineeFathersName TEXT COLLATE NOCASE,
    NomineeAddress TEXT COLLATE NOCASE,
    NomineePhone TEXT COLLATE NOCASE,
    EmergencyContact TEXT COLLATE NOCASE,
    Note TEXT COLLATE NOCASE,
    ArmLicenseNumber TEXT COLLATE NOCASE,
    AnnualIncome TEXT COLLATE NOCASE,
    isDead BIT,
    DeathDateTime DATETIME,
    DeathReason TEXT COLLATE NOCASE,
    isHospitalized BIT,
    DeathPlace TEXT COLLATE NOCASE,
    Occupation TEXT COLLATE NOCASE,
    HIV BIT,
    HepatitisB BIT,
    HepatitisC BIT,
    OtherDiseases TEXT COLLATE NOCASE,
    WeightKg NUMERIC,
    FathersName1 TEXT COLLATE NOCASE,
    MothersName1 TEXT COLLATE NOCASE,
    IdentificationSymbol1 TEXT COLLATE NOCASE,
    BloodGroup1 TEXT COLLATE NOCASE,
    Gender1 TEXT COLLATE NOCASE,
    BirthPlace1 TEXT COLLATE NOCASE,
    BirthCertificateNo1 TEXT COLLATE NOCASE,
    Religion1 TEXT COLLATE NOCASE,
    Occupation1 TEXT COLLATE NOCASE,
    SpouseName1 TEXT COLLATE NOCASE,
    Nationality1 TEXT COLLATE NOCASE,
    NationalID1 TEXT COLLATE NOCASE,
    PassportNo1 TEXT COLLATE NOCASE,
    TaxID1 TEXT COLLATE NOCASE,
    DrivingLicenseNo1 TEXT COLLATE NOCASE,
    ArmLicenseNumber1 TEXT COLLATE NOCASE,
    EmergencyContact1 TEXT COLLATE NOCASE,
    DeathReason1 TEXT COLLATE NOCASE,
    DeathPlace1 TEXT COLLATE NOCASE
);

CREATE TABLE MemberDiseases (
    MemberID TEXT COLLATE NOCASE,
    DiseaseName TEXT COLLATE NOCASE,
    DiagnosisDate DATETIME,
    FamilyHistory TEXT COLLATE NOCASE,
    FactorLevel NUMERIC,
    SeverityLevel NUMERIC,
    Inhibitor TEXT COLLATE NOCASE,
    DeificitFactor TEXT COLLATE NOCASE,
    DiseaseClass TEXT COLLATE NOCASE,
    AffectedOrgans TEXT COLLATE NOCASE,
    CarrierOffspring TEXT COLLATE NOCASE,
    Treatment TEXT COLLATE NOCASE,
    Medicines TEXT COLLATE NOCASE,
    Note TEXT COLLATE NOCASE,
    EntryBy TEXT COLLATE NOCASE,
    EntryOn DATETIME DEFAULT (datetime('now','localtime'))
);

CREATE TABLE MemberEducation (
    MemberID TEXT COLLATE NOCASE,
    EducationExamName TEXT COLLATE NOCASE,
    EducationExamResult TEXT COLLATE NOCASE,
    EducationPassingYear NUMERIC,
    EducationBoard TEXT COLLATE NOCASE
);

CREATE TABLE MemberJobExperience (
    MemberID TEXT COLLATE NOCASE,
    JobOrganizationName TEXT COLLATE NOCASE,
    JobDesignation TEXT COLLATE NOCASE,
    JobAddressingAuthority TEXT COLLATE NOCASE,
    JobJoiningDate DATETIME,
    JobWorkTill TEXT COLLATE NOCASE,
    JobReward TEXT COLLATE NOCASE,
    JobPunishment TEXT COLLATE NOCASE,
    JobOrganizationAddress TEXT COLLATE NOCASE,
    JobNote TEXT COLLATE NOCASE
);

CREATE TABLE MemberPoliceCase (
    MemberID TEXT COLLATE NOCASE,
    PoliceCaseNo TEXT COLLATE NOCASE,
    PoliceCaseDate DATETIME,
    PoliceCaseArticleNo TEXT COLLATE NOCASE,
    PoliceCaseNoOfCriminals TEXT COLLATE NOCASE,
    PoliceCaseShortDescription TEXT COLLATE NOCASE,
    PoliceCaseResult TEXT COLLATE NOCASE,
    EntryBy TEXT COLLATE NOCASE
);

CREATE TABLE MemberReference (
    MemberID TEXT COLLATE NOCASE,
    ReferenceName TEXT COLLATE NOCASE,
    ReferenceRelation TEXT COLLATE NOCASE,
    ReferencePhone TEXT COLLATE NOCASE,
    ReferenceAddress TEXT COLLATE NOCASE
);

CREATE TABLE Members (
    MemberName TEXT COLLATE NOCASE,
    LoginName TEXT COLLATE NOCASE,
    MemberDepartment TEXT COLLATE NOCASE,
    IsAuthorized BIT,
    AuthorizationBy TEXT COLLATE NOCASE,
    AuthorizationByDetails TEXT COLLATE NOCASE,
    AuthorizationOn DATETIME,
    AuthorizationEntryBy TEXT COLLATE NOCASE,
    IsApproved BIT,
    ApprovedBy TEXT COLLATE NOCASE,
    ApprovedByDetails TEXT COLLATE NOCASE,
    ApprovedOn DATETIME,
    ApproveEntryBy TEXT COLLATE NOCASE,
    MemberName1 TEXT COLLATE NOCASE,
    Education1 TEXT COLLATE NOCASE,
    Address3 TEXT COLLATE NOCASE,
    District3 TEXT COLLATE NOCASE,
    SubDistrict3 TEXT COLLATE NOCASE,
    Thana3 TEXT COLLATE NOCASE,
    ZipCode3 TEXT COLLATE NOCASE,
    Country3 TEXT COLLATE NOCASE,
    Address4 TEXT COLLATE NOCASE,
    District4 TEXT COLLATE NOCASE,
    SubDistrict4 TEXT COLLATE NOCASE,
    Thana4 TEXT COLLATE NOCASE,
    ZipCode4 TEXT COLLATE NOCASE,
    Country4 TEXT COLLATE NOCASE,
    MarritalStatus1 TEXT COLLATE NOCASE,
    MemberType1 TEXT COLLATE NOCASE,
    Status TEXT COLLATE NOCASE,
    SecurityQuestion TEXT COLLATE NOCASE,
    SecurityAnswer TEXT COLLATE NOCASE,
    EmailAddress TEXT COLLATE NOCASE,
    AddressLine1 TEXT COLLATE NOCASE,
    AddressLine2 TEXT COLLATE NOCASE,
    City TEXT COLLATE NOCASE,
    Zipcode TEXT COLLATE NOCASE,
    Country TEXT COLLATE NOCASE,
    JoiningDate DATETIME,
    DateofBirth TEXT COLLATE NOCASE,
    PhoneNumber TEXT COLLATE NOCASE,
    FaxNumber TEXT COLLATE NOCASE,
    MobileNumber TEXT COLLATE NOCASE,
    MaritalStatus TEXT COLLATE NOCASE,
    Education TEXT COLLATE NOCASE,
    SecurityCode TEXT COLLATE NOCASE,
    UserType TEXT COLLATE NOCASE,
    MemberImage BLOB,
    MemberDocuments TEXT COLLATE NOCASE,
    PoliceVerification TEXT COLLATE NOCASE,
    MemberSignature BLOB,
    SubDistrict TEXT COLLATE NOCASE,
    Thana TEXT COLLATE NOCASE,
    City1 TEXT COLLATE NOCASE,
    Zipcode1 TEXT COLLATE NOCASE,
    Country1 TEXT COLLATE NOCASE,
    SubDistrict1 TEXT COLLATE NOCASE,
    Thana1 TEXT COLLATE NOCASE,
    StatusFor TEXT COLLATE NOCASE,
    StatusDate DATETIME,
    Remarks TEXT COLLATE NOCASE,
    AccountNo TEXT COLLATE NOCASE,
    AccountDetails TEXT COLLATE NOCASE,
    PaymentType TEXT COLLATE NOCASE,
    Password TEXT COLLATE NOCASE
);

CREATE TABLE Membership (
    MemberID TEXT COLLATE NOCASE
);

CREATE TABLE MemberStatus (
    Status TEXT COLLATE NOCASE,
    Description TEXT COLLATE NOCASE
);

CREATE TABLE MemberTraining (
    MemberID TEXT COLLATE NOCASE,
    TrainingTitle TEXT COLLATE NOCASE,
    TrainingStartDate DATETIME,
    TrainingEndDate DATETIME,
    TrainingInstituteNameAndAddress TEXT COLLATE NOCASE
);

CREATE TABLE ObjectImage (
    ObjectImage BLOB,
    ObjectType TEXT COLLATE NOCASE,
    ObjectId TEXT COLLATE NOCASE
);

CREATE TABLE PARTY (
    PARTY_CODE TEXT COLLATE NOCASE,
    PARTY_NAME TEXT COLLATE NOCASE,
    PARTY_ACTIVE BIT,
    PARTY_TELEPHONE TEXT COLLATE NOCASE,
    PARTY_EMAIL TEXT COLLATE NOCASE,
    ContactPerson TEXT COLLATE NOCASE,
    TermsAndConditions TEXT COLLATE NOCASE
);

CREATE TABLE Patient (
    PatientId TEXT COLLATE NOCASE,
    PatientName TEXT COLLATE NOCASE,
    PatientAddressLine1 TEXT COLLATE NOCASE,
    PatientCity TEXT COLLATE NOCASE,
    PatientSex TEXT COLLATE NOCASE,
    PatientPhone2 TEXT COLLATE NOCASE,
    EntryOn DATETIME DEFAULT (datetime('now','localtime')),
    PatientCareOf TEXT COLLATE NOCASE,
    HealthCardType TEXT COLLATE NOCASE,
    PatientFather TEXT COLLATE NOCASE,
    PatientSpouse TEXT COLLATE NOCASE,
    PatientPoliceStation TEXT COLLATE NOCASE,
    NID TEXT COLLATE NOCASE,
    PatientAddressLine2 TEXT COLLATE NOCASE,
    PatientBirthDate DATETIME,
    PatientEmailAddress TEXT COLLATE NOCASE,
    PatientBloodGroup TEXT COLLATE NOCASE,
    PatientUnion TEXT COLLATE NOCASE,
    PatientZipCode TEXT COLLATE NOCASE,
    PatientCountry TEXT COLLATE NOCASE,
    PatientPhone1 TEXT COLLATE NOCASE,
    PatientMother TEXT COLLATE NOCASE,
    PatientReligion TEXT COLLATE NOCASE,
    PatientEducation TEXT COLLATE NOCASE,
    PatientOccupation TEXT COLLATE NOCASE,
    PatientMaritalStatus TEXT COLLATE NOCASE,
    PatientOtherAddress TEXT COLLATE NOCASE,
    PatientPostOffice TEXT COLLATE NOCASE,
    PatientWardNo TEXT COLLATE NOCASE,
    PatientStatus BIT,
    HealthCardIssueDate DATETIME,
    HealthCardExpireDate DATETIME,
    HealthCardAllowed NUMERIC,
    PatientImage BLOB,
    AppsPassword TEXT COLLATE NOCASE,
    EntryBy TEXT COLLATE NOCASE
);

CREATE TABLE PatientAmbulance (
    AmbulanceCode TEXT COLLATE NOCASE,
    AmbulanceName TEXT COLLATE NOCASE,
    AmbulanceDisplayName TEXT COLLATE NOCASE,
    AmbulanceType TEXT COLLATE NOCASE,
    AmbulanceNumber TEXT COLLATE NOCASE,
    AmbulanceOf TEXT COLLATE NOCASE,
    AmbulanceDepartment TEXT COLLATE NOCASE,
    AmbulanceFee NUMERIC,
    AmbulanceAddress1 TEXT COLLATE NOCASE,
    AmbulanceAddress2 TEXT COLLATE NOCASE,
    AmbulanceCity TEXT COLLATE NOCASE,
    AmbulanceZipCode TEXT COLLATE NOCASE,
    AmbulanceCountry TEXT COLLATE NOCASE,
    AmbulancePhone TEXT COLLATE NOCASE,
    AmbulanceFax TEXT COLLATE NOCASE,
    AmbulanceMobile TEXT COLLATE NOCASE,
    AmbulanceEmail TEXT COLLATE NOCASE,
    AmbulanceWeb TEXT COLLATE NOCASE,
    AmbulanceAvailableDays TEXT COLLATE NOCASE,
    AmbulanceReferenceFee NUMERIC,
    AmbulanceActive BIT,
    AmbulanceZone TEXT COLLATE NOCASE,
    MarketingBy TEXT COLLATE NOCASE,
    ShowInMobileApp BIT
);

CREATE TABLE PatientAppointmentRequest (
    DailyReqPosition TEXT COLLATE NOCASE,
    DoctorCode TEXT COLLATE NOCASE,
    PatientID TEXT COLLATE NOCASE,
    PatientName TEXT COLLATE NOCASE,
    PatientDOB DATETIME,
    PatientSex TEXT COLLATE NOCASE,
    PatientContactNo TEXT COLLATE NOCASE,
    AppointmentFor TEXT COLLATE NOCASE,
    PatientAddressLine1 TEXT COLLATE NOCASE,
    PatientCity TEXT COLLATE NOCASE,
    PatientPoliceStation TEXT COLLATE NOCASE,
    NID TEXT COLLATE NOCASE,
    RequestNo TEXT COLLATE NOCASE,
    RequestDate DATETIME,
    AppointmentTime TEXT COLLATE NOCASE,
    RequestAge NUMERIC,
    Email TEXT COLLATE NOCASE
);

CREATE TABLE PatientAppointmentRequestDiag (
    DailyReqPosition TEXT COLLATE NOCASE,
    AppointmentTime TEXT COLLATE NOCASE,
    ServiceCodeList TEXT COLLATE NOCASE,
    PatientID TEXT COLLATE NOCASE,
    PatientName TEXT COLLATE NOCASE,
    PatientDOB DATETIME,
    PatientSex TEXT COLLATE NOCASE,
    PatientContactNo TEXT COLLATE NOCASE,
    AppointmentFor TEXT COLLATE NOCASE,
    PatientAddressLine1 TEXT COLLATE NOCASE,
    PatientCity TEXT COLLATE NOCASE,
    PatientPoliceStation TEXT COLLATE NOCASE,
    NID TEXT COLLATE NOCASE,
    RequestDate DATETIME,
    RequestNo TEXT COLLATE NOCASE,
    RequestAge NUMERIC,
    Email TEXT COLLATE NOCASE
);

CREATE TABLE PatientB2BFacility (
    ServiceType TEXT COLLATE NOCASE,
    B2BClient TEXT COLLATE NOCASE,
    DiscountPercent NUMERIC,
    DiscountAmount NUMERIC
);

CREATE TABLE PatientB2BTrackNumber (
    TrackNumber TEXT COLLATE NOCASE,
    B2BClient TEXT COLLATE NOCASE
);

CREATE TABLE PatientCaseRecords (
    CaseNo TEXT COLLATE NOCASE,
    CaseDate DATETIME,
    CourtDetails TEXT COLLATE NOCASE,
    Remarks TEXT COLLATE NOCASE,
    EntryBy TEXT COLLATE NOCASE,
    EntryOn DATETIME DEFAULT (datetime('now','localtime')),
    IsTransfered BIT,
    TransferDate DATETIME,
    TransferTo TEXT COLLATE NOCASE,
    TransferNote TEXT COLLATE NOCASE,
    TransferBy TEXT COLLATE NOCASE,
    TransferByName TEXT COLLATE NOCASE,
    TransferByDesignation TEXT COLLATE NOCASE,
    TransferByDepartment TEXT COLLATE NOCASE,
    ReceiveStatus TEXT COLLATE NOCASE,
    ReceiveDate DATETIME,
    ReceiveFrom TEXT COLLATE NOCASE,
    ReceiveBy TEXT COLLATE NOCASE,
    ForwardingTo TEXT COLLATE NOCASE,
    ForwardingDate DATETIME,
    SendToDocket TEXT COLLATE NOCASE,
    DocketDate DATETIME,
    DocketNo TEXT COLLATE NOCASE,
    ForwardingRemarks TEXT COLLATE NOCASE
);

CREATE TABLE PatientCaseRecordsPatients (
    PatientID TEXT COLLATE NOCASE,
    CaseNo TEXT COLLATE NOCASE
);

CREATE TABLE PatientDeathRecord (
    PatientID TEXT COLLATE NOCASE,
    DeathDate DATETIME,
    AdmissionDate DATETIME, InjuryDate DATETIME, SurgeryDate DATETIME, EntryOn DATETIME DEFAULT (datetime('now','localtime')),
    AdmissionRegNo TEXT COLLATE NOCASE, Unit TEXT COLLATE NOCASE, Department TEXT COLLATE NOCASE, HospitalName TEXT COLLATE NOCASE,
    HospitalCode TEXT COLLATE NOCASE, NID TEXT COLLATE NOCASE, NIDOwner TEXT COLLATE NOCASE, FamilyPhone TEXT COLLATE NOCASE,
    PatientFather TEXT COLLATE NOCASE, PatientMother TEXT COLLATE NOCASE, PatientOccupation TEXT COLLATE NOCASE, PatientReligion TEXT COLLATE NOCASE,
    DeathCause TEXT COLLATE NOCASE, SignificantCondition TEXT COLLATE NOCASE, DeathManner TEXT COLLATE NOCASE, ExternalCause TEXT COLLATE NOCASE,
    ExternalCauseDescription TEXT COLLATE NOCASE, ExternalCauseOccurancePlace TEXT COLLATE NOCASE, AnySurgery TEXT COLLATE NOCASE, SurgeryReason TEXT COLLATE NOCASE,
    AnyAutopsyRequest TEXT COLLATE NOCASE, IsAutopsyResultInCertification TEXT COLLATE NOCASE, IsMultiplePregnancy TEXT COLLATE NOCASE, IsStillborn TEXT COLLATE NOCASE,
    HoursServived TEXT COLLATE NOCASE, BirthWeight TEXT COLLATE NOCASE, PregnancyWeek TEXT COLLATE NOCASE, MotherAge TEXT COLLATE NOCASE,
    MotherPerinatalCondition TEXT COLLATE NOCASE, IsPastYearPregnant TEXT COLLATE NOCASE, PregnancyRecord TEXT COLLATE NOCASE, IsDeathForPregnancy TEXT COLLATE NOCASE,
    CertifyBy TEXT COLLATE NOCASE, CertifyByPosition TEXT COLLATE NOCASE, BMDCRegNo TEXT COLLATE NOCASE, Remarks TEXT COLLATE NOCASE,
    EntryBy TEXT COLLATE NOCASE
);

CREATE TABLE PatientDischarge (
    TrackNumber TEXT COLLATE NOCASE,
    DischargeTime DATETIME,
    AdmissionTime DATETIME,
    EventTime DATETIME,
    Diagnosis TEXT COLLATE NOCASE,
    Physician TEXT COLLATE NOCASE,
    Treatment TEXT COLLATE NOCASE,
    CaseSummary TEXT COLLATE NOCASE,
    OperationNote TEXT COLLATE NOCASE,
    Advice TEXT COLLATE NOCASE,
    Remarks TEXT COLLATE NOCASE,
    EntryBy TEXT COLLATE NOCASE,
    AdmitUnder TEXT COLLATE NOCASE,
    AdmitFor TEXT COLLATE NOCASE,
    Followup TEXT COLLATE NOCASE,
    MedicalOfficer TEXT COLLATE NOCASE,
    Admission_GCS TEXT COLLATE NOCASE,
    Admission_BP TEXT COLLATE NOCASE,
    Discharge_GCS TEXT COLLATE NOCASE,
    Discharge_BP TEXT COLLATE NOCASE,
    CTScanReport TEXT COLLATE NOCASE,
    MRIReport TEXT COLLATE NOCASE,
    Department TEXT COLLATE NOCASE
);

CREATE TABLE PatientFileUploadForDoctorFeedback (
    FileName TEXT COLLATE NOCASE,
    Filetype TEXT COLLATE NOCASE,
    TrackNumber TEXT COLLATE NOCASE,
    PatientName TEXT COLLATE NOCASE,
    PatientAge NUMERIC,
    PatientSex TEXT COLLATE NOCASE,
    PatientAddress TEXT COLLATE NOCASE,
    PatientDistrict TEXT COLLATE NOCASE,
    PatientPS TEXT COLLATE NOCASE,
    PatientHealthCardNo TEXT COLLATE NOCASE,
    PatientEmail TEXT COLLATE NOCASE,
    PatientWard TEXT COLLATE NOCASE,
    PatientBed TEXT COLLATE NOCASE,
    PatientCabin TEXT COLLATE NOCASE,
    PatientPhone TEXT COLLATE NOCASE,
    TestName TEXT COLLATE NOCASE,
    ReferBy TEXT COLLATE NOCASE,
    Remarks TEXT COLLATE NOCASE,
    EntryBy TEXT COLLATE NOCASE,
    FeedBackBy TEXT COLLATE NOCASE,
    FeedBackOn DATETIME,
    FeedBack TEXT COLLATE NOCASE
);

CREATE TABLE PatientFundInCareOf (
    FundFor TEXT COLLATE NOCASE,
    FundReceiveDate DATETIME,
    FundBy TEXT COLLATE NOCASE,
    Address TEXT COLLATE NOCASE,
    CashAmount NUMERIC,
    ChequeAmount NUMERIC,
    ChequeDetails TEXT COLLATE NOCASE,
    Note TEXT COLLATE NOCASE,
    EntryBy TEXT COLLATE NOCASE,
    EntryOn DATETIME DEFAULT (datetime('now','localtime'))
);

CREATE TABLE PatientFundInMiscellaneous (
    FundFor TEXT COLLATE NOCASE,
    FundReceiveDate DATETIME,
    FundBy TEXT COLLATE NOCASE,
    Address TEXT COLLATE NOCASE,
    CashAmount NUMERIC,
    ChequeAmount NUMERIC,
    ChequeDetails TEXT COLLATE NOCASE,
    Note TEXT COLLATE NOCASE,
    EntryBy TEXT COLLATE NOCASE,
    EntryOn DATETIME DEFAULT (datetime('now','localtime'))
);

CREATE TABLE PatientFundInPatient (
    FundFor TEXT COLLATE NOCASE,
    FundReceiveDate DATETIME,
    Address TEXT COLLATE NOCASE,
    CashAmount NUMERIC,
    ChequeAmount NUMERIC,
    ChequeDetails TEXT COLLATE NOCASE,
    Note TEXT COLLATE NOCASE,
    EntryBy TEXT COLLATE NOCASE,
    EntryOn DATETIME DEFAULT (datetime('now','localtime')),
    FundBy TEXT COLLATE NOCASE
);

CREATE TABLE PatientHealthCardFacility (
    HealthCardType TEXT COLLATE NOCASE,
    ServiceType TEXT COLLATE NOCASE,
    DiscountPercent NUMERIC,
    DiscountAmount NUMERIC,
    ServiceFor TEXT COLLATE NOCASE,
    AgentCommissionPercent NUMERIC
);

CREATE TABLE PatientManagementCharges (
    ItemStatus BIT,
    ItemChargeType TEXT COLLATE NOCASE,
    ItemName TEXT COLLATE NOCASE
);

CREATE TABLE PatientManagementExpenses (
    ExpenseFor TEXT COLLATE NOCASE,
    ExpenseAmount NUMERIC,
    ExpenseDate DATETIME,
    ExpenseBy TEXT COLLATE NOCASE,
    ExpenseDescription TEXT COLLATE NOCASE,
    EntryBy TEXT COLLATE NOCASE,
    entryon DATETIME DEFAULT (datetime('now','localtime'))
);

CREATE TABLE PatientPaymentOption (
    PaymentType TEXT COLLATE NOCASE,
    IsActive BIT
);

CREATE TABLE PatientReportFormat (
    ReportFormatName TEXT COLLATE NOCASE,
    Active BIT
);

CREATE TABLE PatientServiceOffDays (
    OffDayReason TEXT COLLATE NOCASE,
    ServiceCode TEXT COLLATE NOCASE,
    OffDayDate DATETIME,
    ServiceType TEXT COLLATE NOCASE
);

CREATE TABLE PatientServiceSupportingItems (
    SupportingItemCode TEXT COLLATE NOCASE,
    SupportingItem TEXT COLLATE NOCASE,
    ServiceName TEXT COLLATE NOCASE
);

CREATE TABLE PatientUserDiscountLimit (
    DiscountLimitP TEXT COLLATE NOCASE,
    ServiceFor TEXT COLLATE NOCASE,
    UserName TEXT COLLATE NOCASE,
    ServiceType TEXT COLLATE NOCASE,
    OverallDiscountLimitP NUMERIC
);

CREATE TABLE PaymentAdjustment (
    PaymentAmount NUMERIC,
    SalesDate DATETIME,
    AdjustmentType TEXT COLLATE NOCASE,
    InvoiceNumber TEXT COLLATE NOCASE,
    ReceiptNumber TEXT COLLATE NOCASE,
    AdjustmentDate DATETIME,
    PaymentDetails TEXT COLLATE NOCASE,
    EntryBy TEXT COLLATE NOCASE,
    EntryOn DATETIME DEFAULT (datetime('now','localtime'))
);

CREATE TABLE Preparation (
    code TEXT COLLATE NOCASE,
    Name TEXT COLLATE NOCASE,
    PreparationDescription TEXT COLLATE NOCASE
);

CREATE TABLE PRODUCT (
    PRODUCT_CODE TEXT COLLATE NOCASE,
    PRODUCT_NAME TEXT COLLATE NOCASE,
    PRODUCT_DESCRIPTION TEXT COLLATE NOCASE,
    PRODUCT_CATEGORY TEXT COLLATE NOCASE,
    PRODUCT_SALES_UNIT TEXT COLLATE NOCASE,
    PRODUCT_UNIT_COST NUMERIC,
    PRODUCT_VAT NUMERIC,
    PRODUCT_PROFIT NUMERIC,
    PRODUCT_SALES_PRICE NUMERIC,
    PRODUCT_ACTIVE BIT,
    PRODUCT_REMARKS TEXT COLLATE NOCASE,
    PRODUCT_ENTRY_DATE DATETIME,
    PRODUCT_ENTRY_BY TEXT COLLATE NOCASE,
    PRODUCT_NAME_DISPLAY TEXT COLLATE NOCASE,
    PRODUCT_CALCULATED_UNIT_COST NUMERIC,
    PRODUCT_CALCULATED_SALES_PRICE NUMERIC,
    PRODUCT_SAVINGS NUMERIC,
    PRODUCT_GROUP TEXT COLLATE NOCASE,
    PRODUCT_SUB_GROUP TEXT COLLATE NOCASE,
    PRODUCT_BRAND TEXT COLLATE NOCASE,
    PRODUCT_SUPPLIER TEXT COLLATE NOCASE,
    PRODUCT_SL_NO TEXT COLLATE NOCASE,
    PRODUCT_MANUFACTURER TEXT COLLATE NOCASE,
    PRODUCT_ORIGIN TEXT COLLATE NOCASE,
    PRODUCT_MODEL TEXT COLLATE NOCASE,
    PRODUCT_WARRANTY TEXT COLLATE NOCASE,
    PRODUCT_VALIDITY TEXT COLLATE NOCASE,
    PRODUCT_LENGTH NUMERIC,
    PRODUCT_WIDTH NUMERIC,
    PRODUCT_HIGHT NUMERIC,
    PRODUCT_WEIGHT NUMERIC,
    PRODUCT_REORDER_LEVEL NUMERIC,
    PRODICT_RED_LEVEL NUMERIC,
    PRODUCT_EXPIRY_DATE DATETIME,
    PRODUCT_SIZE TEXT COLLATE NOCASE,
    PRODUCT_COLOR TEXT COLLATE NOCASE,
    PRODUCT_BATCH_NUMBER TEXT COLLATE NOCASE,
    PRODUCT_STYLE TEXT COLLATE NOCASE,
    PRODUCT_DISCOUNT_AMOUNT NUMERIC,
    PRODUCT_DISCOUNT_PERCENT NUMERIC,
    PRODUCT_AUTHOR TEXT COLLATE NOCASE,
    PRODUCT_STOCK_IN_HAND NUMERIC,
    PRODUCT_MANUFACTURING_DATE DATETIME,
    MOTHER_PRODUCT TEXT COLLATE NOCASE,
    HotItemQuantity NUMERIC,
    IsHotItem BIT,
    PRODUCT_BEGINING_STOCK NUMERIC,
    BeginingStockCostPrice NUMERIC,
    BeginingStockSalesPrice NUMERIC,
    ProductQuantity1 NUMERIC,
    ProductPrice1 NUMERIC,
    ProductQuantity2 NUMERIC,
    ProductPrice2 NUMERIC,
    ProductQuantity3 NUMERIC,
    ProductPrice3 NUMERIC,
    ProductQuantity4 NUMERIC,
    ProductPrice4 NUMERIC,
    ProductQuantity5 NUMERIC,
    ProductPrice5 NUMERIC,
    ProductQuantity6 NUMERIC,
    ProductPrice6 NUMERIC,
    MRPVatP NUMERIC,
    Vatable BIT,
    ProductLabel TEXT COLLATE NOCASE,
    ProductDepartment TEXT COLLATE NOCASE
);

CREATE TABLE PRODUCT_BRAND (
    CODE TEXT COLLATE NOCASE,
    NAME TEXT COLLATE NOCASE,
    Description TEXT COLLATE NOCASE,
    EntryBy TEXT COLLATE NOCASE,
    EntryOn DATETIME
);

CREATE TABLE PRODUCT_CATEGORY (
    CODE TEXT COLLATE NOCASE,
    NAME TEXT COLLATE NOCASE,
    Description TEXT COLLATE NOCASE,
    EntryBy TEXT COLLATE NOCASE,
    EntryOn DATETIME
);

CREATE TABLE PRODUCT_COLOR (
    CODE TEXT COLLATE NOCASE,
    NAME TEXT COLLATE NOCASE,
    Description TEXT COLLATE NOCASE,
    EntryBy TEXT COLLATE NOCASE,
    EntryOn DATETIME
);

CREATE TABLE PRODUCT_GROUP (
    CODE TEXT COLLATE NOCASE,
    NAME TEXT COLLATE NOCASE,
    Description TEXT COLLATE NOCASE,
    EntryBy TEXT COLLATE NOCASE,
    EntryOn DATETIME
);

CREATE TABLE PRODUCT_MODEL (
    CODE TEXT COLLATE NOCASE,
    NAME TEXT COLLATE NOCASE,
    Description TEXT COLLATE NOCASE,
    EntryBy TEXT COLLATE NOCASE,
    EntryOn DATETIME
);

CREATE TABLE PRODUCT_SIZE (
    CODE TEXT COLLATE NOCASE,
    NAME TEXT COLLATE NOCASE,
    Description TEXT COLLATE NOCASE,
    EntryBy TEXT COLLATE NOCASE,
    EntryOn DATETIME
);

CREATE TABLE PRODUCT_STYLE (
    CODE TEXT COLLATE NOCASE,
    NAME TEXT COLLATE NOCASE,
    Description TEXT COLLATE NOCASE,
    EntryBy TEXT COLLATE NOCASE,
    EntryOn DATETIME
);

CREATE TABLE PRODUCT_SUB_GROUP (
    CODE TEXT COLLATE NOCASE,
    NAME TEXT COLLATE NOCASE,
    Description TEXT COLLATE NOCASE,
    EntryBy TEXT COLLATE NOCASE,
    EntryOn DATETIME
);

CREATE TABLE PRODUCT_UNIT (
    CODE TEXT COLLATE NOCASE,
    NAME TEXT COLLATE NOCASE,
    Description TEXT COLLATE NOCASE,
    EntryBy TEXT COLLATE NOCASE,
    EntryOn DATETIME
);

CREATE TABLE Registration (
    TrackNumber TEXT COLLATE NOCASE,
    PatientID TEXT COLLATE NOCASE,
    EntryOn DATETIME DEFAULT (datetime('now','localtime')),
    TrackDate DATETIME,
    Ward TEXT COLLATE NOCASE,
    Bed TEXT COLLATE NOCASE,
    Cabin TEXT COLLATE NOCASE,
    EntryBy TEXT COLLATE NOCASE,
    TotalRegistrationCharge NUMERIC,
    DiscountAmount NUMERIC,
    RoomNo TEXT COLLATE NOCASE,
    PatientTrackAge TEXT COLLATE NOCASE,
    TemporarySuspended BIT,
    ReferredBy TEXT COLLATE NOCASE,
    TotalPayment NUMERIC,
    CareOf TEXT COLLATE NOCASE,
    AdmissionTrackNumber TEXT COLLATE NOCASE,
    PatientRegistrationType TEXT COLLATE NOCASE,
    MarketingBy TEXT COLLATE NOCASE,
    Department TEXT COLLATE NOCASE,
    ReportDeliveryDateTime DATETIME,
    PatientType TEXT COLLATE NOCASE,
    PatientCategory TEXT COLLATE NOCASE
);

CREATE TABLE RegistrationEvening (
    TrackNumber TEXT COLLATE NOCASE,
    PatientID TEXT COLLATE NOCASE,
    EntryOn DATETIME DEFAULT (datetime('now','localtime')),
    TrackDate DATETIME,
    Ward TEXT COLLATE NOCASE,
    Bed TEXT COLLATE NOCASE,
    Cabin TEXT COLLATE NOCASE,
    EntryBy TEXT COLLATE NOCASE,
    TotalRegistrationCharge NUMERIC,
    DiscountAmount NUMERIC,
    RoomNo TEXT COLLATE NOCASE,
    PatientTrackAge TEXT COLLATE NOCASE,
    TemporarySuspended BIT,
    ReferredBy TEXT COLLATE NOCASE,
    TotalPayment NUMERIC,
    CareOf TEXT COLLATE NOCASE,
    AdmissionTrackNumber TEXT COLLATE NOCASE,
    MarketingBy TEXT COLLATE NOCASE,
    Department TEXT COLLATE NOCASE,
    ReportDeliveryDateTime DATETIME
);

CREATE TABLE RegistrationItems (
    TrackNumber TEXT COLLATE NOCASE,
    JobType TEXT COLLATE NOCASE,
    Description TEXT COLLATE NOCASE,
    Amount NUMERIC,
    ItemDiscountAmount NUMERIC,
    AppointmentDate DATETIME,
    AppointmentTime TEXT COLLATE NOCASE,
    SampleCollection TEXT COLLATE NOCASE,
    ReportGeneration BIT,
    ItemNote TEXT COLLATE NOCASE,
    SampleCollectionDateTime DATETIME,
    NonPreparationExplanation TEXT COLLATE NOCASE
);

CREATE TABLE RegistrationItemsEvening (
    TrackNumber TEXT COLLATE NOCASE,
    Description TEXT COLLATE NOCASE,
    AppointmentDate DATETIME,
    JobType TEXT COLLATE NOCASE,
    Amount NUMERIC,
    ItemDiscountAmount NUMERIC,
    AppointmentTime TEXT COLLATE NOCASE,
    SampleCollection TEXT COLLATE NOCASE,
    ReportGeneration BIT,
    ItemNote TEXT COLLATE NOCASE
);

CREATE TABLE RegistrationPaymentOnServiceType (
    TrackNumber TEXT COLLATE NOCASE,
    ServiceType TEXT COLLATE NOCASE,
    ServiceQuantity NUMERIC,
    Bill NUMERIC,
    Discount NUMERIC,
    Payment NUMERIC,
    PaymentOn DATETIME,
    EntryBy TEXT COLLATE NOCASE,
    CareOf TEXT COLLATE NOCASE,
    PaymentType TEXT COLLATE NOCASE,
    EntryOn DATETIME DEFAULT (datetime('now','localtime'))
);

CREATE TABLE RegistrationPayments (
    TrackNumber TEXT COLLATE NOCASE,
    PaymentOn DATETIME,
    PaymentAmount NUMERIC,
    PaymentType TEXT COLLATE NOCASE,
    TransactionID TEXT COLLATE NOCASE,
    EntryBy TEXT COLLATE NOCASE
);

CREATE TABLE RegistrationPaymentsEvening (
    PaymentAmount NUMERIC,
    EntryBy TEXT COLLATE NOCASE,
    Paymenton DATETIME,
    TrackNumber TEXT COLLATE NOCASE,
    PaymentType TEXT COLLATE NOCASE,
    TransactionID TEXT COLLATE NOCASE
);

CREATE TABLE RFPaymentsCareof (
    TrackNumber TEXT COLLATE NOCASE,
    PaymentDate DATETIME,
    RFAmountPaid NUMERIC,
    ServiceCode TEXT COLLATE NOCASE
);

CREATE TABLE RFPaymentsCareOfAccommodation (
    TrackNumber TEXT COLLATE NOCASE,
    PaymentDate DATETIME,
    RFAmountPaid NUMERIC
);

CREATE TABLE RFPaymentsCareofServiceType (
    TrackNumber TEXT COLLATE NOCASE,
    PaymentDate DATETIME,
    RFAmountPaid NUMERIC,
    ServiceType TEXT COLLATE NOCASE
);

CREATE TABLE RFPaymentsDoctor (
    TrackNumber TEXT COLLATE NOCASE,
    PaymentDate DATETIME,
    RFAmountPaid NUMERIC,
    ServiceCode TEXT COLLATE NOCASE
);

CREATE TABLE SALES (
    INVOICE_NUMBER NUMERIC,
    SALES_DATE DATETIME,
    SALES_PERSON TEXT COLLATE NOCASE,
    VAT NUMERIC,
    SERVICE_CHARGE NUMERIC,
    DISCOUNT_AMOUNT NUMERIC,
    CustomerDiscountAmount NUMERIC,
    TOTAL_AMOUNT NUMERIC,
    AMOUNT_GIVEN TEXT COLLATE NOCASE,
    RETURN_AMOUNT NUMERIC,
    ENTRY_ON DATETIME DEFAULT (datetime('now','localtime')),
    ENTRY_BY TEXT COLLATE NOCASE,
    SALES_STATUS TEXT COLLATE NOCASE,
    REMARKS TEXT COLLATE NOCASE,
    BILL_NUMBER TEXT COLLATE NOCASE,
    DISCOUNT_TYPE TEXT COLLATE NOCASE,
    DISCOUNT NUMERIC,
    SALE_AMOUNT NUMERIC,
    VAT_AMOUNT NUMERIC,
    SERVICE_CHARGE_AMOUNT NUMERIC,
    CASH_AMOUNT NUMERIC,
    BANK_CARD_AMOUNT NUMERIC,
    CHECK_AMOUNT NUMERIC,
    CashBack NUMERIC,
    CardAmountDetails TEXT COLLATE NOCASE,
    CheckAmountDetails TEXT COLLATE NOCASE,
    CustomerId TEXT COLLATE NOCASE,
    CustomerName TEXT COLLATE NOCASE,
    CustomerAddress TEXT COLLATE NOCASE,
    SalesNote TEXT COLLATE NOCASE,
    InventoryCost NUMERIC,
    TrackNumber TEXT COLLATE NOCASE,
    Reference TEXT COLLATE NOCASE,
    Recommendation TEXT COLLATE NOCASE,
    DeliveryTo TEXT COLLATE NOCASE
);

CREATE TABLE SALES_ITEMS (
    INVOICE_NUMBER NUMERIC,
    SALES_DATE DATETIME,
    ITEM_CODE TEXT COLLATE NOCASE,
    QTY NUMERIC,
    AMT NUMERIC,
    CostAmount NUMERIC,
    ReceiveDate DATETIME,
    ExpireDate DATETIME,
    VAT NUMERIC,
    BATCH TEXT COLLATE NOCASE
);

CREATE TABLE SCHNB_Sample_Collection (
    SampleCollectionDate DATETIME,
    SampleID TEXT COLLATE NOCASE,
    ID TEXT COLLATE NOCASE,
    Name TEXT COLLATE NOCASE,
    Phone TEXT COLLATE NOCASE,
    City TEXT COLLATE NOCASE,
    SampleCollectionFrom TEXT COLLATE NOCASE,
    EntryOn DATETIME DEFAULT (datetime('now','localtime')),
    TSHResult TEXT COLLATE NOCASE,
    Address TEXT COLLATE NOCASE,
    Pregnancy TEXT COLLATE NOCASE,
    SampleStatus TEXT COLLATE NOCASE,
    Sex TEXT COLLATE NOCASE,
    BirthDate DATETIME,
    PoliceStation TEXT COLLATE NOCASE,
    Mother TEXT COLLATE NOCASE,
    Weight_Born TEXT COLLATE NOCASE,
    SampleCollectionFromType TEXT COLLATE NOCASE,
    SampleCollectionSource TEXT COLLATE NOCASE,
    SampleCollectionBy TEXT COLLATE NOCASE,
    Result TEXT COLLATE NOCASE
);

CREATE TABLE SchoolAcademicClass (
    SchoolName TEXT COLLATE NOCASE,
    SchoolAcademicClassWithSection TEXT COLLATE NOCASE,
    DepartmentName TEXT COLLATE NOCASE,
    DepartmentDisplayName TEXT COLLATE NOCASE,
    DepartmentDescription TEXT COLLATE NOCASE
);

CREATE TABLE SchoolBasicInformation (
    SchoolName TEXT COLLATE NOCASE,
    SchoolDisplayName TEXT COLLATE NOCASE,
    ChairmanName TEXT COLLATE NOCASE,
    SchoolAddress TEXT COLLATE NOCASE
);

CREATE TABLE SchoolMarksDistribution (
    SchoolName TEXT COLLATE NOCASE,
    TotalExam TEXT COLLATE NOCASE,
    Exam1Title TEXT COLLATE NOCASE,
    Exam1Marks TEXT COLLATE NOCASE,
    Exam2Title TEXT COLLATE NOCASE,
    Exam2Marks TEXT COLLATE NOCASE,
    Exam3Title TEXT COLLATE NOCASE,
    Exam3Marks TEXT COLLATE NOCASE,
    Exam4Title TEXT COLLATE NOCASE,
    Exam4Marks TEXT COLLATE NOCASE,
    Exam5Title TEXT COLLATE NOCASE,
    Exam5Marks TEXT COLLATE NOCASE,
    Exam6Title TEXT COLLATE NOCASE,
    Exam6Marks TEXT COLLATE NOCASE,
    Exam7Title TEXT COLLATE NOCASE,
    Exam7Marks TEXT COLLATE NOCASE,
    Exam8Title TEXT COLLATE NOCASE,
    Exam8Marks TEXT COLLATE NOCASE
);

CREATE TABLE SchoolMarksGradingRule (
    SchoolName TEXT COLLATE NOCASE,
    GradeLetter TEXT COLLATE NOCASE,
    MinimumValue TEXT COLLATE NOCASE,
    MaximumValue TEXT COLLATE NOCASE
);

CREATE TABLE scm_CommercialInvoice (
    InvoiceNo TEXT COLLATE NOCASE,
    InvoiceDate DATETIME,
    SCNo TEXT COLLATE NOCASE,
    SCDate DATETIME,
    ExpNo TEXT COLLATE NOCASE,
    ExpDate DATETIME,
    LCNo TEXT COLLATE NOCASE,
    LCDate DATETIME,
    BuyerName TEXT COLLATE NOCASE,
    BuyerAddress TEXT COLLATE NOCASE,
    ExporterBankName TEXT COLLATE NOCASE,
    ExporterBankDetails TEXT COLLATE NOCASE,
    InvoiceOf TEXT COLLATE NOCASE,
    PortOfLoading TEXT COLLATE NOCASE,
    PortOfDelivery TEXT COLLATE NOCASE,
    ShippedBy TEXT COLLATE NOCASE,
    GoodsSize TEXT COLLATE NOCASE,
    GoodsDescription TEXT COLLATE NOCASE,
    InvoiceTotal NUMERIC,
    InvoiceCurrency TEXT COLLATE NOCASE,
    TradeTerms TEXT COLLATE NOCASE,
    PaymentTerms TEXT COLLATE NOCASE,
    HSCode TEXT COLLATE NOCASE,
    TotalQuantity NUMERIC,
    QuantityUnit TEXT COLLATE NOCASE,
    TotalGrossWeight NUMERIC,
    GrossWeightUnit TEXT COLLATE NOCASE,
    TotalNetWeight NUMERIC,
    NetWeightUnit TEXT COLLATE NOCASE,
    TotalCarton TEXT COLLATE NOCASE,
    CartonUnit TEXT COLLATE NOCASE,
    InvoiceNote TEXT COLLATE NOCASE,
    Consignee TEXT COLLATE NOCASE,
    ConsigneeAddress TEXT COLLATE NOCASE,
    NotifyParty TEXT COLLATE NOCASE,
    NotifyPartyAddress TEXT COLLATE NOCASE,
    EntryOn DATETIME DEFAULT (datetime('now','localtime')),
    EntryBy TEXT COLLATE NOCASE,
    InvoiceStatus BIT,
    ShipmentDate DATETIME,
    ShipperContactPerson TEXT COLLATE NOCASE,
    BuyerContactPerson TEXT COLLATE NOCASE,
    ShipmentTerms TEXT COLLATE NOCASE,
    PartialShipment TEXT COLLATE NOCASE,
    Tolarence TEXT COLLATE NOCASE,
    ExporterBankSwiftCode TEXT COLLATE NOCASE,
    UpdateFor TEXT COLLATE NOCASE,
    UpdateOn DATETIME,
    UpdateBy TEXT COLLATE NOCASE
);

CREATE TABLE scm_CommercialInvoiceItems (
    InvoiceNo TEXT COLLATE NOCASE,
    PlanNo TEXT COLLATE NOCASE,
    StyleNo TEXT COLLATE NOCASE,
    BuyerProposedDeliveryDate DATETIME,
    ItemName TEXT COLLATE NOCASE,
    ContractNo TEXT COLLATE NOCASE,
    Quantity NUMERIC,
    UnitPrice NUMERIC,
    TotalPrice NUMERIC,
    CartonNo TEXT COLLATE NOCASE,
    CTN NUMERIC,
    CBM NUMERIC,
    GrossWeight NUMERIC,
    NetWeight NUMERIC,
    Length NUMERIC,
    Width NUMERIC,
    Height NUMERIC,
    SLNo TEXT COLLATE NOCASE,
    StyleSize TEXT COLLATE NOCASE,
    PONo TEXT COLLATE NOCASE
);

CREATE TABLE scm_CuttingDistribution (
    CuttingDistributionID TEXT COLLATE NOCASE,
    EntryOn DATETIME DEFAULT (datetime('now','localtime')),
    DistributionStatus BIT,
    EmployeeID TEXT COLLATE NOCASE,
    ScheduleNo TEXT COLLATE NOCASE,
    Remarks TEXT COLLATE NOCASE,
    EntryBy TEXT COLLATE NOCASE,
    DistributionBy TEXT COLLATE NOCASE,
    Designation TEXT COLLATE NOCASE,
    Department TEXT COLLATE NOCASE,
    DistributionStatusUpdateFor TEXT COLLATE NOCASE,
    DistributionStatusUpdateBy TEXT COLLATE NOCASE,
    DistributionStatusUpdateOn DATETIME
);

CREATE TABLE scm_CuttingDistributionItems (
    StyleQtyReceive NUMERIC,
    ItemReceiveQuantity NUMERIC,
    ItemReceiveWeight NUMERIC,
    ItemReceiveSize NUMERIC,
    ItemReturnQuantity NUMERIC,
    ItemReturnWeight NUMERIC,
    ItemReturnSize NUMERIC,
    ItemWastageQuantity NUMERIC,
    ItemWastageWeight NUMERIC,
    ItemWastageSize NUMERIC,
    ItemID TEXT COLLATE NOCASE,
    CuttingDistributionId TEXT COLLATE NOCASE,
    StyleNo TEXT COLLATE NOCASE,
    BuyerProposedDeliveryDate DATETIME,
    StyleQty NUMERIC,
    WorkType TEXT COLLATE NOCASE,
    WorkBy TEXT COLLATE NOCASE,
    InstrumentUsed TEXT COLLATE NOCASE,
    ChallanNo TEXT COLLATE NOCASE,
    DistributionDate DATETIME,
    Thikness TEXT COLLATE NOCASE,
    ItemDistributionQuantity NUMERIC,
    ItemDistributionWeight NUMERIC,
    ItemDistributionSize NUMERIC,
    ItemGrade TEXT COLLATE NOCASE,
    ItemUnit TEXT COLLATE NOCASE
);

CREATE TABLE scm_CuttingDistributionReceiveItems (
    CuttingDistributionID TEXT COLLATE NOCASE,
    EntryOn DATETIME DEFAULT (datetime('now','localtime')),
    StyleNo TEXT COLLATE NOCASE,
    BuyerProposedDeliveryDate DATETIME,
    StyleQty NUMERIC,
    ItemID TEXT COLLATE NOCASE,
    ItemReceiveQuantity NUMERIC,
    ItemReceiveWeight NUMERIC,
    ItemReceiveSize NUMERIC,
    ItemReturnQuantity NUMERIC,
    ItemReturnWeight NUMERIC,
    ItemReturnSize NUMERIC,
    ItemWastageQuantity NUMERIC,
    ItemWastageWeight NUMERIC,
    ItemWastageSize NUMERIC,
    Note TEXT COLLATE NOCASE,
    EntryBy TEXT COLLATE NOCASE
);

CREATE TABLE scm_DepartmentItemReceive (
    PRODUCT_CODE TEXT COLLATE NOCASE,
    CHALLAN_NUMBER TEXT COLLATE NOCASE,
    QUANTITY NUMERIC,
    Weight NUMERIC,
    Size NUMERIC,
    PRICE NUMERIC,
    VAT NUMERIC,
    BATCH TEXT COLLATE NOCASE,
    ExpireDate DATETIME,
    SLNo TEXT COLLATE NOCASE
);

CREATE TABLE scm_DepartmentItemReceiveDraft (
    PRODUCT_CODE TEXT COLLATE NOCASE,
    CHALLAN_NUMBER TEXT COLLATE NOCASE,
    QUANTITY NUMERIC,
    WEIGHT NUMERIC,
    SIZE NUMERIC,
    PRICE NUMERIC,
    VAT NUMERIC,
    BATCH TEXT COLLATE NOCASE,
    ExpireDate DATETIME,
    SLNo TEXT COLLATE NOCASE
);

CREATE TABLE scm_DepartmentItemReceiveMaster (
    CHALLAN_NUMBER TEXT COLLATE NOCASE,
    ReceiveFrom TEXT COLLATE NOCASE,
    RECEIVE_DATE DATETIME,
    ORDER_REF_NUMBER TEXT COLLATE NOCASE,
    RECEIVED_BY TEXT COLLATE NOCASE,
    REMARKS TEXT COLLATE NOCASE,
    ENTRY_BY TEXT COLLATE NOCASE,
    TotalTradePrice NUMERIC,
    TotalVAT NUMERIC,
    LessDiscountAmount NUMERIC,
    NetInvoiceAmount NUMERIC,
    AdjustmentAmount NUMERIC,
    TotalVATModified NUMERIC,
    NetInvoiceAmountModified NUMERIC,
    GRN TEXT COLLATE NOCASE,
    Entry_On DATETIME DEFAULT (datetime('now','localtime')),
    TotalChallanCash TEXT COLLATE NOCASE,
    TotalSalePrice NUMERIC,
    InvoiceType TEXT COLLATE NOCASE,
    InvoiceDueDate DATETIME,
    ReceiveAt TEXT COLLATE NOCASE
);

CREATE TABLE scm_DepartmentItemReceiveMasterDraft (
    CHALLAN_NUMBER TEXT COLLATE NOCASE,
    ReceiveFrom TEXT COLLATE NOCASE,
    RECEIVE_DATE DATETIME,
    ORDER_REF_NUMBER TEXT COLLATE NOCASE,
    RECEIVED_BY TEXT COLLATE NOCASE,
    REMARKS TEXT COLLATE NOCASE,
    ENTRY_BY TEXT COLLATE NOCASE,
    TotalTradePrice NUMERIC,
    TotalVAT NUMERIC,
    LessDiscountAmount NUMERIC,
    NetInvoiceAmount NUMERIC,
    AdjustmentAmount NUMERIC,
    TotalVATModified TEXT COLLATE NOCASE,
    NetInvoiceAmountModified TEXT COLLATE NOCASE,
    GRN TEXT COLLATE NOCASE,
    Entry_On DATETIME DEFAULT (datetime('now','localtime')),
    TotalChallanCash TEXT COLLATE NOCASE,
    TotalSalePrice NUMERIC,
    InvoiceType TEXT COLLATE NOCASE,
    InvoiceDueDate DATETIME,
    ReceiveAt TEXT COLLATE NOCASE
);

CREATE TABLE scm_DepartmentItemReturn (
    CHALLAN_NUMBER TEXT COLLATE NOCASE,
    ItemCode TEXT COLLATE NOCASE,
    RETURN_FROM TEXT COLLATE NOCASE,
    RETURN_DATE DATETIME,
    BATCH TEXT COLLATE NOCASE,
    QUANTITY NUMERIC,
    Weight NUMERIC,
    Size NUMERIC,
    PRICE NUMERIC,
    ORDER_REF_NUMBER TEXT COLLATE NOCASE,
    RETURN_TO TEXT COLLATE NOCASE,
    REMARKS TEXT COLLATE NOCASE,
    ENTRY_BY TEXT COLLATE NOCASE,
    ENTRY_ON DATETIME DEFAULT (datetime('now','localtime')),
    CostPrice NUMERIC
);

CREATE TABLE scm_ItemConsume (
    CHALLAN_NUMBER TEXT COLLATE NOCASE,
    ItemCode TEXT COLLATE NOCASE,
    CONSUME_TYPE TEXT COLLATE NOCASE,
    CONSUME_DATE DATETIME,
    BATCH TEXT COLLATE NOCASE,
    QUANTITY NUMERIC,
    Weight NUMERIC,
    Size NUMERIC,
    PRICE NUMERIC,
    ORDER_REF_NUMBER TEXT COLLATE NOCASE,
    CONSUME_BY TEXT COLLATE NOCASE,
    Warehouse TEXT COLLATE NOCASE,
    REMARKS TEXT COLLATE NOCASE,
    ENTRY_BY TEXT COLLATE NOCASE,
    ENTRY_ON DATETIME DEFAULT (datetime('now','localtime')),
    CostPrice NUMERIC
);

CREATE TABLE scm_ItemDistribute (
    CHALLAN_NUMBER TEXT COLLATE NOCASE,
    PRODUCT_Code TEXT COLLATE NOCASE,
    Quantity NUMERIC,
    Weight NUMERIC,
    Size NUMERIC,
    Price NUMERIC,
    VAT NUMERIC,
    BATCH TEXT COLLATE NOCASE,
    ExpireDate DATETIME
);

CREATE TABLE scm_ItemDistributeMaster (
    CHALLAN_NUMBER TEXT COLLATE NOCASE,
    TRANSFER_TO TEXT COLLATE NOCASE,
    TRANSFER_DATE DATETIME,
    RequisitionNumber TEXT COLLATE NOCASE,
    REF_NUMBER TEXT COLLATE NOCASE,
    TRANSFER_BY TEXT COLLATE NOCASE,
    REMARKS TEXT COLLATE NOCASE,
    ENTRY_BY TEXT COLLATE NOCASE,
    ENTRY_ON DATETIME DEFAULT (datetime('now','localtime')),
    TotalPrice NUMERIC,
    TRANSFER_FROM TEXT COLLATE NOCASE
);

CREATE TABLE scm_ItemReceive (
    PRODUCT_CODE TEXT COLLATE NOCASE,
    CHALLAN_NUMBER TEXT COLLATE NOCASE,
    SUPPLIER TEXT COLLATE NOCASE,
    RECEIVE_DATE DATETIME,
    QUANTITY NUMERIC,
    Weight NUMERIC,
    Size NUMERIC,
    PRICE NUMERIC,
    VAT NUMERIC,
    BATCH TEXT COLLATE NOCASE,
    ExpireDate DATETIME,
    SLNo TEXT COLLATE NOCASE,
    WarehouseNo TEXT COLLATE NOCASE,
    RemainQuantity NUMERIC,
    RemainWeight NUMERIC,
    RemainSize NUMERIC
);

CREATE TABLE scm_ItemReceiveDraft (
    PRODUCT_CODE TEXT COLLATE NOCASE,
    CHALLAN_NUMBER TEXT COLLATE NOCASE,
    SUPPLIER TEXT COLLATE NOCASE,
    RECEIVE_DATE DATETIME,
    QUANTITY NUMERIC,
    WEIGHT NUMERIC,
    SIZE NUMERIC,
    PRICE NUMERIC,
    VAT NUMERIC,
    BATCH TEXT COLLATE NOCASE,
    ExpireDate DATETIME,
    SLNo TEXT COLLATE NOCASE,
    WarehouseNo TEXT COLLATE NOCASE
);

CREATE TABLE scm_ItemReceiveMaster (
    CHALLAN_NUMBER TEXT COLLATE NOCASE,
    SUPPLIER TEXT COLLATE NOCASE,
    Receive_Date DATETIME,
    ORDER_REF_NUMBER TEXT COLLATE NOCASE,
    RECEIVED_BY TEXT COLLATE NOCASE,
    REMARKS TEXT COLLATE NOCASE,
    ENTRY_BY TEXT COLLATE NOCASE,
    TotalTradePrice NUMERIC,
    TotalVat NUMERIC,
    LessDiscountAmount NUMERIC,
    NetInvoiceAmount NUMERIC,
    AdjustmentAmount NUMERIC,
    TotalVATModified NUMERIC,
    NetInvoiceAmountModified NUMERIC,
    GRN TEXT COLLATE NOCASE,
    Entry_On DATETIME DEFAULT (datetime('now','localtime')),
    TotalChallanCash TEXT COLLATE NOCASE,
    TotalSalePrice NUMERIC,
    InvoiceType TEXT COLLATE NOCASE,
    InvoiceDueDate DATETIME,
    WarehouseNo TEXT COLLATE NOCASE,
    BillNo TEXT COLLATE NOCASE,
    MasterInvoiceNo TEXT COLLATE NOCASE,
    GateEntryNo TEXT COLLATE NOCASE,
    Disc_TrackFair NUMERIC,
    Disc_Buffing NUMERIC,
    Disc_Milling NUMERIC,
    Disc_Shiving NUMERIC,
    Disc_Toggleing NUMERIC,
    Disc_Others NUMERIC,
    PurchaseOrderNo TEXT COLLATE NOCASE,
    RequisitionNo TEXT COLLATE NOCASE,
    MRRNo TEXT COLLATE NOCASE,
    VerifiedBy TEXT COLLATE NOCASE,
    ApprovedBy TEXT COLLATE NOCASE,
    Inc_Insurance NUMERIC,
    Inc_Transport NUMERIC,
    Inc_CNF NUMERIC,
    Inc_Freight NUMERIC,
    Inc_Rework NUMERIC,
    Inc_LCCom NUMERIC,
    Inc_Bank NUMERIC,
    Inc_Custom NUMERIC,
    Inc_Port NUMERIC,
    Inc_Misc NUMERIC,
    Charges NUMERIC,
    PurchaseType TEXT COLLATE NOCASE,
    LCNo TEXT COLLATE NOCASE,
    ForeignCurrency TEXT COLLATE NOCASE,
    ConversionRate NUMERIC
);

CREATE TABLE scm_ItemReceiveMasterDraft (
    CHALLAN_NUMBER TEXT COLLATE NOCASE,
    SUPPLIER TEXT COLLATE NOCASE,
    RECEIVE_DATE DATETIME,
    ORDER_REF_NUMBER TEXT COLLATE NOCASE,
    RECEIVED_BY TEXT COLLATE NOCASE,
    REMARKS TEXT COLLATE NOCASE,
    ENTRY_BY TEXT COLLATE NOCASE,
    TotalTradePrice NUMERIC,
    TotalVAT NUMERIC,
    LessDiscountAmount NUMERIC,
    NetInvoiceAmount NUMERIC,
    AdjustmentAmount NUMERIC,
    TotalVATModified NUMERIC,
    NetInvoiceAmountModified NUMERIC,
    GRN TEXT COLLATE NOCASE,
    Entry_On DATETIME DEFAULT (datetime('now','localtime')),
    TotalChallanCash TEXT COLLATE NOCASE,
    TotalSalePrice NUMERIC,
    InvoiceType TEXT COLLATE NOCASE,
    InvoiceDueDate DATETIME,
    WarehouseNo TEXT COLLATE NOCASE,
    BillNo TEXT COLLATE NOCASE,
    MasterInvoiceNo TEXT COLLATE NOCASE,
    GateEntryNo TEXT COLLATE NOCASE,
    Disc_TrackFair NUMERIC,
    Disc_Buffing NUMERIC,
    Disc_Milling NUMERIC,
    Disc_Shiving NUMERIC,
    Disc_Toggleing NUMERIC,
    Disc_Others NUMERIC,
    PurchaseOrderNo TEXT COLLATE NOCASE,
    RequisitionNo TEXT COLLATE NOCASE,
    MRRNo TEXT COLLATE NOCASE,
    VerifiedBy TEXT COLLATE NOCASE,
    ApprovedBy TEXT COLLATE NOCASE,
    Inc_Insurance NUMERIC,
    Inc_Transport NUMERIC,
    Inc_CNF NUMERIC,
    Inc_Freight NUMERIC,
    Inc_Rework NUMERIC,
    Inc_LCCom NUMERIC,
    Inc_Bank NUMERIC,
    Inc_Custom NUMERIC,
    Inc_Port NUMERIC,
    Inc_Misc NUMERIC,
    Charges NUMERIC,
    PurchaseType TEXT COLLATE NOCASE,
    LCNo TEXT COLLATE NOCASE,
    ForeignCurrency TEXT COLLATE NOCASE,
    ConversionRate NUMERIC
);

CREATE TABLE scm_ItemRequisitionDepartmentDetails (
    RequisitionNumber TEXT COLLATE NOCASE,
    RequisitionFrom TEXT COLLATE NOCASE,
    SN NUMERIC,
    InventoryCode TEXT COLLATE NOCASE,
    OrderQuantity NUMERIC,
    OrderWeight NUMERIC,
    OrderSize NUMERIC
);

CREATE TABLE scm_ItemRequisitionDepartmentMaster (
    RequisitionNumber TEXT COLLATE NOCASE,
    RequisitionFrom TEXT COLLATE NOCASE,
    RequisitionDate DATETIME,
    RequisitionPreparedBy TEXT COLLATE NOCASE,
    RequisitionPreparedByDesignation TEXT COLLATE NOCASE,
    RequisitionPreparedByDepartment TEXT COLLATE NOCASE,
    RequisitionStatus TEXT COLLATE NOCASE,
    RequisitionNote TEXT COLLATE NOCASE,
    EntryBy TEXT COLLATE NOCASE,
    EntryOn DATETIME DEFAULT (datetime('now','localtime')),
    IsTransfered TEXT COLLATE NOCASE,
    RequisitionApprovedBy TEXT COLLATE NOCASE,
    RequisitionApprovedByDesignation TEXT COLLATE NOCASE,
    RequisitionApprovedByDepartment TEXT COLLATE NOCASE,
    RequisitionApprovedOn DATETIME,
    InventoryCode TEXT COLLATE NOCASE,
    ItemName TEXT COLLATE NOCASE,
    OrderQuantity NUMERIC,
    OrderWeight NUMERIC,
    OrderSize NUMERIC
);

CREATE TABLE scm_ItemRequisitionDetails (
    RequisitionNumber TEXT COLLATE NOCASE,
    SN NUMERIC,
    InventoryCode TEXT COLLATE NOCASE,
    OrderQuantity NUMERIC,
    OrderWeight NUMERIC,
    OrderSize NUMERIC
);

CREATE TABLE scm_ItemRequisitionMaster (
    RequisitionNumber TEXT COLLATE NOCASE,
    RequisitionFrom TEXT COLLATE NOCASE,
    RequisitionDate DATETIME,
    RequisitionPreparedBy TEXT COLLATE NOCASE,
    RequisitionPreparedByDesignation TEXT COLLATE NOCASE,
    RequisitionPreparedByDepartment TEXT COLLATE NOCASE,
    RequisitionStatus TEXT COLLATE NOCASE,
    RequisitionNote TEXT COLLATE NOCASE,
    EntryBy TEXT COLLATE NOCASE,
    EntryOn DATETIME DEFAULT (datetime('now','localtime')),
    RequisitionApprovedBy TEXT COLLATE NOCASE,
    RequisitionApprovedByDesignation TEXT COLLATE NOCASE,
    RequisitionApprovedByDepartment TEXT COLLATE NOCASE,
    RequisitionApprovedOn DATETIME
);

CREATE TABLE scm_ItemReturnToParty (
    ReturnFrom TEXT COLLATE NOCASE,
    ENTRY_ON DATETIME DEFAULT (datetime('now','localtime')),
    PRICE NUMERIC,
    QUANTITY NUMERIC,
    ItemCode TEXT COLLATE NOCASE,
    RETURN_DATE DATETIME,
    CHALLAN_NUMBER TEXT COLLATE NOCASE,
    SUPPLIER TEXT COLLATE NOCASE,
    Weight NUMERIC,
    Size NUMERIC,
    ORDER_REF_NUMBER TEXT COLLATE NOCASE,
    RETURN_BY TEXT COLLATE NOCASE,
    REMARKS TEXT COLLATE NOCASE,
    ENTRY_BY TEXT COLLATE NOCASE,
    ReceiveDate DATETIME,
    ExpireDate DATETIME,
    CostPrice NUMERIC,
    BATCH TEXT COLLATE NOCASE
);

CREATE TABLE scm_Items (
    ItemStockInHand NUMERIC,
    ItemStockInHandDept1 NUMERIC,
    ItemStockInHandWeight NUMERIC,
    ItemStockInHandWeightDept1 NUMERIC,
    ItemStockInHandSize NUMERIC,
    ItemStockInHandSizeDept1 NUMERIC,
    ItemCode TEXT COLLATE NOCASE,
    ItemStockInHandWarehouse2 NUMERIC,
    ItemStockInHandWeightWarehouse2 NUMERIC,
    ItemStockInHandSizeWarehouse2 NUMERIC,
    ItemStockInHandWarehouse3 NUMERIC,
    ItemStockInHandWeightWarehouse3 NUMERIC,
    ItemStockInHandSizeWarehouse3 NUMERIC,
    ItemStockInHandDept2 NUMERIC,
    ItemStockInHandWeightDept2 NUMERIC,
    ItemStockInHandSizeDept2 NUMERIC,
    ItemStockInHandDept3 NUMERIC,
    ItemStockInHandWeightDept3 NUMERIC,
    ItemStockInHandSizeDept3 NUMERIC,
    ItemName TEXT COLLATE NOCASE,
    ItemUnit TEXT COLLATE NOCASE,
    ItemStyle TEXT COLLATE NOCASE,
    ItemGrade TEXT COLLATE NOCASE,
    ItemNameDisplay TEXT COLLATE NOCASE,
    ItemDescription TEXT COLLATE NOCASE,
    ItemType TEXT COLLATE NOCASE,
    ItemCategory TEXT COLLATE NOCASE,
    ItemThickness TEXT COLLATE NOCASE,
    ItemUnitCost NUMERIC,
    ItemUnitVatP TEXT COLLATE NOCASE,
    ItemSalesPrice NUMERIC,
    ItemActive BIT,
    ItemSupplier TEXT COLLATE NOCASE,
    ItemWarehouse TEXT COLLATE NOCASE,
    ItemDepartment TEXT COLLATE NOCASE,
    ItemCostCalculationType TEXT COLLATE NOCASE,
    ItemTotalUnitCost NUMERIC,
    ItemChartofAccounts TEXT COLLATE NOCASE,
    ItemBeginingStock NUMERIC,
    ItemBeginingStockWarehouse2 TEXT COLLATE NOCASE,
    ItemBeginingStockWarehouse3 TEXT COLLATE NOCASE,
    ItemBeginingWeight NUMERIC,
    ItemBeginingWeightWarehouse2 TEXT COLLATE NOCASE,
    ItemBeginingWeightWarehouse3 TEXT COLLATE NOCASE,
    ItemBeginingSize NUMERIC,
    ItemBeginingSizeWarehouse2 TEXT COLLATE NOCASE,
    ItemBeginingSizeWarehouse3 TEXT COLLATE NOCASE,
    ItemBeginingPrice NUMERIC
);

CREATE TABLE scm_ItemsDetail (
    ItemSubType TEXT COLLATE NOCASE,
    ItemWeightType TEXT COLLATE NOCASE,
    ItemHeightType TEXT COLLATE NOCASE,
    ItemWidthType TEXT COLLATE NOCASE,
    ItemLengthType TEXT COLLATE NOCASE,
    ItemOrigin TEXT COLLATE NOCASE,
    ItemManufacturer TEXT COLLATE NOCASE,
    ItemSubGroup TEXT COLLATE NOCASE,
    ItemGroup TEXT COLLATE NOCASE,
    ItemSourceType TEXT COLLATE NOCASE,
    ItemAccountsGroup TEXT COLLATE NOCASE,
    ItemCount NUMERIC,
    ItemLocation TEXT COLLATE NOCASE,
    ItemSize TEXT COLLATE NOCASE,
    ItemModel TEXT COLLATE NOCASE,
    ItemBrand TEXT COLLATE NOCASE,
    ItemColor TEXT COLLATE NOCASE,
    ItemCode TEXT COLLATE NOCASE,
    ReOrderLevel1 TEXT COLLATE NOCASE,
    ReOrderLevel2 TEXT COLLATE NOCASE,
    ItemSerialNo TEXT COLLATE NOCASE,
    ItemLength NUMERIC,
    ItemWidth NUMERIC,
    ItemHeight NUMERIC,
    ItemWeight NUMERIC
);

CREATE TABLE scm_LC_Open (
    LCNumber TEXT COLLATE NOCASE,
    PONumber TEXT COLLATE NOCASE
);

CREATE TABLE scm_Planning (
    PlanNo TEXT COLLATE NOCASE,
    PlanningAt TEXT COLLATE NOCASE,
    BuyerName TEXT COLLATE NOCASE,
    FileNo TEXT COLLATE NOCASE,
    ShipmentDate DATETIME,
    OrderNumber TEXT COLLATE NOCASE,
    PreparedBy TEXT COLLATE NOCASE,
    PreparedByDesignation TEXT COLLATE NOCASE,
    ApprovedBy TEXT COLLATE NOCASE,
    ApprovedByDesignation TEXT COLLATE NOCASE,
    CheckedBy TEXT COLLATE NOCASE,
    CheckedByDesignation TEXT COLLATE NOCASE,
    Remarks TEXT COLLATE NOCASE,
    EntryBy TEXT COLLATE NOCASE,
    Currency TEXT COLLATE NOCASE,
    ProductionNo TEXT COLLATE NOCASE,
    EntryOn DATETIME DEFAULT (datetime('now','localtime'))
);

CREATE TABLE scm_Planning_Draft (
    PlanNo TEXT COLLATE NOCASE,
    PlanningAt TEXT COLLATE NOCASE,
    BuyerName TEXT COLLATE NOCASE,
    FileNo TEXT COLLATE NOCASE,
    ShipmentDate DATETIME,
    OrderNumber TEXT COLLATE NOCASE,
    PreparedBy TEXT COLLATE NOCASE,
    PreparedByDesignation TEXT COLLATE NOCASE,
    ApprovedBy TEXT COLLATE NOCASE,
    ApprovedByDesignation TEXT COLLATE NOCASE,
    CheckedBy TEXT COLLATE NOCASE,
    CheckedByDesignation TEXT COLLATE NOCASE,
    Remarks TEXT COLLATE NOCASE,
    EntryBy TEXT COLLATE NOCASE,
    Currency TEXT COLLATE NOCASE,
    ProductionNo TEXT COLLATE NOCASE,
    EntryOn DATETIME DEFAULT (datetime('now','localtime'))
);

CREATE TABLE scm_PlanningItems (
    PlanNo TEXT COLLATE NOCASE,
    ProductCode TEXT COLLATE NOCASE,
    StyleNo TEXT COLLATE NOCASE,
    BuyerProposedDeliveryDate DATETIME,
    DepartmentName TEXT COLLATE NOCASE,
    ItemName TEXT COLLATE NOCASE,
    OrderQty NUMERIC,
    ProductionQty NUMERIC,
    StockQty NUMERIC,
    NeedQty NUMERIC,
    TotalRequired TEXT COLLATE NOCASE,
    ProductionRequired TEXT COLLATE NOCASE,
    SN NUMERIC
);

CREATE TABLE scm_PlanningItems_Draft (
    PlanNo TEXT COLLATE NOCASE,
    ProductCode TEXT COLLATE NOCASE,
    StyleNo TEXT COLLATE NOCASE,
    BuyerProposedDeliveryDate DATETIME,
    DepartmentName TEXT COLLATE NOCASE,
    ItemName TEXT COLLATE NOCASE,
    OrderQty NUMERIC,
    ProductionQty NUMERIC,
    StockQty NUMERIC,
    NeedQty NUMERIC,
    TotalRequired TEXT COLLATE NOCASE,
    ProductionRequired TEXT COLLATE NOCASE,
    SN NUMERIC
);

CREATE TABLE scm_PlanningItemSummary (
    PlanNo TEXT COLLATE NOCASE,
    DepartmentName TEXT COLLATE NOCASE,
    ItemName TEXT COLLATE NOCASE,
    StockQty NUMERIC,
    NeedQty NUMERIC,
    RequiredProd NUMERIC
);

CREATE TABLE scm_PlanningItemSummary_Draft (
    PlanNo TEXT COLLATE NOCASE,
    DepartmentName TEXT COLLATE NOCASE,
    ItemName TEXT COLLATE NOCASE,
    StockQty NUMERIC,
    NeedQty NUMERIC,
    RequiredProd NUMERIC
);

CREATE TABLE scm_PlanningSchedule (
    ScheduleNo TEXT COLLATE NOCASE,
    PlanNo TEXT COLLATE NOCASE,
    StyleNo TEXT COLLATE NOCASE,
    BuyerProposedDeliveryDate DATETIME,
    ProductionQuantityPrevious NUMERIC,
    ScheduleQty NUMERIC,
    ProductionStartDate DATETIME,
    ProductionEndDate DATETIME,
    Remarks TEXT COLLATE NOCASE,
    EntryBy TEXT COLLATE NOCASE,
    EntryOn DATETIME DEFAULT (datetime('now','localtime')),
    ScheduleStatus BIT,
    ShipmentQty NUMERIC,
    VoidBy TEXT COLLATE NOCASE,
    VoidOn DATETIME,
    VoidFor TEXT COLLATE NOCASE
);

CREATE TABLE scm_PlanningScheduleItems (
    ScheduleNo TEXT COLLATE NOCASE,
    PlanNo TEXT COLLATE NOCASE,
    StyleNo TEXT COLLATE NOCASE,
    BuyerProposedDeliveryDate DATETIME,
    ItemName TEXT COLLATE NOCASE,
    DepartmentName TEXT COLLATE NOCASE,
    OrderQty NUMERIC,
    ProductionQty NUMERIC,
    ScheduleQty NUMERIC,
    StockQty NUMERIC,
    NeedQty NUMERIC,
    TotalRequired NUMERIC,
    ProductionRequired NUMERIC,
    ScheduleRequiredQty NUMERIC,
    SN NUMERIC
);

CREATE TABLE scm_PlanningStyles (
    PlanNo TEXT COLLATE NOCASE,
    ProductCode TEXT COLLATE NOCASE,
    StyleNo TEXT COLLATE NOCASE,
    BuyerProposedDeliveryDate DATETIME,
    QTY NUMERIC,
    FinishedGoodStock NUMERIC,
    ProductionQuantity NUMERIC,
    FactoryProposedDeliveryDate DATETIME,
    CTN NUMERIC,
    PONo TEXT COLLATE NOCASE,
    CBM NUMERIC,
    PackingLength NUMERIC,
    PackingHeight NUMERIC,
    PackingWidth NUMERIC,
    GrossWeight NUMERIC,
    NetWeight NUMERIC,
    RefNo TEXT COLLATE NOCASE,
    SN NUMERIC
);

CREATE TABLE scm_PlanningStyles_Draft (
    PlanNo TEXT COLLATE NOCASE,
    ProductCode TEXT COLLATE NOCASE,
    StyleNo TEXT COLLATE NOCASE,
    BuyerProposedDeliveryDate DATETIME,
    QTY NUMERIC,
    FinishedGoodStock NUMERIC,
    ProductionQuantity NUMERIC,
    FactoryProposedDeliveryDate DATETIME,
    CTN NUMERIC,
    PONo TEXT COLLATE NOCASE,
    CBM NUMERIC,
    PackingLength NUMERIC,
    PackingHeight NUMERIC,
    PackingWidth NUMERIC,
    GrossWeight NUMERIC,
    NetWeight NUMERIC,
    RefNo TEXT COLLATE NOCASE,
    SN NUMERIC
);

CREATE TABLE scm_Products (
    ProductCode TEXT COLLATE NOCASE,
    ProductName TEXT COLLATE NOCASE
);

CREATE TABLE scm_PurchaseOrderDetails (
    PurchaseOrderNumber TEXT COLLATE NOCASE,
    PurchaseOrderFrom TEXT COLLATE NOCASE,
    InventoryCode TEXT COLLATE NOCASE,
    OrderQuantity NUMERIC,
    OrderWeight NUMERIC,
    OrderSize NUMERIC,
    SN NUMERIC,
    ItemUnitPrice NUMERIC,
    ItemTotalPrice NUMERIC,
    DeliveryDate DATETIME,
    Remarks TEXT COLLATE NOCASE,
    LastPurchaseRate NUMERIC
);

CREATE TABLE scm_PurchaseOrderMaster (
    PurchaseOrderNumber TEXT COLLATE NOCASE,
    PurchaseOrderMode TEXT COLLATE NOCASE,
    PurchaseOrderDate DATETIME,
    PurchaseOrderPreparedBy TEXT COLLATE NOCASE,
    PurchaseOrderPreparedByDesignation TEXT COLLATE NOCASE,
    PurchaseOrderPreparedByDepartment TEXT COLLATE NOCASE,
    PurchaseOrderStatus TEXT COLLATE NOCASE,
    PurchaseOrderApprovedBy TEXT COLLATE NOCASE,
    PurchaseOrderType TEXT COLLATE NOCASE,
    PurchaseOrderNote TEXT COLLATE NOCASE,
    ProductionNo TEXT COLLATE NOCASE,
    SalesOrderNo TEXT COLLATE NOCASE,
    EntryBy TEXT COLLATE NOCASE,
    Supplier TEXT COLLATE NOCASE,
    SupplierContact TEXT COLLATE NOCASE,
    ItemPrice NUMERIC,
    VAT NUMERIC,
    ShippingCost NUMERIC,
    OtherCost NUMERIC,
    TotalPrice NUMERIC,
    Discount NUMERIC,
    NetPrice NUMERIC,
    ContactPerson TEXT COLLATE NOCASE,
    TermsAndConditions TEXT COLLATE NOCASE,
    DueDate DATETIME,
    CreditType TEXT COLLATE NOCASE,
    PurchaseType TEXT COLLATE NOCASE,
    EntryOn DATETIME DEFAULT (datetime('now','localtime'))
);

CREATE TABLE scm_PurchaseRequisitionMaster (
    RequisitionNumber TEXT COLLATE NOCASE,
    RequisitionFrom TEXT COLLATE NOCASE,
    RequisitionDate DATETIME,
    RequisitionPreparedBy TEXT COLLATE NOCASE,
    RequisitionStatus TEXT COLLATE NOCASE,
    RequisitionApprovedBy TEXT COLLATE NOCASE
);

CREATE TABLE scm_Quotation (
    QuotationNumber TEXT COLLATE NOCASE,
    QuotationTo TEXT COLLATE NOCASE,
    QuotationDate DATETIME,
    QuotationPreparedBy TEXT COLLATE NOCASE,
    QuotationPreparedByDesignation TEXT COLLATE NOCASE,
    QuotationPreparedByDepartment TEXT COLLATE NOCASE,
    QuotationStatus TEXT COLLATE NOCASE,
    QuotationApprovedBy TEXT COLLATE NOCASE,
    QuotationNote TEXT COLLATE NOCASE,
    EntryOn DATETIME DEFAULT (datetime('now','localtime')),
    EntryBy TEXT COLLATE NOCASE,
    QuotationToAddress TEXT COLLATE NOCASE,
    QuotationToEmail TEXT COLLATE NOCASE,
    QuotationToContactPerson TEXT COLLATE NOCASE,
    QuotationToContactNo TEXT COLLATE NOCASE,
    QuotationValidTill TEXT COLLATE NOCASE,
    QuotationTermsAndCondition TEXT COLLATE NOCASE,
    QuotationSubTotal NUMERIC,
    QuotationVAT NUMERIC,
    QuotationTax NUMERIC,
    QuotationOtherCost NUMERIC,
    QuotationTotalCost NUMERIC,
    QuotationDiscount NUMERIC,
    QuotationNetPayable TEXT COLLATE NOCASE,
    QuotationBranch TEXT COLLATE NOCASE,
    QuotationLocation TEXT COLLATE NOCASE
);

CREATE TABLE scm_QuotationItems (
    QuotationNumber TEXT COLLATE NOCASE,
    ProductName TEXT COLLATE NOCASE,
    StyleNo TEXT COLLATE NOCASE,
    StockQuantity NUMERIC,
    OrderQuantity NUMERIC,
    InventoryDetails TEXT COLLATE NOCASE,
    Unit TEXT COLLATE NOCASE,
    Rate NUMERIC,
    Total NUMERIC,
    Remarks TEXT COLLATE NOCASE
);

CREATE TABLE scm_SalesOrder (
    SalesOrderNumber TEXT COLLATE NOCASE,
    SalesOrderTo TEXT COLLATE NOCASE,
    SalesOrderDate DATETIME,
    SalesOrderPreparedBy TEXT COLLATE NOCASE,
    SalesOrderPreparedByDesignation TEXT COLLATE NOCASE,
    SalesOrderPreparedByDepartment TEXT COLLATE NOCASE,
    SalesOrderStatus TEXT COLLATE NOCASE,
    SalesOrderApprovedBy TEXT COLLATE NOCASE,
    SalesOrderNote TEXT COLLATE NOCASE,
    EntryOn DATETIME DEFAULT (datetime('now','localtime')),
    EntryBy TEXT COLLATE NOCASE,
    SalesOrderToAddress TEXT COLLATE NOCASE,
    SalesOrderToEmail TEXT COLLATE NOCASE,
    SalesOrderToContactPerson TEXT COLLATE NOCASE,
    SalesOrderToContactNo TEXT COLLATE NOCASE,
    SalesOrderShipmentDate DATETIME,
    SalesOrderTermsAndCondition TEXT COLLATE NOCASE,
    SalesOrderSubTotal NUMERIC,
    SalesOrderVAT NUMERIC,
    SalesOrderTax NUMERIC,
    SalesOrderOtherCost NUMERIC,
    SalesOrderTotalCost NUMERIC,
    SalesOrderDiscount NUMERIC,
    SalesOrderNetPayable NUMERIC,
    SalesOrderBranch TEXT COLLATE NOCASE,
    SalesOrderLocation TEXT COLLATE NOCASE,
    RefPO TEXT COLLATE NOCASE,
    PODate DATETIME,
    TradeTerms TEXT COLLATE NOCASE,
    BankName TEXT COLLATE NOCASE,
    BankBranch TEXT COLLATE NOCASE,
    BankAddress TEXT COLLATE NOCASE,
    BankACNo TEXT COLLATE NOCASE,
    BankSwiftCode TEXT COLLATE NOCASE,
    SalesParson TEXT COLLATE NOCASE,
    CheckedBy TEXT COLLATE NOCASE,
    UpdateBy TEXT COLLATE NOCASE,
    UpdateOn DATETIME
);

CREATE TABLE scm_SalesOrderItems (
    SalesOrderNumber TEXT COLLATE NOCASE,
    ProductName TEXT COLLATE NOCASE,
    StyleNo TEXT COLLATE NOCASE,
    InventoryDetails TEXT COLLATE NOCASE,
    Unit TEXT COLLATE NOCASE,
    StockQuantity NUMERIC,
    OrderQuantity NUMERIC,
    Rate NUMERIC,
    Total NUMERIC,
    Remarks TEXT COLLATE NOCASE,
    POOrderNo TEXT COLLATE NOCASE,
    BuyerProposedDeliveryDate DATETIME,
    FactoryProposedDeliveryDate DATETIME,
    SN NUMERIC
);

CREATE TABLE scm_StyleItems (
    ItemCode TEXT COLLATE NOCASE,
    QtyUnit TEXT COLLATE NOCASE,
    ActualConsumptionQty NUMERIC,
    Wastage NUMERIC,
    WeightUnit TEXT COLLATE NOCASE,
    UnitCost NUMERIC,
    TotalCost NUMERIC,
    RequiredQty NUMERIC,
    StyleNo TEXT COLLATE NOCASE,
    Item TEXT COLLATE NOCASE,
    RequiredWeight NUMERIC,
    ItemType TEXT COLLATE NOCASE
);

CREATE TABLE scm_Styles (
    StyleNoDisplay TEXT COLLATE NOCASE,
    SerialNo TEXT COLLATE NOCASE,
    StyleCode TEXT COLLATE NOCASE,
    Warranty TEXT COLLATE NOCASE,
    Currency TEXT COLLATE NOCASE,
    UnitCost NUMERIC,
    UnitVat NUMERIC,
    UnitTax NUMERIC,
    TotalCost NUMERIC,
    Measurement TEXT COLLATE NOCASE,
    StyleBeginingBalance NUMERIC,
    StyleType TEXT COLLATE NOCASE,
    StyleSize TEXT COLLATE NOCASE,
    WagesRate NUMERIC,
    StyleNo TEXT COLLATE NOCASE,
    ProductName TEXT COLLATE NOCASE,
    StyleCTN NUMERIC,
    StyleStockInHand NUMERIC,
    StyleCartoon TEXT COLLATE NOCASE,
    StyleLength NUMERIC,
    StyleHight NUMERIC,
    StyleWidth NUMERIC,
    StyleGrossWeight NUMERIC,
    NetWeight NUMERIC,
    StyleActive BIT,
    Description TEXT COLLATE NOCASE,
    Unit TEXT COLLATE NOCASE,
    MRP TEXT COLLATE NOCASE,
    StyleGroup TEXT COLLATE NOCASE,
    StyleSubGroup TEXT COLLATE NOCASE
);

CREATE TABLE scm_SupplierSelectionDetails (
    SelectionNumber TEXT COLLATE NOCASE,
    InventoryCode TEXT COLLATE NOCASE,
    OrderQuantity NUMERIC,
    OrderWeight NUMERIC,
    OrderSize NUMERIC,
    ProductionNo TEXT COLLATE NOCASE,
    SalesOrderNo TEXT COLLATE NOCASE,
    Supplier TEXT COLLATE NOCASE,
    PR_Qty NUMERIC,
    LastPRate NUMERIC,
    NeedByDate DATETIME,
    Remarks TEXT COLLATE NOCASE,
    UnitPrice NUMERIC,
    SN NUMERIC
);

CREATE TABLE scm_SupplierSelectionMaster (
    SelectionNumber TEXT COLLATE NOCASE,
    SelectionFrom TEXT COLLATE NOCASE,
    SelectionDate DATETIME,
    SelectionPreparedBy TEXT COLLATE NOCASE,
    SelectionStatus TEXT COLLATE NOCASE,
    SelectionApprovedBy TEXT COLLATE NOCASE,
    SelectionPreparedByDesignation TEXT COLLATE NOCASE,
    SelectionPreparedByDepartment TEXT COLLATE NOCASE,
    SelectionType TEXT COLLATE NOCASE,
    SelectionNote TEXT COLLATE NOCASE,
    EntryOn DATETIME DEFAULT (datetime('now','localtime')),
    EntryBy TEXT COLLATE NOCASE
);

CREATE TABLE servicePreparation (
    ServiceCode TEXT COLLATE NOCASE,
    PreparationCode TEXT COLLATE NOCASE
);

CREATE TABLE ServiceSetup (
    ServiceType TEXT COLLATE NOCASE,
    IrregularService BIT,
    ServiceGroup TEXT COLLATE NOCASE,
    RF TEXT COLLATE NOCASE,
    ServiceCode TEXT COLLATE NOCASE,
    ReportAfterDays NUMERIC,
    ServiceAvailableDays TEXT COLLATE NOCASE,
    ServiceMaxLimitPerDay TEXT COLLATE NOCASE,
    ServiceRoom TEXT COLLATE NOCASE,
    ServiceTitle TEXT COLLATE NOCASE,
    ServiceFee NUMERIC,
    ServiceStatus BIT,
    Tests TEXT COLLATE NOCASE
);

CREATE TABLE STOCK_IN_PRODUCT_RECEIVE (
    PRODUCT_CODE TEXT COLLATE NOCASE,
    CHALLAN_NUMBER TEXT COLLATE NOCASE,
    SUPPLIER TEXT COLLATE NOCASE,
    RECEIVE_DATE DATETIME,
    QUANTITY NUMERIC,
    PRICE NUMERIC,
    VAT NUMERIC,
    BATCH TEXT COLLATE NOCASE,
    ExpireDate DATETIME,
    SLNO TEXT COLLATE NOCASE,
    UnitSalePrice NUMERIC,
    AutoVat NUMERIC,
    NetUnitCost NUMERIC,
    AutoBatch TEXT COLLATE NOCASE
);

CREATE TABLE STOCK_IN_PRODUCT_RECEIVE_DRAFT (
    PRODUCT_CODE TEXT COLLATE NOCASE,
    CHALLAN_NUMBER TEXT COLLATE NOCASE,
    SUPPLIER TEXT COLLATE NOCASE,
    RECEIVE_DATE DATETIME,
    QUANTITY NUMERIC,
    PRICE NUMERIC,
    VAT NUMERIC,
    BATCH TEXT COLLATE NOCASE,
    ExpireDate DATETIME,
    SLNo TEXT COLLATE NOCASE,
    UnitSalePrice NUMERIC,
    AutoVat NUMERIC,
    NetUnitCost NUMERIC,
    AutoBatch TEXT COLLATE NOCASE
);

CREATE TABLE STOCK_IN_PRODUCT_RECEIVE_MASTER (
    CHALLAN_NUMBER TEXT COLLATE NOCASE,
    SUPPLIER TEXT COLLATE NOCASE,
    RECEIVE_DATE DATETIME,
    ORDER_REF_NUMBER TEXT COLLATE NOCASE,
    RECEIVED_BY TEXT COLLATE NOCASE,
    REMARKS TEXT COLLATE NOCASE,
    ENTRY_BY TEXT COLLATE NOCASE,
    TotalTradePrice NUMERIC,
    TotalVAT NUMERIC,
    LessDiscountAmount NUMERIC,
    NetInvoiceAmount NUMERIC,
    AdjustmentAmount NUMERIC,
    TotalVATModified NUMERIC,
    NetInvoiceAmountModified NUMERIC,
    GRN TEXT COLLATE NOCASE,
    Entry_On DATETIME DEFAULT (datetime('now','localtime')),
    TotalChallanCash NUMERIC,
    TotalSalePrice NUMERIC,
    InvoiceType TEXT COLLATE NOCASE,
    InvoiceDueDate DATETIME,
    MasterInvoiceNo TEXT COLLATE NOCASE
);

CREATE TABLE STOCK_IN_PRODUCT_RECEIVE_MASTER_DRAFT (
    CHALLAN_NUMBER TEXT COLLATE NOCASE,
    SUPPLIER TEXT COLLATE NOCASE,
    RECEIVE_DATE DATETIME,
    ORDER_REF_NUMBER TEXT COLLATE NOCASE,
    RECEIVED_BY TEXT COLLATE NOCASE,
    REMARKS TEXT COLLATE NOCASE,
    ENTRY_BY TEXT COLLATE NOCASE,
    TotalTradePrice NUMERIC,
    TotalVAT NUMERIC,
    LessDiscountAmount NUMERIC,
    NetInvoiceAmount NUMERIC,
    AdjustmentAmount NUMERIC,
    TotalVATModified NUMERIC,
    NetInvoiceAmountModified NUMERIC,
    GRN TEXT COLLATE NOCASE,
    Entry_On DATETIME DEFAULT (datetime('now','localtime')),
    TotalChallanCash NUMERIC,
    TotalSalePrice NUMERIC,
    InvoiceType TEXT COLLATE NOCASE,
    InvoiceDueDate DATETIME,
    MasterInvoiceNo TEXT COLLATE NOCASE
);

CREATE TABLE STOCK_IN_PRODUCT_RECEIVE_REMAIN (
    ExpireDate DATETIME,
    Product_Code TEXT COLLATE NOCASE,
    BATCH TEXT COLLATE NOCASE,
    Price NUMERIC,
    Receive_Date DATETIME,
    RemainPart NUMERIC
);

CREATE TABLE STOCK_IN_PRODUCT_RETURN (
    PRODUCT_CODE TEXT COLLATE NOCASE,
    SALE_DATE DATETIME,
    SALE_PRICE NUMERIC,
    RETURN_DATE DATETIME,
    ENTRY_BY TEXT COLLATE NOCASE,
    REMARKS TEXT COLLATE NOCASE,
    QUANTITY NUMERIC,
    SaleInvoiceNo TEXT COLLATE NOCASE,
    ReturnAmount NUMERIC,
    ReturnAmountCash NUMERIC,
    COST_PRICE NUMERIC,
    BATCH TEXT COLLATE NOCASE,
    ENTRY_ON DATETIME DEFAULT (datetime('now','localtime'))
);

CREATE TABLE STOCK_OUT_PRODUCT_PARTY_RETURN (
    CHALLAN_NUMBER TEXT COLLATE NOCASE,
    SUPPLIER TEXT COLLATE NOCASE,
    PRODUCT_CODE TEXT COLLATE NOCASE,
    ENTRY_ON DATETIME DEFAULT (datetime('now','localtime')),
    PRICE NUMERIC,
    QUANTITY NUMERIC,
    RETURN_DATE DATETIME,
    ORDER_REF_NUMBER TEXT COLLATE NOCASE,
    RETURN_BY TEXT COLLATE NOCASE,
    REMARKS TEXT COLLATE NOCASE,
    ENTRY_BY TEXT COLLATE NOCASE,
    ReceiveDate DATETIME,
    ExpireDate DATETIME,
    CostPrice NUMERIC,
    BATCH TEXT COLLATE NOCASE
);

CREATE TABLE STOCK_OUT_PRODUCT_TRANSFER (
    CHALLAN_NUMBER TEXT COLLATE NOCASE,
    PRODUCT_CODE TEXT COLLATE NOCASE,
    QUANTITY NUMERIC,
    PRICE NUMERIC,
    VAT NUMERIC,
    BATCH TEXT COLLATE NOCASE,
    ExpireDate DATETIME,
    UNIT_COST NUMERIC,
    ReceiveDate DATETIME
);

CREATE TABLE STOCK_OUT_PRODUCT_TRANSFER_MASTER (
    CHALLAN_NUMBER TEXT COLLATE NOCASE,
    TRANSFER_TO TEXT COLLATE NOCASE,
    TRANSFER_DATE DATETIME,
    RequisitionNumber TEXT COLLATE NOCASE,
    TRANSFER_BY TEXT COLLATE NOCASE,
    REMARKS TEXT COLLATE NOCASE,
    ENTRY_BY TEXT COLLATE NOCASE,
    TotalPrice NUMERIC,
    TRANSFER_FROM TEXT COLLATE NOCASE,
    REF_NUMBER TEXT COLLATE NOCASE,
    TotalCostPrice NUMERIC,
    TransferByDesignation TEXT COLLATE NOCASE,
    TransferByDepartment TEXT COLLATE NOCASE,
    Entry_On DATETIME DEFAULT (datetime('now','localtime'))
);

CREATE TABLE TestRemarksSetup (
    TestRemarks TEXT COLLATE NOCASE
);

CREATE TABLE TestReports (
    Code TEXT COLLATE NOCASE,
    Name TEXT COLLATE NOCASE,
    DefaultReportFormat TEXT COLLATE NOCASE,
    PatientDemographyPart TEXT COLLATE NOCASE,
    ReportActive BIT,
    WordFileName TEXT COLLATE NOCASE,
    Department TEXT COLLATE NOCASE,
    CompanyLogo BIT,
    CompanyTitle BIT,
    CompanyName BIT,
    Line1 BIT,
    CompanyAddress BIT,
    Line2 BIT,
    Heading TEXT COLLATE NOCASE,
    ReportDate BIT,
    ReportDateFormat TEXT COLLATE NOCASE,
    PatientRegistrationNumber BIT,
    PatientDetails BIT,
    PatientReferredBy BIT,
    GroupName BIT,
    ShowTests BIT,
    TestEstimatedValue BIT,
    TestEstimatedValueHead TEXT COLLATE NOCASE,
    TestNormalRange BIT,
    TestNormalRangeHead TEXT COLLATE NOCASE,
    TestSeparationLineBetweenTest BIT,
    CommentsHead TEXT COLLATE NOCASE,
    Comments TEXT COLLATE NOCASE,
    Signature TEXT COLLATE NOCASE,
    TestFindings BIT,
    StudyName1 BIT,
    StudyNameHead1 TEXT COLLATE NOCASE,
    StudyName2 BIT,
    StudyNameHead2 TEXT COLLATE NOCASE,
    Dose1 BIT,
    DoseHead1 TEXT COLLATE NOCASE,
    Dose2 BIT,
    DoseHead2 TEXT COLLATE NOCASE,
    WordFileIncluded BIT,
    TestReportShowGeneratedBy BIT,
    TestReportShowGeneratedBySign BIT,
    TestReportShowPublishedBy BIT,
    TestReportShowPublishedBySign BIT,
    LabID TEXT COLLATE NOCASE,
    CompanyLogoAtRight BIT,
    LinkWithAnalyzer BIT,
    FooterFixedLocation BIT,
    BarCodePositionX NUMERIC,
    BarCodePositionY NUMERIC,
    BarCodeHeight NUMERIC,
    ShowEstimatedValue2 BIT,
    EstimatedValueHead2 TEXT COLLATE NOCASE,
    CheckNormalValue BIT
);

CREATE TABLE TestResult (
    Remarks TEXT COLLATE NOCASE,
    TrackNumber TEXT COLLATE NOCASE,
    TestCode TEXT COLLATE NOCASE,
    EstimatedValue TEXT COLLATE NOCASE,
    EstimatedValue2 TEXT COLLATE NOCASE,
    TestBy TEXT COLLATE NOCASE,
    TestDate DATETIME
);

CREATE TABLE TestSetup (
    TEST_CODE TEXT COLLATE NOCASE,
    TEST_NAME TEXT COLLATE NOCASE,
    TestResultRoundTo NUMERIC,
    TEST_TITLE TEXT COLLATE NOCASE,
    TEST_TITLE_DISPLAY TEXT COLLATE NOCASE,
    TEST_TYPE TEXT COLLATE NOCASE,
    TEST_FEE NUMERIC,
    TEST_DESCRIPTION TEXT COLLATE NOCASE,
    TEST_NORMAL_RANGE TEXT COLLATE NOCASE,
    TEST_AVAILALE_DAYS TEXT COLLATE NOCASE,
    TEST_MAX_LIMIT_PER_DAY TEXT COLLATE NOCASE,
    TEST_REPORTS TEXT COLLATE NOCASE,
    TEST_SUNDAY_MAX TEXT COLLATE NOCASE,
    TEST_MONDAY_MAX TEXT COLLATE NOCASE,
    TEST_TUESDAY_MAX TEXT COLLATE NOCASE,
    TEST_WEDNESDAY_MAX TEXT COLLATE NOCASE,
    TEST_THURSDAY_MAX TEXT COLLATE NOCASE,
    TEST_FRIDAY_MAX TEXT COLLATE NOCASE,
    TEST_SATURDAY_MAX TEXT COLLATE NOCASE,
    TEST_MACHINE_1_EN BIT,
    TestDisplayOrder TEXT COLLATE NOCASE,
    TEST_UNIT TEXT COLLATE NOCASE,
    TEST_DEPARTMENTS TEXT COLLATE NOCASE,
    TEST_NAME_SEQUENCE TEXT COLLATE NOCASE,
    TEST_FINDINGS TEXT COLLATE NOCASE,
    TEST_MAX_VALUE TEXT COLLATE NOCASE,
    TEST_MIN_VALUE TEXT COLLATE NOCASE,
    TEST_MIN_VALUE_FEMALE TEXT COLLATE NOCASE,
    TEST_MAX_VALUE_FEMALE TEXT COLLATE NOCASE,
    TEST_MIN_VALUE_CHILD TEXT COLLATE NOCASE,
    TEST_MAX_VALUE_CHILD TEXT COLLATE NOCASE,
    ResultMultiplyBy NUMERIC,
    SingleTo2Digit BIT,
    ShowComma BIT,
    ReportFormatFileName TEXT COLLATE NOCASE,
    NumberofSpace TEXT COLLATE NOCASE,
    Methodology TEXT COLLATE NOCASE
);

CREATE TABLE TrackImages (
    TrackNumber TEXT COLLATE NOCASE,
    ImageName TEXT COLLATE NOCASE,
    EntryBy TEXT COLLATE NOCASE,
    EntryOn DATETIME DEFAULT (datetime('now','localtime')),
    ImageDescription TEXT COLLATE NOCASE,
    TrackImage BLOB,
    ReportName TEXT COLLATE NOCASE
);

-- ---------------------------------------------------------------- rows of a fresh installation

-- The modules: every module switched on. Licence fields (LicenseExpireDate, SystemStatus) stay empty.
INSERT INTO AdminPage (InventoryModule, AccommodationModule, OfficeManagementModule, PatientManagementModule, AccountsModule,
    StudentManagementModule, WebPageCMSModule, HotelManagementModule, AirlineManagementModule, SCMModule,
    SMSModule, EmailModule, UserScheduleCheck, AutoUpdateCheck, SystemLanguage, StatusLabelMessage, SystemWorning)
VALUES (1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 0, '', 0, 0, 'EN', '', '');

INSERT INTO Company (COMPANY_NAME, Company_Title, COMPANY_BRANCH, CompanyShortName)
VALUES ('AlnoLia', 'AlnoLia', 'Head Office', 'AL');

INSERT INTO DefaultSettingAirline (MailParcel_Receipt_DefaultVAT)
VALUES (0);

INSERT INTO DefaultSettingHotel (ServerName, UploadPortNo, UploadUserName, UploadUserPassword)
VALUES ('', '', '', '');

INSERT INTO DefaultSettingInventory (InventoryStockZeroSale, SaleAutoCredit)
VALUES (0, 0);

INSERT INTO DefaultSettingOMS (ServerName, UploadPortNo, UploadUserName, UploadUserPassword, OtherAllowanceHead, OtherAllowance2Head,
    OtherAllowance3Head, OtherAllowance4Head, OtherAllowance5Head, OtherAllowance6Head, OtherAllowance7Head,
    OtherAllowance8Head, OtherAllowance9Head, OtherAllowance10Head, OtherAllowance11Head, OtherDeductionHead,
    OtherDeduction2Head, OtherDeduction3Head, OtherDeduction4Head, OtherDeduction5Head, OtherDeduction6Head,
    OtherDeduction7Head, OtherDeduction8Head, OtherDeduction9Head, OtherDeduction10Head)
VALUES ('', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '');

INSERT INTO DefaultSettingPMS (ReportDeliveryTimeMessage, PMSMoneyReceiptDouble, PMSUserSaleDisplay, FullAmountMoneyReceipt,
    PrintInCompanyPad, AutoIncludeSupportingItemPMSRegistration, ReportDeliveryRoom, PatientPhoneMandatory,
    PatientReferByMandatory, PatientCareofMandatory, MoneyReceiptMessage, RFDiscountBoth, RFDiscountLimitPercent,
    LISBarcode8Bit, BarCodeHeight, PatientAppointmentReportOn, PatientAppointmentReportOnTime,
    PatientPrintQuantity, AutoPrintIPDPayment, PatientBasicInfoEditFromRegistration, MaxSamePhoneNo,
    IsConsultancyTypeMandatory, ServerName, UploadPortNo, UploadUserName, UploadUserPassword,
    TestResultWBCProfileAutoCal, TestResultAutoFormat, SampleCollectionCheck, SpellCheck,
    TestResultWBCProfile3Parts, PatientIDAsHealthCard, PMSServicePaymentEntry, PatientRFEdit, PatientCareOfEdit,
    DiagnosticReportFooterLeftMargin, DiagnosticReportFooterTopMargin, DiagnosticReportFooterWidth,
    DiagnosticReportFooterHeight, RFDiscountHospitalPortionPercent, DiagnosticReportSMS, SMSDefaultRecipient,
    AutoPrintAdmissionForm, AutoShowIPDPaymentForm, IsAdmissionLocationNotMandatory, ShowCareOf,
    IsIPDAdmitUnderMandatory, IsIPDAdmitForMandatory, IsIPDReferredByMandatory, IsIPDHealthCardMandatory,
    AppointmentTimeStarts, AppointmentInterval, AppointmentTimeStartsDiag, AppointmentIntervalDiag,
    PrescriptionInvestigationFrom, NumberOfDiagnosticBooth, ShowDiagnosticBoothNo, RFPaymentType)
VALUES ('', 0, 0, 0, 0, 0, '', 0, 0, 0, '', 0, 0, '0', 50, 0, '18:00:00', 1, 0, 0, 0, 0, '', '', '', '', 0, 0, 0, 0, 0,
    0, 0, 0, 0, '0', '0', 0, 0, 0, '', '', 0, 0, 0, 0, 0, 0, 0, 0, '8:00:00', '0', '8:00:00', '0', '', '1', 0,
    'Service');

INSERT INTO DefaultSettingSCM (ServerName, UploadPortNo, UploadUserName, UploadUserPassword, Dept1Name, Dept2Name, Dept3Name)
VALUES ('', '', '', '', 'Department 1', 'Department 2', 'Department 3');

INSERT INTO DefaultSettingStudent (ServerName, UploadPortNo, UploadUserName, UploadUserPassword)
VALUES ('', '', '', '');

-- The reports of the filter forms: one row per report name that the form's own code handles (the names its
-- ReportOperation/ButtonShowReport compares Me.Text with), titled the same, in the order the code lists them.
-- ReportOrder is text, so it is written with two digits to sort as the code lists them.
-- Hotel Management: 3 reports (FilterHotelManagement).
INSERT INTO AlnoLiaReports (ReportName, ReportTitle, ReportActive, ReportOrder, ReportForModule, ReportVisiableFor) VALUES
    ('Hotel Reservation Payment', 'Hotel Reservation Payment', 1, '01', 'Hotel Management', 'Normal User'),
    ('Hotel Reservation Deleted', 'Hotel Reservation Deleted', 1, '02', 'Hotel Management', 'Normal User'),
    ('Hotel Food Sales', 'Hotel Food Sales', 1, '03', 'Hotel Management', 'Normal User');

-- Airline Management: 9 reports (FilterAirlineManagement).
INSERT INTO AlnoLiaReports (ReportName, ReportTitle, ReportActive, ReportOrder, ReportForModule, ReportVisiableFor) VALUES
    ('EBT Collection', 'EBT Collection', 1, '01', 'Airline Management', 'Normal User'),
    ('Mail Parcel Payments', 'Mail Parcel Payments', 1, '02', 'Airline Management', 'Normal User'),
    ('Customer Mail Parcel', 'Customer Mail Parcel', 1, '03', 'Airline Management', 'Normal User'),
    ('EBT & Mail Parcel', 'EBT & Mail Parcel', 1, '04', 'Airline Management', 'Normal User'),
    ('Collection & Deposit', 'Collection & Deposit', 1, '05', 'Airline Management', 'Normal User'),
    ('Collection & Deposit 2', 'Collection & Deposit 2', 1, '06', 'Airline Management', 'Normal User'),
    ('Excess Baggage', 'Excess Baggage', 1, '07', 'Airline Management', 'Normal User'),
    ('Mail Parcel Statement', 'Mail Parcel Statement', 1, '08', 'Airline Management', 'Normal User'),
    ('EBT Statement', 'EBT Statement', 1, '09', 'Airline Management', 'Normal User');

-- Office Management: 13 reports (FilterOfficeManagement).
INSERT INTO AlnoLiaReports (ReportName, ReportTitle, ReportActive, ReportOrder, ReportForModule, ReportVisiableFor) VALUES
    ('OMS Employee Salary Sheet', 'OMS Employee Salary Sheet', 1, '01', 'Office Management', 'Normal User'),
    ('OMS Employee Pay Slip', 'OMS Employee Pay Slip', 1, '02', 'Office Management', 'Normal User'),
    ('OMS Employee Irregular Attendance', 'OMS Employee Irregular Attendance', 1, '03', 'Office Management', 'Normal User'),
    ('OMS Employee Leaves', 'OMS Employee Leaves', 1, '04', 'Office Management', 'Normal User'),
    ('OMS Employee Job Card', 'OMS Employee Job Card', 1, '05', 'Office Management', 'Normal User'),
    ('OMS Employee Attendance', 'OMS Employee Attendance', 1, '06', 'Office Management', 'Normal User'),
    ('OMS Employee Allowance & Deduction', 'OMS Employee Allowance & Deduction', 1, '07', 'Office Management', 'Normal User'),
    ('OMS Employee Payment History', 'OMS Employee Payment History', 1, '08', 'Office Management', 'Normal User'),
    ('OMS Employee Daily Duty Roster', 'OMS Employee Daily Duty Roster', 1, '09', 'Office Management', 'Normal User'),
    ('OMS Employee Education & Allegations', 'OMS Employee Education & Allegations', 1, '10', 'Office Management', 'Normal User'),
    ('OMS Employee Position Area Wise', 'OMS Employee Position Area Wise', 1, '11', 'Office Management', 'Normal User'),
    ('OMS USER Machine Access', 'OMS USER Machine Access', 1, '12', 'Office Management', 'Normal User'),
    ('OMS Deceased List', 'OMS Deceased List', 1, '13', 'Office Management', 'Normal User');

-- Other Management: 3 reports (FilterOtherManagement).
INSERT INTO AlnoLiaReports (ReportName, ReportTitle, ReportActive, ReportOrder, ReportForModule, ReportVisiableFor) VALUES
    ('OtherManagement Members Payments', 'OtherManagement Members Payments', 1, '01', 'Other Management', 'Normal User'),
    ('OtherManagement Individual Member Payments', 'OtherManagement Individual Member Payments', 1, '02', 'Other Management', 'Normal User'),
    ('OtherManagement Company Fund In', 'OtherManagement Company Fund In', 1, '03', 'Other Management', 'Normal User');

-- Patient Management: 98 reports (FilterPatientManagement (ReportOperation)).
INSERT INTO AlnoLiaReports (ReportName, ReportTitle, ReportActive, ReportOrder, ReportForModule, ReportVisiableFor) VALUES
    ('Registration Payments', 'Registration Payments', 1, '01', 'Patient Management', 'Normal User'),
    ('Service Wise Sales Report', 'Service Wise Sales Report', 1, '02', 'Patient Management', 'Normal User'),
    ('User Wise Sales', 'User Wise Sales', 1, '03', 'Patient Management', 'Normal User'),
    ('Service Wise Summary', 'Service Wise Summary', 1, '04', 'Patient Management', 'Normal User'),
    ('Number of Appointment (Service Wise)', 'Number of Appointment (Service Wise)', 1, '05', 'Patient Management', 'Normal User'),
    ('Number of Services (Test Type Wise)', 'Number of Services (Test Type Wise)', 1, '06', 'Patient Management', 'Normal User'),
    ('Number of Test', 'Number of Test', 1, '07', 'Patient Management', 'Normal User'),
    ('Test Type Wise Services Given', 'Test Type Wise Services Given', 1, '08', 'Patient Management', 'Normal User'),
    ('Date Wise Service, Patient Appointment and Payment Status', 'Date Wise Service, Patient Appointment and Payment Status', 1, '09', 'Patient Management', 'Normal User'),
    ('Patient Referred By (Details)', 'Patient Referred By (Details)', 1, '10', 'Patient Management', 'Normal User'),
    ('Patient Referred By', 'Patient Referred By', 1, '11', 'Patient Management', 'Normal User'),
    ('Patient Management Expenses', 'Patient Management Expenses', 1, '12', 'Patient Management', 'Normal User'),
    ('Patient Management Expenses (User wise)', 'Patient Management Expenses (User wise)', 1, '13', 'Patient Management', 'Normal User'),
    ('Top Doctor Payments', 'Top Doctor Payments', 1, '14', 'Patient Management', 'Normal User'),
    ('Top Care of Payments', 'Top Care of Payments', 1, '15', 'Patient Management', 'Normal User'),
    ('Patient Services', 'Patient Services', 1, '16', 'Patient Management', 'Normal User'),
    ('Doctor Reference', 'Doctor Reference', 1, '17', 'Patient Management', 'Normal User'),
    ('CareOf Reference', 'CareOf Reference', 1, '18', 'Patient Management', 'Normal User'),
    ('Marketing Reference', 'Marketing Reference', 1, '19', 'Patient Management', 'Normal User'),
    ('Registration Dues Only', 'Registration Dues Only', 1, '20', 'Patient Management', 'Normal User'),
    ('General Patient Dues Only', 'General Patient Dues Only', 1, '21', 'Patient Management', 'Normal User'),
    ('Registration Union Wise', 'Registration Union Wise', 1, '22', 'Patient Management', 'Normal User'),
    ('Patient Registration', 'Patient Registration', 1, '23', 'Patient Management', 'Normal User'),
    ('Registration Discount Report', 'Registration Discount Report', 1, '24', 'Patient Management', 'Normal User'),
    ('Registration Summary', 'Registration Summary', 1, '25', 'Patient Management', 'Normal User'),
    ('Patient Registration Edit', 'Patient Registration Edit', 1, '26', 'Patient Management', 'Normal User'),
    ('Patient Accommodation Details', 'Patient Accommodation Details', 1, '27', 'Patient Management', 'Normal User'),
    ('Patient Accommodation Payments', 'Patient Accommodation Payments', 1, '28', 'Patient Management', 'Normal User'),
    ('Patient Accommodation and Other Charge', 'Patient Accommodation and Other Charge', 1, '29', 'Patient Management', 'Normal User'),
    ('Patient Accommodation Department Wise', 'Patient Accommodation Department Wise', 1, '30', 'Patient Management', 'Normal User'),
    ('Analysis Patient Payment', 'Analysis Patient Payment', 1, '31', 'Patient Management', 'Normal User'),
    ('Patient Pathological Data 1', 'Patient Pathological Data 1', 1, '32', 'Patient Management', 'Normal User'),
    ('Patient Pathological Data 2', 'Patient Pathological Data 2', 1, '33', 'Patient Management', 'Normal User'),
    ('Department wise Registration Services', 'Department wise Registration Services', 1, '34', 'Patient Management', 'Normal User'),
    ('Department Registration Services (Group Wise)', 'Department Registration Services (Group Wise)', 1, '35', 'Patient Management', 'Normal User'),
    ('Department Wise Services With Test Result', 'Department Wise Services With Test Result', 1, '36', 'Patient Management', 'Normal User'),
    ('Department Lab Work Sheet', 'Department Lab Work Sheet', 1, '37', 'Patient Management', 'Normal User'),
    ('Patient Discount Report', 'Patient Discount Report', 1, '38', 'Patient Management', 'Normal User'),
    ('Service Wise Registration', 'Service Wise Registration', 1, '39', 'Patient Management', 'Normal User'),
    ('Patient Non-Generated Reports', 'Patient Non-Generated Reports', 1, '40', 'Patient Management', 'Normal User'),
    ('Income Statement Patient Management', 'Income Statement Patient Management', 1, '41', 'Patient Management', 'Normal User'),
    ('Monthly Income Statement', 'Monthly Income Statement', 1, '42', 'Patient Management', 'Normal User'),
    ('Monthly Income Statement - Hospital', 'Monthly Income Statement - Hospital', 1, '43', 'Patient Management', 'Normal User'),
    ('Monthly Income Statement - All', 'Monthly Income Statement - All', 1, '44', 'Patient Management', 'Normal User'),
    ('Doctor Appointment', 'Doctor Appointment', 1, '45', 'Patient Management', 'Normal User'),
    ('Analysis Number of Patient', 'Analysis Number of Patient', 1, '46', 'Patient Management', 'Normal User'),
    ('Charge Collection Book', 'Charge Collection Book', 1, '47', 'Patient Management', 'Normal User'),
    ('Charge Distribution Book', 'Charge Distribution Book', 1, '48', 'Patient Management', 'Normal User'),
    ('Charge Collection Department Wise', 'Charge Collection Department Wise', 1, '49', 'Patient Management', 'Normal User'),
    ('PMS Health Card With CareOf', 'PMS Health Card With CareOf', 1, '50', 'Patient Management', 'Normal User'),
    ('PMS Health Card With CareOf by Card Type', 'PMS Health Card With CareOf by Card Type', 1, '51', 'Patient Management', 'Normal User'),
    ('PMS Service Type Wise Registration', 'PMS Service Type Wise Registration', 1, '52', 'Patient Management', 'Normal User'),
    ('PMS Diagnostic Report Records', 'PMS Diagnostic Report Records', 1, '53', 'Patient Management', 'Normal User'),
    ('PMS Service Type Wise Registration Payment', 'PMS Service Type Wise Registration Payment', 1, '54', 'Patient Management', 'Normal User'),
    ('Health Services Record', 'Health Services Record', 1, '55', 'Patient Management', 'Normal User'),
    ('PMS Careof Commission Area Wise', 'PMS Careof Commission Area Wise', 1, '56', 'Patient Management', 'Normal User'),
    ('PMS Careof Commission Summary Area Wise', 'PMS Careof Commission Summary Area Wise', 1, '57', 'Patient Management', 'Normal User'),
    ('PMS Careof Commission Service Group Wise', 'PMS Careof Commission Service Group Wise', 1, '58', 'Patient Management', 'Normal User'),
    ('PMS Careof IPD Commission Area Wise', 'PMS Careof IPD Commission Area Wise', 1, '59', 'Patient Management', 'Normal User'),
    ('PMS Careof IPD Commission Summary Area Wise', 'PMS Careof IPD Commission Summary Area Wise', 1, '60', 'Patient Management', 'Normal User'),
    ('PMS Careof Commission Area Wise On NetBill', 'PMS Careof Commission Area Wise On NetBill', 1, '61', 'Patient Management', 'Normal User'),
    ('PMS Careof Commission Summary Area Wise On NetBill', 'PMS Careof Commission Summary Area Wise On NetBill', 1, '62', 'Patient Management', 'Normal User'),
    ('PMS Careof Commission Service Group Wise On NetBill', 'PMS Careof Commission Service Group Wise On NetBill', 1, '63', 'Patient Management', 'Normal User'),
    ('User Wise Bill Receive and Discount', 'User Wise Bill Receive and Discount', 1, '64', 'Patient Management', 'Normal User'),
    ('User Wise Revenue & Expense', 'User Wise Revenue & Expense', 1, '65', 'Patient Management', 'Normal User'),
    ('PMS Package Registration Report', 'PMS Package Registration Report', 1, '66', 'Patient Management', 'Normal User'),
    ('PMS Registration Payment and Refund', 'PMS Registration Payment and Refund', 1, '67', 'Patient Management', 'Normal User'),
    ('PMS Registration Payment and Refund Evening', 'PMS Registration Payment and Refund Evening', 1, '68', 'Patient Management', 'Normal User'),
    ('PMS Refund', 'PMS Refund', 1, '69', 'Patient Management', 'Normal User'),
    ('PMS Test Report Generated', 'PMS Test Report Generated', 1, '70', 'Patient Management', 'Normal User'),
    ('PMS Service Report Generated', 'PMS Service Report Generated', 1, '71', 'Patient Management', 'Normal User'),
    ('Accommodation Item Charge Type Bill', 'Accommodation Item Charge Type Bill', 1, '72', 'Patient Management', 'Normal User'),
    ('PMS IPD Patient Medicine Bill Report', 'PMS IPD Patient Medicine Bill Report', 1, '73', 'Patient Management', 'Normal User'),
    ('IPD Patient Total Bill', 'IPD Patient Total Bill', 1, '74', 'Patient Management', 'Normal User'),
    ('IPD Income Item Wise', 'IPD Income Item Wise', 1, '75', 'Patient Management', 'Normal User'),
    ('Hospital Revenue', 'Hospital Revenue', 1, '76', 'Patient Management', 'Normal User'),
    ('Patient Management Accounts Ledger', 'Patient Management Accounts Ledger', 1, '77', 'Patient Management', 'Normal User'),
    ('Patient Management Receipt & Payment', 'Patient Management Receipt & Payment', 1, '78', 'Patient Management', 'Normal User'),
    ('Patient Management Cash Book', 'Patient Management Cash Book', 1, '79', 'Patient Management', 'Normal User'),
    ('Patient Management Bank Book', 'Patient Management Bank Book', 1, '80', 'Patient Management', 'Normal User'),
    ('PMS Service Void', 'PMS Service Void', 1, '81', 'Patient Management', 'Normal User'),
    ('PMS Registration By Age Group', 'PMS Registration By Age Group', 1, '82', 'Patient Management', 'Normal User'),
    ('PMS Registration By Age Group Evening', 'PMS Registration By Age Group Evening', 1, '83', 'Patient Management', 'Normal User'),
    ('Patient B2B Registration', 'Patient B2B Registration', 1, '84', 'Patient Management', 'Normal User'),
    ('PMS Test Wise Report', 'PMS Test Wise Report', 1, '85', 'Patient Management', 'Normal User'),
    ('PMS Due Payment History', 'PMS Due Payment History', 1, '86', 'Patient Management', 'Normal User'),
    ('OPD Registration', 'OPD Registration', 1, '87', 'Patient Management', 'Normal User'),
    ('Patient Billing Type Registration', 'Patient Billing Type Registration', 1, '88', 'Patient Management', 'Normal User'),
    ('Daily Registration Report', 'Daily Registration Report', 1, '89', 'Patient Management', 'Normal User'),
    ('PMS CareOf Fund In', 'PMS CareOf Fund In', 1, '90', 'Patient Management', 'Normal User'),
    ('PMS Patient Fund In', 'PMS Patient Fund In', 1, '91', 'Patient Management', 'Normal User'),
    ('PMS Miscellaneous Fund In', 'PMS Miscellaneous Fund In', 1, '92', 'Patient Management', 'Normal User'),
    ('Doctor RFPayments By ServiceType', 'Doctor RFPayments By ServiceType', 1, '93', 'Patient Management', 'Normal User'),
    ('Care-of RFPayments By ServiceType', 'Care-of RFPayments By ServiceType', 1, '94', 'Patient Management', 'Normal User'),
    ('Doctor RFPayments Summary By ServiceType', 'Doctor RFPayments Summary By ServiceType', 1, '95', 'Patient Management', 'Normal User'),
    ('Care-of RFPayments Summary By ServiceType', 'Care-of RFPayments Summary By ServiceType', 1, '96', 'Patient Management', 'Normal User'),
    ('RF Payments By ServiceType', 'RF Payments By ServiceType', 1, '97', 'Patient Management', 'Normal User'),
    ('RF Payments Summary By ServiceType', 'RF Payments Summary By ServiceType', 1, '98', 'Patient Management', 'Normal User');
-- The administrator: user name admin, password admin (stored as typed, as insertdbusers receives it).
-- USER_MODULE_ACCESS holds every key that Main and the forms look up with UserModuleAccess.IndexOf, joined by '#'
-- as FormUsers joins them; USER_REPORT_ACCESS holds every report above, joined by '#' in the table's order as FormUsers
-- joins the report names it grants.
INSERT INTO DBUSERS (USER_NAME, USER_PASSWORD, USER_TYPE, USER_DISCOUNT_PERCENT, USER_SIGN, USER_MODULE_ACCESS, USER_REPORT_ACCESS,
    USER_SYSTEM_ENTRY_STATUS, USER_SYSTEM_ENTRY_TILL, USER_SYSTEM_ENTRY_SCHEDULE_NO,
    USER_SYSTEM_ENTRY_FROM_1, USER_SYSTEM_ENTRY_TO_1, USER_SYSTEM_ENTRY_FROM_2, USER_SYSTEM_ENTRY_TO_2,
    USER_SYSTEM_ENTRY_FROM_3, USER_SYSTEM_ENTRY_TO_3, USER_NOTE, USER_COMPUTER_ACCESS, CreditSale)
VALUES ('admin', 'admin', 'Administrator', 100, 'admin',
    'AirlineDefaultSetting#BankDeposit#BankReconciliation#CanAddServiceFromRegistration#CollectionEntry#EBTPaymentCollection#' ||
    'HRMDefaultSetting#HotelDefaultSetting#InventoryDefaultSetting#InvoiceCollectionCreateInvoice#MRAgencyInvoiceEntry#' ||
    'MRPaymentCollection#MRTransactionTicker#MailCargoManifestCustomerReceive#MailCargoManifestDestinationReceive#' ||
    'MailCargoManifestLoading#MailParcelCreateCreditInvoice#MailParcelDueCollection#MailParcelEditCreditInvoice#' ||
    'MailParcelSendMailParcel#MainMenuAccommodationAndOther#MainMenuAdmittedPatient#MainMenuBloodBankManagement#' ||
    'MainMenuDoctorPrescription#MainMenuLIS#MainMenuLaboratoryReagentManagement#MainMenuPACS#MainMenuPMSCalCulation#' ||
    'MainMenuPatientChargeDistribution#MainMenuPatientDiagnosis#MainMenuPatientPayment#MainMenuPatientRegistration#' ||
    'MainMenuRegistrationRefund#MainMenuReportsAndPrinting#MenuImportAttendanceRecords#MenuItemAccommodationOtherChargePayment#' ||
    'MenuItemAccountsAirlines#MenuItemAccountsHRM#MenuItemAccountsHotel#MenuItemAccountsInventory#MenuItemAccountsPMS#' ||
    'MenuItemAccountsSCM#MenuItemAccountsStudent#MenuItemAddService#MenuItemClinicalHistory#MenuItemDeleteCareofRFPayment#' ||
    'MenuItemDueReceive#MenuItemDuplicateInvoice#MenuItemEditAppointment#MenuItemEditAttendance#MenuItemEmployeeEditJob#' ||
    'MenuItemEmployeeJobAssign#MenuItemEmployeeLeaves#MenuItemEmployeeSalary#MenuItemHRMReports#MenuItemHospitalRegistration#' ||
    'MenuItemInventoryAdminEditSale#MenuItemInventoryReports#MenuItemInventoryStatus#MenuItemLabTestEntry#MenuItemOutdoorTicket#' ||
    'MenuItemPMSTestReportDelivery#MenuItemPatientChargePayment#MenuItemPatientDischarge#MenuItemPatientInformation#' ||
    'MenuItemPatientManagementExportData#MenuItemPatientManagementImportData#MenuItemPatientObservation#MenuItemPatientOperation#' ||
    'MenuItemPatientOperationAgreement#MenuItemPatientProgress#MenuItemPriceQuotation#MenuItemPrintDocuments#' ||
    'MenuItemProductSale#MenuItemPurchaseOrderEdit#MenuItemPurchaseOrderPrepare#MenuItemRFPayment#MenuItemRegistrationPayment#' ||
    'MenuItemReportDelivery#MenuItemRequisition#MenuItemSMSEmailCommunication#MenuItemSampleCollection#MenuItemSettingAccommodation#' ||
    'MenuItemSettingBankAccounts#MenuItemSettingBranches#MenuItemSettingCharges#MenuItemSettingCompany#MenuItemSettingCustomer#' ||
    'MenuItemSettingDepartments#MenuItemSettingHRMMembers#MenuItemSettingHRMReports#MenuItemSettingHRMSalarySetup#' ||
    'MenuItemSettingInventoryIngredience#MenuItemSettingInventoryProduct#MenuItemSettingInventoryReports#MenuItemSettingInventorySaleOffer#' ||
    'MenuItemSettingMembers#MenuItemSettingPMSCareOf#MenuItemSettingPMSCharges#MenuItemSettingPMSDepartments#' ||
    'MenuItemSettingPMSDoctor#MenuItemSettingPMSForms#MenuItemSettingPMSTest#MenuItemSettingPMSTestReport#MenuItemSettingParty#' ||
    'MenuItemSettingReports#MenuItemSettingStudentAcademicInfo#MenuItemSettingStudentAcademicRegistration#MenuItemSettingStudentReports#' ||
    'MenuItemSettingStudentSubjects#MenuItemStockInLoanReturn#MenuItemStockInPrdouctLoan#MenuItemStockInProductReceive#' ||
    'MenuItemStockInSaleReturn#MenuItemStockOutLoanReturn#MenuItemStockOutPartyReturn#MenuItemStockOutProductConsume#' ||
    'MenuItemStockOutProductLoan#MenuItemStudentBillPayment#MenuItemStudentInformation#MenuItemStudentMarks#' ||
    'MenuItemStudentReports#MenuItemSupplierPayment#MenuItemTestReportDeliveryOnApproval#MenuItemTestReportGeneationAnyID#' ||
    'MenuItemTestReportGenerationAuto#MenuItemTestReportGenerationWord#MenuItemTestReportPublish#MenuItemTestReportStatus#' ||
    'MenuItemUnpreparedTestReport#MenuItemUserDiscountLimit#MenuItemUserWiseNetIncome#MenuItemUsersEdit#PMSDefaultSetting#' ||
    'SCM_DefaultSetting#StudentDefaultSetting',
    (SELECT group_concat(ReportName, '#') FROM AlnoLiaReports),
    1, '2099-12-31 00:00:00', '1', '12:00 AM', '11:59 PM', '12:00 AM', '11:59 PM', '12:00 AM', '11:59 PM', '', '', 1);

-- Patient messages: Main counts the unread ones (MessageStatus 0) in its status bar.
CREATE TABLE PatientMessages (
    MessageStatus BIT
);

CREATE TABLE PatientOperationList (
    OperationID TEXT COLLATE NOCASE,
    DepartmentName TEXT COLLATE NOCASE, DepartmentUnit TEXT COLLATE NOCASE, UnitHead TEXT COLLATE NOCASE,
    OperationDateTime DATETIME,
    CopyTo TEXT COLLATE NOCASE, Team TEXT COLLATE NOCASE, PreparedBy TEXT COLLATE NOCASE, Remarks TEXT COLLATE NOCASE,
    Void BIT DEFAULT 0, VoidBy TEXT COLLATE NOCASE, VoidOn DATETIME,
    EntryBy TEXT COLLATE NOCASE, EntryOn DATETIME DEFAULT (datetime('now','localtime'))
);

CREATE TABLE PatientOperationListPatients (
    OperationID TEXT COLLATE NOCASE, TrackNo TEXT COLLATE NOCASE, PatientName TEXT COLLATE NOCASE, OTNo TEXT COLLATE NOCASE,
    Diagnosis TEXT COLLATE NOCASE, Operation TEXT COLLATE NOCASE, Anesthesia TEXT COLLATE NOCASE, OperationNote TEXT COLLATE NOCASE
);

-- The import sources of the LIS console (PMS_DataImport): 1 Access file, 2 text file, 3 Abbott
-- machine file, 4 Excel file; the export files of PMS_DataExport: 5 File 1, 6 File 2.
INSERT INTO DataImport (FileNo, FileName, UserName, Password, TableName, SearchField, SearchExt, TrackColumnNo, TestNameColumnNo, ResultColumnNo, IP, Port, DataRowNo) VALUES
    ('1', '', '', '', '', '', '', '0', '0', '0', '', '', 1), ('2', '', '', '', '', '', '', '0', '0', '0', '', '', 1),
    ('3', '', '', '', '', '', '', '0', '0', '0', '', '', 1), ('4', '', '', '', '0', '', '', '1', '2', '3', '', '', 2),
    ('5', '', '', '', '', '', '', '0', '0', '0', '', '', 1), ('6', '', '', '', '', '', '', '0', '0', '0', '', '', 1);

-- Reminders of the hotel's rooms (Hotel_Reservation) and properties (Hotel_Property_Rent).
CREATE TABLE Hotel_Reminders (
    ReminderFor TEXT COLLATE NOCASE,
    ReminderOn DATETIME,
    RoomCode TEXT COLLATE NOCASE,
    PropertyCode TEXT COLLATE NOCASE,
    EntryBy TEXT COLLATE NOCASE,
    EntryOn DATETIME DEFAULT (datetime('now','localtime'))
);

-- A room reserved from CheckedInDate (its key with RoomCode) to CheckedOutDate; payments in
-- Hotel_Reservation_Payments.
CREATE TABLE Hotel_Reservation (
    RoomCode TEXT COLLATE NOCASE,
    CheckedInDate DATETIME,
    CheckedOutDate DATETIME,
    NoOfNights NUMERIC,
    CustomerList TEXT COLLATE NOCASE,
    NoOfAdult NUMERIC,
    NoOf15to18 NUMERIC,
    NoOf10to15 NUMERIC,
    NoOf6to10 NUMERIC,
    RatePerNight BIT,
    RoomRatePerNight NUMERIC,
    RateOfAdult NUMERIC,
    RateOf15to18 NUMERIC,
    RateOf10to15 NUMERIC,
    RateOf6to10 NUMERIC,
    PriceFor1Night NUMERIC,
    TotalAccommodationAmount NUMERIC,
    Extra TEXT COLLATE NOCASE,
    ExtraPrice NUMERIC,
    MealPrice NUMERIC,
    Charges TEXT COLLATE NOCASE,
    ChargesAmount NUMERIC,
    VATPercent NUMERIC,
    VATAmount NUMERIC,
    Discount TEXT COLLATE NOCASE,
    DiscountAmount NUMERIC,
    TotalAmount NUMERIC,
    Comments TEXT COLLATE NOCASE,
    ReservationStatus TEXT COLLATE NOCASE,
    EntryBy TEXT COLLATE NOCASE,
    EntryOn DATETIME DEFAULT (datetime('now','localtime'))
);

-- Budget bills (BudgetBillGenerate): the accounts of bill and deduction heads, the bills, their
-- deductions and the phrases kept for the bill-for and remarks boxes.
CREATE TABLE BudgetAccounts (
    HeadType TEXT COLLATE NOCASE,
    Head TEXT COLLATE NOCASE,
    FinancialCode TEXT COLLATE NOCASE,
    AccountName TEXT COLLATE NOCASE,
    AccountNameDisplay TEXT COLLATE NOCASE
);

CREATE TABLE BudgetBill (
    BillNo TEXT COLLATE NOCASE,
    BillDate DATETIME,
    BudgetBillReceiveNo TEXT COLLATE NOCASE,
    SupplierID TEXT COLLATE NOCASE,
    SupplierName TEXT COLLATE NOCASE,
    InvoiceNo TEXT COLLATE NOCASE,
    ReferenceNo TEXT COLLATE NOCASE,
    Particulars TEXT COLLATE NOCASE,
    BillAmount NUMERIC,
    NetAmount NUMERIC,
    Remarks TEXT COLLATE NOCASE,
    Remarks2 TEXT COLLATE NOCASE,
    FinancialYear TEXT COLLATE NOCASE,
    TokenNo TEXT COLLATE NOCASE,
    TokenDate DATETIME,
    VoucherNo TEXT COLLATE NOCASE,
    VoucherDate DATETIME,
    TINNo TEXT COLLATE NOCASE,
    BINNo TEXT COLLATE NOCASE,
    BillFor TEXT COLLATE NOCASE,
    BillRefNo TEXT COLLATE NOCASE,
    ProcessPaidReward NUMERIC,
    LastBill NUMERIC,
    LastBillBalance NUMERIC,
    ExcessAllocation NUMERIC,
    ExcessAllocationLetterNo TEXT COLLATE NOCASE,
    ReducedAllocation NUMERIC,
    ReducedAllocationLetterNo TEXT COLLATE NOCASE,
    BillStatus BIT,
    EntryBy TEXT COLLATE NOCASE,
    EntryOn DATETIME,
    UpdateOn DATETIME,
    UpdateBy TEXT COLLATE NOCASE,
    UpdateFor TEXT COLLATE NOCASE
);

CREATE TABLE BudgetBillDeductions (
    BillNo TEXT COLLATE NOCASE,
    DeductionHead TEXT COLLATE NOCASE,
    DeductionFinancialCode TEXT COLLATE NOCASE,
    DeductionAccountName TEXT COLLATE NOCASE,
    DeductionAccountNameDisplay TEXT COLLATE NOCASE,
    DeductionAmount NUMERIC
);

CREATE TABLE BudgetBillPhrases (
    PhraseFor TEXT COLLATE NOCASE,
    Phrase TEXT COLLATE NOCASE
);

-- Office and other management records the reports read (FilterOfficeManagement,
-- FilterOtherManagement): attendance punches of employees, users' logins with the machine
-- (written by LogIn when AdminPage.LoginRecord is set), membership payments and company fund in.
CREATE TABLE EmployeeAttendance (
    EmployeeID TEXT COLLATE NOCASE,
    AttendanceDate DATETIME,
    InTime DATETIME,
    OutTime DATETIME
);

CREATE TABLE UserLoginRecords (
    UserName TEXT COLLATE NOCASE,
    MachineName TEXT COLLATE NOCASE,
    MacAddress TEXT COLLATE NOCASE,
    LoginOn DATETIME
);

CREATE TABLE MembershipPayments (
    MemberID TEXT COLLATE NOCASE,
    ReceiptNo TEXT COLLATE NOCASE,
    PaymentOn DATETIME,
    PaymentFor TEXT COLLATE NOCASE,
    Amount NUMERIC,
    EntryBy TEXT COLLATE NOCASE
);

CREATE TABLE CompanyFundIn (
    OwnerName TEXT COLLATE NOCASE,
    FundDate DATETIME,
    Capital NUMERIC,
    AccountNo TEXT COLLATE NOCASE,
    VoucherNo TEXT COLLATE NOCASE,
    Remarks TEXT COLLATE NOCASE,
    EntryBy TEXT COLLATE NOCASE,
    EntryOn DATETIME DEFAULT (datetime('now','localtime'))
);

-- Items lent to a party (LoanItemDisplay) and borrowed from one (LoanInItemDisplay), with the
-- quantity settled since (ADJUSTED_QUANTITY).
CREATE TABLE STOCK_OUT_PRODUCT_LOAN (
    CHALLAN_NUMBER TEXT COLLATE NOCASE,
    PARTY TEXT COLLATE NOCASE,
    PRODUCT_CODE TEXT COLLATE NOCASE,
    LOAN_DATE DATETIME,
    QUANTITY NUMERIC,
    PRICE NUMERIC,
    ADJUSTED_QUANTITY NUMERIC DEFAULT 0,
    REMARKS TEXT COLLATE NOCASE,
    ENTRY_BY TEXT COLLATE NOCASE,
    ENTRY_ON DATETIME DEFAULT (datetime('now','localtime'))
);

CREATE TABLE STOCK_IN_PRODUCT_LOAN (
    CHALLAN_NUMBER TEXT COLLATE NOCASE,
    PARTY TEXT COLLATE NOCASE,
    PRODUCT_CODE TEXT COLLATE NOCASE,
    LOAN_DATE DATETIME,
    QUANTITY NUMERIC,
    PRICE NUMERIC,
    ADJUSTED_QUANTITY NUMERIC DEFAULT 0,
    REMARKS TEXT COLLATE NOCASE,
    ENTRY_BY TEXT COLLATE NOCASE,
    ENTRY_ON DATETIME DEFAULT (datetime('now','localtime'))
);

CREATE TABLE PatientThyroidRecord (
    PatientID TEXT COLLATE NOCASE, RecordDate DATETIME, IsBreastFeeding BIT, Treatment TEXT COLLATE NOCASE,
    PatientStage TEXT COLLATE NOCASE, PostoperativeInvestigationDay TEXT COLLATE NOCASE, CBC TEXT COLLATE NOCASE, SerumCreatinine TEXT COLLATE NOCASE,
    SerumCalcium TEXT COLLATE NOCASE, ChestXRay TEXT COLLATE NOCASE, ThyroidHormoneLevel TEXT COLLATE NOCASE, USG TEXT COLLATE NOCASE,
    RAIUptake TEXT COLLATE NOCASE, ThyroidScan TEXT COLLATE NOCASE, USGofNeck TEXT COLLATE NOCASE, Comorbidity TEXT COLLATE NOCASE,
    Thyroidectomy TEXT COLLATE NOCASE, HemiThyroidectomy TEXT COLLATE NOCASE, Diagnosis TEXT COLLATE NOCASE, MenustrualHistory_LMP TEXT COLLATE NOCASE,
    MenustrualHistory_Para TEXT COLLATE NOCASE, MenustrualHistory_ALC TEXT COLLATE NOCASE, VitaminD TEXT COLLATE NOCASE, AntiTgAb TEXT COLLATE NOCASE,
    SerumTSH TEXT COLLATE NOCASE, SerumCalciumLevel TEXT COLLATE NOCASE, SerumParathormone TEXT COLLATE NOCASE, SerumThyroglobulin TEXT COLLATE NOCASE,
    PatientWeight TEXT COLLATE NOCASE, OtherInvestigationResultAndDate TEXT COLLATE NOCASE, MRI TEXT COLLATE NOCASE, CTScan TEXT COLLATE NOCASE,
    DrugHistory TEXT COLLATE NOCASE, ChiefComplaint TEXT COLLATE NOCASE, Advice TEXT COLLATE NOCASE, SerumTSHNormalRange TEXT COLLATE NOCASE,
    SerumCalciumLevelNormalRange TEXT COLLATE NOCASE, SerumParathormoneNormalRange TEXT COLLATE NOCASE, SerumThyroglobulinNormalRange TEXT COLLATE NOCASE, AntiTgAbNormalRange TEXT COLLATE NOCASE,
    VitaminDNormalRange TEXT COLLATE NOCASE, HemiThyroidectomyDate DATETIME, ThyroidectomyDate DATETIME, CBCDate DATETIME,
    ThyroidHormoneLevelDate DATETIME, ChestXRayDate DATETIME, PostoperativeInvestigationDayDate DATETIME, USGDate DATETIME,
    CTScanDate DATETIME, MRIDate DATETIME, AblationTherapyDate DATETIME,
    EntryBy TEXT COLLATE NOCASE, EntryOn DATETIME DEFAULT (datetime('now','localtime'))
);

CREATE TABLE PatientClaims (
    TrackNumber TEXT COLLATE NOCASE, ClaimDate DATETIME, ServiceType TEXT COLLATE NOCASE,
    ClaimAmount NUMERIC, Discount NUMERIC, ClaimNote TEXT COLLATE NOCASE,
    EntryBy TEXT COLLATE NOCASE, EntryOn DATETIME DEFAULT (datetime('now','localtime'))
);

CREATE TABLE Airline_CollectionBankDepositDetails (
    DepositID TEXT COLLATE NOCASE,
    CollectionID TEXT COLLATE NOCASE,
    CollectionType TEXT COLLATE NOCASE,
    PaymentMethod TEXT COLLATE NOCASE,
    Currency TEXT COLLATE NOCASE,
    CollectionAmount NUMERIC,
    DepositAmount NUMERIC
);

CREATE TABLE DoctorReportFee (
    DoctorCode TEXT COLLATE NOCASE, ReportName TEXT COLLATE NOCASE, ReportFee NUMERIC,
    EntryBy TEXT COLLATE NOCASE, EntryOn DATETIME DEFAULT (datetime('now','localtime'))
);

CREATE TABLE PatientAmbulanceMaintain (
    AmbulanceCode TEXT COLLATE NOCASE, MaintainFrom DATETIME, MaintainBy TEXT COLLATE NOCASE, MaintainNote TEXT COLLATE NOCASE,
    EntryBy TEXT COLLATE NOCASE, EntryOn DATETIME DEFAULT (datetime('now','localtime'))
);

CREATE TABLE scm_PurchaseRequisitionDetails (
    RequisitionNumber TEXT COLLATE NOCASE,
    SN NUMERIC,
    InventoryCode TEXT COLLATE NOCASE,
    OrderQuantity NUMERIC,
    OrderWeight NUMERIC,
    OrderSize NUMERIC
);

CREATE TABLE scm_SalesContract (
    ContractNo TEXT COLLATE NOCASE,
    ContractDate DATETIME,
    SalesOrderNumber TEXT COLLATE NOCASE,
    Customer TEXT COLLATE NOCASE,
    BuyerName TEXT COLLATE NOCASE,
    BuyerAddress TEXT COLLATE NOCASE,
    BuyerPhone TEXT COLLATE NOCASE,
    Seller TEXT COLLATE NOCASE,
    SellerName TEXT COLLATE NOCASE,
    SellerAddress TEXT COLLATE NOCASE,
    SellerPhone TEXT COLLATE NOCASE,
    NotifyParty TEXT COLLATE NOCASE,
    NotifyPartyName TEXT COLLATE NOCASE,
    NotifyPartyAddress TEXT COLLATE NOCASE,
    NotifyPartyPhone TEXT COLLATE NOCASE,
    DescriptionOfGoods TEXT COLLATE NOCASE,
    Quantity NUMERIC,
    QuantityUnit TEXT COLLATE NOCASE,
    QuantityReference TEXT COLLATE NOCASE,
    Tolerance TEXT COLLATE NOCASE,
    Price NUMERIC,
    PriceUnit TEXT COLLATE NOCASE,
    Currency TEXT COLLATE NOCASE,
    ShipmentDate DATETIME,
    ExpiryDate DATETIME,
    PortOfLoading TEXT COLLATE NOCASE,
    PortOfDischarge TEXT COLLATE NOCASE,
    ShipmentNote TEXT COLLATE NOCASE,
    InsuranceNote TEXT COLLATE NOCASE,
    PaymentNote TEXT COLLATE NOCASE,
    BankAccountName TEXT COLLATE NOCASE,
    BankName TEXT COLLATE NOCASE,
    BankACNo TEXT COLLATE NOCASE,
    BankBranch TEXT COLLATE NOCASE,
    BankAddress TEXT COLLATE NOCASE,
    BankSwiftCode TEXT COLLATE NOCASE,
    ContractPerson TEXT COLLATE NOCASE,
    ContractStatus TEXT COLLATE NOCASE,
    ContractApprovedBy TEXT COLLATE NOCASE,
    ContractNote TEXT COLLATE NOCASE,
    ContractMessage TEXT COLLATE NOCASE,
    PreparedBy TEXT COLLATE NOCASE,
    PreparedByName TEXT COLLATE NOCASE,
    PreparedByDesignation TEXT COLLATE NOCASE,
    PreparedByDepartment TEXT COLLATE NOCASE,
    EntryBy TEXT COLLATE NOCASE,
    EntryOn DATETIME DEFAULT (datetime('now','localtime')),
    UpdateBy TEXT COLLATE NOCASE,
    UpdateOn DATETIME
);
