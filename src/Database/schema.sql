-- The program's database (Database\Billxpress.mdb beside the program), made by the build from
-- this script. It holds the tables and columns that the program's plain SQL and plain column
-- reads name, one CREATE TABLE per table; a window that names more adds them here.

-- frmCustomer's price list query (Customer, CustomerPrice, Unit, Product) and its Apply (Name, CUFM_CODE).
CREATE TABLE Customer (customerid INTEGER PRIMARY KEY, Name VARCHAR(255), CUFM_CODE VARCHAR(50));
CREATE TABLE CustomerPrice (CustomerPriceID INTEGER PRIMARY KEY, customerid INTEGER, productID INTEGER, unitId INTEGER, displayUnit INTEGER, CustomerPrice DOUBLE, unitContent DOUBLE, fromqty DOUBLE, Toqty DOUBLE, ManualAmount DOUBLE, IsDeleted BIT);
CREATE TABLE Unit (unitId INTEGER PRIMARY KEY, unitname VARCHAR(50));
CREATE TABLE Product (ProductID INTEGER PRIMARY KEY, ProductName VARCHAR(255), ManualAddingProductNamer VARCHAR(255), ManualQtyProductNama VARCHAR(255), IsDiscontinued BIT, IsDeleted BIT);

-- frmUser's login and user name checks; the name check (clsDataBase.DuplicateName) takes the
-- first column of the user's row as its answer, so the row's key comes first.
CREATE TABLE tblUser (userid INTEGER PRIMARY KEY, LoginName VARCHAR(50), UserName VARCHAR(255));

-- frmProduct's count and code/name lookups.
CREATE TABLE tblProduct (P_ID INTEGER PRIMARY KEY, P_Code VARCHAR(50), P_Name VARCHAR(255));

-- frmSupplier's list, search and save (AppGlobal's supplier columns).
CREATE TABLE tblSupplier (SupplierID VARCHAR(50) PRIMARY KEY, SupplierName VARCHAR(255), Address VARCHAR(255), Address2 VARCHAR(255), Address3 VARCHAR(255), Phone VARCHAR(50), Fax VARCHAR(50), Contact VARCHAR(255), Mobile VARCHAR(50), Email VARCHAR(255), AllBook INTEGER, District VARCHAR(255), State VARCHAR(255), Zip VARCHAR(50), Prefix VARCHAR(50), GroupDistinct VARCHAR(255));

-- frmReceivedMain's locked-entry count and its list.
CREATE TABLE Received (ReceivedID INTEGER PRIMARY KEY, ReceivedNo VARCHAR(50), Locked BIT);

-- frmQuotationMain's list and count.
CREATE TABLE QOTHD (ID INTEGER PRIMARY KEY, HNMBR VARCHAR(50), HRECN VARCHAR(255), HCANO VARCHAR(255), HTotalAfterDis DOUBLE, HTAXV DOUBLE, HTotalNet DOUBLE, HOPDT DATETIME, HBRAC INTEGER);

-- frmQuotationMain's item-wise list: the quotation lines, named after the quotation window's line
-- grid (grdQuotationDetail) and its columns, with the quotation (QOTHD.ID) they belong to.
CREATE TABLE QuotationDetail (QuotationID INTEGER, sDes VARCHAR(255), curPrice DOUBLE, TotalWOVAT DOUBLE, curTotal DOUBLE);

-- frmQuotationDetail's quotation summary, requisition lookup, price lists and billing names.
CREATE TABLE Quotation (ID INTEGER PRIMARY KEY, ReqID INTEGER, ExpectedDeliveryDate DATETIME);
CREATE TABLE Requisition (ID INTEGER PRIMARY KEY, ReqNo INTEGER);
CREATE TABLE tblPriceList (PriceListID INTEGER PRIMARY KEY, PriceListName VARCHAR(255), CustomerID INTEGER);
CREATE TABLE tblBillingName (BillingID INTEGER PRIMARY KEY, BillingName VARCHAR(255), CustomerID INTEGER);

-- frmQuotationToInvoice's quotation list.
CREATE TABLE Transactions (TransactionId INTEGER PRIMARY KEY, TransactionDate DATETIME, TransactionNo VARCHAR(50), CustomerId INTEGER, TotalAmount DOUBLE, BillingAddress VARCHAR(255), ReceivableAmount DOUBLE, TransactionTypeId INTEGER, IsQuotation BIT);
CREATE TABLE Customers (CustomerId INTEGER PRIMARY KEY, CustomerName VARCHAR(255), CompanyName VARCHAR(255), Mobile VARCHAR(50));

-- frmCashMain's packed items and its open orders.
CREATE TABLE tblSales (ItemID INTEGER, Particulars VARCHAR(255), PackedQuantity DOUBLE, Pack INTEGER, Status VARCHAR(20), BillNumberFull INTEGER);
CREATE TABLE tblItemMaster (ItemID INTEGER PRIMARY KEY, ItemNameTamil VARCHAR(255));
CREATE TABLE REAL_SalesOrders (SALESORDER_OrderID INTEGER PRIMARY KEY, SALESORDER_OrderNumber VARCHAR(50), SALESORDER_CustomerName VARCHAR(255), SALESORDER_OrderDate DATETIME, SALESORDER_DeliveryDate DATETIME, SALESORDER_DueDate DATETIME, SALESORDER_PaidAmount DOUBLE, SALESORDER_NetAmount DOUBLE, SALESORDER_MadeByUserID INTEGER, SALESORDER_BaysID INTEGER, SALESORDER_StoreID INTEGER);
CREATE TABLE REAL_View_Employees (EmployeeID INTEGER PRIMARY KEY, EmployeeNAME VARCHAR(255));

-- frmCashToInvoice's article list.
CREATE TABLE tbItem (ITM_ID INTEGER PRIMARY KEY, ITM_Designation1 VARCHAR(255), ITM_StockQuantity DOUBLE, ITM_ReservedQuantity DOUBLE, ITM_IsStockManaged BIT);
CREATE TABLE tbItemxClient (ITCL_ITMID INTEGER, ITCL_CLTID INTEGER, ITCL_DefaultPrice DOUBLE);

-- The invoice bill tables that the main window's upgrade checks for (QC's scripts).
CREATE TABLE InvBill (Id INTEGER PRIMARY KEY, Num INTEGER, NumberBill VARCHAR(50), BillDate DATETIME, AmountTotal DOUBLE, [Currency] VARCHAR(10));
CREATE TABLE InvBillDetail (Id INTEGER PRIMARY KEY, NumberBill VARCHAR(50), itemcd VARCHAR(50), description VARCHAR(255), billdate DATETIME, duedate DATETIME, paiddate DATETIME, ispaid BIT, billamt DOUBLE, paidamt DOUBLE, balamt DOUBLE, selected BIT);

-- frmInvBillMain's date search: the bill lines (its key column and the list's item line columns).
CREATE TABLE gdn_invoice_dtl (fk_gdn_invoice_mst_id INTEGER, ItmName VARCHAR(255), NoOfItm1 DOUBLE, NoOfItm2 DOUBLE, LineVal DOUBLE, VatPercent DOUBLE, LineDsc DOUBLE, PriceNoVat DOUBLE, TotNoVat DOUBLE, PriceVat DOUBLE, TotalNoVAT DOUBLE, [Currency] VARCHAR(10), APUSVal DOUBLE, ItemCode VARCHAR(50), ItmClass VARCHAR(50), VatExVal DOUBLE, VatExNum VARCHAR(50), Stamp DOUBLE, StampCode VARCHAR(50), StampPerc DOUBLE, StampAmount DOUBLE, RecItem01 VARCHAR(50), GroupCode VARCHAR(50), CustomItem VARCHAR(255), ItemBarCode VARCHAR(50));

-- frmInvoiceDetail's save: the invoice header and its lines, named after the window's own boxes
-- and grid columns (the program's own invoice table names are hidden).
CREATE TABLE Invoice (InvoiceID INTEGER PRIMARY KEY, InvoiceNo VARCHAR(50), InvoiceDate DATETIME, CustomerName VARCHAR(255), Address VARCHAR(255), NetTotal DOUBLE, Discount DOUBLE, VatRate DOUBLE, Vat DOUBLE, RoundOff DOUBLE, GrandTotal DOUBLE, Remarks VARCHAR(255), BatchType INTEGER, ParentID INTEGER);
CREATE TABLE InvoiceDetail (InvoiceID INTEGER, SrNo INTEGER, ProductName VARCHAR(255), Description VARCHAR(255), Narration VARCHAR(255), MRP DOUBLE, Price DOUBLE, TaxCode VARCHAR(50), Qty DOUBLE, Pcs DOUBLE, DiscPer DOUBLE, TaxVal DOUBLE, TaxAmt DOUBLE, Amount DOUBLE, hsn VARCHAR(50), IsFreeItem BIT);

-- frmInvoiceMain's list: the two invoice views of the batch, by the columns its filter names.
CREATE TABLE vInvoiceList (batchtype INTEGER, parentid INTEGER);
CREATE TABLE vInvoiceListByBatch (batchtype INTEGER, parentid INTEGER);

-- frmInvoiceData's invoice list (its plain SQL's invoices, partners, currencies and document types).
CREATE TABLE TBLINVOICES (ID INTEGER PRIMARY KEY, Barcode VARCHAR(50), PaymentTermDays INTEGER, InvoiceNumber VARCHAR(50), ClientName VARCHAR(255), VoidReference VARCHAR(50), InvoiceDate DATETIME, DueDate DATETIME, InvoiceTotal DOUBLE, CurrentSums DOUBLE, BusinessPartnerID INTEGER, FiscalPeriodID INTEGER, IsClosed BIT, IsVoid BIT, CurrencyID INTEGER, DocumentTypeID INTEGER, DocTypeID VARCHAR(50));
CREATE TABLE TBLBUSINESSPARTNER (ID INTEGER PRIMARY KEY, CreditLimit DOUBLE, CompanyName VARCHAR(255));
CREATE TABLE CURRENCIES (ID INTEGER PRIMARY KEY, CurrencyShortName VARCHAR(10));
CREATE TABLE TAXDOCUMENTS (ID INTEGER PRIMARY KEY, DocumentDescription VARCHAR(255));

-- frmEmployee's delete (its own queries name the employee table only in hidden strings).
CREATE TABLE Employees (EmployeeID INTEGER PRIMARY KEY, EmployeeFirstName VARCHAR(255), EmployeeLastName VARCHAR(255));
