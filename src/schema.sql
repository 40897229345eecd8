CREATE TABLE customer (CustomerID INTEGER PRIMARY KEY AUTOINCREMENT, Name TEXT NOT NULL, Address TEXT, NPWP TEXT, Phone TEXT, Contact TEXT, DueDays INTEGER);
CREATE TABLE product (ProductID INTEGER PRIMARY KEY AUTOINCREMENT, ProductCode TEXT, Description TEXT, Unit TEXT, Price NUMERIC, Discount NUMERIC, DiscountAmount NUMERIC);
CREATE TABLE sales (SaleID INTEGER PRIMARY KEY AUTOINCREMENT, SaleCode TEXT, SaleDate TEXT, CustomerID INTEGER, CustomerName TEXT, DeliveryAddress TEXT, DueDays INTEGER, SubTotal NUMERIC, AdditionalDiscount NUMERIC, SaleTotal NUMERIC, Vat NUMERIC, VatIncluded BOOLEAN, SaleValue NUMERIC, VatTotal NUMERIC, SaleVatTotal NUMERIC, SalesOrder NUMERIC, Note TEXT, TaxNote TEXT);
CREATE TABLE saleline (SaleID INTEGER NOT NULL, LineNo INTEGER NOT NULL, ProductID INTEGER, Description TEXT, Quantity NUMERIC, Price NUMERIC, Discount NUMERIC, DiscountAmount NUMERIC, PRIMARY KEY (SaleID, LineNo));
CREATE TABLE codeformat (FormatID INTEGER PRIMARY KEY AUTOINCREMENT, DocKey TEXT NOT NULL, FormatName TEXT, Pattern TEXT, Prefix TEXT, Suffix TEXT, Counter INTEGER);
INSERT INTO codeformat (DocKey, FormatName, Pattern, Prefix, Suffix, Counter) VALUES ('SI', 'Invoice', '0000', '''INV/''yyMM''/''', '', 0);
PRAGMA user_version = 2;
