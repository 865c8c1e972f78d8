-- The program's database (oxylabdb): every table and column that the code reads or writes.
-- Columns follow the order that the "insert into T values (...)" statements rely on.
create database oxylabdb
GO
use oxylabdb
GO
create table tblfirm (User_ID int identity(1,1) primary key, User_Name nvarchar(200), User_Address nvarchar(400), User_GSTIN nvarchar(50), User_Cname nvarchar(200), User_Mobile nvarchar(50), user_email nvarchar(200), user_emailpswd nvarchar(200), User_key nvarchar(400), User_User nvarchar(50), User_Pass nvarchar(50), User_Scheme nvarchar(50), User_Status nvarchar(50))
create table tbluser (id int identity(1,1) primary key, userid nvarchar(50), pass nvarchar(200), role nvarchar(50), access nvarchar(400), level nvarchar(50))
create table tblclient (clientid int identity(1,1) primary key, clientname nvarchar(200), adress nvarchar(400), mobile nvarchar(50), sex nvarchar(20), age nvarchar(20), dmy nvarchar(20), title nvarchar(20), father nvarchar(200), upid nvarchar(50), f1 nvarchar(50), f2 nvarchar(50), f3 nvarchar(50))
create table tbldoctor (docid int identity(1,1) primary key, docname nvarchar(200), hospital nvarchar(200), doccontact nvarchar(50), docaddress nvarchar(400), f1 float, f2 float, f3 float)
create table tblagent (agid int identity(1,1) primary key, agname nvarchar(200))
create table tblcategory (catid int identity(1,1) primary key, catname nvarchar(200))
create table tblpackage (packid int identity(1,1) primary key, packname nvarchar(200), packrate float, packtest nvarchar(400))
create table tblproduct (productid int identity(1,1) primary key, productname nvarchar(200), type nvarchar(50), unit nvarchar(50), hsn nvarchar(50), description nvarchar(400), price float, gst float, opbalance float)
create table tbltestheader (testid int identity(1,1) primary key, heading nvarchar(200), method nvarchar(200), productid nvarchar(50), comment nvarchar(2000), productname nvarchar(200), type nvarchar(50), hsn nvarchar(50), price float, newpage nvarchar(20))
create table tbltestdetails (did int identity(1,1) primary key, hid int, val1 nvarchar(400), val2 nvarchar(400), val3 nvarchar(400), val4 nvarchar(400), val5 nvarchar(400), min nvarchar(50), max nvarchar(50), mf nvarchar(50), testcode nvarchar(50), indv_method nvarchar(200))
create table tblrefrange (rrid int identity(1,1) primary key, rrname nvarchar(400), proid nvarchar(50), rrsc nvarchar(50), testid nvarchar(50), hi nvarchar(50), low nvarchar(50))
create table tblsuggestions (suid int identity(1,1) primary key, suname nvarchar(2000), proid nvarchar(50), susc nvarchar(50), testid nvarchar(50), abnormal nvarchar(50))
create table tblautorefrange (arrid int identity(1,1) primary key, testcode nvarchar(50), gender nvarchar(20), agefrom int, ageto int, agefromdmy nvarchar(20), agetodmy nvarchar(20), daysfrom int, daysto int, refrange nvarchar(400), hi nvarchar(50), low nvarchar(50))
create table tblagentrate (rid int identity(1,1) primary key, agid int, testid int, rate float)
create table tblSalesInvoiceHeader (id int identity(1,1) primary key, invno nvarchar(50), clientid int, edate datetime, ddate datetime, disper float, othercharges float, paidamount float, paymenttype nvarchar(50), remarks nvarchar(400), subtotal float, discount float, total float, balance float, status nvarchar(50), due float, updatedate datetime, userid int, hosgroup int, refby int)
create table tblSalesInvoiceDetails (id int identity(1,1) primary key, headerid int, productid int, productname nvarchar(200), description int, unit nvarchar(50), qty float, price float, amount float, reporting nvarchar(50))
create table tblSalesInvoicelables (id int identity(1,1) primary key, headerid int, productid int, productname nvarchar(200), description nvarchar(400))
create table tblreportheader (reid int identity(1,1) primary key, heading nvarchar(200), billingid int, userid nvarchar(50), repdate datetime, method nvarchar(200), repno int, comment nvarchar(2000), newpage nvarchar(20))
create table tblreportdetails (redid int identity(1,1) primary key, reid int, val1 nvarchar(400), val2 nvarchar(400), val3 nvarchar(400), val4 nvarchar(400), val5 nvarchar(400), min nvarchar(50), max nvarchar(50), bold int, testcode nvarchar(50), indv_method nvarchar(200))
-- tblreceipt holds the invoice payments and the client receipts (ReceiptEntry) alike.
create table tblreceipt (rh_id int identity(1,1) primary key, theaderid int, tamount float, tmode nvarchar(50), tpaymentdate datetime, tremarks nvarchar(400), tuserid int, client_id int, amount float, mode nvarchar(50), [date] datetime)
GO
-- The default associate "-" (agid 1, as a new invoice takes it) and the first user, admin with
-- the password admin (stored as User_Entry.pswd_en gives it) and every right that Login knows.
insert into tblagent (agname) values ('-')
insert into tbluser (userid,pass,role,access,level) values ('admin','8c6976e5b5410415bde908bd4dee15dfb167a9c873fc4bb8a81f6f2ab448a918','admin','master,new-entry,view_entry,cashbook,user,mis_report,profile,setting,backup','admin')
GO
