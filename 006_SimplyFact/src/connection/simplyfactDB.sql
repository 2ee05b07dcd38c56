-- simplyfactDB: the schema of the program's database, written from the code (the typed DataSet
-- ZensaTo.simplyfactDBDataSet, its table adapters and the callers in 006/009/003).
-- Runs on an empty database; batches are separated by GO. The empty database in
-- connection\simplyfactDB.mdf is made from this script.
--
-- Tables: ids are bigint identities (the code never passes an id and reads new ids back with
-- SCOPE_IDENTITY() or "ORDER BY id DESC"). Foreign keys follow the DataSet relations where the code
-- stores real ids; the columns where it stores placeholders (In_Products.inv_id -1 / -2,
-- Offert_Products / Order_Products.in_prod_id 0, Subscription_Exceptions.subscription_id 0 or negative,
-- Customer_Holidays.customer before UpdateEmptyCustomerQuery) have none, nor has their twin
-- Workfiche_Products.in_prod_id (its DataSet relation names Products.id).
-- A customer's or supplier's contacts and an invoice's reminders go with it: the program deletes that row
-- alone (an invoice after its products).

CREATE TABLE Countries (
    code nvarchar(2) NOT NULL PRIMARY KEY,
    name nvarchar(50) NOT NULL
)
GO

CREATE TABLE Sectors (
    id bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    name nvarchar(50) NOT NULL
)
GO

CREATE TABLE Banks (
    id bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    name nvarchar(50) NOT NULL,
    bic nvarchar(8) NULL
)
GO

CREATE TABLE PaymentTypes (
    id bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    name nvarchar(50) NOT NULL
)
GO

CREATE TABLE ContactTypes (
    id bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    name nvarchar(50) NOT NULL
)
GO

CREATE TABLE Currencies (
    id bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    name nvarchar(50) NOT NULL,
    symbol nvarchar(5) NOT NULL,
    value float NOT NULL
)
GO

CREATE TABLE Bookyears (
    id bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    name nvarchar(50) NOT NULL,
    startdate datetime NOT NULL,
    enddate nvarchar(50) NOT NULL
)
GO

CREATE TABLE Customers (
    id bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    enabled bit NOT NULL,
    code nvarchar(50) NULL,
    name nvarchar(50) NOT NULL,
    dutable bit NOT NULL,
    contact nvarchar(50) NULL,
    vat nvarchar(50) NULL,
    adress_street nvarchar(50) NULL,
    adress_zip nvarchar(50) NULL,
    adress_city nvarchar(50) NULL,
    adress_country nvarchar(2) NULL,
    customersince datetime NOT NULL,
    sector bigint NULL,
    remarks nvarchar(max) NULL,
    bankaccount nvarchar(50) NULL,
    bankiban nvarchar(50) NULL,
    bankbank bigint NULL,
    paymentmethod bigint NULL,
    paymentterm int NULL,
    paymentdiscount float NULL,
    paymenttax float NULL,
    del_adress_street nvarchar(50) NULL,
    del_adress_zip nvarchar(50) NULL,
    del_adress_city nvarchar(50) NULL,
    del_adress_country nvarchar(2) NULL,
    CONSTRAINT FK_Customers_Banks FOREIGN KEY (bankbank) REFERENCES Banks (id),
    CONSTRAINT FK_Customers_Countries FOREIGN KEY (adress_country) REFERENCES Countries (code),
    CONSTRAINT FK_Customers_PaymentTypes FOREIGN KEY (paymentmethod) REFERENCES PaymentTypes (id),
    CONSTRAINT FK_Customers_Sectors FOREIGN KEY (sector) REFERENCES Sectors (id),
    CONSTRAINT FK_Customers_Countries1 FOREIGN KEY (del_adress_country) REFERENCES Countries (code)
)
GO

CREATE TABLE Contacts (
    id bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    customer bigint NOT NULL,
    contacttype bigint NOT NULL,
    name nvarchar(50) NULL,
    CONSTRAINT FK_Contacts_Contacts FOREIGN KEY (customer) REFERENCES Customers (id) ON DELETE CASCADE,
    CONSTRAINT FK_Contacts_ContactTypes FOREIGN KEY (contacttype) REFERENCES ContactTypes (id)
)
GO

CREATE TABLE Suppliers (
    id bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    enabled bit NOT NULL,
    code nvarchar(50) NULL,
    name nvarchar(50) NOT NULL,
    dutable bit NOT NULL,
    contact nvarchar(50) NULL,
    vat nvarchar(50) NULL,
    adress_street nvarchar(50) NULL,
    adress_zip nvarchar(50) NULL,
    adress_city nvarchar(50) NULL,
    adress_country nvarchar(2) NULL,
    suppliersince datetime NULL,
    remarks nvarchar(max) NULL,
    bankaccount nvarchar(50) NULL,
    bankiban nvarchar(50) NULL,
    bankbank bigint NULL,
    CONSTRAINT FK_Suppliers_Banks FOREIGN KEY (bankbank) REFERENCES Banks (id),
    CONSTRAINT FK_Suppliers_Countries FOREIGN KEY (adress_country) REFERENCES Countries (code)
)
GO

CREATE TABLE SupplierContacts (
    id bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    name nvarchar(50) NULL,
    supplier bigint NOT NULL,
    contacttype bigint NOT NULL,
    CONSTRAINT FK_SupplierContacts_ContactTypes FOREIGN KEY (contacttype) REFERENCES ContactTypes (id),
    CONSTRAINT FK_SupplierContacts_SupplierContacts FOREIGN KEY (supplier) REFERENCES Suppliers (id) ON DELETE CASCADE
)
GO

CREATE TABLE Products (
    id bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    code nvarchar(50) NOT NULL,
    eancode nvarchar(50) NULL,
    name nvarchar(50) NOT NULL,
    description nvarchar(max) NULL,
    netinprice float NULL,
    intaxrate float NULL,
    netoutprice float NULL,
    outtaxrate float NULL,
    war_years decimal(18, 0) NULL,
    war_months decimal(18, 0) NULL,
    war_days decimal(18, 0) NULL,
    nostockcount bit NULL,
    sku nvarchar(50) NULL,
    manufacturer nvarchar(50) NULL,
    productfamily nvarchar(50) NULL,
    category nvarchar(50) NULL
)
GO

CREATE TABLE In_Invoice (
    id bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    inv_nr bigint NOT NULL,
    supplier bigint NOT NULL,
    inv_date datetime NOT NULL,
    payed bit NOT NULL,
    paydate datetime NOT NULL,
    paytype bigint NOT NULL,
    exp_date datetime NOT NULL,
    percent_discount decimal(5, 2) NULL,
    amount_discount money NULL,
    taxfree bit NULL,
    use_remark bit NULL,
    remark nvarchar(max) NULL,
    CONSTRAINT FK_In_Invoice_PaymentTypes FOREIGN KEY (paytype) REFERENCES PaymentTypes (id),
    CONSTRAINT FK_In_Invoice_Suppliers FOREIGN KEY (supplier) REFERENCES Suppliers (id)
)
GO

CREATE TABLE In_Products (
    id bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    prod_id bigint NOT NULL,
    inv_id bigint NULL,
    serial nvarchar(50) NULL,
    in_tax float NULL,
    remark nvarchar(255) NULL,
    manual bit NULL,
    quantity float NULL,
    net_in_price money NULL,
    CONSTRAINT FK_In_Products_Products FOREIGN KEY (prod_id) REFERENCES Products (id)
)
GO

CREATE TABLE Out_Invoice (
    id bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    inv_nr bigint NOT NULL,
    customer bigint NOT NULL,
    inv_date datetime NOT NULL,
    exp_date datetime NOT NULL,
    payed bit NULL,
    payed_date datetime NULL,
    paytype bigint NOT NULL,
    percent_discount decimal(5, 2) NULL,
    amount_discount money NULL,
    taxfree bit NULL,
    use_remark bit NULL,
    remark nvarchar(max) NULL,
    prepaid bit NULL,
    prepaid_date datetime NULL,
    prepaid_amount money NULL,
    prepaid_paytype bigint NULL,
    created_datetime datetime NULL DEFAULT (GETDATE()),
    altered_datetime datetime NULL DEFAULT (GETDATE()),
    CONSTRAINT FK_Out_Invoice_Customer FOREIGN KEY (customer) REFERENCES Customers (id),
    CONSTRAINT FK_Out_Invoice_PaymentTypes FOREIGN KEY (paytype) REFERENCES PaymentTypes (id)
)
GO

CREATE TABLE Out_Products (
    id bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    inv_id bigint NULL,
    in_prod_id bigint NULL,
    quantity float NULL,
    out_price money NULL,
    out_tax decimal(5, 2) NULL,
    remark nvarchar(255) NULL,
    discount_amount money NULL,
    discount_percent decimal(5, 2) NULL,
    CONSTRAINT FK_Out_Products_In_Products FOREIGN KEY (in_prod_id) REFERENCES In_Products (id)
)
GO

CREATE TABLE InvoiceReminders (
    id bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    date datetime NOT NULL,
    out_inv_id bigint NOT NULL,
    surcharge money NULL,
    CONSTRAINT FK_InvoiceReminders_Out_Invoice FOREIGN KEY (out_inv_id) REFERENCES Out_Invoice (id) ON DELETE CASCADE
)
GO

CREATE TABLE Creditnotes (
    id bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    customer bigint NOT NULL,
    date datetime NOT NULL,
    use_remark bit NULL,
    remark nvarchar(max) NULL,
    taxfree bit NULL,
    creditnote_nr bigint NULL,
    amount_discount money NULL,
    percent_discount decimal(5, 2) NULL,
    CONSTRAINT FK_Creditnotes_Customers FOREIGN KEY (customer) REFERENCES Customers (id)
)
GO

CREATE TABLE Creditnote_products (
    id bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    creditnote_id bigint NULL,
    out_prod_id bigint NOT NULL,
    quantity float NULL,
    net_price money NULL,
    tax float NULL,
    remark nvarchar(max) NULL,
    CONSTRAINT FK_Creditnote_products_Creditnote_products FOREIGN KEY (out_prod_id) REFERENCES Out_Products (id)
)
GO

CREATE TABLE Offert (
    id bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    customer bigint NOT NULL,
    order_id bigint NULL,
    offert_date datetime NOT NULL,
    exp_date datetime NOT NULL,
    percent_discount decimal(5, 2) NULL,
    amount_discount money NULL,
    taxfree bit NULL,
    use_remark bit NULL,
    remark nvarchar(max) NULL,
    CONSTRAINT FK_Offert_Customers FOREIGN KEY (customer) REFERENCES Customers (id)
)
GO

CREATE TABLE Offert_Products (
    id bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    prod_id bigint NOT NULL,
    offert_id bigint NULL,
    quantity float NULL,
    net_out_price float NULL,
    out_tax float NULL,
    remark nvarchar(255) NULL,
    in_prod_id bigint NULL,
    CONSTRAINT FK_Offert_Products_Products FOREIGN KEY (prod_id) REFERENCES Products (id)
)
GO

CREATE TABLE [Order] (
    id bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    customer bigint NOT NULL,
    order_date datetime NOT NULL,
    expectation_date datetime NULL,
    percent_discount decimal(5, 2) NULL,
    amount_discount money NULL,
    taxfree bit NULL,
    use_remark bit NULL,
    remark nvarchar(max) NULL,
    delivered bit NULL,
    deliverynote_id bigint NULL,
    invoice_id bigint NULL,
    prepaid money NULL,
    isprepaid bit NULL,
    prepaid_date datetime NULL,
    prepaid_paymenttype bigint NULL,
    CONSTRAINT FK_Order_Customers FOREIGN KEY (customer) REFERENCES Customers (id)
)
GO

CREATE TABLE Order_Products (
    id bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    prod_id bigint NOT NULL,
    in_prod_id bigint NULL,
    order_id bigint NULL,
    quantity float NULL,
    net_out_price float NULL,
    out_tax float NULL,
    remark nvarchar(255) NULL,
    CONSTRAINT FK_Order_Products_Order_Products FOREIGN KEY (prod_id) REFERENCES Products (id)
)
GO

CREATE TABLE Subscriptions (
    id bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    customer bigint NOT NULL,
    startdate datetime NOT NULL,
    periodcount int NOT NULL,
    intervalcount int NOT NULL,
    intervalkind nvarchar(50) NOT NULL,
    paytype bigint NOT NULL,
    topaywithindays int NOT NULL,
    autocreateinvoice bit NULL,
    autoinvoicecount int NULL,
    autoinvoiceplusmin bit NULL,
    autoinvoiceprealertkind nvarchar(50) NULL,
    taxfree bit NULL,
    useremark bit NULL,
    remark nvarchar(max) NULL,
    overruleprodprices bit NULL,
    overruledperiodnetprice money NULL,
    overruledintervalnetpirce money NULL,
    overruledvat float NULL,
    autoinvoiceprealertcount int NULL,
    autoinvoicetimer nvarchar(50) NULL,
    directdebit bigint NULL,
    CONSTRAINT FK_Subscriptions_Customers FOREIGN KEY (customer) REFERENCES Customers (id),
    CONSTRAINT FK_Subscriptions_PaymentTypes FOREIGN KEY (paytype) REFERENCES PaymentTypes (id)
)
GO

CREATE TABLE Subscription_Products (
    id bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    subscription_id bigint NOT NULL,
    product_id bigint NOT NULL,
    quantity float NULL,
    tax float NULL,
    remark nvarchar(max) NULL,
    net_price money NULL,
    CONSTRAINT FK_Subscription_Products_Products FOREIGN KEY (product_id) REFERENCES Products (id)
)
GO

CREATE TABLE Subscription_Exceptions (
    id bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    subscription_id bigint NULL,
    date datetime NOT NULL,
    remark nvarchar(max) NULL
)
GO

CREATE TABLE subscription_products_paused (
    id bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    subscriptionprod_id bigint NOT NULL,
    inpause bit NULL,
    date datetime NOT NULL
)
GO

CREATE TABLE Creditnrs (
    id bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    creditnr nvarchar(50) NOT NULL,
    creditiban nvarchar(50) NOT NULL,
    remark nvarchar(255) NULL
)
GO

CREATE TABLE directdebits (
    id bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    debitnr nvarchar(50) NOT NULL,
    customer bigint NOT NULL,
    debitkey nvarchar(50) NOT NULL,
    startdate datetime NOT NULL,
    creditnr bigint NULL,
    CONSTRAINT FK_customers_directdebits FOREIGN KEY (customer) REFERENCES Customers (id)
)
GO

CREATE TABLE Customer_Holidays (
    id bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    customer bigint NULL,
    date datetime NOT NULL,
    remark nvarchar(max) NULL
)
GO

CREATE TABLE Employees (
    id bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    firstname nvarchar(100) NULL,
    lastname nvarchar(100) NULL,
    employeenr nvarchar(50) NULL
)
GO

CREATE TABLE Workfiche (
    id bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    customer bigint NOT NULL,
    reg_date datetime NOT NULL,
    is_executed bit NULL,
    is_signed bit NULL,
    employee bigint NULL,
    planned_date datetime NULL,
    work_start datetime NULL,
    work_end datetime NULL,
    problem_description nvarchar(max) NULL,
    problem_solution nvarchar(max) NULL,
    CONSTRAINT FK_workfiche_Customers FOREIGN KEY (customer) REFERENCES Customers (id),
    CONSTRAINT FK_workfiche_Employees FOREIGN KEY (employee) REFERENCES Employees (id)
)
GO

CREATE TABLE Workfiche_Products (
    id bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    prod_id bigint NOT NULL,
    in_prod_id bigint NULL,
    workfiche_id bigint NULL,
    quantity float NULL,
    net_out_price float NULL,
    out_tax float NULL,
    remark nvarchar(255) NULL
)
GO

CREATE TABLE Adressbook (
    id bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    name nvarchar(max) NOT NULL,
    email nvarchar(max) NOT NULL
)
GO

CREATE TABLE accountant_mails (
    id bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    invoice_id bigint NOT NULL,
    invoice_type nvarchar(50) NOT NULL,
    accountant_mail nvarchar(200) NOT NULL,
    sent_date datetime NOT NULL,
    mail_result nvarchar(max) NULL
)
GO

CREATE TABLE protection (
    user_protection nvarchar(max) NULL,
    master_protection nvarchar(max) NULL
)
GO

CREATE TABLE Geodata (
    country_code varchar(2) NOT NULL,
    postal_code varchar(20) NULL,
    place_name varchar(180) NULL,
    sub_place_1 varchar(100) NULL,
    sub_code_1 varchar(20) NULL,
    sub_place_2 varchar(100) NULL,
    sub_code_2 varchar(20) NULL,
    sub_place_3 varchar(100) NULL,
    sub_code_3 varchar(20) NULL,
    latitude decimal(9, 6) NULL,
    longitude decimal(9, 6) NULL,
    [precision] int NULL
)
GO
-- Record locks of ZensaTo.cConnector (not in the DataSet).
CREATE TABLE LockTable (
    id bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    locked_item nvarchar(50) NOT NULL,
    locked_id bigint NOT NULL,
    locked_by nvarchar(255) NOT NULL
)
GO

-- Out_Invoice.created_datetime / altered_datetime are read (views, CountByIdAndMaxAlteredDateQuery) but
-- written by no statement of the program: the database stamps them.
CREATE TRIGGER Out_Invoice_Altered ON Out_Invoice
AFTER UPDATE
AS
SET NOCOUNT ON;
UPDATE Out_Invoice SET altered_datetime = GETDATE() WHERE id IN (SELECT id FROM inserted);
GO

-- An invoice without prepayment has no prepaid_paytype (the invoice form leaves it NULL): the view keeps
-- it, with an empty prepaid payment name (the DataSet's PrepaidPaymentName takes no NULL).
CREATE VIEW Out_CompleteInvoicesView
AS
SELECT Out_Invoice.id AS OutInvId, Out_Invoice.inv_nr, Out_Invoice.customer, Out_Invoice.inv_date, Out_Invoice.exp_date,
       Out_Invoice.payed, Out_Invoice.payed_date, Out_Invoice.paytype, Out_Invoice.percent_discount, Out_Invoice.amount_discount,
       Out_Invoice.taxfree, Out_Invoice.use_remark, Out_Invoice.remark,
       Customers.id, Customers.enabled, Customers.code, Customers.name, Customers.dutable, Customers.contact, Customers.vat,
       Customers.adress_street, Customers.adress_zip, Customers.adress_city, Customers.adress_country,
       Customers.del_adress_street, Customers.del_adress_zip, Customers.del_adress_city, Customers.del_adress_country,
       Customers.customersince, Customers.sector, Customers.remarks, Customers.bankaccount, Customers.bankiban, Customers.bankbank,
       Customers.paymentmethod, Customers.paymentterm, Customers.paymentdiscount, Customers.paymenttax,
       PaymentTypes.name AS PaymentName,
       Out_Invoice.prepaid, Out_Invoice.prepaid_date, Out_Invoice.prepaid_amount, Out_Invoice.prepaid_paytype,
       COALESCE(PrepaidPaymentTypes.name, '') AS PrepaidPaymentName,
       Out_Invoice.created_datetime, Out_Invoice.altered_datetime
FROM Out_Invoice
     INNER JOIN Customers ON Customers.id = Out_Invoice.customer
     INNER JOIN PaymentTypes ON PaymentTypes.id = Out_Invoice.paytype
     LEFT OUTER JOIN PaymentTypes AS PrepaidPaymentTypes ON PrepaidPaymentTypes.id = Out_Invoice.prepaid_paytype
GO

CREATE VIEW Out_CompleteProductsView
AS
SELECT Out_Products.id, Out_Products.inv_id, Out_Products.in_prod_id, Out_Products.quantity, Out_Products.out_price, Out_Products.out_tax,
       In_Products.id AS InProd_id, Products.id AS Prod_id, Products.code, Products.eancode, Products.name, Products.description,
       Products.netinprice, Products.intaxrate, Products.netoutprice, Products.outtaxrate,
       Products.war_years, Products.war_months, Products.war_days, Products.nostockcount,
       In_Products.quantity AS In_Quantity, In_Products.serial, In_Products.remark, In_Products.inv_id AS InProd_InvId,
       In_Products.net_in_price AS InProd_netinprice, In_Products.in_tax AS InProd_intax, In_Products.manual,
       Out_Products.remark AS OutProd_remark, Out_Products.discount_amount AS OutProd_discount_amount,
       Out_Products.discount_percent AS OutProd_discount_percent
FROM Out_Products
     INNER JOIN In_Products ON In_Products.id = Out_Products.in_prod_id
     INNER JOIN Products ON Products.id = In_Products.prod_id
GO

-- Per invoice the totals the program computes itself (f86_Current_OutgoingInvoices.RowTotalsAndGridEvents.vb): each line
-- quantity * out_price less its discount_amount, less discount_percent of the rest; then the invoice's
-- percent_discount; VAT is out_tax percent of that net.
CREATE VIEW SoldView
AS
SELECT Out_Invoice.id, Out_Invoice.inv_nr, Out_Invoice.customer, Out_Invoice.inv_date, Out_Invoice.exp_date,
       Out_Invoice.payed, Out_Invoice.payed_date, Out_Invoice.paytype, Out_Invoice.percent_discount, Out_Invoice.amount_discount,
       Out_Invoice.taxfree, Out_Invoice.use_remark, Out_Invoice.remark,
       Out_Invoice.prepaid, Out_Invoice.prepaid_date, Out_Invoice.prepaid_amount, Out_Invoice.prepaid_paytype,
       InvoiceLines.LinesNet * (100 - COALESCE(Out_Invoice.percent_discount, 0)) / 100 AS SubTotalNet,
       InvoiceLines.LinesVat * (100 - COALESCE(Out_Invoice.percent_discount, 0)) / 100 AS SubTotalVat,
       (InvoiceLines.LinesNet + InvoiceLines.LinesVat) * (100 - COALESCE(Out_Invoice.percent_discount, 0)) / 100 AS SubTotalComplete
FROM Out_Invoice
     LEFT OUTER JOIN (SELECT inv_id,
                             SUM((quantity * out_price - COALESCE(discount_amount, 0)) * (100 - COALESCE(discount_percent, 0)) / 100) AS LinesNet,
                             SUM((quantity * out_price - COALESCE(discount_amount, 0)) * (100 - COALESCE(discount_percent, 0)) / 100 * out_tax / 100) AS LinesVat
                      FROM Out_Products
                      GROUP BY inv_id) AS InvoiceLines ON InvoiceLines.inv_id = Out_Invoice.id
GO

CREATE VIEW StockView
AS
SELECT In_Products.id, In_Products.prod_id, In_Products.inv_id, In_Products.quantity, In_Products.serial, In_Products.in_tax,
       In_Products.remark, In_Products.manual,
       Out_Products.id AS OutProd_Id, Out_Products.inv_id AS OutProd_Invid, Out_Products.in_prod_id,
       Out_Products.quantity AS OutProd_Quantity, Out_Products.out_tax, Out_Products.remark AS OutProd_Remark,
       Creditnote_products.out_prod_id, Creditnote_products.net_price, Creditnote_products.tax,
       Products.code, Products.eancode, Products.name, Products.description, Products.netoutprice, Products.outtaxrate, Products.nostockcount,
       Creditnote_products.quantity AS TotalCreditQuantity,
       In_Products.net_in_price, Out_Products.out_price,
       Out_Products.quantity * Out_Products.out_price AS OutTotalNet,
       Out_Products.quantity * Out_Products.out_price * Out_Products.out_tax / 100 AS OutTotalVat,
       Out_Products.quantity * Out_Products.out_price * (100 + Out_Products.out_tax) / 100 AS OutTotalComplete,
       In_Products.quantity * In_Products.net_in_price AS InTotalNet,
       In_Products.quantity * In_Products.net_in_price * In_Products.in_tax / 100 AS InTotalVat,
       In_Products.quantity * In_Products.net_in_price * (100 + In_Products.in_tax) / 100 AS InTotalComplete
FROM In_Products
     LEFT OUTER JOIN Products ON Products.id = In_Products.prod_id
     LEFT OUTER JOIN Out_Products ON Out_Products.in_prod_id = In_Products.id
     LEFT OUTER JOIN Creditnote_products ON Creditnote_products.out_prod_id = Out_Products.id
GO

CREATE VIEW InCompleteProductsView
AS
SELECT In_Products.id, In_Products.prod_id, In_Products.inv_id, In_Products.serial, In_Products.in_tax, In_Products.remark,
       In_Products.manual, Products.code, Products.eancode, Products.name, Products.description, Products.netoutprice,
       Products.outtaxrate, Products.nostockcount, In_Products.quantity, In_Products.net_in_price
FROM In_Products
     LEFT OUTER JOIN Products ON Products.id = In_Products.prod_id
GO

CREATE VIEW ContactsCustomersView
AS
SELECT Contacts.id, Contacts.name, Contacts.contacttype, Customers.name AS contactName
FROM Contacts
     INNER JOIN Customers ON Customers.id = Contacts.customer
GO

CREATE VIEW In_CompleteInvoicesView
AS
SELECT In_Invoice.id, In_Invoice.inv_nr, In_Invoice.supplier, In_Invoice.inv_date, In_Invoice.payed, In_Invoice.paydate,
       In_Invoice.paytype, In_Invoice.exp_date, Suppliers.name, In_Invoice.percent_discount, In_Invoice.amount_discount,
       In_Invoice.taxfree, In_Invoice.use_remark, In_Invoice.remark
FROM In_Invoice
     INNER JOIN Suppliers ON Suppliers.id = In_Invoice.supplier
GO

CREATE VIEW Offert_CompleteProductsView
AS
SELECT Offert_Products.id, Offert_Products.prod_id, Offert_Products.in_prod_id, Offert_Products.offert_id, Offert_Products.quantity,
       Offert_Products.net_out_price, Offert_Products.out_tax, Offert_Products.remark,
       In_Products.inv_id, In_Products.quantity AS in_quantity, In_Products.serial, In_Products.net_in_price AS in_product_netprice,
       In_Products.in_tax, In_Products.remark AS in_prod_remark, In_Products.manual,
       Products.code, Products.eancode, Products.name, Products.description, Products.netinprice AS product_netinprice,
       Products.intaxrate AS product_in_tax, Products.netoutprice AS product_net_out, Products.outtaxrate AS product_out_tax,
       Products.war_years, Products.war_months, Products.nostockcount, Products.war_days
FROM Offert_Products
     INNER JOIN Products ON Products.id = Offert_Products.prod_id
     LEFT OUTER JOIN In_Products ON In_Products.id = Offert_Products.in_prod_id
GO

CREATE VIEW Order_CompleteProductsView
AS
SELECT Order_Products.id, Order_Products.prod_id, Order_Products.in_prod_id, Order_Products.order_id, Order_Products.quantity,
       Order_Products.net_out_price, Order_Products.out_tax, Order_Products.remark,
       In_Products.inv_id, In_Products.quantity AS in_quantity, In_Products.serial, In_Products.net_in_price AS in_product_netprice,
       In_Products.in_tax, In_Products.remark AS in_prod_remark, In_Products.manual,
       Products.code, Products.eancode, Products.name, Products.description, Products.netinprice AS product_netinprice,
       Products.intaxrate AS product_in_tax, Products.netoutprice AS product_net_out, Products.outtaxrate AS product_out_tax,
       Products.war_years, Products.war_months, Products.war_days, Products.nostockcount
FROM Order_Products
     INNER JOIN Products ON Products.id = Order_Products.prod_id
     LEFT OUTER JOIN In_Products ON In_Products.id = Order_Products.in_prod_id
GO

CREATE VIEW Workfiche_CompleteProductsView
AS
SELECT Workfiche_Products.id, Workfiche_Products.prod_id, Workfiche_Products.in_prod_id, Workfiche_Products.workfiche_id,
       Workfiche_Products.quantity, Workfiche_Products.net_out_price, Workfiche_Products.out_tax, Workfiche_Products.remark,
       In_Products.inv_id, In_Products.quantity AS InProductsQuantity, In_Products.serial, In_Products.net_in_price,
       In_Products.in_tax, In_Products.remark AS InProductsRemark, In_Products.manual,
       Products.code, Products.eancode, Products.name, Products.description, Products.netinprice AS ProductNetInPrice,
       Products.intaxrate AS ProductInTaxRate, Products.netoutprice AS ProductNetOutPrice, Products.outtaxrate AS ProductOutTaxRate,
       Products.war_years, Products.war_months, Products.war_days, Products.nostockcount
FROM Workfiche_Products
     INNER JOIN Products ON Products.id = Workfiche_Products.prod_id
     LEFT OUTER JOIN In_Products ON In_Products.id = Workfiche_Products.in_prod_id
GO

CREATE VIEW Offerts_CompleteView
AS
SELECT Offert.id, Offert.customer, Offert.order_id, Offert.offert_date, Offert.exp_date, Offert.percent_discount,
       Offert.amount_discount, Offert.taxfree, Offert.use_remark, Offert.remark,
       Customers.enabled, Customers.code, Customers.name, Customers.dutable, Customers.contact, Customers.vat,
       Customers.adress_street, Customers.adress_zip, Customers.adress_city, Customers.adress_country,
       Customers.del_adress_street, Customers.del_adress_zip, Customers.del_adress_city, Customers.del_adress_country,
       Customers.customersince, Customers.sector, Customers.remarks, Customers.bankaccount, Customers.bankiban, Customers.bankbank,
       Customers.paymentmethod, Customers.paymentterm, Customers.paymentdiscount, Customers.paymenttax
FROM Offert
     INNER JOIN Customers ON Customers.id = Offert.customer
GO

CREATE VIEW Orders_CompleteView
AS
SELECT [Order].id, [Order].customer, [Order].order_date, [Order].expectation_date, [Order].percent_discount,
       [Order].amount_discount, [Order].taxfree, [Order].use_remark, [Order].remark, [Order].delivered,
       [Order].deliverynote_id, [Order].invoice_id, [Order].prepaid,
       Customers.enabled, Customers.code, Customers.name, Customers.dutable, Customers.contact, Customers.vat,
       Customers.adress_street, Customers.adress_zip, Customers.adress_city, Customers.adress_country,
       Customers.del_adress_street, Customers.del_adress_zip, Customers.del_adress_city, Customers.del_adress_country,
       Customers.customersince, Customers.sector, Customers.remarks, Customers.bankaccount, Customers.bankiban, Customers.bankbank,
       Customers.paymentmethod, Customers.paymentterm, Customers.paymentdiscount, Customers.paymenttax,
       [Order].isprepaid, [Order].prepaid_date, [Order].prepaid_paymenttype
FROM [Order]
     INNER JOIN Customers ON Customers.id = [Order].customer
GO

CREATE VIEW Creditnotes_CompleteView
AS
SELECT Creditnotes.id AS CreditnoteId, Creditnotes.customer, Creditnotes.date, Creditnotes.use_remark, Creditnotes.remark,
       Creditnotes.taxfree,
       Customers.enabled, Customers.code, Customers.name, Customers.dutable, Customers.contact, Customers.vat,
       Customers.adress_street, Customers.adress_zip, Customers.adress_city, Customers.adress_country,
       Customers.del_adress_street, Customers.del_adress_zip, Customers.del_adress_city, Customers.del_adress_country,
       Customers.customersince, Customers.sector, Customers.remarks, Customers.bankaccount, Customers.bankiban, Customers.bankbank,
       Customers.paymentmethod, Customers.paymentterm, Customers.paymentdiscount, Customers.paymenttax,
       Creditnotes.creditnote_nr
FROM Creditnotes
     INNER JOIN Customers ON Customers.id = Creditnotes.customer
GO

CREATE VIEW Complete_CreditnoteProductsView
AS
SELECT Creditnote_products.id AS CreditNoteProductId, Creditnote_products.creditnote_id, Creditnote_products.out_prod_id,
       Creditnote_products.quantity, Creditnote_products.net_price, Creditnote_products.tax, Creditnote_products.remark,
       Out_Products.inv_id AS OutInvoiceId, Out_Products.in_prod_id, Out_Products.quantity AS OutProdQuantity,
       Products.id AS ProductId, Products.code, Products.eancode, Products.name, Products.description,
       Products.war_years, Products.war_months, Products.war_days, Products.nostockcount
FROM Creditnote_products
     INNER JOIN Out_Products ON Out_Products.id = Creditnote_products.out_prod_id
     INNER JOIN In_Products ON In_Products.id = Out_Products.in_prod_id
     INNER JOIN Products ON Products.id = In_Products.prod_id
GO

CREATE VIEW CompleteSubscriptionProductsView
AS
SELECT Subscription_Products.id, Subscription_Products.subscription_id, Subscription_Products.product_id,
       Subscription_Products.quantity, Subscription_Products.net_price, Subscription_Products.tax, Subscription_Products.remark,
       Products.code, Products.eancode, Products.name, Products.description, Products.netinprice, Products.intaxrate,
       Products.netoutprice, Products.outtaxrate, Products.war_years, Products.war_months, Products.war_days, Products.nostockcount
FROM Subscription_Products
     INNER JOIN Products ON Products.id = Subscription_Products.product_id
GO

CREATE VIEW CompleteSubscriptionsView
AS
SELECT Subscriptions.id, Subscriptions.customer, Subscriptions.startdate, Subscriptions.periodcount, Subscriptions.intervalcount,
       Subscriptions.intervalkind, Subscriptions.paytype, Subscriptions.topaywithindays, Subscriptions.autocreateinvoice,
       Subscriptions.autoinvoicecount, Subscriptions.autoinvoiceplusmin, Subscriptions.autoinvoiceprealertcount,
       Subscriptions.autoinvoiceprealertkind, Subscriptions.taxfree, Subscriptions.useremark, Subscriptions.remark,
       Subscriptions.overruleprodprices, Subscriptions.overruledperiodnetprice, Subscriptions.overruledintervalnetpirce,
       Subscriptions.overruledvat, Customers.name, PaymentTypes.name AS PayTypeName,
       COALESCE(Subscriptions.autoinvoicetimer, '') AS autoinvoicetimer
FROM Subscriptions
     INNER JOIN Customers ON Customers.id = Subscriptions.customer
     INNER JOIN PaymentTypes ON PaymentTypes.id = Subscriptions.paytype
GO

CREATE VIEW CompleteSubscriptionProductsPausedView
AS
SELECT subscription_products_paused.id, Subscription_Products.subscription_id, subscription_products_paused.subscriptionprod_id,
       subscription_products_paused.inpause, subscription_products_paused.date,
       Products.code AS productcode, Products.eancode, Products.name AS productname, Products.description,
       Customers.code AS customercode, Customers.name AS customername
FROM subscription_products_paused
     INNER JOIN Subscription_Products ON Subscription_Products.id = subscription_products_paused.subscriptionprod_id
     INNER JOIN Products ON Products.id = Subscription_Products.product_id
     INNER JOIN Subscriptions ON Subscriptions.id = Subscription_Products.subscription_id
     INNER JOIN Customers ON Customers.id = Subscriptions.customer
GO

CREATE VIEW DirectDebits_CompleteView
AS
SELECT directdebits.id, directdebits.debitnr, directdebits.customer, directdebits.debitkey, directdebits.startdate,
       Customers.id AS CustomerId, Customers.enabled, Customers.code, Customers.name, Customers.dutable, Customers.contact, Customers.vat,
       Customers.adress_street, Customers.adress_zip, Customers.adress_city, Customers.adress_country,
       Customers.del_adress_street, Customers.del_adress_zip, Customers.del_adress_city, Customers.del_adress_country,
       Customers.customersince, Customers.sector, Customers.remarks, Customers.bankaccount, Customers.bankiban, Customers.bankbank,
       Customers.paymentmethod, Customers.paymentterm, Customers.paymentdiscount, Customers.paymenttax,
       directdebits.creditnr, Creditnrs.creditnr AS creditnumber, Creditnrs.creditiban, Creditnrs.remark
FROM directdebits
     INNER JOIN Customers ON Customers.id = directdebits.customer
     INNER JOIN Creditnrs ON Creditnrs.id = directdebits.creditnr
GO

CREATE VIEW Workfiche_CompleteView
AS
SELECT Workfiche.id AS WorkFicheId, Workfiche.customer, Workfiche.reg_date, Workfiche.is_executed, Workfiche.is_signed,
       Workfiche.employee, Workfiche.planned_date, Workfiche.work_start, Workfiche.work_end,
       Workfiche.problem_description, Workfiche.problem_solution,
       Customers.enabled, Customers.code, Customers.name, Customers.dutable, Customers.contact, Customers.vat,
       Customers.adress_street, Customers.adress_zip, Customers.adress_city, Customers.adress_country,
       Customers.del_adress_street, Customers.del_adress_zip, Customers.del_adress_city, Customers.del_adress_country,
       Customers.customersince, Customers.sector, Customers.remarks, Customers.bankaccount, Customers.bankiban, Customers.bankbank,
       Customers.paymentmethod, Customers.paymentterm, Customers.paymentdiscount, Customers.paymenttax,
       Employees.firstname AS EmployeeFirstName, Employees.lastname AS EmployeeLastName, Employees.employeenr
FROM Workfiche
     INNER JOIN Customers ON Customers.id = Workfiche.customer
     LEFT OUTER JOIN Employees ON Employees.id = Workfiche.employee
GO

-- Stock per incoming product row: bought quantity, sold (Out_Products on it), credited back (Creditnote_products
-- on those sales) and what is left. prod_id is there for the callers' filter.
CREATE VIEW StockOutView
AS
SELECT In_Products.id, In_Products.prod_id, In_Products.quantity,
       Sold.SoldProducts, Credited.CreditProductsQuantity,
       In_Products.quantity - COALESCE(Sold.SoldProducts, 0) + COALESCE(Credited.CreditProductsQuantity, 0) AS AvailableQuantity,
       In_Products.in_tax, In_Products.remark, In_Products.manual,
       Products.code, Products.eancode, Products.name, Products.description, Products.nostockcount,
       In_Products.serial, In_Products.net_in_price
FROM In_Products
     INNER JOIN Products ON Products.id = In_Products.prod_id
     LEFT OUTER JOIN (SELECT in_prod_id, SUM(quantity) AS SoldProducts
                      FROM Out_Products
                      GROUP BY in_prod_id) AS Sold ON Sold.in_prod_id = In_Products.id
     LEFT OUTER JOIN (SELECT Out_Products.in_prod_id, SUM(Creditnote_products.quantity) AS CreditProductsQuantity
                      FROM Creditnote_products
                           INNER JOIN Out_Products ON Out_Products.id = Creditnote_products.out_prod_id
                      GROUP BY Out_Products.in_prod_id) AS Credited ON Credited.in_prod_id = In_Products.id
GO

CREATE VIEW StockProductsView
AS
SELECT Products.id, Products.code, Products.eancode, Products.name, Products.description, Products.netinprice, Products.intaxrate,
       Products.netoutprice, Products.outtaxrate, Products.war_years, Products.war_months, Products.war_days, Products.nostockcount,
       Stock.TotalInProducts, Stock.TotalOutProducts, Stock.CreditProductsQuantity, Stock.TotalAvailable
FROM Products
     LEFT OUTER JOIN (SELECT prod_id, SUM(quantity) AS TotalInProducts, SUM(COALESCE(SoldProducts, 0)) AS TotalOutProducts,
                             SUM(COALESCE(CreditProductsQuantity, 0)) AS CreditProductsQuantity, SUM(AvailableQuantity) AS TotalAvailable
                      FROM StockOutView
                      GROUP BY prod_id) AS Stock ON Stock.prod_id = Products.id
GO

CREATE VIEW IllegalStockView
AS
SELECT StockOutView.id
FROM StockOutView
WHERE StockOutView.AvailableQuantity < 0
GO

-- Main.deleteAllData (menu "Delete all data", first-start prompt) through mc_dbclasses.emptyAllTables.
-- Empties the business data and the protection row (the program stores a fresh one afterwards); keeps the
-- reference lists the settings point to (countries, currencies, payment/contact types, banks, sectors),
-- the book years and the imported postal codes. Children go before their parents.
CREATE PROCEDURE DeleteAllTables
AS
DELETE FROM LockTable;
DELETE FROM accountant_mails;
DELETE FROM InvoiceReminders;
DELETE FROM Creditnote_products;
DELETE FROM Creditnotes;
DELETE FROM Out_Products;
DELETE FROM Out_Invoice;
DELETE FROM Offert_Products;
DELETE FROM Offert;
DELETE FROM Order_Products;
DELETE FROM [Order];
DELETE FROM Workfiche_Products;
DELETE FROM Workfiche;
DELETE FROM Employees;
DELETE FROM In_Products;
DELETE FROM In_Invoice;
DELETE FROM subscription_products_paused;
DELETE FROM Subscription_Products;
DELETE FROM Subscription_Exceptions;
DELETE FROM Subscriptions;
DELETE FROM directdebits;
DELETE FROM Creditnrs;
DELETE FROM Customer_Holidays;
DELETE FROM Contacts;
DELETE FROM SupplierContacts;
DELETE FROM Customers;
DELETE FROM Suppliers;
DELETE FROM Products;
DELETE FROM Adressbook;
DELETE FROM protection;
GO

-- f_StockHistory through mc_dbclasses.GetStockViewByDate: per stock-counted product the stock on @endDate,
-- bought on incoming invoices up to that date, less what was sold from it on outgoing invoices up to that
-- date, plus what credit notes up to that date gave back; StockSubTotal values it at the product's net
-- buy price.
CREATE PROCEDURE stockInProductsCountByDate
    @endDate datetime
AS
SELECT Products.id, Products.code, Products.eancode, Products.name, Products.description,
       Products.netinprice, Products.intaxrate, Products.netoutprice, Products.outtaxrate,
       COALESCE(Bought.InQuantity, 0) - COALESCE(Sold.OutQuantity, 0) + COALESCE(Credited.CreditQuantity, 0) AS StockQuantity,
       (COALESCE(Bought.InQuantity, 0) - COALESCE(Sold.OutQuantity, 0) + COALESCE(Credited.CreditQuantity, 0)) * COALESCE(Products.netinprice, 0) AS StockSubTotal
FROM Products
     LEFT OUTER JOIN (SELECT In_Products.prod_id, SUM(In_Products.quantity) AS InQuantity
                      FROM In_Products
                           INNER JOIN In_Invoice ON In_Invoice.id = In_Products.inv_id
                      WHERE In_Invoice.inv_date <= @endDate
                      GROUP BY In_Products.prod_id) AS Bought ON Bought.prod_id = Products.id
     LEFT OUTER JOIN (SELECT In_Products.prod_id, SUM(Out_Products.quantity) AS OutQuantity
                      FROM Out_Products
                           INNER JOIN Out_Invoice ON Out_Invoice.id = Out_Products.inv_id
                           INNER JOIN In_Products ON In_Products.id = Out_Products.in_prod_id
                           INNER JOIN In_Invoice ON In_Invoice.id = In_Products.inv_id
                      WHERE Out_Invoice.inv_date <= @endDate
                      GROUP BY In_Products.prod_id) AS Sold ON Sold.prod_id = Products.id
     LEFT OUTER JOIN (SELECT In_Products.prod_id, SUM(Creditnote_products.quantity) AS CreditQuantity
                      FROM Creditnote_products
                           INNER JOIN Creditnotes ON Creditnotes.id = Creditnote_products.creditnote_id
                           INNER JOIN Out_Products ON Out_Products.id = Creditnote_products.out_prod_id
                           INNER JOIN In_Products ON In_Products.id = Out_Products.in_prod_id
                           INNER JOIN In_Invoice ON In_Invoice.id = In_Products.inv_id
                      WHERE Creditnotes.date <= @endDate
                      GROUP BY In_Products.prod_id) AS Credited ON Credited.prod_id = Products.id
WHERE Products.nostockcount = 0 OR Products.nostockcount IS NULL
GO

-- f_StockQuantity through mc_dbclasses.GetStockQuantity: every product with what was sold of it on outgoing
-- invoices dated from @startDate to @endDate (NULL when nothing was sold): quantity, net total after the
-- line and invoice discounts, average VAT rate, total including VAT and the average net / gross unit price.
CREATE PROCEDURE StockQuantity
    @startDate datetime,
    @endDate datetime
AS
SELECT Products.id, Products.code, Products.eancode, Products.name, Products.description,
       Products.netinprice, Products.intaxrate, Products.netoutprice, Products.outtaxrate,
       Products.war_years, Products.war_months, Products.war_days, Products.nostockcount,
       Sales.SoldQuantity, Sales.SoldNetTotal, Sales.SoldAvgVat, Sales.SoldBrutTotal,
       Sales.SoldNetTotal / NULLIF(Sales.SoldQuantity, 0) AS SoldAvgNetPrice,
       Sales.SoldBrutTotal / NULLIF(Sales.SoldQuantity, 0) AS SoldAvgBrutPrice
FROM Products
     LEFT OUTER JOIN (SELECT In_Products.prod_id,
                             SUM(Out_Products.quantity) AS SoldQuantity,
                             SUM((Out_Products.quantity * Out_Products.out_price - COALESCE(Out_Products.discount_amount, 0)) * (100 - COALESCE(Out_Products.discount_percent, 0)) / 100 * (100 - COALESCE(Out_Invoice.percent_discount, 0)) / 100) AS SoldNetTotal,
                             AVG(Out_Products.out_tax) AS SoldAvgVat,
                             SUM((Out_Products.quantity * Out_Products.out_price - COALESCE(Out_Products.discount_amount, 0)) * (100 - COALESCE(Out_Products.discount_percent, 0)) / 100 * (100 - COALESCE(Out_Invoice.percent_discount, 0)) / 100 * (100 + Out_Products.out_tax) / 100) AS SoldBrutTotal
                      FROM Out_Products
                           INNER JOIN Out_Invoice ON Out_Invoice.id = Out_Products.inv_id
                           INNER JOIN In_Products ON In_Products.id = Out_Products.in_prod_id
                      WHERE Out_Invoice.inv_date >= @startDate AND Out_Invoice.inv_date <= @endDate
                      GROUP BY In_Products.prod_id) AS Sales ON Sales.prod_id = Products.id
GO

-- Rows the program needs from its first start. The ids are the defaults of its settings:
-- defaultCurrency 1, myBank 1, myCountry BE, myDefaultEmailType 3, defaultPaymentType 4 ("Cash" is what
-- Main.db_pre_check inserts when no payment type exists).
INSERT INTO Countries (code, name) VALUES ('BE', 'Belgium');
GO
INSERT INTO Currencies (name, symbol, value) VALUES ('Euro', N'€', 1);
GO
INSERT INTO Banks (name, bic) VALUES ('My Bank', NULL);
GO
INSERT INTO ContactTypes (name) VALUES ('Phone');
INSERT INTO ContactTypes (name) VALUES ('Mobile');
INSERT INTO ContactTypes (name) VALUES ('Email');
GO
INSERT INTO PaymentTypes (name) VALUES ('Cash');
INSERT INTO PaymentTypes (name) VALUES ('Credit card');
INSERT INTO PaymentTypes (name) VALUES ('Direct debit');
INSERT INTO PaymentTypes (name) VALUES ('Bank transfer');
GO
-- Invoice numbering reads the first start date and last end date of the book years (enddate holds a date
-- string that the program reads back with CDate).
INSERT INTO Bookyears (name, startdate, enddate) VALUES ('2026', '2026-01-01T00:00:00', '2026-12-31');
GO
-- The password row LoginForm checks: the user entry is the program's own encryption of the word "blank"
-- (an empty password, as Main.deleteAllData stores it); the master entry is the one the program stores.
INSERT INTO protection (user_protection, master_protection) VALUES ('ri5qlQTrT7k=', 'Icc2xchI0W0SjXd2MpMvyA==');
GO
