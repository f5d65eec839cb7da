-- Stand-in company file for TdsServer (see TdsServer.vb): the tables and columns the program's readable SQL reads,
-- with a few sample rows. Text the program reads with CStr or compares is NOT NULL.

-- The one-row table the connect check reads.
CREATE TABLE DataFileInformation (ClientVersion NVARCHAR(20) NOT NULL, ServerVersion NVARCHAR(20) NOT NULL, VATCode NVARCHAR(3) NOT NULL,
  FreightCode NVARCHAR(3) NOT NULL, DefaultAccountCode NVARCHAR(10) NOT NULL, DefaultTDCode NVARCHAR(3) NOT NULL,
  DefaultCardName NVARCHAR(50) NOT NULL, ServerName NVARCHAR(50) NOT NULL);
INSERT INTO DataFileInformation VALUES ('14.0', '14.0', 'GST', 'FRE', '4-1000', 'N-T', 'Cash Sale', 'localhost');

-- Customer cards. DISABLED '0' = active; DISCOUNT 'NONE' = no discount group; BCSTOPSALE 'H' = on hold;
-- CARDJOBSTAT = EMPLOYEE.AUTOID (sales person); FREESALESYR = FREESALESYR.AUTOID; STATUS 'A' active, 'I' inactive
-- (SQL_Customer_Status_Active names the value that keeps a card from being created in the service).
CREATE TABLE Customer (CARDID INT PRIMARY KEY, NAME NVARCHAR(50) NOT NULL, UPDATEDATE DATETIME NOT NULL, DISABLED NVARCHAR(1) NOT NULL,
  DISCOUNT NVARCHAR(20) NOT NULL, NOTE NVARCHAR(255) NOT NULL, CARDJOBSTAT INT, BCSTOPSALE NVARCHAR(1) NOT NULL,
  ALTERNATENAME NVARCHAR(50) NOT NULL, CREDITLIMIT FLOAT NOT NULL, FREESALESYR INT NOT NULL, STATUS NVARCHAR(1) NOT NULL);
INSERT INTO Customer VALUES
  (101, 'Harbour Plumbing', '2026-11-02 09:15:00', '0', 'A', 'Pays on time', 1, ' ', 'Harbour Plumbing Pty', 5000, 101, 'A'),
  (102, 'Bluegum Cafe', '2026-11-20 14:00:00', '0', 'NONE', '', NULL, 'H', 'Bluegum', 1500.5, 102, 'A'),
  (103, 'Old Mill Joinery', '2025-06-30 17:45:00', '1', 'NONE', 'Closed down', 2, ' ', '', 0, 103, 'I');

-- Contacts of a card; ISDEFAULT 1 = the card's main address.
CREATE TABLE CARD_CONT (CARDID NVARCHAR(10) NOT NULL, ISDEFAULT INT NOT NULL, BADDR1 NVARCHAR(50) NOT NULL, BADDR2 NVARCHAR(50) NOT NULL,
  BADDR3 NVARCHAR(50) NOT NULL, BADDR4 NVARCHAR(50) NOT NULL, BADDR5 NVARCHAR(50) NOT NULL, BADDR6 NVARCHAR(10) NOT NULL,
  CPHONE1 NVARCHAR(20), CPHONE2 NVARCHAR(20), CPHONE3 NVARCHAR(20), CFAX NVARCHAR(20), CEMAIL NVARCHAR(80), CNAME NVARCHAR(50));
INSERT INTO CARD_CONT VALUES
  ('101', 1, '12 Wharf St', 'Unit 3', 'Portside', 'NSW', 'Australia', '2000', '02 9000 1001', '02 9000 1002', '0400 100 101', '02 9000 1003', 'office@harbour.example', 'Ann Lee'),
  ('101', 0, '40 Depot Rd', '', 'Portside', 'NSW', 'Australia', '2000', NULL, NULL, NULL, NULL, NULL, 'Yard'),
  ('102', 1, '5 Gum Tree Ln', '', 'Hillview', 'VIC', 'Australia', '3000', '03 9000 2001', '', '', '', 'hello@bluegum.example', 'Tom'),
  ('103', 1, '1 Mill Rd', '', 'Riverbend', 'QLD', 'Australia', '4000', '07 9000 3001', '', '', '', '', 'Joe Smith');

-- Sales people (CARDJOBSTAT) and the demo line's Memo.
CREATE TABLE EMPLOYEE (AUTOID INT PRIMARY KEY, EMPNAME NVARCHAR(30), EMPID NVARCHAR(30), Memo NVARCHAR(255) NOT NULL);
INSERT INTO EMPLOYEE VALUES (1, 'Sam', 'Carter', 'Sample company file'), (2, 'Kim', 'Nguyen', '');

-- Yearly sales per customer; FINALYR = the year a financial year (July to June) ends in.
CREATE TABLE FREESALESYR (AUTOID INT NOT NULL, FINALYR INT NOT NULL, FREESALES FLOAT);
INSERT INTO FREESALESYR VALUES (101, 2025, 18250.4), (101, 2026, 20110), (101, 2027, 7400.25), (102, 2026, 2300), (102, 2027, NULL);

CREATE TABLE DISCOUNT (AUTOID INT PRIMARY KEY, DISCOUNT NVARCHAR(20) NOT NULL, DISCDESC NVARCHAR(50) NOT NULL);
INSERT INTO DISCOUNT VALUES (1, 'A', 'Trade customers'), (2, 'B', 'Preferred customers'), (3, 'L', 'List'), (4, 'G', 'Government'),
  (5, 'D', 'Dealers'), (6, 'F', 'Fleet');

-- Read by card ID for a customer's terms: BPay gives the terms of PaymentTypeID days after the end of the month,
-- a mode other than Electronic/Bank/BPay gives COD, and a card without a row gets EOM.
CREATE TABLE Payment (ID INT PRIMARY KEY, PaymentTypeID INT NOT NULL, PaymentMode NVARCHAR(20) NOT NULL);
INSERT INTO Payment VALUES (101, 30, 'BPay'), (103, 1, 'Cheque');

CREATE TABLE Product (ID INT PRIMARY KEY, Code NVARCHAR(30) NOT NULL, Name NVARCHAR(50) NOT NULL);
INSERT INTO Product VALUES (1, 'SAM', 'Sam Carter'), (2, 'KIM', 'Kim Nguyen');

CREATE TABLE sales (ID INTEGER PRIMARY KEY, Item_Number NVARCHAR(30) NOT NULL);
INSERT INTO sales VALUES (1, 'WEB-1001'), (2, 'WEB-1002');

-- Invoices (TypeCode 'I') and sales orders ('S') with their lines.
CREATE TABLE Sale (SaleID INT PRIMARY KEY, Number NVARCHAR(20) NOT NULL, TypeCode NVARCHAR(1) NOT NULL, UpdateDate DATETIME NOT NULL,
  Date DATETIME NOT NULL, DueDate DATETIME, HomeBalanceOwed FLOAT NOT NULL, Comment NVARCHAR(255) NOT NULL, CustomerID INT NOT NULL);
INSERT INTO Sale VALUES
  (5001, '00005001', 'I', '2026-12-01 10:00:00', '2026-12-01 00:00:00', '2026-12-31 00:00:00', 330, 'Thank you', 101),
  (5002, '00005002', 'S', '2026-12-03 11:30:00', '2026-12-03 00:00:00', NULL, 0, '', 102),
  (5003, '00005003', 'Q', '2026-12-04 08:00:00', '2026-12-04 00:00:00', NULL, 99, 'Quote only', 101);
CREATE TABLE SaleItem (SaleID INT NOT NULL, SaleItemID INT PRIMARY KEY, LineType NVARCHAR(1) NOT NULL, ItemCode NVARCHAR(30) NOT NULL,
  ShipQuantity FLOAT NOT NULL, UnitPrice FLOAT NOT NULL, Discount FLOAT NOT NULL, Cost FLOAT);
INSERT INTO SaleItem VALUES (5001, 1, 'I', 'PIPE-20', 10, 25, 0, 12.5), (5001, 2, 'I', 'TAP-01', 2, 40, 10, NULL),
  (5002, 3, 'I', 'COFFEE-1KG', 3, 38.5, 0, 21), (5002, 4, 'H', '', 0, 0, 0, NULL);

-- Items: CO_Cust_Acc -1 marks the rows read as items; Co_Regd_For_GST_Yorn 'Y' = only updates an existing item.
-- Co_Float_5 cost, Co_Float_6 price, Co_Float_7 on hand, Co_Float_10 and Co_Float_14 (committed) quantities,
-- Co_String_16 tax code, Co_String_23 'Y' = the price includes tax; read as Custom_Float_5/6/7/10/14, Custom_String_16/23.
CREATE TABLE _BTName (Co_UID INT PRIMARY KEY, Co_Name NVARCHAR(100) NOT NULL, Co_Regd_For_GST_Yorn NVARCHAR(1) NOT NULL,
  Co_Sales_Anal1 NVARCHAR(20) NOT NULL, Co_Sales_Anal2 NVARCHAR(20) NOT NULL, Co_Sales_Anal3 NVARCHAR(30) NOT NULL,
  Co_Sales_Price_Level NVARCHAR(100) NOT NULL, Co_Branch_Co_UID NVARCHAR(10) NOT NULL, Co_Visible_on_Web NVARCHAR(1) NOT NULL,
  CO_Cust_Acc INT NOT NULL, Co_Float_5 FLOAT, Co_Float_6 FLOAT NOT NULL, Co_Float_7 FLOAT NOT NULL, Co_Float_10 FLOAT NOT NULL,
  Co_Float_14 FLOAT NOT NULL, Co_String_16 NVARCHAR(3) NOT NULL, Co_String_23 NVARCHAR(1) NOT NULL);
INSERT INTO _BTName VALUES
  (201, 'Copper pipe 20mm', 'N', '1', 'EA', 'PIPE-20', 'Copper pipe 20mm x 3m', 'MAIN', 'Y', -1, 12.5, 27.5, 120, 0, 20, 'GST', 'Y'),
  (202, 'Mixer tap', 'N', '1', 'EA', 'TAP-01', 'Chrome mixer tap', 'MAIN', 'Y', -1, NULL, 40, 8, 2, 1, 'N-T', 'N'),
  (203, 'Coffee beans 1kg', 'Y', '1', 'BAG', 'COFFEE-1KG', 'House blend beans', 'MAIN', 'N', -1, 21, 38.5, 30, 0, 0, 'FRE', 'N'),
  (204, 'Harbour Plumbing', 'N', '0', '', '', '', 'MAIN', 'N', 101, NULL, 0, 0, 0, 0, 'GST', 'N');

CREATE TABLE _BTTaxCode (TC_UID NVARCHAR(10) NOT NULL, TC_Code NVARCHAR(3) NOT NULL, TC_Description NVARCHAR(50) NOT NULL,
  TC_Rate FLOAT NOT NULL, TC_Is_In_Use_Flag NVARCHAR(1) NOT NULL);
-- TC_UID is the code an item names and the service's Remote_Code for it.
INSERT INTO _BTTaxCode VALUES ('GST', 'GST', 'Goods and services tax', 10, 'Y'), ('FRE', 'FRE', 'GST free', 0, 'Y'),
  ('N-T', 'N-T', 'Not reportable', 0, 'Y'), ('WET', 'WET', 'Wine tax', 29, 'N');

-- Texts for the driver's native error numbers (GetErrorMessage); the stand-in's native error is SQLite's result code.
CREATE TABLE ErrorCodes (ErrorNumber INT NOT NULL, Description NVARCHAR(255) NOT NULL);
CREATE TABLE MYOBErrorCodes (ErrorNumber INT NOT NULL, Description NVARCHAR(255) NOT NULL);
INSERT INTO MYOBErrorCodes VALUES (1, 'SQL error or missing table'), (19, 'Constraint failed');
CREATE TABLE InsertErrors (ErrorCode INT NOT NULL, ErrorDescription NVARCHAR(255) NOT NULL);
