-- The program's database (Database\Billxpress.mdb beside the program), made by the build from
-- this script. It holds the tables and columns that the program's plain SQL and plain column
-- reads name, one CREATE TABLE per table; a window that names more adds them here.
-- Text columns compare without regard to case (COLLATE NOCASE), as the Access engine does.

-- frmCustomer's price list query (Customer, CustomerPrice, Unit, Product) and its Apply (Name, CUFM_CODE).
CREATE TABLE Customer (customerid INTEGER PRIMARY KEY, Name VARCHAR(255) COLLATE NOCASE, CUFM_CODE VARCHAR(50) COLLATE NOCASE);
CREATE TABLE CustomerPrice (CustomerPriceID INTEGER PRIMARY KEY, customerid INTEGER, productID INTEGER, unitId INTEGER, displayUnit INTEGER, CustomerPrice DOUBLE, unitContent DOUBLE, fromqty DOUBLE, Toqty DOUBLE, ManualAmount DOUBLE, IsDeleted BIT);
CREATE TABLE Unit (unitId INTEGER PRIMARY KEY, unitname VARCHAR(50) COLLATE NOCASE);
CREATE TABLE Product (ProductID INTEGER PRIMARY KEY, ProductName VARCHAR(255) COLLATE NOCASE, ManualAddingProductNamer VARCHAR(255) COLLATE NOCASE, ManualQtyProductNama VARCHAR(255) COLLATE NOCASE, IsDiscontinued BIT, IsDeleted BIT);

-- frmUser's login and user name checks; the name check (clsDataBase.DuplicateName) takes the
-- first column of the user's row as its answer, so the row's key comes first.
CREATE TABLE tblUser (userid INTEGER PRIMARY KEY, LoginName VARCHAR(50) COLLATE NOCASE, UserName VARCHAR(255) COLLATE NOCASE);

-- frmProduct's count and code/name lookups.
CREATE TABLE tblProduct (P_ID INTEGER PRIMARY KEY, P_Code VARCHAR(50) COLLATE NOCASE, P_Name VARCHAR(255) COLLATE NOCASE);

-- frmSupplier's list, search and save (AppGlobal's supplier columns).
CREATE TABLE tblSupplier (SupplierID VARCHAR(50) COLLATE NOCASE PRIMARY KEY, SupplierName VARCHAR(255) COLLATE NOCASE, Address VARCHAR(255) COLLATE NOCASE, Address2 VARCHAR(255) COLLATE NOCASE, Address3 VARCHAR(255) COLLATE NOCASE, Phone VARCHAR(50) COLLATE NOCASE, Fax VARCHAR(50) COLLATE NOCASE, Contact VARCHAR(255) COLLATE NOCASE, Mobile VARCHAR(50) COLLATE NOCASE, Email VARCHAR(255) COLLATE NOCASE, AllBook INTEGER, District VARCHAR(255) COLLATE NOCASE, State VARCHAR(255) COLLATE NOCASE, Zip VARCHAR(50) COLLATE NOCASE, Prefix VARCHAR(50) COLLATE NOCASE, GroupDistinct VARCHAR(255) COLLATE NOCASE);

-- frmReceivedMain's locked-entry count and its list.
CREATE TABLE Received (ReceivedID INTEGER PRIMARY KEY, ReceivedNo VARCHAR(50) COLLATE NOCASE, Locked BIT);

-- frmQuotationMain's list and count.
CREATE TABLE QOTHD (ID INTEGER PRIMARY KEY, HNMBR VARCHAR(50) COLLATE NOCASE, HRECN VARCHAR(255) COLLATE NOCASE, HCANO VARCHAR(255) COLLATE NOCASE, HTotalAfterDis DOUBLE, HTAXV DOUBLE, HTotalNet DOUBLE, HOPDT DATETIME, HBRAC INTEGER);

-- frmQuotationMain's item-wise list: the quotation lines, named after the quotation window's line
-- grid (grdQuotationDetail) and its columns, with the quotation (QOTHD.ID) they belong to.
CREATE TABLE QuotationDetail (QuotationID INTEGER, sDes VARCHAR(255) COLLATE NOCASE, curPrice DOUBLE, TotalWOVAT DOUBLE, curTotal DOUBLE);

-- frmQuotationDetail's quotation summary, requisition lookup, price lists and billing names.
CREATE TABLE Quotation (ID INTEGER PRIMARY KEY, ReqID INTEGER, ExpectedDeliveryDate DATETIME);
CREATE TABLE Requisition (ID INTEGER PRIMARY KEY, ReqNo INTEGER);
CREATE TABLE tblPriceList (PriceListID INTEGER PRIMARY KEY, PriceListName VARCHAR(255) COLLATE NOCASE, CustomerID INTEGER);
CREATE TABLE tblBillingName (BillingID INTEGER PRIMARY KEY, BillingName VARCHAR(255) COLLATE NOCASE, CustomerID INTEGER);

-- frmQuotationToInvoice's quotation list.
CREATE TABLE Transactions (TransactionId INTEGER PRIMARY KEY, TransactionDate DATETIME, TransactionNo VARCHAR(50) COLLATE NOCASE, CustomerId INTEGER, TotalAmount DOUBLE, BillingAddress VARCHAR(255) COLLATE NOCASE, ReceivableAmount DOUBLE, TransactionTypeId INTEGER, IsQuotation BIT);
CREATE TABLE Customers (CustomerId INTEGER PRIMARY KEY, CustomerName VARCHAR(255) COLLATE NOCASE, CompanyName VARCHAR(255) COLLATE NOCASE, Mobile VARCHAR(50) COLLATE NOCASE);

-- frmCashMain's packed items and its open orders.
CREATE TABLE tblSales (ItemID INTEGER, Particulars VARCHAR(255) COLLATE NOCASE, PackedQuantity DOUBLE, Pack INTEGER, Status VARCHAR(20) COLLATE NOCASE, BillNumberFull INTEGER);
CREATE TABLE tblItemMaster (ItemID INTEGER PRIMARY KEY, ItemNameTamil VARCHAR(255) COLLATE NOCASE);
CREATE TABLE REAL_SalesOrders (SALESORDER_OrderID INTEGER PRIMARY KEY, SALESORDER_OrderNumber VARCHAR(50) COLLATE NOCASE, SALESORDER_CustomerName VARCHAR(255) COLLATE NOCASE, SALESORDER_OrderDate DATETIME, SALESORDER_DeliveryDate DATETIME, SALESORDER_DueDate DATETIME, SALESORDER_PaidAmount DOUBLE, SALESORDER_NetAmount DOUBLE, SALESORDER_MadeByUserID INTEGER, SALESORDER_BaysID INTEGER, SALESORDER_StoreID INTEGER);
CREATE TABLE REAL_View_Employees (EmployeeID INTEGER PRIMARY KEY, EmployeeNAME VARCHAR(255) COLLATE NOCASE);

-- frmCashToInvoice's article list.
CREATE TABLE tbItem (ITM_ID INTEGER PRIMARY KEY, ITM_Designation1 VARCHAR(255) COLLATE NOCASE, ITM_StockQuantity DOUBLE, ITM_ReservedQuantity DOUBLE, ITM_IsStockManaged BIT);
CREATE TABLE tbItemxClient (ITCL_ITMID INTEGER, ITCL_CLTID INTEGER, ITCL_DefaultPrice DOUBLE);

-- The invoice bill tables that the main window's upgrade checks for (QC's scripts).
CREATE TABLE InvBill (Id INTEGER PRIMARY KEY, Num INTEGER, NumberBill VARCHAR(50) COLLATE NOCASE, BillDate DATETIME, AmountTotal DOUBLE, [Currency] VARCHAR(10) COLLATE NOCASE);
CREATE TABLE InvBillDetail (Id INTEGER PRIMARY KEY, NumberBill VARCHAR(50) COLLATE NOCASE, itemcd VARCHAR(50) COLLATE NOCASE, description VARCHAR(255) COLLATE NOCASE, billdate DATETIME, duedate DATETIME, paiddate DATETIME, ispaid BIT, billamt DOUBLE, paidamt DOUBLE, balamt DOUBLE, selected BIT);

-- frmInvBillMain's date search: the bill lines (its key column and the list's item line columns).
CREATE TABLE gdn_invoice_dtl (fk_gdn_invoice_mst_id INTEGER, ItmName VARCHAR(255) COLLATE NOCASE, NoOfItm1 DOUBLE, NoOfItm2 DOUBLE, LineVal DOUBLE, VatPercent DOUBLE, LineDsc DOUBLE, PriceNoVat DOUBLE, TotNoVat DOUBLE, PriceVat DOUBLE, TotalNoVAT DOUBLE, [Currency] VARCHAR(10) COLLATE NOCASE, APUSVal DOUBLE, ItemCode VARCHAR(50) COLLATE NOCASE, ItmClass VARCHAR(50) COLLATE NOCASE, VatExVal DOUBLE, VatExNum VARCHAR(50) COLLATE NOCASE, Stamp DOUBLE, StampCode VARCHAR(50) COLLATE NOCASE, StampPerc DOUBLE, StampAmount DOUBLE, RecItem01 VARCHAR(50) COLLATE NOCASE, GroupCode VARCHAR(50) COLLATE NOCASE, CustomItem VARCHAR(255) COLLATE NOCASE, ItemBarCode VARCHAR(50) COLLATE NOCASE);

-- frmInvoiceDetail's save: the invoice header and its lines, named after the window's own boxes
-- and grid columns (the program's own invoice table names are hidden).
CREATE TABLE Invoice (InvoiceID INTEGER PRIMARY KEY, InvoiceNo VARCHAR(50) COLLATE NOCASE, InvoiceDate DATETIME, CustomerName VARCHAR(255) COLLATE NOCASE, Address VARCHAR(255) COLLATE NOCASE, NetTotal DOUBLE, Discount DOUBLE, VatRate DOUBLE, Vat DOUBLE, RoundOff DOUBLE, GrandTotal DOUBLE, Remarks VARCHAR(255) COLLATE NOCASE, BatchType INTEGER, ParentID INTEGER);
CREATE TABLE InvoiceDetail (InvoiceID INTEGER, SrNo INTEGER, ProductName VARCHAR(255) COLLATE NOCASE, Description VARCHAR(255) COLLATE NOCASE, Narration VARCHAR(255) COLLATE NOCASE, MRP DOUBLE, Price DOUBLE, TaxCode VARCHAR(50) COLLATE NOCASE, Qty DOUBLE, Pcs DOUBLE, DiscPer DOUBLE, TaxVal DOUBLE, TaxAmt DOUBLE, Amount DOUBLE, hsn VARCHAR(50) COLLATE NOCASE, IsFreeItem BIT);

-- frmInvoiceMain's list: the two invoice views of the batch, by the columns its filter names.
CREATE TABLE vInvoiceList (batchtype INTEGER, parentid INTEGER);
CREATE TABLE vInvoiceListByBatch (batchtype INTEGER, parentid INTEGER);

-- frmInvoiceData's invoice list (its plain SQL's invoices, partners, currencies and document types).
CREATE TABLE TBLINVOICES (ID INTEGER PRIMARY KEY, Barcode VARCHAR(50) COLLATE NOCASE, PaymentTermDays INTEGER, InvoiceNumber VARCHAR(50) COLLATE NOCASE, ClientName VARCHAR(255) COLLATE NOCASE, VoidReference VARCHAR(50) COLLATE NOCASE, InvoiceDate DATETIME, DueDate DATETIME, InvoiceTotal DOUBLE, CurrentSums DOUBLE, BusinessPartnerID INTEGER, FiscalPeriodID INTEGER, IsClosed BIT, IsVoid BIT, CurrencyID INTEGER, DocumentTypeID INTEGER, DocTypeID VARCHAR(50) COLLATE NOCASE);
CREATE TABLE TBLBUSINESSPARTNER (ID INTEGER PRIMARY KEY, CreditLimit DOUBLE, CompanyName VARCHAR(255) COLLATE NOCASE);
CREATE TABLE CURRENCIES (ID INTEGER PRIMARY KEY, CurrencyShortName VARCHAR(10) COLLATE NOCASE);
CREATE TABLE TAXDOCUMENTS (ID INTEGER PRIMARY KEY, DocumentDescription VARCHAR(255) COLLATE NOCASE);

-- frmEmployee's delete (its own queries name the employee table only in hidden strings).
CREATE TABLE Employees (EmployeeID INTEGER PRIMARY KEY, EmployeeFirstName VARCHAR(255) COLLATE NOCASE, EmployeeLastName VARCHAR(255) COLLATE NOCASE);
