-- DALNOREL schema (SQL Server, T-SQL): the tables and columns the program's SQL uses. Run in database DALNOREL after 00-logins.sql.
CREATE TABLE accountbank (
  accountbankid uniqueidentifier NOT NULL PRIMARY KEY DEFAULT (NEWID()), bank nvarchar(255),
  bankname nvarchar(255), money float, ngay nvarchar(50))
GO
CREATE TABLE actualfreight (
  hoadonid uniqueidentifier NOT NULL PRIMARY KEY DEFAULT (NEWID()), Approve bit DEFAULT 0, billno nvarchar(255),
  continued bit DEFAULT 1, CurrencyID uniqueidentifier, doanhsochuathue float, Editable bit DEFAULT 1,
  ghichu nvarchar(max), kihieuhoadon nvarchar(255), masothuenguoi nvarchar(255), mathang nvarchar(255),
  ngaythangnam nvarchar(255), sohoadon nvarchar(255), stt nvarchar(255), tennguoi nvarchar(255), thuegtgt float,
  thuesuat float, updatetime datetime DEFAULT (GETDATE()), userid nvarchar(128) DEFAULT (USER_NAME()), vao bit)
GO
CREATE TABLE agency (
  agency_id uniqueidentifier NOT NULL PRIMARY KEY DEFAULT (NEWID()), Address nvarchar(max),
  agencyname nvarchar(255), continued bit DEFAULT 1, Fax nvarchar(255), Tel nvarchar(255))
GO
CREATE TABLE BillOfLading (
  bl_id uniqueidentifier NOT NULL PRIMARY KEY DEFAULT (NEWID()), agencyname nvarchar(255), BL_NO nvarchar(255),
  cnt nvarchar(255), Consignee_Id uniqueidentifier, ContainerOutBoundNotifyId uniqueidentifier,
  continued bit DEFAULT 1, creativeDate datetime, creativeuser nvarchar(128), Load_Date datetime DEFAULT (GETDATE()),
  Notify_Id uniqueidentifier, Notify2_ID uniqueidentifier, Notify3_ID uniqueidentifier, Pre_Vessel_Id uniqueidentifier,
  ServiceContract nvarchar(255),
  Shipper_Id uniqueidentifier, updatetime datetime DEFAULT (GETDATE()), userid nvarchar(128) DEFAULT (USER_NAME()))
GO
CREATE TABLE billoflading_house (
  blh_id uniqueidentifier NOT NULL PRIMARY KEY DEFAULT (NEWID()), agencyname nvarchar(255),
  air_AccountNo nvarchar(255), air_AgentIATACode nvarchar(255), air_AmountOfInsurance float, air_by1 nvarchar(255),
  air_by2 nvarchar(255), air_ByFirstCarrier nvarchar(255), air_ChgsCode nvarchar(255),
  air_DeclaredValueForCarriage nvarchar(255), air_DeclaredValueForCustoms nvarchar(255),
  air_flightDate nvarchar(255), air_flightVoy nvarchar(255), air_IssuingCarriAgentName nvarchar(255),
  air_Other nvarchar(255), air_SCI nvarchar(255), air_To1 nvarchar(255), air_to2 nvarchar(255),
  air_to3 nvarchar(255), BL_ClauseID uniqueidentifier, bl_id uniqueidentifier, blh_no nvarchar(255),
  cargo_gross_cube nvarchar(255), cargo_gross_weight float, Consignee nvarchar(max), Container_type nvarchar(255),
  ContainerOutBoundNotifyId uniqueidentifier, continued bit DEFAULT 1, mf_filing_type nvarchar(255),
  Notify nvarchar(max), Notify2_ID uniqueidentifier, Notify3_ID uniqueidentifier, NVOCC_MASTER_BL_NO nvarchar(255),
  ServiceContract nvarchar(255), shipper nvarchar(max))
GO
CREATE TABLE billofladingib (
  blib_id uniqueidentifier NOT NULL PRIMARY KEY DEFAULT (NEWID()), agencyname nvarchar(255), bl_type nvarchar(255),
  blib_no nvarchar(255), Consignee nvarchar(max), Consignee_Id uniqueidentifier, continued bit DEFAULT 1,
  CY_CFS_ITEM nvarchar(255), DEL nvarchar(255), DESCRIPTIONFORSHIPPER nvarchar(max),
  DESCRIPTIONOFGOODS nvarchar(max), DEST nvarchar(255), eta nvarchar(255), hbl nvarchar(255),
  ICDPort nvarchar(255), Marks nvarchar(max), MBL nvarchar(255), Notify nvarchar(max), Notify_Id uniqueidentifier,
  POD nvarchar(255), POL nvarchar(255), POR nvarchar(255), QUANTITY20GP float, QUANTITY20RF float,
  QUANTITY40GP float, QUANTITY40HC float, QUANTITY40RF float, QUANTITY40RH float, ref nvarchar(255),
  shipper nvarchar(max), Shipper_Id uniqueidentifier, stt nvarchar(255), vessel nvarchar(255),
  VoyAge nvarchar(255), shippingline nvarchar(255))
GO
CREATE TABLE billonline (
  id uniqueidentifier NOT NULL PRIMARY KEY DEFAULT (NEWID()), editid uniqueidentifier, userupdate nvarchar(128) DEFAULT (USER_NAME()))
GO
CREATE TABLE BL_Clause (
  BL_ClauseID uniqueidentifier NOT NULL PRIMARY KEY DEFAULT (NEWID()))
GO
CREATE TABLE BookingCancelLog (
  BookingCancellog uniqueidentifier NOT NULL PRIMARY KEY DEFAULT (NEWID()), BookingNo nvarchar(255),
  customer nvarchar(255), DateCancel datetime)
GO
CREATE TABLE BookingEDI (
  ContainerOutBoundNotifyId uniqueidentifier, continued bit DEFAULT 1)
GO
CREATE TABLE BOOKINGONLINE (
  BookingNo nvarchar(255), BookingOnlineNo nvarchar(255), continued bit DEFAULT 1)
GO
CREATE TABLE Cargo (
  Amount float, bl_id uniqueidentifier, cargo_gross_weight float, CARGO_RECEVING_DATE nvarchar(255),
  continued bit DEFAULT 1, CTN_CARGO_MEASUREMENT float, CTN_ID uniqueidentifier, Gross nvarchar(255),
  Kind nvarchar(255), note nvarchar(max), ReeferDegree nvarchar(255), SEAL_ID uniqueidentifier,
  temperature_setting nvarchar(255), Unit_Gross nvarchar(255), Vent nvarchar(255))
GO
CREATE TABLE CARGO_DESCRIPTION (
  bl_id uniqueidentifier, Description nvarchar(max))
GO
CREATE TABLE cargo_house (
  Amount float, blh_id uniqueidentifier, continued bit DEFAULT 1, CTN_CARGO_MEASUREMENT float,
  CTN_ID uniqueidentifier, Gross nvarchar(255), HS_CODE nvarchar(255), Kind nvarchar(255),
  SEAL_ID uniqueidentifier, temperature_setting nvarchar(255), Unit_Gross nvarchar(255), UNIT_MEASUREMENT float,
  Vent nvarchar(255))
GO
CREATE TABLE CARGO_MARKS (
  bl_id uniqueidentifier, Marks nvarchar(max))
GO
CREATE TABLE CARGOHouse_DESCRIPTION (
  blh_id uniqueidentifier, Description nvarchar(max))
GO
CREATE TABLE CARGOHouse_MARKS (
  blh_id uniqueidentifier, Marks nvarchar(max))
GO
CREATE TABLE CARGOHouse_Remarks (
  blh_id uniqueidentifier, CARGO_REMARKS nvarchar(max))
GO
CREATE TABLE CargoIb (
  Amount float, blib_id uniqueidentifier, Container_type nvarchar(255), continued bit DEFAULT 1,
  CTN_ID uniqueidentifier, grosscharge nvarchar(255), GrossUnit nvarchar(255), GrossWeight float,
  Kind nvarchar(255), Meas float, measUnit float, note nvarchar(max), RECEIVEDATE nvarchar(255),
  seal nvarchar(255), stt nvarchar(255), STT1 int)
GO
CREATE TABLE charge (
  charge_id uniqueidentifier NOT NULL PRIMARY KEY DEFAULT (NEWID()), Approve bit DEFAULT 0, charge nvarchar(255),
  charge_code nvarchar(255), continued bit DEFAULT 1, form_ID uniqueidentifier, FormId nvarchar(128),
  Menu nvarchar(128), Name nvarchar(255), updatetime datetime DEFAULT (GETDATE()),
  userid nvarchar(128) DEFAULT (USER_NAME()), tariffFCLib float, tariffLCLib float, Editable bit DEFAULT 1)
GO
CREATE TABLE chicilonnhanvien (
  id uniqueidentifier NOT NULL PRIMARY KEY DEFAULT (NEWID()), Approve bit DEFAULT 0, continued bit DEFAULT 1)
GO
CREATE TABLE class (
  Class_ID uniqueidentifier NOT NULL PRIMARY KEY DEFAULT (NEWID()), t1 nvarchar(255), t2 nvarchar(255),
  t3 nvarchar(255), t4 nvarchar(255), t5 nvarchar(255), t6 nvarchar(255), t7 nvarchar(255), t8 nvarchar(255),
  username nvarchar(128))
GO
CREATE TABLE CommissionInbound (
  CommissionInboundid uniqueidentifier NOT NULL PRIMARY KEY DEFAULT (NEWID()), Approve bit DEFAULT 0,
  blib_no nvarchar(255), charge_code nvarchar(255), chungtu nvarchar(255), continued bit DEFAULT 1,
  currency nvarchar(10), Editable bit DEFAULT 1, fileno nvarchar(255), ngaythanhtoan nvarchar(255), price float,
  Receiver nvarchar(255), remarks nvarchar(max), soptpc nvarchar(255), tax float, thanhtoan bit,
  updatetime datetime DEFAULT (GETDATE()), userid nvarchar(128) DEFAULT (USER_NAME()))
GO
CREATE TABLE Commissionoutbound (
  Commissionoutboundid uniqueidentifier NOT NULL PRIMARY KEY DEFAULT (NEWID()), Approve bit DEFAULT 0,
  BL_NO nvarchar(255), charge_code nvarchar(255), chungtu nvarchar(255), continued bit DEFAULT 1,
  currency nvarchar(10), Editable bit DEFAULT 1, fileno nvarchar(255), ngaythanhtoan nvarchar(255), price float,
  Receiver nvarchar(255), remarks nvarchar(max), soptpc nvarchar(255), tax float, thanhtoan bit,
  updatetime datetime DEFAULT (GETDATE()), userid nvarchar(128) DEFAULT (USER_NAME()))
GO
CREATE TABLE CommodityList (
  Address nvarchar(max), continued bit DEFAULT 1, Email nvarchar(255), Fax nvarchar(255), Name nvarchar(255),
  Phone nvarchar(255), ShipperId uniqueidentifier, Website nvarchar(255))
GO
CREATE TABLE Commondity (
  Commondity_ID uniqueidentifier NOT NULL PRIMARY KEY DEFAULT (NEWID()), continued bit DEFAULT 1,
  Commondity nvarchar(255))
GO
CREATE TABLE CongnoCommissionCus (
  CongnoCommissionCusID uniqueidentifier NOT NULL PRIMARY KEY DEFAULT (NEWID()), Approve bit DEFAULT 0,
  BL_NO nvarchar(255), collect int, ContainerOutBoundNotifyId uniqueidentifier, continued bit DEFAULT 1,
  dathanhtoan int, Editable bit DEFAULT 1, id uniqueidentifier, loaitiente nvarchar(10), ngay datetime,
  nguoi nvarchar(255), sohoadon nvarchar(255), sotien float, tigia float, updatetime datetime DEFAULT (GETDATE()),
  userupdate nvarchar(128))
GO
CREATE TABLE CongnoCommissionsale (
  CongnoCommissionSaleid uniqueidentifier NOT NULL PRIMARY KEY DEFAULT (NEWID()), Approve bit DEFAULT 0,
  BL_NO nvarchar(255), collect int, ContainerOutBoundNotifyId uniqueidentifier, continued bit DEFAULT 1,
  dathanhtoan int, Editable bit DEFAULT 1, loaitiente nvarchar(10), ngay datetime, nguoi nvarchar(255),
  sohoadon nvarchar(255), sotien float, tigia float, updatetime datetime DEFAULT (GETDATE()),
  userupdate nvarchar(128))
GO
CREATE TABLE congnohandling (
  congnohandlingid uniqueidentifier NOT NULL PRIMARY KEY DEFAULT (NEWID()), Approve bit DEFAULT 0,
  BL_NO nvarchar(255), collect int, ContainerOutBoundNotifyId uniqueidentifier, continued bit DEFAULT 1,
  dathanhtoan int, Editable bit DEFAULT 1, loaitiente nvarchar(10), ngay datetime, nguoi nvarchar(255),
  sohoadon nvarchar(255), sotien float, tigia float, updatetime datetime DEFAULT (GETDATE()),
  userupdate nvarchar(128))
GO
CREATE TABLE congnoht (
  congnohtid uniqueidentifier NOT NULL PRIMARY KEY DEFAULT (NEWID()), Approve bit DEFAULT 0, BL_NO nvarchar(255),
  collect int, ContainerOutBoundNotifyId uniqueidentifier, continued bit DEFAULT 1, dathanhtoan int,
  Editable bit DEFAULT 1, loaitiente nvarchar(10), ngay datetime, nguoi nvarchar(255), sohoadon nvarchar(255),
  sotien float, tigia float, updatetime datetime DEFAULT (GETDATE()), userupdate nvarchar(128))
GO
CREATE TABLE congnokh (
  congnokhid uniqueidentifier NOT NULL PRIMARY KEY DEFAULT (NEWID()), Approve bit DEFAULT 0, BL_NO nvarchar(255),
  collect int, ContainerOutBoundNotifyId uniqueidentifier, continued bit DEFAULT 1, dathanhtoan int,
  Editable bit DEFAULT 1, filenokh nvarchar(255), loaitiente nvarchar(10), ngay datetime, nguoi nvarchar(255),
  sohoadon nvarchar(255), sotien float, tigia float, updatetime datetime DEFAULT (GETDATE()),
  userupdate nvarchar(128))
GO
CREATE TABLE Consignee (
  Consignee_Id uniqueidentifier NOT NULL PRIMARY KEY DEFAULT (NEWID()), Approve bit DEFAULT 0, ATTN nvarchar(255),
  Consignee_1 nvarchar(max), Consignee_2 nvarchar(max), Consignee_3 nvarchar(max), Consignee_4 nvarchar(max),
  Consignee_5 nvarchar(max), Consignee_6 nvarchar(max), Consignee_Code nvarchar(255), continued bit DEFAULT 1,
  Editable bit DEFAULT 1, Email nvarchar(255), remarks nvarchar(max), tax nvarchar(255),
  updatetime datetime DEFAULT (GETDATE()), userid nvarchar(128) DEFAULT (USER_NAME()), Website nvarchar(255))
GO
CREATE TABLE Container (
  Container_No nvarchar(255), CTN_ID uniqueidentifier, CTN_SIZE_TYPE nvarchar(255))
GO
CREATE TABLE containerlogistics (
  outboundContainersID uniqueidentifier NOT NULL PRIMARY KEY DEFAULT (NEWID()), containerno nvarchar(255),
  containerno1 nvarchar(255), containerno2 nvarchar(255), containerno3 nvarchar(255), containerno4 nvarchar(255),
  containerno5 nvarchar(255), containerno6 nvarchar(255), containerno7 nvarchar(255), containerno8 nvarchar(255),
  containerno9 nvarchar(255), containertype nvarchar(255), outboundid uniqueidentifier, seal nvarchar(255),
  seal1 nvarchar(255), seal2 nvarchar(255), seal3 nvarchar(255), seal4 nvarchar(255), seal5 nvarchar(255),
  seal6 nvarchar(255), seal7 nvarchar(255), seal8 nvarchar(255), seal9 nvarchar(255), sokg float,
  sokhoi nvarchar(50), sokien float, type nvarchar(255))
GO
CREATE TABLE containerLogisticsnotify (
  BookingNo nvarchar(255), carrier nvarchar(255), continued bit DEFAULT 1, Destination nvarchar(255),
  eta nvarchar(255), etd nvarchar(255), PortOfLoading nvarchar(255), PortOfUnLoading nvarchar(255),
  VoyNo nvarchar(255))
GO
CREATE TABLE ContainerOutboundNotify (
  ContainerOutBoundNotifyId uniqueidentifier NOT NULL PRIMARY KEY DEFAULT (NEWID()), AMPM1 nvarchar(255),
  AMPM2 nvarchar(255), AMPMBD nvarchar(255), Approve bit DEFAULT 0, BC nvarchar(255), BD datetime,
  bkcarrier nvarchar(255), BL_ClauseText nvarchar(255), BL_CY_CFS_ITEM nvarchar(255), bl_type nvarchar(255),
  BookingDate datetime, BookingNo nvarchar(255), BookingPerson nvarchar(255), br nvarchar(255),
  CANVASSERCODE nvarchar(255), Capacity nvarchar(255), carrier nvarchar(255), CloseTime nvarchar(255),
  ClosingTime nvarchar(255), CMND nvarchar(255), Cold nvarchar(255), Commondity nvarchar(255),
  connvsl nvarchar(255), Consignee nvarchar(max), cont1 nvarchar(255), cont2 nvarchar(255), cont3 nvarchar(255),
  cont4 nvarchar(255), ContactUs nvarchar(255), ContainerOutboundNotify_Code nvarchar(255),
  continued bit DEFAULT 1, currency nvarchar(10), customer_id uniqueidentifier, CustomsLiquiDate nvarchar(255),
  date_of_issue nvarchar(255), DateClosing1 nvarchar(50), DateClosing2 nvarchar(50),
  Deadfreightcondition nvarchar(255), Deadlineforpayment nvarchar(255), Delay nvarchar(255),
  delivery nvarchar(255), DESCRIPTIONFORSHIPPER nvarchar(max), descriptionofgood nvarchar(max),
  Destination nvarchar(255), Editable bit DEFAULT 1, EmptyContainerPlace nvarchar(255), EmptyMoving nvarchar(255),
  eta datetime, etd datetime, etdts nvarchar(255), EXCHANGE_RATE float, fcllcl nvarchar(255), fileno nvarchar(255),
  FirstSendDate nvarchar(50), FOBCargo nvarchar(255), FullReturnContainerPlace nvarchar(255), Gio1 nvarchar(255),
  Gio2 nvarchar(255), GioBD nvarchar(255), GP20 nvarchar(255), GP40 nvarchar(255), gw nvarchar(255),
  hbl nvarchar(255), HC40 nvarchar(255), HC45 nvarchar(255), lcl_no1 nvarchar(255), lcl_po1 nvarchar(255),
  lcl_quantity1 float, lcl_style1 nvarchar(255), LeavingDate datetime, lichtau nvarchar(50),
  limitedBooking datetime, Load_Date nvarchar(255), LocalCargo nvarchar(255), lockorder bit,
  Market_ID uniqueidentifier, MaxWLocal nvarchar(255), MaxWMainPort nvarchar(255), MBL nvarchar(255),
  mother nvarchar(255), MotherSailingScheduleID uniqueidentifier, Ngaycapcont datetime,
  NO_OF_COPY_BL nvarchar(255), NO_OF_ORIGINAL_BL nvarchar(255) DEFAULT (N'0'), note nvarchar(max), Notify nvarchar(max),
  notShowDes nvarchar(255), Othertermsconditions nvarchar(255), PackingWay nvarchar(255), Payable_At nvarchar(255),
  payer nvarchar(255), PaymentTerm nvarchar(255), pkgs nvarchar(255), PLACE_OF_BL_ISSUE_NAME nvarchar(255),
  Place_Of_Delivery_CODE nvarchar(255), Place_Of_Delivery_Name nvarchar(255),
  PLACE_OF_DESTINATION_CODE nvarchar(255), PLACE_OF_DESTINATION_NAME nvarchar(255) DEFAULT (''),
  PLACE_OF_RECEIPT_CODE nvarchar(255), Place_Of_Receipt_Name nvarchar(255), PlaceOfReceipt nvarchar(255),
  Port_Of_Discharge_CODE nvarchar(255), Port_Of_Discharge_Name nvarchar(255), Port_Of_Loading_Code nvarchar(255),
  PORT_OF_LOADING_ID uniqueidentifier, Port_Of_Loading_Name nvarchar(255), PortOfLoading nvarchar(255),
  PortOfUnLoading nvarchar(255), PreightCharges nvarchar(255), PREPAID_OR_COLLECT nvarchar(255),
  PrepaidAt nvarchar(255), quantity nvarchar(255), quantity1 nvarchar(255), quantity2 nvarchar(255),
  ReceiptContainer nvarchar(255), remarks nvarchar(max), Representative nvarchar(255), REVENUETON nvarchar(255),
  RF20 nvarchar(255), RF40 nvarchar(255), RH40 nvarchar(255), SailingScheduleID uniqueidentifier,
  Sale_ID uniqueidentifier, salecode nvarchar(255), salename nvarchar(255), SCAC_Code nvarchar(255),
  seal1 nvarchar(255), seal2 nvarchar(255), seal3 nvarchar(255), seal4 nvarchar(255), SecondSendDate nvarchar(50),
  Sell_Way nvarchar(255), ServiceContract nvarchar(255), ServiceFeeder nvarchar(255), shipper nvarchar(max),
  shippingline nvarchar(255), ShippingMarks nvarchar(max), slh nvarchar(255), Slot nvarchar(255),
  SlotExchange nvarchar(255), SOC nvarchar(255), SoLuong20FR float, SoLuong20GP float, SoLuong20OT float,
  SoLuong20RF float, SoLuong40FR float, SoLuong40GP float, SoLuong40HC float, SoLuong40OT float, SoLuong40RF float,
  SoLuong40RH float, SoLuong45HC float, SoLuongCBM float, SpecialRemarks nvarchar(max),
  SpencialEquipment nvarchar(255), sr nvarchar(255), SupplyDate nvarchar(255), SupplyOrderPlace nvarchar(255),
  ThirdSendDate nvarchar(50), ToTalContainer float, TOTALPREPAID_IN float, trade_code nvarchar(255),
  TRANSFER_PORT1 nvarchar(255), TRANSFER_PORT2 nvarchar(255), TRANSFER_PORT3 nvarchar(255),
  TRANSFER_PORT4 nvarchar(255), Tranship nvarchar(255), TransiteCargo nvarchar(255), TruckCompany nvarchar(255),
  type nvarchar(255), type1 nvarchar(255), type2 nvarchar(255), type_ nvarchar(255),
  updatetime datetime DEFAULT (GETDATE()), userid nvarchar(128) DEFAULT (USER_NAME()), Ventilation nvarchar(255),
  VIA2 nvarchar(255), VIA3 nvarchar(255), VIA4 nvarchar(255), volumn nvarchar(255), voy nvarchar(255),
  Voymother nvarchar(255), VoyNo nvarchar(255), w20FR nvarchar(255), W20GP nvarchar(255), w20OT nvarchar(255),
  W20RF nvarchar(255), w40FR nvarchar(255), W40GP nvarchar(255), W40HC nvarchar(255), w40OT nvarchar(255),
  W40RF nvarchar(255), W40RH nvarchar(255), W45HC nvarchar(255), Wait int DEFAULT 0, wCBM nvarchar(255),
  WeekOfYear nvarchar(255))
GO
CREATE TABLE containerrepair (
  containerno nvarchar(255), containerno1 nvarchar(255), containerno2 nvarchar(255), containerno3 nvarchar(255),
  containerno4 nvarchar(255), containerno5 nvarchar(255), containerno6 nvarchar(255), containerno7 nvarchar(255),
  containerno8 nvarchar(255), containerno9 nvarchar(255), containertype nvarchar(255), inboundid uniqueidentifier,
  seal nvarchar(255), seal1 nvarchar(255), seal2 nvarchar(255), seal3 nvarchar(255), seal4 nvarchar(255),
  seal5 nvarchar(255), seal6 nvarchar(255), seal7 nvarchar(255), seal8 nvarchar(255), seal9 nvarchar(255),
  sokg float, sokg1 float, sokg2 float, sokg3 float, sokg4 float, sokg5 float, sokg6 float, sokg7 float,
  sokg8 float, sokg9 float, sokhoi float, sokhoi1 float, sokhoi2 float, sokhoi3 float, sokhoi4 float,
  sokhoi5 float, sokhoi6 float, sokhoi7 float, sokhoi8 float, sokhoi9 float, sokien float, sokien1 float,
  sokien2 float, sokien3 float, sokien4 float, sokien5 float, sokien6 float, sokien7 float, sokien8 float,
  sokien9 float, type nvarchar(255))
GO
CREATE TABLE containertype (
  Container_No nvarchar(255), containerno nvarchar(255), containertype nvarchar(255), CTN_SIZE_TYPE nvarchar(255),
  GrossUnit nvarchar(255), GrossWeight float, Meas float, measUnit float, outboundid uniqueidentifier,
  seal nvarchar(255), sokg float, sokhoi nvarchar(50), sokien float, type nvarchar(255))
GO
CREATE TABLE courierdocument (
  courierid uniqueidentifier NOT NULL PRIMARY KEY DEFAULT (NEWID()), AdminDebit float, AdminPhanTramDebit float,
  amountcredit float, amountdebit float, Approve bit DEFAULT 0, CBM nvarchar(255), checkprint bit DEFAULT 0,
  [close] bit,
  com nvarchar(255), continued bit DEFAULT 1, cuoccredit float, CuocDebit float, cur nvarchar(10),
  CY_CFS_ITEM nvarchar(255), Date nvarchar(255), date_ nvarchar(255), datecredit float, dateupdate datetime,
  details nvarchar(max), Detailscredit float, Editable bit DEFAULT 1, eta nvarchar(255), etd nvarchar(255),
  ghichu nvarchar(max), gionhan nvarchar(255), hawb nvarchar(255), khachhangid uniqueidentifier,
  khachhangvatid uniqueidentifier, loaihang nvarchar(255), mahang nvarchar(255), ManualCredit bit, ManualDebit bit,
  mathang nvarchar(255), mawb nvarchar(255), ngaynhan nvarchar(255), ngayps nvarchar(50), nguoinhan nvarchar(255),
  nhacungcap nvarchar(255), noiden nvarchar(255), noidi nvarchar(255), othersCredit float, othersdebit float,
  Pay nvarchar(255), Paycredit nvarchar(255), phuPhiCredit float, phuPhiDebit float, phuphiPhantramCredit float,
  phuPhiPhantramDebit float, profit nvarchar(255), salename nvarchar(255), sokien float, tlcom nvarchar(255),
  trongluongcan nvarchar(255), trongluongdo nvarchar(255), userupdate nvarchar(128), vatCredit float,
  vATDebit float, vatphanTramCredit float, vatPhanTramDebit float, zoneCredit float, zoneDebit float)
GO
CREATE TABLE CURRENCY (
  CurrencyID uniqueidentifier NOT NULL PRIMARY KEY DEFAULT (NEWID()), Approve bit DEFAULT 0,
  continued bit DEFAULT 1, currency nvarchar(10), exchange float, updatetime datetime DEFAULT (GETDATE()))
GO
CREATE TABLE customer (
  customer_id uniqueidentifier NOT NULL PRIMARY KEY DEFAULT (NEWID()), AccountPotantial nvarchar(255),
  Address nvarchar(255), addressTiengviet nvarchar(max), Approve bit DEFAULT 0, ApprovePayer bit,
  ATTN nvarchar(255), BIZName nvarchar(255), Class_ID uniqueidentifier, company nvarchar(255),
  continued bit DEFAULT 1, Country nvarchar(255), Customer_Code nvarchar(255), Editable bit DEFAULT 1,
  Email nvarchar(255), EnglishName nvarchar(255), Fax nvarchar(255), hancongno nvarchar(255),
  Industry nvarchar(255), MainCode nvarchar(255), Nationality nvarchar(255), phuphicourier float,
  Province nvarchar(255), QuyenHan nvarchar(255), Remarks_Customer nvarchar(255), Remarks_sale nvarchar(255),
  salename nvarchar(255), strUser nvarchar(255), taxcode nvarchar(255), Tel nvarchar(255), tilecom nvarchar(255),
  type nvarchar(255), updatetime datetime DEFAULT (GETDATE()), userid nvarchar(255) DEFAULT (USER_NAME()),
  VIPCode nvarchar(255), Web nvarchar(255))
GO
CREATE TABLE CustomerTax (
  customer_id uniqueidentifier NOT NULL PRIMARY KEY, AccountBankID uniqueidentifier, AccountNo nvarchar(255),
  Address nvarchar(255), Approve bit DEFAULT 0, bank nvarchar(255), Company nvarchar(255), continued bit DEFAULT 1,
  currency nvarchar(10), customer nvarchar(255), [Date] datetime, director nvarchar(255), Editable bit DEFAULT 1,
  Exchangerate float, InvoiceNo nvarchar(255), MethodPayment nvarchar(255), serialNo nvarchar(255),
  TaxCode nvarchar(255), updatetime datetime DEFAULT (GETDATE()), userid nvarchar(128) DEFAULT (USER_NAME()))
GO
CREATE TABLE DALNOREL_BookingSea (
  id uniqueidentifier NOT NULL PRIMARY KEY DEFAULT (NEWID()), Approve bit DEFAULT 0, continued bit DEFAULT 1,
  dateupdate datetime, Editable bit DEFAULT 1, hoten nvarchar(255), Manhanvien nvarchar(255) DEFAULT (''),
  userupdate nvarchar(128), SHIPPER nvarchar(max), CONSIGNEE nvarchar(max), NOTIFYPARTY nvarchar(max),
  PONUMBER nvarchar(255), SERVICECONTRACTNUMBER nvarchar(255), SERVICEENQUIRED nvarchar(255), SCACCODE nvarchar(255),
  VESSELVOY nvarchar(255), ETD datetime, PORTOFLOADING nvarchar(255), PORTOFDISCHARGE nvarchar(255),
  PLACEOFDELIVERY nvarchar(255), SERVICEINQUIRED nvarchar(255), CARGORECEIPTMODE nvarchar(255),
  VOLUMENUMBEREQUIPMENTTYPE nvarchar(255), COMMODITY nvarchar(255), NUMBERTYPEOFPACKAGE nvarchar(255),
  GROSSWEIGHTMEASUREMENT nvarchar(255), REEFERSHIPMENTFORREEFER nvarchar(255), FRESHAIREXCHANGEREQUIREMENTS nvarchar(255),
  Ventilation nvarchar(255), AGRICULTURESHIPMENTS nvarchar(255), STUFFINGPLACE nvarchar(255),
  RETUNRFULLCONTAINER nvarchar(255), FREIGHTCHARGES nvarchar(255), SPECIALREQUIREMENTS nvarchar(max),
  SHIPPERCONFIRMATION nvarchar(255))
GO
CREATE TABLE dalnorel_hinh (
  hinhID uniqueidentifier NOT NULL PRIMARY KEY DEFAULT (NEWID()), blob_id uniqueidentifier, path nvarchar(255))
GO
CREATE TABLE DALNOREL_Quotation (
  id uniqueidentifier NOT NULL PRIMARY KEY DEFAULT (NEWID()), [20dc] nvarchar(255), [20rf] nvarchar(255),
  [40dc] nvarchar(255), [40hc] nvarchar(255), [40rf] nvarchar(255), Approve bit DEFAULT 0, carrier nvarchar(255),
  Commodity nvarchar(255), continued bit DEFAULT 1, Date nvarchar(255), dateupdate datetime,
  Destination nvarchar(255), Editable bit DEFAULT 1, Item nvarchar(255), khachhangid uniqueidentifier,
  lcl_cbm nvarchar(255), [no] nvarchar(255), origin nvarchar(255), Payment nvarchar(255),
  schedule_Transit nvarchar(255), transportmode nvarchar(255), userupdate nvarchar(128), validity nvarchar(255))
GO
CREATE TABLE DALNOREL_QuotationDetails (
  id uniqueidentifier NOT NULL PRIMARY KEY DEFAULT (NEWID()), quotationid uniqueidentifier, Dest nvarchar(255),
  Frequency nvarchar(255), OceanFreightPerCBMorTON nvarchar(255), POL nvarchar(255), remarks nvarchar(max),
  Route nvarchar(255), TerminalPort nvarchar(255), TT nvarchar(255), Valid nvarchar(255))
GO
CREATE TABLE dalnorel_sum (
  id uniqueidentifier NOT NULL PRIMARY KEY DEFAULT (NEWID()), company nvarchar(255), customerid uniqueidentifier,
  thanhtiencredit float, thanhtiendebit float, thuecredit float, thuedebit float, tienthuecredit float,
  tienthuedebit float, tongtiencredit float, tongtiendebit float, userid nvarchar(128) DEFAULT (USER_NAME()))
GO
CREATE TABLE dalnorel_tamcongno (
  id uniqueidentifier NOT NULL PRIMARY KEY DEFAULT (NEWID()), baocao nvarchar(255),
  credit nvarchar(50) DEFAULT ('0'), creditVND nvarchar(50) DEFAULT ('0'), cur nvarchar(10), customer nvarchar(255),
  debit nvarchar(50) DEFAULT ('0'), debitVND nvarchar(50) DEFAULT ('0'),
  hbl nvarchar(255), MBL nvarchar(255), ngay nvarchar(50), Ngaycredit nvarchar(50), Ngaydebit nvarchar(50),
  Ngayhoadondebit nvarchar(50), ref nvarchar(255), remarks nvarchar(max), remarksbc nvarchar(max),
  tigiacredit float, tigiadebit float, userid nvarchar(128) DEFAULT (USER_NAME()), vessel nvarchar(255))
GO
CREATE TABLE DEMBILL (
  blib_no nvarchar(255), continued bit DEFAULT 1, DeMurrageDate nvarchar(255))
GO
CREATE TABLE Department (
  Code nvarchar(50) NOT NULL PRIMARY KEY, Name nvarchar(255))
GO
CREATE TABLE ETASchedule (
  continued bit DEFAULT 1, portid uniqueidentifier, SailingScehduleID uniqueidentifier)
GO
CREATE TABLE express_port_zone (
  portid uniqueidentifier, zoneid uniqueidentifier)
GO
CREATE TABLE Express_Proposal_DTDFCL (
  id uniqueidentifier NOT NULL PRIMARY KEY DEFAULT (NEWID()), [2-billFee20] nvarchar(255),
  [2-billFee40] nvarchar(255), [2-customs20] nvarchar(255), [2-customs40] nvarchar(255),
  [2-customsFee20] nvarchar(255), [2-customsFee40] nvarchar(255), [2-delivery20] nvarchar(255),
  [2-delivery40] nvarchar(255), [2-ebs20] nvarchar(255), [2-ebs40] nvarchar(255), [2-lift20] nvarchar(255),
  [2-lift40] nvarchar(255), [2-numberofCtnr20] nvarchar(255), [2-numberofCtnr40] nvarchar(255),
  [2-surrender20] nvarchar(255), [2-surrender40] nvarchar(255), [2-thc20] nvarchar(255), [2-thc40] nvarchar(255),
  [20] nvarchar(255), [201] nvarchar(255), [202] nvarchar(255), [3-cic20] nvarchar(255), [3-cic40] nvarchar(255),
  [3-cleaningfee20] nvarchar(255), [3-cleaningfee40] nvarchar(255), [3-customs20] nvarchar(255),
  [3-customs40] nvarchar(255), [3-delivery20] nvarchar(255), [3-delivery40] nvarchar(255), [3-lift20] nvarchar(255),
  [3-lift40] nvarchar(255), [3-numberofctnr20] nvarchar(255), [3-numberofctnr40] nvarchar(255),
  [3-thc20] nvarchar(255), [3-thc40] nvarchar(255), [40] nvarchar(255), [401] nvarchar(255), [402] nvarchar(255),
  [40hq] nvarchar(255), [40hq1] nvarchar(255), [40hq2] nvarchar(255), Approve bit DEFAULT 0,
  continued bit DEFAULT 1, customerid uniqueidentifier, CustomsFee20 nvarchar(255), CustomsFee40 nvarchar(255),
  Date datetime, dateupdate datetime, do20 nvarchar(255), do40 nvarchar(255), Editable bit DEFAULT 1,
  effdate datetime, handling20 nvarchar(255), handling40 nvarchar(255), note nvarchar(max),
  proposalno nvarchar(255), routing nvarchar(255), routing1 nvarchar(255), routing2 nvarchar(255),
  sale nvarchar(255), servicecode nvarchar(255), shippingline nvarchar(255), shippingline1 nvarchar(255),
  shippingline2 nvarchar(255), transittime nvarchar(255), userupdate nvarchar(128), validity nvarchar(255))
GO
CREATE TABLE Express_proposal_dtdLCL (
  id uniqueidentifier NOT NULL PRIMARY KEY DEFAULT (NEWID()), [1cbm] nvarchar(255), [2-add] nvarchar(255),
  [2-cfs] nvarchar(255), [2-customsfee] nvarchar(255), [2-ebs] nvarchar(255), [2-thc] nvarchar(255),
  [2-upto] nvarchar(255), [2-volume] nvarchar(255), [3-add] nvarchar(255), [3-cfs] nvarchar(255),
  [3-cic] nvarchar(255), [3-thc] nvarchar(255), [3-upto] nvarchar(255), [3-volume] nvarchar(255),
  Approve bit DEFAULT 0, continued bit DEFAULT 1, customerid uniqueidentifier, customsfee nvarchar(255),
  Date datetime, dateupdate datetime, do nvarchar(255), Editable bit DEFAULT 1, effdate datetime,
  handling nvarchar(255), min nvarchar(255), note nvarchar(max), POD nvarchar(255), POL nvarchar(255),
  proposalno nvarchar(255), sale nvarchar(255), servicecode nvarchar(255), transittime nvarchar(255),
  userupdate nvarchar(128), validity nvarchar(255))
GO
CREATE TABLE Express_Proposal_other (
  id uniqueidentifier NOT NULL PRIMARY KEY DEFAULT (NEWID()), [100] nvarchar(255), [1000] nvarchar(255),
  [10001] nvarchar(255), [10002] nvarchar(255), [1001] nvarchar(255), [1002] nvarchar(255),
  [2-billfee] nvarchar(255), [2-co] nvarchar(255), [2-customs] nvarchar(255), [2-Fumigation] nvarchar(255),
  [2-OutboundCustoms100] nvarchar(255), [2-OutboundCustoms1000] nvarchar(255), [2-OutboundCustoms300] nvarchar(255),
  [2-OutboundCustoms45] nvarchar(255), [2-OutboundCustoms500] nvarchar(255), [2-OutboundCustomsMin] nvarchar(255),
  [2-OutboundCustomsN] nvarchar(255), [2-pickup100] nvarchar(255), [2-pickup1000] nvarchar(255),
  [2-pickup300] nvarchar(255), [2-pickup45] nvarchar(255), [2-pickup500] nvarchar(255), [2-pickupMin] nvarchar(255),
  [2-pickupn] nvarchar(255), [2-TCS] nvarchar(255), [3-customsFee] nvarchar(255), [3-delivery100] nvarchar(255),
  [3-delivery1000] nvarchar(255), [3-delivery300] nvarchar(255), [3-delivery45] nvarchar(255),
  [3-delivery500] nvarchar(255), [3-deliverymin] nvarchar(255), [3-deliveryn] nvarchar(255),
  [3-dofee] nvarchar(255), [3-handlingFee] nvarchar(255), [3-inboundCustoms100] nvarchar(255),
  [3-inboundCustoms1000] nvarchar(255), [3-inboundCustoms300] nvarchar(255), [3-inboundCustoms45] nvarchar(255),
  [3-inboundCustoms500] nvarchar(255), [3-inboundCustomsMin] nvarchar(255), [3-inboundCustomsn] nvarchar(255),
  [3-tcsfee] nvarchar(255), [300] nvarchar(255), [3001] nvarchar(255), [3002] nvarchar(255), [45] nvarchar(255),
  [451] nvarchar(255), [452] nvarchar(255), [500] nvarchar(255), [5001] nvarchar(255), [5002] nvarchar(255),
  airline nvarchar(255), airline1 nvarchar(255), airline2 nvarchar(255), Approve bit DEFAULT 0,
  billfee nvarchar(255), billfee1 nvarchar(255), billfee2 nvarchar(255), continued bit DEFAULT 1,
  customerid uniqueidentifier, Date datetime, dateupdate datetime, des nvarchar(255), des1 nvarchar(255),
  des2 nvarchar(255), Editable bit DEFAULT 1, effdate datetime, fsc nvarchar(255), fsc1 nvarchar(255),
  fsc2 nvarchar(255), min nvarchar(255), min1 nvarchar(255), min2 nvarchar(255), N nvarchar(255), n1 nvarchar(255),
  n2 nvarchar(255), note nvarchar(max), OtherCharges nvarchar(255), OtherCharges1 nvarchar(255),
  OtherCharges2 nvarchar(255), proposalno nvarchar(255), sale nvarchar(255), servicecode nvarchar(255),
  userupdate nvarchar(128), validity nvarchar(255), wrsc nvarchar(255), wrsc1 nvarchar(255), wrsc2 nvarchar(255))
GO
CREATE TABLE express_quotation (
  codeselling nvarchar(255), customerid uniqueidentifier)
GO
CREATE TABLE express_rate (
  id uniqueidentifier NOT NULL PRIMARY KEY DEFAULT (NEWID()), code nvarchar(255), Curr nvarchar(255),
  doc nvarchar(255), effdate datetime, price float, type nvarchar(255), weight float, zoneid uniqueidentifier)
GO
CREATE TABLE express_tileimport (
  id uniqueidentifier NOT NULL PRIMARY KEY DEFAULT (NEWID()), code nvarchar(255), dateupdate datetime,
  userupdate nvarchar(128))
GO
CREATE TABLE express_zone (
  id uniqueidentifier NOT NULL PRIMARY KEY DEFAULT (NEWID()), code nvarchar(255), pwd nvarchar(255))
GO
CREATE TABLE FilterList (
  Caption nvarchar(255), FieldId nvarchar(128), TableId nvarchar(128), Sequence int, FieldType nvarchar(1))
GO
CREATE TABLE FormList (
  FormId nvarchar(128) NOT NULL PRIMARY KEY, Menu nvarchar(128), Name nvarchar(255))
GO
CREATE TABLE Freight_Charge_IB (
  blib_id uniqueidentifier, Container_type nvarchar(255), continued bit DEFAULT 1, currency nvarchar(10),
  CustomerIDcredit uniqueidentifier, CustomerIDdebit uniqueidentifier, items nvarchar(255), noteban nvarchar(max), notebuy nvarchar(max),
  priceban float, pricebantruocthue float, pricebuy float, pricebuytruocthue float, quantity float,
  remarks nvarchar(max), remarkscredit float, tax float, taxpriceban float, taxpricebuy float,
  updatetime datetime DEFAULT (GETDATE()), userid nvarchar(128) DEFAULT (USER_NAME()))
GO
CREATE TABLE Freight_Charge_Master (
  Amount float, bl_id uniqueidentifier, blh_id uniqueidentifier, charge_id uniqueidentifier,
  Container_type nvarchar(255), continued bit DEFAULT 1, currency nvarchar(10), items nvarchar(255),
  payable_at_id uniqueidentifier, POP nvarchar(255), PrePaid_Collect nvarchar(255), quantity float,
  unitpricesale float, vessel nvarchar(255))
GO
CREATE TABLE freight_charge_ob (
  blh_id uniqueidentifier, Container_type nvarchar(255), continued bit DEFAULT 1, currency nvarchar(10),
  CustomerIDcredit uniqueidentifier, CustomerIDdebit uniqueidentifier, items nvarchar(255), noteban nvarchar(max), notebuy nvarchar(max),
  priceban float, pricebantruocthue float, pricebuy float, pricebuytruocthue float, quantity float,
  remarks nvarchar(max), remarkscredit float, tax float, taxpriceban float, taxpricebuy float,
  updatetime datetime DEFAULT (GETDATE()), userid nvarchar(128) DEFAULT (USER_NAME()))
GO
CREATE TABLE FreightNoteOther (
  BL_NO nvarchar(255), charge_code nvarchar(255), continued bit DEFAULT 1, currency nvarchar(10), Fee float,
  quantity float, type nvarchar(255))
GO
CREATE TABLE freightsale (
  FreightSale_ID uniqueidentifier NOT NULL PRIMARY KEY DEFAULT (NEWID()), Approve bit DEFAULT 0, buy nvarchar(255),
  chargecode nvarchar(255), ContainerOutBoundNotifyId uniqueidentifier, continued bit DEFAULT 1,
  dateupdatesale nvarchar(255), DateUpdatetarrif nvarchar(255), freight nvarchar(255), freightsale nvarchar(255),
  Kind nvarchar(255), note nvarchar(max), note1 nvarchar(max), payterm nvarchar(255), paytermsale nvarchar(255),
  PaytermSpecial nvarchar(255), pricecredittruocthue float, pricedebittruocthue float, remarks nvarchar(max),
  remarkscredit float, sale nvarchar(255), ServiceTermPOD nvarchar(255), ServiceTermPOL nvarchar(255), tax float,
  taxpricecredit float, taxpricedebit float, unit nvarchar(255), userupdatesale nvarchar(255),
  userupdatetarrif nvarchar(255), Charge nvarchar(255), commisioncus float, dateupdatespecial datetime,
  Editable bit DEFAULT 1, FreightSpecial nvarchar(255), remain float, UpdateTime datetime DEFAULT (GETDATE()),
  UserId nvarchar(128) DEFAULT (USER_NAME()), UserUpdateSpecial nvarchar(128))
GO
CREATE TABLE FreightTariff (
  FreightTariffID uniqueidentifier NOT NULL PRIMARY KEY DEFAULT (NEWID()), Approve bit DEFAULT 0,
  continued bit DEFAULT 1, Date datetime, DateExp datetime, DateREF datetime, GP20 nvarchar(255),
  GP40 nvarchar(255), HC40 nvarchar(255), HC45 nvarchar(255), Market_ID uniqueidentifier, POD nvarchar(255),
  POL nvarchar(255), RF20 nvarchar(255), RF40 nvarchar(255), RH40 nvarchar(255), TariffREF nvarchar(255),
  updatetime datetime DEFAULT (GETDATE()), userid nvarchar(128) DEFAULT (USER_NAME()))
GO
CREATE TABLE giayuyquyen (
  giayuyquyenID uniqueidentifier NOT NULL PRIMARY KEY DEFAULT (NEWID()), Approve bit DEFAULT 0,
  billno nvarchar(255), billnophu nvarchar(255), chuyenbay nvarchar(255), continued bit DEFAULT 1,
  customername nvarchar(255), den nvarchar(255), diachi nvarchar(255), Editable bit DEFAULT 1,
  hethan nvarchar(255), loaihang nvarchar(255), masothue nvarchar(255), ngaychuyenbay nvarchar(255), so nvarchar(255),
  sokien nvarchar(255), ten nvarchar(255), trongluong nvarchar(255), tu nvarchar(255),
  updatetime datetime DEFAULT (GETDATE()), userid nvarchar(128) DEFAULT (USER_NAME()), weightcharge nvarchar(255))
GO
CREATE TABLE handlingInbound (
  handlingInboundid uniqueidentifier NOT NULL PRIMARY KEY DEFAULT (NEWID()), agencyname nvarchar(255),
  Approve bit DEFAULT 0, blib_id uniqueidentifier, charge_code nvarchar(255), checkprint bit,
  chungtu nvarchar(255), continued bit DEFAULT 1, currency nvarchar(10), customerid uniqueidentifier,
  Editable bit DEFAULT 1, ngay datetime, ngaythanhtoan nvarchar(50), [no] nvarchar(255), pricecredit float,
  pricecredittruocthue nvarchar(255), pricedebit float, pricedebittruocthue nvarchar(255), quantity float,
  remarks nvarchar(max), remarkscredit nvarchar(255), soptpc nvarchar(255), stt nvarchar(255), tax nvarchar(255),
  taxpricecredit nvarchar(255), taxpricedebit nvarchar(255), thanhtoan bit, unit nvarchar(255),
  updatetime datetime DEFAULT (GETDATE()), userid nvarchar(128) DEFAULT (USER_NAME()))
GO
CREATE TABLE handlingOutbound (
  handlingoutboundid uniqueidentifier NOT NULL PRIMARY KEY DEFAULT (NEWID()), agency_id uniqueidentifier,
  agencyname nvarchar(255), Approve bit DEFAULT 0, bl_id uniqueidentifier, charge_code nvarchar(255), checkprint bit,
  chungtu nvarchar(255),
  continued bit DEFAULT 1, currency nvarchar(10), customerid uniqueidentifier, Editable bit DEFAULT 1,
  foragency nvarchar(255), mf_filing_type nvarchar(255), ngay datetime, ngaythanhtoan nvarchar(50),
  [no] nvarchar(255), price float, pricecredit float, pricecredittruocthue nvarchar(255), pricedebit float,
  pricedebittruocthue nvarchar(255), quantity float, remarks nvarchar(max), remarkscredit nvarchar(255),
  show nvarchar(255), soptpc nvarchar(255), stt nvarchar(255), tax nvarchar(255), taxpricecredit nvarchar(255),
  taxpricedebit nvarchar(255), thanhtoan bit, unit nvarchar(255), updatetime datetime DEFAULT (GETDATE()),
  userid nvarchar(128) DEFAULT (USER_NAME()))
GO
CREATE TABLE history (
  HistoryId uniqueidentifier NOT NULL PRIMARY KEY DEFAULT (NEWID()), TableName nvarchar(128),
  KeyField nvarchar(128), KeyValue nvarchar(255), Data nvarchar(max), UserId nvarchar(128) DEFAULT (USER_NAME()),
  UpdateTime datetime DEFAULT (GETDATE()))
GO
CREATE TABLE ICM (
  icmid uniqueidentifier NOT NULL PRIMARY KEY DEFAULT (NEWID()), a1 nvarchar(255), a10 nvarchar(255),
  a11 nvarchar(255), a12 nvarchar(255), a13 nvarchar(255), a14 nvarchar(255), a15 nvarchar(255), a16 nvarchar(255),
  a17 nvarchar(255), a18 nvarchar(255), a19 nvarchar(255), a2 nvarchar(255), a20 nvarchar(255), a21 nvarchar(255),
  a22 nvarchar(255), a23 nvarchar(255), a24 nvarchar(255), a25 nvarchar(255), a26 nvarchar(255), a27 nvarchar(255),
  a28 nvarchar(255), a29 nvarchar(255), a3 nvarchar(255), a30 nvarchar(255), a31 nvarchar(255), a32 nvarchar(255),
  a33 nvarchar(255), a34 nvarchar(255), a35 nvarchar(255), a36 nvarchar(255), a37 nvarchar(255), a38 nvarchar(255),
  a39 nvarchar(255), a4 nvarchar(255), a40 nvarchar(255), a41 nvarchar(255), a42 nvarchar(255), a43 nvarchar(255),
  a44 nvarchar(255), a45 nvarchar(255), a46 nvarchar(255), a47 nvarchar(255), a48 nvarchar(255), a49 nvarchar(255),
  a5 nvarchar(255), a50 nvarchar(255), a51 nvarchar(255), a52 nvarchar(255), a53 nvarchar(255), a6 nvarchar(255),
  a7 nvarchar(255), a8 nvarchar(255), a9 nvarchar(255), b1 bit, b10 bit, b11 bit, b12 bit, b13 nvarchar(255),
  b14 nvarchar(255), b15 nvarchar(255), b16 nvarchar(255), b17 nvarchar(255), b18 nvarchar(255), b19 nvarchar(255),
  b2 bit, b20 nvarchar(255), b21 nvarchar(255), b22 nvarchar(255), b24 nvarchar(255), b25 nvarchar(255),
  b26 nvarchar(255), b27 nvarchar(255), b28 nvarchar(255), b29 nvarchar(255), b3 bit, b30 nvarchar(255),
  b31 nvarchar(255), b32 bit, b33 nvarchar(255), b34 bit, b35 bit, b36 bit, b37 bit, b38 bit, b39 bit, b4 bit,
  b40 bit, b41 bit, b42 bit, b43 bit, b44 bit, b45 bit, b46 bit, b47 bit, b48 bit, b49 bit, b5 bit, b50 bit,
  b51 bit, b52 bit, b53 bit, b54 bit, b55 nvarchar(255), b56 nvarchar(255), b57 bit, b58 bit, b59 bit, b6 bit,
  b7 bit, b8 bit, b9 bit, Bc34 nvarchar(255), c1 bit, c10 bit, c11 bit, c12 bit, c13 nvarchar(255),
  c14 nvarchar(255), c15 nvarchar(255), c16 nvarchar(255), c17 nvarchar(255), c18 nvarchar(255), c19 nvarchar(255),
  c2 bit, c3 bit, c4 bit, c5 bit, c6 bit, c7 bit, c8 bit, c9 bit, continued bit DEFAULT 1,
  customerid uniqueidentifier, d1 nvarchar(255), d10 nvarchar(255), d11 nvarchar(255), d12 nvarchar(255),
  d13 nvarchar(255), d14 nvarchar(255), d15 nvarchar(255), d16 nvarchar(255), d17 nvarchar(255), d18 nvarchar(255),
  d19 nvarchar(255), d2 nvarchar(255), d20 nvarchar(255), d21 nvarchar(255), d22 nvarchar(255), d23 nvarchar(255),
  d24 nvarchar(255), d25 nvarchar(255), d26 nvarchar(255), d27 nvarchar(255), d28 nvarchar(255), d29 nvarchar(255),
  d3 nvarchar(255), d30 nvarchar(255), d31 nvarchar(255), d32 nvarchar(255), d33 nvarchar(255), d34 nvarchar(255),
  d35 nvarchar(255), d36 nvarchar(255), d37 nvarchar(255), d38 nvarchar(255), d39 nvarchar(255), d4 nvarchar(255),
  d40 nvarchar(255), d41 nvarchar(255), d42 nvarchar(255), d43 nvarchar(255), d44 nvarchar(255), d45 nvarchar(255),
  d46 nvarchar(255), d47 nvarchar(255), d48 nvarchar(255), d49 nvarchar(255), d5 nvarchar(255), d50 nvarchar(255),
  d51 nvarchar(255), d52 nvarchar(255), d53 nvarchar(255), d54 nvarchar(255), d6 nvarchar(255), d7 nvarchar(255),
  d8 nvarchar(255), d9 nvarchar(255), dateicm nvarchar(255), e1 nvarchar(255), e10 nvarchar(255),
  e11 nvarchar(255), e12 nvarchar(255), e13 nvarchar(255), e14 nvarchar(255), e15 nvarchar(255), e16 nvarchar(255),
  e17 nvarchar(255), e18 nvarchar(255), e19 nvarchar(255), e2 nvarchar(255), e20 nvarchar(255), e21 nvarchar(255),
  e22 nvarchar(255), e23 nvarchar(255), e24 nvarchar(255), e25 nvarchar(255), e26 nvarchar(255), e27 nvarchar(255),
  e28 nvarchar(255), e29 nvarchar(255), e3 nvarchar(255), e30 nvarchar(255), e31 nvarchar(255), e32 nvarchar(255),
  e33 nvarchar(255), e34 nvarchar(255), e35 nvarchar(255), e36 nvarchar(255), e37 nvarchar(255), e38 nvarchar(255),
  e39 nvarchar(255), e4 nvarchar(255), e40 nvarchar(255), e41 nvarchar(255), e42 nvarchar(255), e43 nvarchar(255),
  e44 nvarchar(255), e45 nvarchar(255), e46 nvarchar(255), e47 nvarchar(255), e48 nvarchar(255), e49 nvarchar(255),
  e5 nvarchar(255), e50 nvarchar(255), e51 nvarchar(255), e52 nvarchar(255), e53 nvarchar(255), e54 nvarchar(255),
  e6 nvarchar(255), e7 nvarchar(255), e8 nvarchar(255), e9 nvarchar(255), f1 nvarchar(255), f10 nvarchar(255),
  f11 nvarchar(255), f12 nvarchar(255), f2 nvarchar(255), f3 nvarchar(255), f4 nvarchar(255), f5 nvarchar(255),
  f6 nvarchar(255), f7 bit, f8 bit, f9 bit, icmno nvarchar(255), sotaikhoan nvarchar(255))
GO
CREATE TABLE inbound (
  blib_id uniqueidentifier NOT NULL PRIMARY KEY DEFAULT (NEWID()), agencyname nvarchar(255), air bit,
  Approve bit DEFAULT 0, bkkcomm nvarchar(255), bl_type nvarchar(255), cangChuyentai nvarchar(255),
  cangden nvarchar(255), cangDoHang nvarchar(255), cangGiaohang nvarchar(255), cangXephang nvarchar(255),
  chucNangCuaChungTu nvarchar(255), closefile bit, Consignee nvarchar(max), Consol bit,
  CONTAINER_TYPEcredit1 nvarchar(255), CONTAINER_TYPEcredit10 nvarchar(255), CONTAINER_TYPEcredit2 nvarchar(255),
  CONTAINER_TYPEcredit3 nvarchar(255), CONTAINER_TYPEcredit4 nvarchar(255), CONTAINER_TYPEcredit5 nvarchar(255),
  CONTAINER_TYPEcredit6 nvarchar(255), CONTAINER_TYPEcredit7 nvarchar(255), CONTAINER_TYPEcredit8 nvarchar(255),
  CONTAINER_TYPEcredit9 nvarchar(255), CONTAINER_TYPEdebit1 nvarchar(255), CONTAINER_TYPEdebit10 nvarchar(255),
  CONTAINER_TYPEdebit2 nvarchar(255), CONTAINER_TYPEdebit3 nvarchar(255), CONTAINER_TYPEdebit4 nvarchar(255),
  CONTAINER_TYPEdebit5 nvarchar(255), CONTAINER_TYPEdebit6 nvarchar(255), CONTAINER_TYPEdebit7 nvarchar(255),
  CONTAINER_TYPEdebit8 nvarchar(255), CONTAINER_TYPEdebit9 nvarchar(255), continued bit DEFAULT 1,
  Currencycredit1 nvarchar(10), Currencycredit10 nvarchar(10), Currencycredit2 nvarchar(10),
  Currencycredit3 nvarchar(10), Currencycredit4 nvarchar(10), Currencycredit5 nvarchar(10),
  Currencycredit6 nvarchar(10), Currencycredit7 nvarchar(10), Currencycredit8 nvarchar(10),
  Currencycredit9 nvarchar(10), currencyDebit1 nvarchar(10), currencyDebit10 nvarchar(10),
  currencyDebit2 nvarchar(10), currencyDebit3 nvarchar(10), currencyDebit4 nvarchar(10),
  currencyDebit5 nvarchar(10), currencyDebit6 nvarchar(10), currencyDebit7 nvarchar(10),
  currencyDebit8 nvarchar(10), currencyDebit9 nvarchar(10), CustomerIDcredit1 uniqueidentifier,
  CustomerIDcredit10 uniqueidentifier, CustomerIDcredit2 uniqueidentifier, CustomerIDcredit3 uniqueidentifier,
  CustomerIDcredit4 uniqueidentifier, CustomerIDcredit5 uniqueidentifier, CustomerIDcredit6 uniqueidentifier,
  CustomerIDcredit7 uniqueidentifier, CustomerIDcredit8 uniqueidentifier, CustomerIDcredit9 uniqueidentifier,
  CustomerIDDebit1 uniqueidentifier, CustomerIDDebit10 uniqueidentifier, CustomerIDDebit2 uniqueidentifier,
  CustomerIDDebit3 uniqueidentifier, CustomerIDDebit4 uniqueidentifier, CustomerIDDebit5 uniqueidentifier,
  CustomerIDDebit6 uniqueidentifier, CustomerIDDebit7 uniqueidentifier, CustomerIDDebit8 uniqueidentifier,
  CustomerIDDebit9 uniqueidentifier, CY_CFS_ITEM nvarchar(255), datereport nvarchar(50), dateupdate datetime,
  DEL nvarchar(255), Description nvarchar(max), DEST nvarchar(255), diadiemgiaohang nvarchar(255),
  Editable bit DEFAULT 1, Email nvarchar(255), eta nvarchar(50), FCL bit, ghichu nvarchar(max), hbl nvarchar(255),
  hohieu nvarchar(255), hscode nvarchar(255), importCY nvarchar(255), itemALVARA nvarchar(255),
  Itemscredit1 nvarchar(255), Itemscredit10 nvarchar(255), Itemscredit2 nvarchar(255), Itemscredit3 nvarchar(255),
  Itemscredit4 nvarchar(255), Itemscredit5 nvarchar(255), Itemscredit6 nvarchar(255), Itemscredit7 nvarchar(255),
  Itemscredit8 nvarchar(255), Itemscredit9 nvarchar(255), Itemsdebit1 nvarchar(255), Itemsdebit10 nvarchar(255),
  Itemsdebit2 nvarchar(255), Itemsdebit3 nvarchar(255), Itemsdebit4 nvarchar(255), Itemsdebit5 nvarchar(255),
  Itemsdebit6 nvarchar(255), Itemsdebit7 nvarchar(255), Itemsdebit8 nvarchar(255), Itemsdebit9 nvarchar(255),
  kgavailable nvarchar(255), kho nvarchar(255), lcl bit, loai nvarchar(255), loai1 nvarchar(255),
  loai2 nvarchar(255), loaichungtu nvarchar(255), loaichuyendi nvarchar(255), loaihang nvarchar(255),
  ManifestDate nvarchar(255), MBL nvarchar(255), namdangkyhoso nvarchar(255), ngaycredit1 nvarchar(50),
  ngaycredit10 nvarchar(50), ngaycredit2 nvarchar(50), ngaycredit3 nvarchar(50), ngaycredit4 nvarchar(50),
  ngaycredit5 nvarchar(50), ngaycredit6 nvarchar(50), ngaycredit7 nvarchar(50), ngaycredit8 nvarchar(50),
  ngaycredit9 nvarchar(50), ngaydebit1 nvarchar(50), ngaydebit10 nvarchar(50), ngaydebit2 nvarchar(50),
  ngaydebit3 nvarchar(50), ngaydebit4 nvarchar(50), ngaydebit5 nvarchar(50), ngaydebit6 nvarchar(50),
  ngaydebit7 nvarchar(50), ngaydebit8 nvarchar(50), ngaydebit9 nvarchar(50), ngayhoadoncredit1 nvarchar(50),
  ngayhoadoncredit10 nvarchar(50), ngayhoadoncredit2 nvarchar(50), ngayhoadoncredit3 nvarchar(50),
  ngayhoadoncredit4 nvarchar(50), ngayhoadoncredit5 nvarchar(50), ngayhoadoncredit6 nvarchar(50),
  ngayhoadoncredit7 nvarchar(50), ngayhoadoncredit8 nvarchar(50), ngayhoadoncredit9 nvarchar(50),
  ngayhoadondebit1 nvarchar(50), ngayhoadondebit10 nvarchar(50), ngayhoadondebit2 nvarchar(50),
  ngayhoadondebit3 nvarchar(50), ngayhoadondebit4 nvarchar(50), ngayhoadondebit5 nvarchar(50),
  ngayhoadondebit6 nvarchar(50), ngayhoadondebit7 nvarchar(50), ngayhoadondebit8 nvarchar(50),
  ngayhoadondebit9 nvarchar(50), ngayKhoiHanh nvarchar(255), ngaynhanlenh nvarchar(255),
  ngayPhatHanhVanDon nvarchar(255), ngayPhatHanhVanDonGoc nvarchar(255), nguoiGuiHang nvarchar(255),
  nguoiNhanHang nvarchar(255), nguoinhanlenh nvarchar(255), nhanlenh bit, nocredit nvarchar(255),
  nodebit nvarchar(255), Notecredit1 nvarchar(max), Notecredit10 nvarchar(max), Notecredit2 nvarchar(max),
  Notecredit3 nvarchar(max), Notecredit4 nvarchar(max), Notecredit5 nvarchar(max), Notecredit6 nvarchar(max),
  Notecredit7 nvarchar(max), Notecredit8 nvarchar(max), Notecredit9 nvarchar(max), Notedebit1 nvarchar(max),
  Notedebit10 nvarchar(max), Notedebit2 nvarchar(max), Notedebit3 nvarchar(max), Notedebit4 nvarchar(max),
  Notedebit5 nvarchar(max), Notedebit6 nvarchar(max), Notedebit7 nvarchar(max), Notedebit8 nvarchar(max),
  Notedebit9 nvarchar(max), Notify nvarchar(max), notify1 nvarchar(max), notify2 nvarchar(max), ops nvarchar(255),
  paidreceived nvarchar(255), paycheckcredit1 bit, paycheckcredit10 bit, paycheckcredit2 bit, paycheckcredit3 bit,
  paycheckcredit4 bit, paycheckcredit5 bit, paycheckcredit6 bit, paycheckcredit7 bit, paycheckcredit8 bit,
  paycheckcredit9 bit, paycheckdebit1 bit, paycheckdebit10 bit, paycheckdebit2 bit, paycheckdebit3 bit,
  paycheckdebit4 bit, paycheckdebit5 bit, paycheckdebit6 bit, paycheckdebit7 bit, paycheckdebit8 bit,
  paycheckdebit9 bit, pkgs nvarchar(255), POD nvarchar(255), podcode nvarchar(255), POL nvarchar(255),
  polcode nvarchar(255), pricecredit1 float, Pricecredit10 float, Pricecredit2 float, Pricecredit3 float,
  Pricecredit4 float, Pricecredit5 float, Pricecredit6 float, Pricecredit7 float, Pricecredit8 float,
  Pricecredit9 float, pricedebit1 float, PriceDebit10 float, PriceDebit2 float, PriceDebit3 float,
  PriceDebit4 float, PriceDebit5 float, PriceDebit6 float, PriceDebit7 float, PriceDebit8 float, PriceDebit9 float,
  Pricetruocthuecredit1 float, Pricetruocthuecredit10 float, Pricetruocthuecredit2 float,
  Pricetruocthuecredit3 float, Pricetruocthuecredit4 float, Pricetruocthuecredit5 float,
  Pricetruocthuecredit6 float, Pricetruocthuecredit7 float, Pricetruocthuecredit8 float,
  Pricetruocthuecredit9 float, Pricetruocthuedebit1 float, Pricetruocthuedebit10 float, Pricetruocthuedebit2 float,
  Pricetruocthuedebit3 float, Pricetruocthuedebit4 float, Pricetruocthuedebit5 float, Pricetruocthuedebit6 float,
  Pricetruocthuedebit7 float, Pricetruocthuedebit8 float, Pricetruocthuedebit9 float, quantityCredit1 float,
  quantityCredit10 float, Quantitycredit2 float, Quantitycredit3 float, quantityCredit4 float,
  quantityCredit5 float, quantityCredit6 float, quantityCredit7 float, quantityCredit8 float,
  quantityCredit9 float, QuantityDebit1 float, QuantityDebit10 float, QuantityDebit2 float, QuantityDebit3 float,
  QuantityDebit4 float, QuantityDebit5 float, QuantityDebit6 float, QuantityDebit7 float, QuantityDebit8 float,
  QuantityDebit9 float, ref nvarchar(255), remarks nvarchar(max), sailingdate nvarchar(255),
  salecode nvarchar(255), saycontainer nvarchar(255), sentHPGDate nvarchar(255), shipper nvarchar(max),
  shippingline nvarchar(255), ShippingMarks nvarchar(max), sohoso nvarchar(255), soIMO nvarchar(255),
  soVanDon nvarchar(255), soVanDonGoc nvarchar(255), taxpricecredit1 float, taxpricecredit10 float,
  taxpricecredit2 float, taxpricecredit3 float, taxpricecredit4 float, taxpricecredit5 float,
  taxpricecredit6 float, taxpricecredit7 float, taxpricecredit8 float, taxpricecredit9 float, taxpricedebit1 float,
  taxpricedebit10 float, taxpricedebit2 float, taxpricedebit3 float, taxpricedebit4 float, taxpricedebit5 float,
  taxpricedebit6 float, taxpricedebit7 float, taxpricedebit8 float, taxpricedebit9 float, tentau nvarchar(255),
  thoiGianDen nvarchar(255), tigiacredit1 float, tigiacredit10 float, tigiacredit2 float, tigiacredit3 float,
  tigiacredit4 float, tigiacredit5 float, tigiacredit6 float, tigiacredit7 float, tigiacredit8 float,
  tigiacredit9 float, tigiadebit1 float, tigiadebit10 float, tigiadebit2 float, tigiadebit3 float,
  tigiadebit4 float, tigiadebit5 float, tigiadebit6 float, tigiadebit7 float, tigiadebit8 float, tigiadebit9 float,
  tkhq nvarchar(255), tongkg nvarchar(255), tongkhoi nvarchar(255), tongkien nvarchar(255),
  tongSoKienLoaiKien nvarchar(255), tongsoluong nvarchar(255), tongsoluong1 nvarchar(255),
  tongsoluong2 nvarchar(255), UnitPricecredit1 float, UnitPricecredit10 float, UnitPricecredit2 float,
  UnitPricecredit3 float, UnitPricecredit4 float, UnitPricecredit5 float, UnitPricecredit6 float,
  UnitPricecredit7 float, UnitPricecredit8 float, UnitPricecredit9 float, UnitPricedebit1 float,
  UnitPricedebit10 float, UnitPricedebit2 float, UnitPricedebit3 float, UnitPricedebit4 float,
  UnitPricedebit5 float, UnitPricedebit6 float, UnitPricedebit7 float, UnitPricedebit8 float,
  UnitPricedebit9 float, userupdate nvarchar(128), vessel nvarchar(255), VoyAge nvarchar(255),
  hblhawb nvarchar(255), mblcarrier nvarchar(255), mblmawb nvarchar(255), itemALVARA1 nvarchar(255),
  itemALVARA2 nvarchar(255))
GO
CREATE TABLE inboundfreight (
  inboundfreightid uniqueidentifier NOT NULL PRIMARY KEY DEFAULT (NEWID()), Approve bit DEFAULT 0,
  containertype nvarchar(255), currency nvarchar(10), customerid uniqueidentifier, dateupdate datetime,
  debitcredit nvarchar(255), dvt nvarchar(255), inboundid uniqueidentifier, itemid uniqueidentifier,
  ngay nvarchar(50), ngayhoadon nvarchar(255), note nvarchar(max), os bit, paycheck bit, price float,
  pricenotaxvnd nvarchar(255), pricethue nvarchar(255), pricetruocthue nvarchar(255), quantity nvarchar(255),
  quotationid uniqueidentifier, showarrival bit, taxprice nvarchar(255), tigia nvarchar(255),
  unitprice nvarchar(255), userupdate nvarchar(128), vitri nvarchar(255))
GO
CREATE TABLE INBOUNDREMARKS (
  blib_no nvarchar(255), continued bit DEFAULT 1)
GO
CREATE TABLE LOADINGPLANFORVESSEL (
  ContainerOutBoundNotifyId uniqueidentifier, continued bit DEFAULT 1)
GO
CREATE TABLE logistics (
  blob_id uniqueidentifier NOT NULL PRIMARY KEY DEFAULT (NEWID()), agencyname nvarchar(255), air bit,
  Approve bit DEFAULT 0, BKNo nvarchar(255), bl_type nvarchar(255), blib_id uniqueidentifier, closefile bit,
  collect nvarchar(255), Consignee nvarchar(max), Consol bit, container_typeCredit1 nvarchar(255),
  container_typeCredit10 nvarchar(255), container_typeCredit11 nvarchar(255), container_typeCredit12 nvarchar(255),
  container_typeCredit13 nvarchar(255), container_typeCredit14 nvarchar(255), container_typeCredit15 nvarchar(255),
  container_typeCredit16 nvarchar(255), CONTAINER_TYPEcredit17 nvarchar(255), CONTAINER_TYPEcredit18 nvarchar(255),
  CONTAINER_TYPEcredit19 nvarchar(255), CONTAINER_TYPEcredit2 nvarchar(255), CONTAINER_TYPEcredit20 nvarchar(255),
  CONTAINER_TYPEcredit3 nvarchar(255), container_typeCredit4 nvarchar(255), container_typeCredit5 nvarchar(255),
  container_typeCredit6 nvarchar(255), container_typeCredit7 nvarchar(255), container_typeCredit8 nvarchar(255),
  container_typeCredit9 nvarchar(255), CONTAINER_TYPEdebit1 nvarchar(255), CONTAINER_TYPEdebit10 nvarchar(255),
  CONTAINER_TYPEdebit11 nvarchar(255), CONTAINER_TYPEdebit12 nvarchar(255), CONTAINER_TYPEdebit13 nvarchar(255),
  CONTAINER_TYPEdebit14 nvarchar(255), CONTAINER_TYPEdebit15 nvarchar(255), CONTAINER_TYPEdebit16 nvarchar(255),
  CONTAINER_TYPEdebit17 nvarchar(255), CONTAINER_TYPEdebit18 nvarchar(255), CONTAINER_TYPEdebit19 nvarchar(255),
  CONTAINER_TYPEdebit2 nvarchar(255), CONTAINER_TYPEdebit20 nvarchar(255), CONTAINER_TYPEdebit3 nvarchar(255),
  CONTAINER_TYPEdebit4 nvarchar(255), CONTAINER_TYPEdebit5 nvarchar(255), CONTAINER_TYPEdebit6 nvarchar(255),
  CONTAINER_TYPEdebit7 nvarchar(255), CONTAINER_TYPEdebit8 nvarchar(255), CONTAINER_TYPEdebit9 nvarchar(255),
  containerno1 nvarchar(255), containerno2 nvarchar(255), containerno3 nvarchar(255), containerno4 nvarchar(255),
  containerno5 nvarchar(255), containerno6 nvarchar(255), containerno7 nvarchar(255), containerno8 nvarchar(255),
  containerno9 nvarchar(255), continued bit DEFAULT 1, Currencycredit1 nvarchar(10), Currencycredit10 nvarchar(10),
  currencyCredit11 nvarchar(10), currencyCredit12 nvarchar(10), currencyCredit13 nvarchar(10),
  currencyCredit14 nvarchar(10), currencyCredit15 nvarchar(10), currencyCredit16 nvarchar(10),
  Currencycredit17 nvarchar(10), Currencycredit18 nvarchar(10), Currencycredit19 nvarchar(10),
  Currencycredit2 nvarchar(10), Currencycredit20 nvarchar(10), Currencycredit3 nvarchar(10),
  Currencycredit4 nvarchar(10), Currencycredit5 nvarchar(10), Currencycredit6 nvarchar(10),
  Currencycredit7 nvarchar(10), Currencycredit8 nvarchar(10), Currencycredit9 nvarchar(10),
  currencyDebit1 nvarchar(10), currencyDebit10 nvarchar(10), CurrencyDebit11 nvarchar(10),
  CurrencyDebit12 nvarchar(10), CurrencyDebit13 nvarchar(10), CurrencyDebit14 nvarchar(10),
  CurrencyDebit15 nvarchar(10), CurrencyDebit16 nvarchar(10), Currencydebit17 nvarchar(10),
  Currencydebit18 nvarchar(10), Currencydebit19 nvarchar(10), currencyDebit2 nvarchar(10),
  Currencydebit20 nvarchar(10), currencyDebit3 nvarchar(10), currencyDebit4 nvarchar(10),
  currencyDebit5 nvarchar(10), currencyDebit6 nvarchar(10), currencyDebit7 nvarchar(10),
  currencyDebit8 nvarchar(10), currencyDebit9 nvarchar(10), customerid_showtc nvarchar(255),
  CustomerIDcredit1 uniqueidentifier, CustomerIDcredit10 uniqueidentifier, CustomerIDcredit11 uniqueidentifier,
  CustomerIDcredit12 uniqueidentifier, CustomerIDcredit13 uniqueidentifier, CustomerIDcredit14 uniqueidentifier,
  CustomerIDcredit15 uniqueidentifier, CustomerIDcredit16 uniqueidentifier, CustomerIDcredit17 uniqueidentifier,
  CustomerIDcredit18 uniqueidentifier, CustomerIDcredit19 uniqueidentifier, CustomerIDcredit2 uniqueidentifier,
  CustomerIDcredit20 uniqueidentifier, CustomerIDcredit3 uniqueidentifier, CustomerIDcredit4 uniqueidentifier,
  CustomerIDcredit5 uniqueidentifier, CustomerIDcredit6 uniqueidentifier, CustomerIDcredit7 uniqueidentifier,
  CustomerIDcredit8 uniqueidentifier, CustomerIDcredit9 uniqueidentifier, CustomerIDDebit1 uniqueidentifier,
  CustomerIDDebit10 uniqueidentifier, CustomerIDDebit11 uniqueidentifier, CustomerIDDebit12 uniqueidentifier,
  CustomerIDDebit13 uniqueidentifier, CustomerIDDebit14 uniqueidentifier, CustomerIDDebit15 uniqueidentifier,
  CustomerIDDebit16 uniqueidentifier, CustomerIDdebit17 uniqueidentifier, CustomerIDdebit18 uniqueidentifier,
  CustomerIDdebit19 uniqueidentifier, CustomerIDDebit2 uniqueidentifier, CustomerIDdebit20 uniqueidentifier,
  CustomerIDDebit3 uniqueidentifier, CustomerIDDebit4 uniqueidentifier, CustomerIDDebit5 uniqueidentifier,
  CustomerIDDebit6 uniqueidentifier, CustomerIDDebit7 uniqueidentifier, CustomerIDDebit8 uniqueidentifier,
  CustomerIDDebit9 uniqueidentifier, CY_CFS_ITEM nvarchar(255), datereport nvarchar(50), dateupdate datetime,
  DEL nvarchar(255), Description nvarchar(max), DEST nvarchar(255), Editable bit DEFAULT 1,
  emailkhachhang nvarchar(255), eta nvarchar(50), FCL bit, FreightAmount nvarchar(255), FreightPayableAt nvarchar(255),
  hbl nvarchar(255), hblhawb nvarchar(255), importCY nvarchar(255), itemALVARA nvarchar(255),
  itemsCredit1 nvarchar(255), itemsCredit10 nvarchar(255), itemsCredit11 nvarchar(255),
  itemsCredit12 nvarchar(255), itemsCredit13 nvarchar(255), itemsCredit14 nvarchar(255),
  itemsCredit15 nvarchar(255), itemsCredit16 nvarchar(255), Itemscredit17 nvarchar(255),
  Itemscredit18 nvarchar(255), Itemscredit19 nvarchar(255), Itemscredit2 nvarchar(255),
  Itemscredit20 nvarchar(255), Itemscredit3 nvarchar(255), itemsCredit4 nvarchar(255), itemsCredit5 nvarchar(255),
  itemsCredit6 nvarchar(255), itemsCredit7 nvarchar(255), itemsCredit8 nvarchar(255), itemsCredit9 nvarchar(255),
  Itemsdebit1 nvarchar(255), Itemsdebit10 nvarchar(255), Itemsdebit11 nvarchar(255), Itemsdebit12 nvarchar(255),
  Itemsdebit13 nvarchar(255), Itemsdebit14 nvarchar(255), Itemsdebit15 nvarchar(255), Itemsdebit16 nvarchar(255),
  Itemsdebit17 nvarchar(255), Itemsdebit18 nvarchar(255), Itemsdebit19 nvarchar(255), Itemsdebit2 nvarchar(255),
  Itemsdebit20 nvarchar(255), Itemsdebit3 nvarchar(255), Itemsdebit4 nvarchar(255), Itemsdebit5 nvarchar(255),
  Itemsdebit6 nvarchar(255), Itemsdebit7 nvarchar(255), Itemsdebit8 nvarchar(255), Itemsdebit9 nvarchar(255),
  itemsitc nvarchar(255), lcl bit, loai nvarchar(255), loai1 nvarchar(255), loai2 nvarchar(255),
  luuykhac nvarchar(255), ManifestDate nvarchar(255), MBL nvarchar(255),
  mblcarrier nvarchar(255), mblmawb nvarchar(255), ngaycredit1 nvarchar(50), ngaycredit10 nvarchar(50),
  ngaycredit11 nvarchar(50), ngaycredit12 nvarchar(50), ngaycredit13 nvarchar(50), ngaycredit14 nvarchar(50),
  ngaycredit15 nvarchar(50), ngaycredit16 nvarchar(50), ngaycredit17 nvarchar(50), ngaycredit18 nvarchar(50),
  ngaycredit19 nvarchar(50), ngaycredit2 nvarchar(50), ngaycredit20 nvarchar(50), ngaycredit3 nvarchar(50),
  ngaycredit4 nvarchar(50), ngaycredit5 nvarchar(50), ngaycredit6 nvarchar(50), ngaycredit7 nvarchar(50),
  ngaycredit8 nvarchar(50), ngaycredit9 nvarchar(50), ngaydebit1 nvarchar(50), ngaydebit10 nvarchar(50),
  ngaydebit11 nvarchar(50), ngaydebit12 nvarchar(50), ngaydebit13 nvarchar(50), ngaydebit14 nvarchar(50),
  ngaydebit15 nvarchar(50), ngaydebit16 nvarchar(50), ngaydebit17 nvarchar(50), ngaydebit18 nvarchar(50),
  ngaydebit19 nvarchar(50), ngaydebit2 nvarchar(50), ngaydebit20 nvarchar(50), ngaydebit3 nvarchar(50),
  ngaydebit4 nvarchar(50), ngaydebit5 nvarchar(50), ngaydebit6 nvarchar(50), ngaydebit7 nvarchar(50),
  ngaydebit8 nvarchar(50), ngaydebit9 nvarchar(50), ngayhoadoncredit1 nvarchar(50),
  ngayhoadoncredit10 nvarchar(50), ngayhoadoncredit11 nvarchar(50), ngayhoadoncredit12 nvarchar(50),
  ngayhoadoncredit13 nvarchar(50), ngayhoadoncredit14 nvarchar(50), ngayhoadoncredit15 nvarchar(50),
  ngayhoadoncredit16 nvarchar(50), ngayhoadoncredit17 nvarchar(50), ngayhoadoncredit18 nvarchar(50),
  ngayhoadoncredit19 nvarchar(50), ngayhoadoncredit2 nvarchar(50), ngayhoadoncredit20 nvarchar(50),
  ngayhoadoncredit3 nvarchar(50), ngayhoadoncredit4 nvarchar(50), ngayhoadoncredit5 nvarchar(50),
  ngayhoadoncredit6 nvarchar(50), ngayhoadoncredit7 nvarchar(50), ngayhoadoncredit8 nvarchar(50),
  ngayhoadoncredit9 nvarchar(50), ngayhoadondebit1 nvarchar(50), ngayhoadondebit10 nvarchar(50),
  ngayhoadondebit11 nvarchar(50), ngayhoadondebit12 nvarchar(50), ngayhoadondebit13 nvarchar(50),
  ngayhoadondebit14 nvarchar(50), ngayhoadondebit15 nvarchar(50), ngayhoadondebit16 nvarchar(50),
  ngayhoadondebit17 nvarchar(50), ngayhoadondebit18 nvarchar(50), ngayhoadondebit19 nvarchar(50),
  ngayhoadondebit2 nvarchar(50), ngayhoadondebit20 nvarchar(50), ngayhoadondebit3 nvarchar(50),
  ngayhoadondebit4 nvarchar(50), ngayhoadondebit5 nvarchar(50), ngayhoadondebit6 nvarchar(50),
  ngayhoadondebit7 nvarchar(50), ngayhoadondebit8 nvarchar(50), ngayhoadondebit9 nvarchar(50),
  ngayphancong nvarchar(255), nhanvienchungtu nvarchar(255), nocredit nvarchar(255), nodebit nvarchar(255),
  noigiaohang nvarchar(255), noteCredit1 nvarchar(max), noteCredit10 nvarchar(max), noteCredit11 nvarchar(max),
  noteCredit12 nvarchar(max), noteCredit13 nvarchar(max), noteCredit14 nvarchar(max), noteCredit15 nvarchar(max),
  noteCredit16 nvarchar(max), Notecredit17 nvarchar(max), Notecredit18 nvarchar(max), Notecredit19 nvarchar(max),
  Notecredit2 nvarchar(max), Notecredit20 nvarchar(max), Notecredit3 nvarchar(max), noteCredit4 nvarchar(max),
  noteCredit5 nvarchar(max), noteCredit6 nvarchar(max), noteCredit7 nvarchar(max), noteCredit8 nvarchar(max),
  noteCredit9 nvarchar(max), Notedebit1 nvarchar(max), Notedebit10 nvarchar(max), Notedebit11 nvarchar(max),
  Notedebit12 nvarchar(max), Notedebit13 nvarchar(max), Notedebit14 nvarchar(max), Notedebit15 nvarchar(max),
  Notedebit16 nvarchar(max), Notedebit17 nvarchar(max), Notedebit18 nvarchar(max), Notedebit19 nvarchar(max),
  Notedebit2 nvarchar(max), Notedebit20 nvarchar(max), Notedebit3 nvarchar(max), Notedebit4 nvarchar(max),
  Notedebit5 nvarchar(max), Notedebit6 nvarchar(max), Notedebit7 nvarchar(max), Notedebit8 nvarchar(max),
  Notedebit9 nvarchar(max), Notify nvarchar(max), NumberOfOriginal nvarchar(255), OnboardDate nvarchar(255),
  ops nvarchar(255), paidreceived nvarchar(255), paycheckcredit1 bit, paycheckcredit10 bit, paycheckcredit11 bit,
  paycheckcredit12 bit, paycheckcredit13 bit, paycheckcredit14 bit, paycheckcredit15 bit, paycheckcredit16 bit,
  paycheckcredit17 bit, paycheckcredit18 bit, paycheckcredit19 bit, paycheckcredit2 bit, paycheckcredit20 bit,
  paycheckcredit3 bit, paycheckcredit4 bit, paycheckcredit5 bit, paycheckcredit6 bit, paycheckcredit7 bit,
  paycheckcredit8 bit, paycheckcredit9 bit, paycheckdebit1 bit, paycheckdebit10 bit, paycheckdebit11 bit,
  paycheckdebit12 bit, paycheckdebit13 bit, paycheckdebit14 bit, paycheckdebit15 bit, paycheckdebit16 bit,
  paycheckdebit17 bit, paycheckdebit18 bit, paycheckdebit19 bit, paycheckdebit2 bit, paycheckdebit20 bit,
  paycheckdebit3 bit, paycheckdebit4 bit, paycheckdebit5 bit, paycheckdebit6 bit, paycheckdebit7 bit,
  paycheckdebit8 bit, paycheckdebit9 bit, pkgs nvarchar(255), placeanddate nvarchar(255), POD nvarchar(255),
  podcode nvarchar(255), POL nvarchar(255), polcode nvarchar(255), POR nvarchar(255), prepaid nvarchar(255),
  pricecredit1 float, Pricecredit10 float, Pricecredit11 float, Pricecredit12 float, Pricecredit13 float,
  Pricecredit14 float, Pricecredit15 float, Pricecredit16 float, Pricecredit17 float, Pricecredit18 float,
  Pricecredit19 float, Pricecredit2 float, Pricecredit20 float, Pricecredit3 float, Pricecredit4 float,
  Pricecredit5 float, Pricecredit6 float, Pricecredit7 float, Pricecredit8 float, Pricecredit9 float,
  pricedebit1 float, PriceDebit10 float, PriceDebit11 float, PriceDebit12 float, PriceDebit13 float,
  PriceDebit14 float, PriceDebit15 float, PriceDebit16 float, Pricedebit17 float, Pricedebit18 float,
  Pricedebit19 float, PriceDebit2 float, Pricedebit20 float, PriceDebit3 float, PriceDebit4 float,
  PriceDebit5 float, PriceDebit6 float, PriceDebit7 float, PriceDebit8 float, PriceDebit9 float,
  pricetruocthueCredit1 float, pricetruocthueCredit10 float, pricetruocthueCredit11 float,
  pricetruocthueCredit12 float, pricetruocthueCredit13 float, pricetruocthueCredit14 float,
  pricetruocthueCredit15 float, pricetruocthueCredit16 float, Pricetruocthuecredit17 float,
  Pricetruocthuecredit18 float, Pricetruocthuecredit19 float, Pricetruocthuecredit2 float,
  Pricetruocthuecredit20 float, Pricetruocthuecredit3 float, pricetruocthueCredit4 float,
  pricetruocthueCredit5 float, pricetruocthueCredit6 float, pricetruocthueCredit7 float,
  pricetruocthueCredit8 float, pricetruocthueCredit9 float, Pricetruocthuedebit1 float,
  Pricetruocthuedebit10 float, Pricetruocthuedebit11 float, Pricetruocthuedebit12 float,
  Pricetruocthuedebit13 float, Pricetruocthuedebit14 float, Pricetruocthuedebit15 float,
  Pricetruocthuedebit16 float, Pricetruocthuedebit17 float, Pricetruocthuedebit18 float,
  Pricetruocthuedebit19 float, Pricetruocthuedebit2 float, Pricetruocthuedebit20 float, Pricetruocthuedebit3 float,
  Pricetruocthuedebit4 float, Pricetruocthuedebit5 float, Pricetruocthuedebit6 float, Pricetruocthuedebit7 float,
  Pricetruocthuedebit8 float, Pricetruocthuedebit9 float, quantityCredit1 float, quantityCredit10 float,
  quantityCredit11 float, quantityCredit12 float, quantityCredit13 float, quantityCredit14 float,
  quantityCredit15 float, quantityCredit16 float, Quantitycredit17 float, Quantitycredit18 float,
  Quantitycredit19 float, Quantitycredit2 float, Quantitycredit20 float, Quantitycredit3 float,
  quantityCredit4 float, quantityCredit5 float, quantityCredit6 float, quantityCredit7 float,
  quantityCredit8 float, quantityCredit9 float, QuantityDebit1 float, QuantityDebit10 float, QuantityDebit11 float,
  QuantityDebit12 float, QuantityDebit13 float, QuantityDebit14 float, QuantityDebit15 float,
  QuantityDebit16 float, Quantitydebit17 float, Quantitydebit18 float, Quantitydebit19 float, QuantityDebit2 float,
  Quantitydebit20 float, QuantityDebit3 float, QuantityDebit4 float, QuantityDebit5 float, QuantityDebit6 float,
  QuantityDebit7 float, QuantityDebit8 float, QuantityDebit9 float, ref nvarchar(255), remarks nvarchar(max),
  remarks_giaoviec nvarchar(max), sailingdate nvarchar(50), salecode nvarchar(255), saycontainer nvarchar(255),
  seal1 nvarchar(255), seal2 nvarchar(255), seal3 nvarchar(255), seal4 nvarchar(255), seal5 nvarchar(255),
  seal6 nvarchar(255), seal7 nvarchar(255), seal8 nvarchar(255), seal9 nvarchar(255), sentHPGDate nvarchar(255),
  shipper nvarchar(max), ShipperRef nvarchar(255), shippingline nvarchar(255), ShippingMarks nvarchar(max),
  SOKGS float, sokien float, SubjectLoHang nvarchar(255), taxpricecredit1 float, taxpricecredit10 float,
  taxpricecredit11 float, taxpricecredit12 float, taxpricecredit13 float, taxpricecredit14 float,
  taxpricecredit15 float, taxpricecredit16 float, taxpricecredit17 float, taxpricecredit18 float,
  taxpricecredit19 float, taxpricecredit2 float, taxpricecredit20 float, taxpricecredit3 float,
  taxpricecredit4 float, taxpricecredit5 float, taxpricecredit6 float, taxpricecredit7 float,
  taxpricecredit8 float, taxpricecredit9 float, taxpricedebit1 float, taxpricedebit10 float, taxpricedebit11 float,
  taxpricedebit12 float, taxpricedebit13 float, taxpricedebit14 float, taxpricedebit15 float,
  taxpricedebit16 float, taxpricedebit17 float, taxpricedebit18 float, taxpricedebit19 float, taxpricedebit2 float,
  taxpricedebit20 float, taxpricedebit3 float, taxpricedebit4 float, taxpricedebit5 float, taxpricedebit6 float,
  taxpricedebit7 float, taxpricedebit8 float, taxpricedebit9 float, tigiacredit1 float, tigiacredit10 float,
  tigiacredit11 float, tigiacredit12 float, tigiacredit13 float, tigiacredit14 float, tigiacredit15 float,
  tigiacredit16 float, tigiacredit17 float, tigiacredit18 float, tigiacredit19 float, tigiacredit2 float,
  tigiacredit20 float, tigiacredit3 float, tigiacredit4 float, tigiacredit5 float, tigiacredit6 float,
  tigiacredit7 float, tigiacredit8 float, tigiacredit9 float, tigiadebit1 float, tigiadebit10 float,
  tigiadebit11 float, tigiadebit12 float, tigiadebit13 float, tigiadebit14 float, tigiadebit15 float,
  tigiadebit16 float, tigiadebit17 float, tigiadebit18 float, tigiadebit19 float, tigiadebit2 float,
  tigiadebit20 float, tigiadebit3 float, tigiadebit4 float, tigiadebit5 float, tigiadebit6 float,
  tigiadebit7 float, tigiadebit8 float, tigiadebit9 float, tkhq nvarchar(255), tongkg nvarchar(255), tongkhoi nvarchar(255),
  tongkien nvarchar(255), tongsoluong nvarchar(255), tongsoluong1 nvarchar(255), tongsoluong2 nvarchar(255), Unitpricecredit1 float,
  Unitpricecredit10 float, Unitpricecredit11 float, Unitpricecredit12 float, Unitpricecredit13 float,
  Unitpricecredit14 float, Unitpricecredit15 float, Unitpricecredit16 float, UnitPricecredit17 float,
  UnitPricecredit18 float, UnitPricecredit19 float, UnitPricecredit2 float, UnitPricecredit20 float,
  UnitPricecredit3 float, Unitpricecredit4 float, Unitpricecredit5 float, Unitpricecredit6 float,
  Unitpricecredit7 float, Unitpricecredit8 float, Unitpricecredit9 float, UnitPricedebit1 float,
  UnitPricedebit10 float, UnitPricedebit11 float, UnitPricedebit12 float, UnitPricedebit13 float,
  UnitPricedebit14 float, UnitPricedebit15 float, UnitPricedebit16 float, UnitPricedebit17 float,
  UnitPricedebit18 float, UnitPricedebit19 float, UnitPricedebit2 float, UnitPricedebit20 float,
  UnitPricedebit3 float, UnitPricedebit4 float, UnitPricedebit5 float, UnitPricedebit6 float,
  UnitPricedebit7 float, UnitPricedebit8 float, UnitPricedebit9 float, userupdate nvarchar(128),
  vessel nvarchar(255), VoyAge nvarchar(255), itemALVARA1 nvarchar(255), itemALVARA2 nvarchar(255),
  kgavailable nvarchar(255), sentZALRIDORDate nvarchar(50), L_NgayDangky nvarchar(255), L_NgayDebit nvarchar(255),
  L_NgayTamUng nvarchar(255), L_NgayThangNamDuyetChiPhi nvarchar(255), L_NguoiDuyetChiPhi nvarchar(255),
  L_NguoiDuyetTamUng nvarchar(255), L_NhanvienThucHien nvarchar(255), L_SotienTamUng float DEFAULT 0,
  L_TKHQso nvarchar(255),
  sokien1 float, sokien2 float, sokien3 float, sokien4 float, sokien5 float, sokien6 float, sokien7 float, sokien8 float, sokien9 float,
  sokg1 float, sokg2 float, sokg3 float, sokg4 float, sokg5 float, sokg6 float, sokg7 float, sokg8 float, sokg9 float,
  sokhoi1 float, sokhoi2 float, sokhoi3 float, sokhoi4 float, sokhoi5 float, sokhoi6 float, sokhoi7 float, sokhoi8 float, sokhoi9 float,
  airAccountNo nvarchar(255), airAgentIATACode nvarchar(255), airAmountofInsurance nvarchar(255),
  airby1 nvarchar(255), airby2 nvarchar(255), airByFirstCarrier nvarchar(255), AirChargeAbleWeight nvarchar(255),
  airCHGSCode nvarchar(255), airDecCarrier nvarchar(255), airDecCus nvarchar(255),
  airIssuingCarrier nvarchar(255), AirotherPC nvarchar(255), AirportDeparture nvarchar(255),
  AirportDes nvarchar(255), airSCI nvarchar(255), airTo1 nvarchar(255), airto2 nvarchar(255),
  airto3 nvarchar(255), ArrivalDate nvarchar(255), ChargesDest nvarchar(255), Coll1 nvarchar(255),
  coll2 nvarchar(255), Commondity nvarchar(255), Currency nvarchar(255), CurrRates nvarchar(255),
  DatePlace nvarchar(255), Demurage nvarchar(255), DESCRIPTIONOFGOODS nvarchar(max), FD1 nvarchar(255),
  FD2 nvarchar(255), FV1 nvarchar(255), FV2 nvarchar(255), GW nvarchar(255), Handling nvarchar(max),
  HisAgent nvarchar(255), ICDPort nvarchar(255), Nature nvarchar(max), OCeanVessel nvarchar(255),
  PPD1 nvarchar(255), ppd2 nvarchar(255), Prepaid_Collect nvarchar(255), RateCharge nvarchar(255),
  RCP nvarchar(255), RefNumber nvarchar(255), shipemt nvarchar(255), TaxCollect nvarchar(255),
  TaxPrepaid nvarchar(255), Total nvarchar(255), TotalAgentCollect nvarchar(255), TotalAgentPrepaid nvarchar(255),
  TotalCarrierCollect nvarchar(255), TotalCarrierPrepaid nvarchar(255), TotalCollect nvarchar(255),
  TotalPrepaid nvarchar(255), vCollect nvarchar(255), vPrepaid nvarchar(255), WCCollect nvarchar(255),
  wcPrepaid nvarchar(255), logistics_id uniqueidentifier)
GO
-- Nothing writes logistics_id, which the logistics prints and debt screens read as the shipment's id.
CREATE TRIGGER logistics_logistics_id ON logistics AFTER INSERT AS
UPDATE logistics SET logistics_id = blob_id WHERE logistics_id IS NULL
GO
CREATE TABLE logisticsfreight (
  logisticsfreightid uniqueidentifier NOT NULL PRIMARY KEY DEFAULT (NEWID()), Approve bit DEFAULT 0, bank bit,
  containertype nvarchar(255), currency nvarchar(10), customerid uniqueidentifier, dateupdate datetime,
  debitcredit nvarchar(255), dvt nvarchar(255), itemid uniqueidentifier, logisticsid uniqueidentifier,
  ngay nvarchar(50), ngayhoadon nvarchar(255), note nvarchar(max), os bit, paycheck bit, price float,
  pricenotaxvnd nvarchar(255), pricethue nvarchar(255), pricetruocthue float, quantity nvarchar(255),
  quotationid uniqueidentifier, taxprice nvarchar(255), tigia nvarchar(255), unitprice nvarchar(255),
  userupdate nvarchar(128), vitri nvarchar(255))
GO
CREATE TABLE Market (
  Market_ID uniqueidentifier NOT NULL PRIMARY KEY DEFAULT (NEWID()), continued bit DEFAULT 1, Market nvarchar(255),
  MarketCode nvarchar(255), remarksbooking nvarchar(max))
GO
CREATE TABLE MotherSailingSchedule (
  MotherSailingScheduleID uniqueidentifier NOT NULL PRIMARY KEY DEFAULT (NEWID()), Capacity nvarchar(255),
  continued bit DEFAULT 1, MotherVesselID uniqueidentifier, MotherVesselNo nvarchar(255), OceanETD nvarchar(255),
  service nvarchar(255), Slot nvarchar(255))
GO
CREATE TABLE MotherTranShip (
  MotherSailingScheduleID uniqueidentifier, continued bit DEFAULT 1, portid uniqueidentifier)
GO
CREATE TABLE nhatkylohang (
  blob_id uniqueidentifier, dateupdate datetime, ngay nvarchar(255), noidung nvarchar(max),
  userupdate nvarchar(128))
GO
CREATE TABLE Notify (
  Notify_Id uniqueidentifier NOT NULL PRIMARY KEY DEFAULT (NEWID()), Approve bit DEFAULT 0, ATTN nvarchar(255),
  cl1 nvarchar(255), cl2 nvarchar(255), cl3 nvarchar(255), cl4 nvarchar(255), cl5 nvarchar(255), cl6 nvarchar(255),
  cl7 nvarchar(255), cl8 nvarchar(255), cl9 nvarchar(255), continued bit DEFAULT 1, Editable bit DEFAULT 1,
  Email nvarchar(255), notify_1 nvarchar(max), Notify_2 nvarchar(max), Notify_3 nvarchar(max),
  Notify_4 nvarchar(max), Notify_5 nvarchar(max), Notify_6 nvarchar(max), Notify_Code nvarchar(255),
  remarks nvarchar(max), tax nvarchar(255), updatetime datetime DEFAULT (GETDATE()),
  userid nvarchar(128) DEFAULT (USER_NAME()), Website nvarchar(255))
GO
CREATE TABLE [Option] (
  OptionId uniqueidentifier NOT NULL PRIMARY KEY DEFAULT (NEWID()), continued bit DEFAULT 1,
  Department nvarchar(50), frmName nvarchar(255), NValue float, OptionCode nvarchar(255), optionname nvarchar(255),
  optionvalue nvarchar(255))
GO
CREATE TABLE [Order] (
  OrderNo nvarchar(255), BookingNo nvarchar(255), OrderDate datetime, Daidien nvarchar(255), CMND nvarchar(255),
  SoLuong20GP float, SoLuong40GP float, SoLuong40HC float, SoLuong45HC float, SoLuong20RF float, SoLuong40RF float,
  SoLuong40RH float, ExpireDate datetime, continued bit DEFAULT 1)
GO
CREATE TABLE outbound (
  blob_id uniqueidentifier NOT NULL PRIMARY KEY DEFAULT (NEWID()), Approve bit DEFAULT 0,
  ArrivalDate nvarchar(255), closefile nvarchar(255), COMCONGTY nvarchar(255), COMCUS nvarchar(255),
  COMSALE nvarchar(255), Consignee nvarchar(max), Container_No nvarchar(255), container_typeCredit1 nvarchar(255),
  container_typeCredit10 nvarchar(255), CONTAINER_TYPEcredit11 nvarchar(255), CONTAINER_TYPEcredit12 nvarchar(255),
  CONTAINER_TYPEcredit13 nvarchar(255), CONTAINER_TYPEcredit14 nvarchar(255), CONTAINER_TYPEcredit15 nvarchar(255),
  CONTAINER_TYPEcredit16 nvarchar(255), CONTAINER_TYPEcredit17 nvarchar(255), CONTAINER_TYPEcredit18 nvarchar(255),
  CONTAINER_TYPEcredit19 nvarchar(255), CONTAINER_TYPEcredit2 nvarchar(255), CONTAINER_TYPEcredit20 nvarchar(255),
  CONTAINER_TYPEcredit3 nvarchar(255), container_typeCredit4 nvarchar(255), container_typeCredit5 nvarchar(255),
  container_typeCredit6 nvarchar(255), container_typeCredit7 nvarchar(255), container_typeCredit8 nvarchar(255),
  container_typeCredit9 nvarchar(255), container_typeDebit1 nvarchar(255), container_typeDebit10 nvarchar(255),
  CONTAINER_TYPEdebit11 nvarchar(255), CONTAINER_TYPEdebit12 nvarchar(255), CONTAINER_TYPEdebit13 nvarchar(255),
  CONTAINER_TYPEdebit14 nvarchar(255), CONTAINER_TYPEdebit15 nvarchar(255), CONTAINER_TYPEdebit16 nvarchar(255),
  CONTAINER_TYPEdebit17 nvarchar(255), CONTAINER_TYPEdebit18 nvarchar(255), CONTAINER_TYPEdebit19 nvarchar(255),
  container_typeDebit2 nvarchar(255), CONTAINER_TYPEdebit20 nvarchar(255), container_typeDebit3 nvarchar(255),
  container_typeDebit4 nvarchar(255), container_typeDebit5 nvarchar(255), container_typeDebit6 nvarchar(255),
  container_typeDebit7 nvarchar(255), container_typeDebit8 nvarchar(255), container_typeDebit9 nvarchar(255),
  containerno1 nvarchar(255), containerno2 nvarchar(255), containerno3 nvarchar(255), containerno4 nvarchar(255),
  containerno5 nvarchar(255), containerno6 nvarchar(255), containerno7 nvarchar(255), containerno8 nvarchar(255),
  containerno9 nvarchar(255), continued bit DEFAULT 1, CTN_SIZE_TYPE nvarchar(255), Currencycredit1 nvarchar(10),
  Currencycredit10 nvarchar(10), Currencycredit11 nvarchar(10), Currencycredit12 nvarchar(10),
  Currencycredit13 nvarchar(10), Currencycredit14 nvarchar(10), Currencycredit15 nvarchar(10),
  Currencycredit16 nvarchar(10), Currencycredit17 nvarchar(10), Currencycredit18 nvarchar(10),
  Currencycredit19 nvarchar(10), Currencycredit2 nvarchar(10), Currencycredit20 nvarchar(10),
  Currencycredit3 nvarchar(10), Currencycredit4 nvarchar(10), Currencycredit5 nvarchar(10),
  Currencycredit6 nvarchar(10), Currencycredit7 nvarchar(10), Currencycredit8 nvarchar(10),
  Currencycredit9 nvarchar(10), currencyDebit1 nvarchar(10), currencyDebit10 nvarchar(10),
  Currencydebit11 nvarchar(10), Currencydebit12 nvarchar(10), Currencydebit13 nvarchar(10),
  Currencydebit14 nvarchar(10), Currencydebit15 nvarchar(10), Currencydebit16 nvarchar(10),
  Currencydebit17 nvarchar(10), Currencydebit18 nvarchar(10), Currencydebit19 nvarchar(10),
  currencyDebit2 nvarchar(10), Currencydebit20 nvarchar(10), currencyDebit3 nvarchar(10),
  currencyDebit4 nvarchar(10), currencyDebit5 nvarchar(10), currencyDebit6 nvarchar(10),
  currencyDebit7 nvarchar(10), currencyDebit8 nvarchar(10), currencyDebit9 nvarchar(10),
  CustomerIDcredit1 uniqueidentifier, CustomerIDcredit10 uniqueidentifier, CustomerIDcredit11 uniqueidentifier,
  CustomerIDcredit12 uniqueidentifier, CustomerIDcredit13 uniqueidentifier, CustomerIDcredit14 uniqueidentifier,
  CustomerIDcredit15 uniqueidentifier, CustomerIDcredit16 uniqueidentifier, CustomerIDcredit17 uniqueidentifier,
  CustomerIDcredit18 uniqueidentifier, CustomerIDcredit19 uniqueidentifier, CustomerIDcredit2 uniqueidentifier,
  CustomerIDcredit20 uniqueidentifier, CustomerIDcredit3 uniqueidentifier, CustomerIDcredit4 uniqueidentifier,
  CustomerIDcredit5 uniqueidentifier, CustomerIDcredit6 uniqueidentifier, CustomerIDcredit7 uniqueidentifier,
  CustomerIDcredit8 uniqueidentifier, CustomerIDcredit9 uniqueidentifier, CustomerIDDebit1 uniqueidentifier,
  CustomerIDDebit10 uniqueidentifier, CustomerIDdebit11 uniqueidentifier, CustomerIDdebit12 uniqueidentifier,
  CustomerIDdebit13 uniqueidentifier, CustomerIDdebit14 uniqueidentifier, CustomerIDdebit15 uniqueidentifier,
  CustomerIDdebit16 uniqueidentifier, CustomerIDdebit17 uniqueidentifier, CustomerIDdebit18 uniqueidentifier,
  CustomerIDdebit19 uniqueidentifier, CustomerIDDebit2 uniqueidentifier, CustomerIDdebit20 uniqueidentifier,
  CustomerIDDebit3 uniqueidentifier, CustomerIDDebit4 uniqueidentifier, CustomerIDDebit5 uniqueidentifier,
  CustomerIDDebit6 uniqueidentifier, CustomerIDDebit7 uniqueidentifier, CustomerIDDebit8 uniqueidentifier,
  CustomerIDDebit9 uniqueidentifier, CY_CFS_ITEM nvarchar(255), datereport nvarchar(50), Demurage nvarchar(255),
  eta nvarchar(255), FCL nvarchar(255), GrossUnit nvarchar(255), GrossWeight float, hblhawb nvarchar(255),
  itemsCredit1 nvarchar(255), itemsCredit10 nvarchar(255), Itemscredit11 nvarchar(255),
  Itemscredit12 nvarchar(255), Itemscredit13 nvarchar(255), Itemscredit14 nvarchar(255),
  Itemscredit15 nvarchar(255), Itemscredit16 nvarchar(255), Itemscredit17 nvarchar(255),
  Itemscredit18 nvarchar(255), Itemscredit19 nvarchar(255), Itemscredit2 nvarchar(255),
  Itemscredit20 nvarchar(255), Itemscredit3 nvarchar(255), itemsCredit4 nvarchar(255), itemsCredit5 nvarchar(255),
  itemsCredit6 nvarchar(255), itemsCredit7 nvarchar(255), itemsCredit8 nvarchar(255), itemsCredit9 nvarchar(255),
  itemsDebit1 nvarchar(255), itemsDebit10 nvarchar(255), Itemsdebit11 nvarchar(255), Itemsdebit12 nvarchar(255),
  Itemsdebit13 nvarchar(255), Itemsdebit14 nvarchar(255), Itemsdebit15 nvarchar(255), Itemsdebit16 nvarchar(255),
  Itemsdebit17 nvarchar(255), Itemsdebit18 nvarchar(255), Itemsdebit19 nvarchar(255), itemsDebit2 nvarchar(255),
  Itemsdebit20 nvarchar(255), itemsDebit3 nvarchar(255), itemsDebit4 nvarchar(255), itemsDebit5 nvarchar(255),
  itemsDebit6 nvarchar(255), itemsDebit7 nvarchar(255), itemsDebit8 nvarchar(255), itemsDebit9 nvarchar(255),
  lcl nvarchar(255), loai nvarchar(255), loai1 nvarchar(255), loai2 nvarchar(255), mblcarrier nvarchar(255),
  mblmawb nvarchar(255), Meas float, measUnit float, ngaycredit1 nvarchar(50), ngaycredit10 nvarchar(50),
  ngaycredit11 nvarchar(50), ngaycredit12 nvarchar(50), ngaycredit13 nvarchar(50), ngaycredit14 nvarchar(50),
  ngaycredit15 nvarchar(50), ngaycredit16 nvarchar(50), ngaycredit17 nvarchar(50), ngaycredit18 nvarchar(50),
  ngaycredit19 nvarchar(50), ngaycredit2 nvarchar(50), ngaycredit20 nvarchar(50), ngaycredit3 nvarchar(50),
  ngaycredit4 nvarchar(50), ngaycredit5 nvarchar(50), ngaycredit6 nvarchar(50), ngaycredit7 nvarchar(50),
  ngaycredit8 nvarchar(50), ngaycredit9 nvarchar(50), ngaydebit1 nvarchar(50), ngaydebit10 nvarchar(50),
  ngaydebit11 nvarchar(50), ngaydebit12 nvarchar(50), ngaydebit13 nvarchar(50), ngaydebit14 nvarchar(50),
  ngaydebit15 nvarchar(50), ngaydebit16 nvarchar(50), ngaydebit17 nvarchar(50), ngaydebit18 nvarchar(50),
  ngaydebit19 nvarchar(50), ngaydebit2 nvarchar(50), ngaydebit20 nvarchar(50), ngaydebit3 nvarchar(50),
  ngaydebit4 nvarchar(50), ngaydebit5 nvarchar(50), ngaydebit6 nvarchar(50), ngaydebit7 nvarchar(50),
  ngaydebit8 nvarchar(50), ngaydebit9 nvarchar(50), ngayhoadoncredit1 nvarchar(50),
  ngayhoadoncredit10 nvarchar(50), ngayhoadoncredit11 nvarchar(50), ngayhoadoncredit12 nvarchar(50),
  ngayhoadoncredit13 nvarchar(50), ngayhoadoncredit14 nvarchar(50), ngayhoadoncredit15 nvarchar(50),
  ngayhoadoncredit16 nvarchar(50), ngayhoadoncredit17 nvarchar(50), ngayhoadoncredit18 nvarchar(50),
  ngayhoadoncredit19 nvarchar(50), ngayhoadoncredit2 nvarchar(50), ngayhoadoncredit20 nvarchar(50),
  ngayhoadoncredit3 nvarchar(50), ngayhoadoncredit4 nvarchar(50), ngayhoadoncredit5 nvarchar(50),
  ngayhoadoncredit6 nvarchar(50), ngayhoadoncredit7 nvarchar(50), ngayhoadoncredit8 nvarchar(50),
  ngayhoadoncredit9 nvarchar(50), ngayhoadondebit1 nvarchar(50), ngayhoadondebit10 nvarchar(50),
  ngayhoadondebit11 nvarchar(50), ngayhoadondebit12 nvarchar(50), ngayhoadondebit13 nvarchar(50),
  ngayhoadondebit14 nvarchar(50), ngayhoadondebit15 nvarchar(50), ngayhoadondebit16 nvarchar(50),
  ngayhoadondebit17 nvarchar(50), ngayhoadondebit18 nvarchar(50), ngayhoadondebit19 nvarchar(50),
  ngayhoadondebit2 nvarchar(50), ngayhoadondebit20 nvarchar(50), ngayhoadondebit3 nvarchar(50),
  ngayhoadondebit4 nvarchar(50), ngayhoadondebit5 nvarchar(50), ngayhoadondebit6 nvarchar(50),
  ngayhoadondebit7 nvarchar(50), ngayhoadondebit8 nvarchar(50), ngayhoadondebit9 nvarchar(50), nocredit float,
  nodebit float, Notecredit1 nvarchar(max), Notecredit10 nvarchar(max), Notecredit11 nvarchar(max),
  Notecredit12 nvarchar(max), Notecredit13 nvarchar(max), Notecredit14 nvarchar(max), Notecredit15 nvarchar(max),
  Notecredit16 nvarchar(max), Notecredit17 nvarchar(max), Notecredit18 nvarchar(max), Notecredit19 nvarchar(max),
  Notecredit2 nvarchar(max), Notecredit20 nvarchar(max), Notecredit3 nvarchar(max), Notecredit4 nvarchar(max),
  Notecredit5 nvarchar(max), Notecredit6 nvarchar(max), Notecredit7 nvarchar(max), Notecredit8 nvarchar(max),
  Notecredit9 nvarchar(max), Notedebit1 nvarchar(max), Notedebit10 nvarchar(max), Notedebit11 nvarchar(max),
  Notedebit12 nvarchar(max), Notedebit13 nvarchar(max), Notedebit14 nvarchar(max), Notedebit15 nvarchar(max),
  Notedebit16 nvarchar(max), Notedebit17 nvarchar(max), Notedebit18 nvarchar(max), Notedebit19 nvarchar(max),
  Notedebit2 nvarchar(max), Notedebit20 nvarchar(max), Notedebit3 nvarchar(max), Notedebit4 nvarchar(max),
  Notedebit5 nvarchar(max), Notedebit6 nvarchar(max), Notedebit7 nvarchar(max), Notedebit8 nvarchar(max),
  Notedebit9 nvarchar(max), Notify nvarchar(max), paycheckcredit1 bit, paycheckcredit10 bit, paycheckcredit11 bit,
  paycheckcredit12 bit, paycheckcredit13 bit, paycheckcredit14 bit, paycheckcredit15 bit, paycheckcredit16 bit,
  paycheckcredit17 bit, paycheckcredit18 bit, paycheckcredit19 bit, paycheckcredit2 bit, paycheckcredit20 bit,
  paycheckcredit3 bit, paycheckcredit4 bit, paycheckcredit5 bit, paycheckcredit6 bit, paycheckcredit7 bit,
  paycheckcredit8 bit, paycheckcredit9 bit, paycheckdebit1 bit, paycheckdebit10 bit, paycheckdebit11 bit,
  paycheckdebit12 bit, paycheckdebit13 bit, paycheckdebit14 bit, paycheckdebit15 bit, paycheckdebit16 bit,
  paycheckdebit17 bit, paycheckdebit18 bit, paycheckdebit19 bit, paycheckdebit2 bit, paycheckdebit20 bit,
  paycheckdebit3 bit, paycheckdebit4 bit, paycheckdebit5 bit, paycheckdebit6 bit, paycheckdebit7 bit,
  paycheckdebit8 bit, paycheckdebit9 bit, pkgs nvarchar(255), POD nvarchar(255), podcode nvarchar(255),
  POL nvarchar(255), PrePaid_Collect nvarchar(255), pricecredit1 float, Pricecredit10 float, Pricecredit11 float,
  Pricecredit12 float, Pricecredit13 float, Pricecredit14 float, Pricecredit15 float, Pricecredit16 float,
  Pricecredit17 float, Pricecredit18 float, Pricecredit19 float, Pricecredit2 float, Pricecredit20 float,
  Pricecredit3 float, Pricecredit4 float, Pricecredit5 float, Pricecredit6 float, Pricecredit7 float,
  Pricecredit8 float, Pricecredit9 float, pricedebit1 float, PriceDebit10 float, Pricedebit11 float,
  Pricedebit12 float, Pricedebit13 float, Pricedebit14 float, Pricedebit15 float, Pricedebit16 float,
  Pricedebit17 float, Pricedebit18 float, Pricedebit19 float, PriceDebit2 float, Pricedebit20 float,
  PriceDebit3 float, PriceDebit4 float, PriceDebit5 float, PriceDebit6 float, PriceDebit7 float, PriceDebit8 float,
  PriceDebit9 float, pricetruocthueCredit1 float, pricetruocthueCredit10 float, Pricetruocthuecredit11 float,
  Pricetruocthuecredit12 float, Pricetruocthuecredit13 float, Pricetruocthuecredit14 float,
  Pricetruocthuecredit15 float, Pricetruocthuecredit16 float, Pricetruocthuecredit17 float,
  Pricetruocthuecredit18 float, Pricetruocthuecredit19 float, Pricetruocthuecredit2 float,
  Pricetruocthuecredit20 float, Pricetruocthuecredit3 float, pricetruocthueCredit4 float,
  pricetruocthueCredit5 float, pricetruocthueCredit6 float, pricetruocthueCredit7 float,
  pricetruocthueCredit8 float, pricetruocthueCredit9 float, pricetruocthueDebit1 float,
  pricetruocthueDebit10 float, Pricetruocthuedebit11 float, Pricetruocthuedebit12 float,
  Pricetruocthuedebit13 float, Pricetruocthuedebit14 float, Pricetruocthuedebit15 float,
  Pricetruocthuedebit16 float, Pricetruocthuedebit17 float, Pricetruocthuedebit18 float,
  Pricetruocthuedebit19 float, pricetruocthueDebit2 float, Pricetruocthuedebit20 float, pricetruocthueDebit3 float,
  pricetruocthueDebit4 float, pricetruocthueDebit5 float, pricetruocthueDebit6 float, pricetruocthueDebit7 float,
  pricetruocthueDebit8 float, pricetruocthueDebit9 float, quantityCredit1 float, quantityCredit10 float,
  Quantitycredit11 float, Quantitycredit12 float, Quantitycredit13 float, Quantitycredit14 float,
  Quantitycredit15 float, Quantitycredit16 float, Quantitycredit17 float, Quantitycredit18 float,
  Quantitycredit19 float, Quantitycredit2 float, Quantitycredit20 float, Quantitycredit3 float,
  quantityCredit4 float, quantityCredit5 float, quantityCredit6 float, quantityCredit7 float,
  quantityCredit8 float, quantityCredit9 float, QuantityDebit1 float, QuantityDebit10 float, Quantitydebit11 float,
  Quantitydebit12 float, Quantitydebit13 float, Quantitydebit14 float, Quantitydebit15 float,
  Quantitydebit16 float, Quantitydebit17 float, Quantitydebit18 float, Quantitydebit19 float, QuantityDebit2 float,
  Quantitydebit20 float, QuantityDebit3 float, QuantityDebit4 float, QuantityDebit5 float, QuantityDebit6 float,
  QuantityDebit7 float, QuantityDebit8 float, QuantityDebit9 float, ref nvarchar(255), remarks nvarchar(max),
  sailingdate nvarchar(50), salecode nvarchar(255), saycontainer nvarchar(255), seal nvarchar(255),
  seal1 nvarchar(255), seal2 nvarchar(255), seal3 nvarchar(255), seal4 nvarchar(255), seal5 nvarchar(255),
  seal6 nvarchar(255), seal7 nvarchar(255), seal8 nvarchar(255), seal9 nvarchar(255),
  sokg1 float, sokg2 float, sokg3 float, sokg4 float, sokg5 float, sokg6 float, sokg7 float, sokg8 float, sokg9 float,
  sokhoi1 float, sokhoi2 float, sokhoi3 float, sokhoi4 float, sokhoi5 float, sokhoi6 float, sokhoi7 float, sokhoi8 float, sokhoi9 float,
  sokien1 float, sokien2 float, sokien3 float, sokien4 float, sokien5 float, sokien6 float, sokien7 float, sokien8 float, sokien9 float,
  ServiceClientID uniqueidentifier, shipper nvarchar(max), shippingline nvarchar(255), taxpricecredit1 float,
  taxpricecredit10 float, taxpricecredit11 float, taxpricecredit12 float, taxpricecredit13 float,
  taxpricecredit14 float, taxpricecredit15 float, taxpricecredit16 float, taxpricecredit17 float,
  taxpricecredit18 float, taxpricecredit19 float, taxpricecredit2 float, taxpricecredit20 float,
  taxpricecredit3 float, taxpricecredit4 float, taxpricecredit5 float, taxpricecredit6 float,
  taxpricecredit7 float, taxpricecredit8 float, taxpricecredit9 float, taxpricedebit1 float, taxpricedebit10 float,
  taxpricedebit11 float, taxpricedebit12 float, taxpricedebit13 float, taxpricedebit14 float,
  taxpricedebit15 float, taxpricedebit16 float, taxpricedebit17 float, taxpricedebit18 float,
  taxpricedebit19 float, taxpricedebit2 float, taxpricedebit20 float, taxpricedebit3 float, taxpricedebit4 float,
  taxpricedebit5 float, taxpricedebit6 float, taxpricedebit7 float, taxpricedebit8 float, taxpricedebit9 float,
  tigiacredit1 float, tigiacredit10 float, tigiacredit11 float, tigiacredit12 float, tigiacredit13 float,
  tigiacredit14 float, tigiacredit15 float, tigiacredit16 float, tigiacredit17 float, tigiacredit18 float,
  tigiacredit19 float, tigiacredit2 float, tigiacredit20 float, tigiacredit3 float, tigiacredit4 float,
  tigiacredit5 float, tigiacredit6 float, tigiacredit7 float, tigiacredit8 float, tigiacredit9 float,
  tigiadebit1 float, tigiadebit10 float, tigiadebit11 float, tigiadebit12 float, tigiadebit13 float,
  tigiadebit14 float, tigiadebit15 float, tigiadebit16 float, tigiadebit17 float, tigiadebit18 float,
  tigiadebit19 float, tigiadebit2 float, tigiadebit20 float, tigiadebit3 float, tigiadebit4 float,
  tigiadebit5 float, tigiadebit6 float, tigiadebit7 float, tigiadebit8 float, tigiadebit9 float, tongkg float,
  tongkhoi float, tongsoluong float, tongsoluong1 float, tongsoluong2 float, Unitpricecredit1 float,
  Unitpricecredit10 float, UnitPricecredit11 float, UnitPricecredit12 float, UnitPricecredit13 float,
  UnitPricecredit14 float, UnitPricecredit15 float, UnitPricecredit16 float, UnitPricecredit17 float,
  UnitPricecredit18 float, UnitPricecredit19 float, UnitPricecredit2 float, UnitPricecredit20 float,
  UnitPricecredit3 float, Unitpricecredit4 float, Unitpricecredit5 float, Unitpricecredit6 float,
  Unitpricecredit7 float, Unitpricecredit8 float, Unitpricecredit9 float, UnitPriceDebit1 float,
  UnitpriceDebit10 float, UnitPricedebit11 float, UnitPricedebit12 float, UnitPricedebit13 float,
  UnitPricedebit14 float, UnitPricedebit15 float, UnitPricedebit16 float, UnitPricedebit17 float,
  UnitPricedebit18 float, UnitPricedebit19 float, UnitpriceDebit2 float, UnitPricedebit20 float,
  UnitpriceDebit3 float, UnitpriceDebit4 float, UnitpriceDebit5 float, UnitpriceDebit6 float,
  UnitpriceDebit7 float, UnitpriceDebit8 float, UnitpriceDebit9 float, vessel nvarchar(255), VoyAge nvarchar(255),
  air bit, agencyname nvarchar(255), itemALVARA nvarchar(255), itemALVARA1 nvarchar(255),
  itemALVARA2 nvarchar(255), ops nvarchar(255), userupdate nvarchar(128),
  attachlist nvarchar(max), BL_TYPE nvarchar(255), collect nvarchar(255), DEL nvarchar(255), DESCRIPTION nvarchar(max),
  DEST nvarchar(255), FreightAmount nvarchar(255), FreightPayableAt nvarchar(255), importCY nvarchar(255),
  kgavailable nvarchar(255), numberoforiginal nvarchar(255), onboardDate nvarchar(255), placeanddate nvarchar(255),
  POR nvarchar(255), prepaid nvarchar(255), ShippingMarks nvarchar(max), tongkien float)
GO
CREATE TABLE outboundfreight (
  outboundfreightid uniqueidentifier NOT NULL PRIMARY KEY DEFAULT (NEWID()), containertype nvarchar(255),
  containertype_debit_lc float, currency nvarchar(10), currency_debit_lc float, customerid uniqueidentifier,
  customerid_debit_lc float, debitcredit nvarchar(255), dvt nvarchar(255), itemid uniqueidentifier,
  itemid_debit_lc float, ngay nvarchar(50), ngayhoadon nvarchar(255), note nvarchar(max), note_debit_lc float,
  os bit, Os_debit_lc float, outboundid uniqueidentifier, paycheck bit, price float, price_debit_lc float,
  pricenotaxvnd nvarchar(255), pricenotaxvnd_debit_lc float, pricethue nvarchar(255), pricethue_debit_lc float,
  pricetruocthue float, pricetruocthue_debit_lc float, quantity nvarchar(255), quantity_debit_lc float,
  quotationid uniqueidentifier, taxprice nvarchar(255), taxprice_debit_lc float, tigia nvarchar(255),
  tigia_debit_lc float, unitprice nvarchar(255), unitprice_debit_lc float, vitri nvarchar(255))
GO
CREATE TABLE phieuchi (
  Phieuchiid uniqueidentifier NOT NULL PRIMARY KEY DEFAULT (NEWID()), Approve bit DEFAULT 0, bank nvarchar(255),
  billno nvarchar(255), chungtu nvarchar(255), cld nvarchar(255), continued bit DEFAULT 1, currency nvarchar(10),
  customer_id uniqueidentifier, Editable bit DEFAULT 1, icb nvarchar(255), ifc nvarchar(255), ilc nvarchar(255),
  mblcarrier nvarchar(255), mucdich nvarchar(255), ndc nvarchar(255), ngay nvarchar(50), ngaydi nvarchar(255),
  ngayve nvarchar(255), nguoinoptien nvarchar(255), noidung nvarchar(max), nomi nvarchar(255), ofc nvarchar(255),
  olc nvarchar(255), ozb nvarchar(255), pttt nvarchar(255), ref nvarchar(255), sale nvarchar(255),
  sohd nvarchar(255), sophieuchi nvarchar(255), sotaikhoan nvarchar(255), sotien float, stt nvarchar(255),
  thoihanhoantamung nvarchar(255), tigia float DEFAULT 1, tk nvarchar(255), tkco nvarchar(255), tkno nvarchar(255),
  updatetime datetime DEFAULT (GETDATE()), userid nvarchar(128) DEFAULT (USER_NAME()), vesselvoy nvarchar(255),
  ydc nvarchar(255))
GO
CREATE TABLE phieuthu (
  phieuthuid uniqueidentifier NOT NULL PRIMARY KEY DEFAULT (NEWID()), Approve bit DEFAULT 0, bank nvarchar(255),
  billno nvarchar(255), chungtu nvarchar(255), continued bit DEFAULT 1, currency nvarchar(255),
  customer_id uniqueidentifier, Editable bit DEFAULT 1, ngay datetime, nguoinoptien nvarchar(255),
  noidung nvarchar(255), pttt nvarchar(255), sophieuthu nvarchar(255), sotien float, stt nvarchar(255),
  taxinvoiceid uniqueidentifier, tigia float, tkco nvarchar(255), tkno nvarchar(255),
  updatetime datetime DEFAULT (GETDATE()), userid nvarchar(255) DEFAULT (USER_NAME()))
GO
CREATE TABLE phieuyeucauxe (
  id uniqueidentifier NOT NULL PRIMARY KEY DEFAULT (NEWID()), bophan nvarchar(255), chucvu nvarchar(255),
  Editable bit DEFAULT 1, giodi nvarchar(255), giove nvarchar(255), hcns nvarchar(255), hovaten nvarchar(255),
  loaixeyeucau nvarchar(255), mucdichsudungxe nvarchar(255), ngaydi nvarchar(255), ngayve nvarchar(255),
  nguoidicung nvarchar(255), nguoiyeucau nvarchar(255), phutdi nvarchar(255), phutve nvarchar(255),
  TerminalID uniqueidentifier, truongbophan nvarchar(255))
GO
CREATE TABLE PIC (
  continued bit DEFAULT 1, customer_id uniqueidentifier, PIC nvarchar(255), surname nvarchar(255),
  givename nvarchar(255), passportno nvarchar(255), dateofbirth nvarchar(50), dateofexpiry nvarchar(50),
  RegisteredDomicile nvarchar(255), sex nvarchar(50))
GO
CREATE TABLE port (
  Port_ID uniqueidentifier NOT NULL PRIMARY KEY DEFAULT (NEWID()), continued bit DEFAULT 1, port nvarchar(255),
  port_code nvarchar(255), show nvarchar(255))
GO
CREATE TABLE Pre_Vessel (
  Pre_Vessel_Id uniqueidentifier NOT NULL PRIMARY KEY DEFAULT (NEWID()), Approve bit DEFAULT 0, BM nvarchar(255),
  BUILD nvarchar(255), CALL_SIGN nvarchar(255), CLASS nvarchar(255), continued bit DEFAULT 1, DRAFT nvarchar(255),
  Editable bit DEFAULT 1, Email nvarchar(255), Fax nvarchar(255), GRT nvarchar(255), LOA nvarchar(255),
  MOBILE nvarchar(255), Nationality nvarchar(255), NRT nvarchar(255), Pre_Vessel nvarchar(255),
  Pre_Vessel_Code nvarchar(255), PRE_VESSEL_VOYAGE nvarchar(255), PUMP_CAPACITY nvarchar(255), SDWT nvarchar(255),
  Tel nvarchar(255), TELEX nvarchar(255), updatetime datetime DEFAULT (GETDATE()),
  userid nvarchar(128) DEFAULT (USER_NAME()))
GO
CREATE TABLE PriceBillMaster (
  bl_id uniqueidentifier, blh_id uniqueidentifier, charge_id uniqueidentifier, containertype nvarchar(255),
  continued bit DEFAULT 1, currency nvarchar(10), debitPrice float, POP nvarchar(255),
  PrePaid_Collect nvarchar(255), quantity float, type nvarchar(255), unitprice float)
GO
CREATE TABLE quotation (
  quotationid uniqueidentifier NOT NULL PRIMARY KEY DEFAULT (NEWID()), Approve bit DEFAULT 0,
  continued bit DEFAULT 1, customer_id uniqueidentifier,
  dateupdate datetime, Editable bit DEFAULT 1, frequency nvarchar(255), o1 nvarchar(255), o2 nvarchar(255),
  o3 nvarchar(255), o4 nvarchar(255), POD nvarchar(255), POL nvarchar(255), port_code nvarchar(255),
  Port_ID uniqueidentifier, quotationno nvarchar(255), remarks nvarchar(max), routing nvarchar(255),
  salename nvarchar(255), serviceid uniqueidentifier, shippingline nvarchar(255), Subject nvarchar(255),
  terms nvarchar(255), transitport nvarchar(255), transittime nvarchar(255), type nvarchar(255),
  userupdate nvarchar(128), validdate nvarchar(255))
GO
CREATE TABLE ratedetail (
  RateDetailId uniqueidentifier NOT NULL PRIMARY KEY DEFAULT (NEWID()), [20fr] nvarchar(255), [20gp] nvarchar(255),
  [20ot] nvarchar(255), [20rf] nvarchar(255), [40fr] nvarchar(255), [40gp] nvarchar(255), [40hc] nvarchar(255),
  [40ot] nvarchar(255), [40rf] nvarchar(255), [40rh] nvarchar(255), [45hc] nvarchar(255), a45 nvarchar(255),
  agency nvarchar(255), Approve bit DEFAULT 0, CBM nvarchar(255), continued bit DEFAULT 1, currency nvarchar(10),
  d100 nvarchar(255), d1000 nvarchar(255), d250 nvarchar(255), d300 nvarchar(255), d45 nvarchar(255),
  d500 nvarchar(255), Editable bit DEFAULT 1, fr20 nvarchar(255), fr40 nvarchar(255), GP20 nvarchar(255),
  GP40 nvarchar(255), HC40 nvarchar(255), HC45 nvarchar(255), Indate nvarchar(255), min nvarchar(255),
  ot20 nvarchar(255), ot40 nvarchar(255), outdate nvarchar(255), podname1 nvarchar(255), polname1 nvarchar(255),
  remarks nvarchar(max), remarks1 nvarchar(max), RF20 nvarchar(255), RF40 nvarchar(255), RH40 nvarchar(255),
  serviceid uniqueidentifier, serviceid1 nvarchar(255), shippingline1 nvarchar(255),
  updatetime datetime DEFAULT (GETDATE()), userid nvarchar(128) DEFAULT (USER_NAME()))
GO
CREATE TABLE SailingSchedule (
  SailingScheduleID uniqueidentifier NOT NULL PRIMARY KEY DEFAULT (NEWID()), continued bit DEFAULT 1, etd datetime,
  Vessel_Code nvarchar(255), Vessel_ID uniqueidentifier, VoyNo nvarchar(255))
GO
CREATE TABLE Sale (
  Sale_ID uniqueidentifier NOT NULL PRIMARY KEY DEFAULT (NEWID()), continued bit DEFAULT 1, salecode nvarchar(255),
  salename nvarchar(255), Usr nvarchar(128))
GO
CREATE TABLE SEAL (
  SEAL_ID uniqueidentifier NOT NULL PRIMARY KEY DEFAULT (NEWID()), SealNo nvarchar(255))
GO
CREATE TABLE service (
  serviceid uniqueidentifier NOT NULL PRIMARY KEY DEFAULT (NEWID()), Approve bit DEFAULT 0, AreaTs nvarchar(255),
  areav1 nvarchar(255), continued bit DEFAULT 1, Country nvarchar(255), Editable bit DEFAULT 1,
  frequency nvarchar(255), pod_code nvarchar(255), pol_code nvarchar(255), port_code nvarchar(255),
  Port_ID uniqueidentifier, reefer int, remarks nvarchar(max), routingcode nvarchar(255), service nvarchar(255),
  ServiceName nvarchar(255), shippingline nvarchar(255), Terminal nvarchar(255), totaletd float,
  transitport nvarchar(255), type nvarchar(255), updatetime datetime DEFAULT (GETDATE()),
  userid nvarchar(128) DEFAULT (USER_NAME()), via1 nvarchar(255))
GO
CREATE TABLE Shipper (
  Shipper_Id uniqueidentifier NOT NULL PRIMARY KEY DEFAULT (NEWID()), Approve bit DEFAULT 0, ATTN nvarchar(255),
  cnt nvarchar(255), continued bit DEFAULT 1, Editable bit DEFAULT 1, Email nvarchar(255), remarks nvarchar(max),
  shipper_1 nvarchar(max), Shipper_2 nvarchar(max), Shipper_3 nvarchar(max), Shipper_4 nvarchar(max),
  Shipper_5 nvarchar(max), Shipper_6 nvarchar(max), SHIPPER_Code nvarchar(255), tax nvarchar(255),
  updatetime datetime DEFAULT (GETDATE()), userid nvarchar(128) DEFAULT (USER_NAME()), Website nvarchar(255))
GO
CREATE TABLE shippingline (
  ShippingLineId uniqueidentifier NOT NULL PRIMARY KEY DEFAULT (NEWID()), Address nvarchar(max),
  carrier nvarchar(255), continued bit DEFAULT 1, Email nvarchar(255), email1 nvarchar(255), email2 nvarchar(255),
  email3 nvarchar(255), Fax nvarchar(255), PIC nvarchar(255), pic1 nvarchar(255), pic2 nvarchar(255),
  pic3 nvarchar(255), pos nvarchar(255), pos1 nvarchar(255), pos2 nvarchar(255), pos3 nvarchar(255),
  remarks nvarchar(max), shippingline nvarchar(255), Tel nvarchar(255))
GO
CREATE TABLE soa (
  soaid uniqueidentifier NOT NULL PRIMARY KEY DEFAULT (NEWID()), amountcredit float, amountdebit float,
  chiho nvarchar(255), cur nvarchar(10), customerid uniqueidentifier, iol nvarchar(255), mblhbl nvarchar(255),
  ngay nvarchar(50), sochungtu nvarchar(255), thuho nvarchar(255), total float)
GO
CREATE TABLE Surcharge (
  Surcharge_ID uniqueidentifier NOT NULL PRIMARY KEY DEFAULT (NEWID()), BookingNo nvarchar(255),
  canvasCode nvarchar(255), Commondity_ID uniqueidentifier, ContainerOutBoundNotifyId uniqueidentifier,
  continued bit DEFAULT 1, CusName nvarchar(255), FDEST_ID uniqueidentifier, OPL_ID uniqueidentifier,
  POD_ID uniqueidentifier, POL nvarchar(255), salecode nvarchar(255), ServiceContract nvarchar(255))
GO
CREATE TABLE taxdetail (
  TaxdetailID uniqueidentifier NOT NULL PRIMARY KEY DEFAULT (NEWID()), clucidat nvarchar(50), cnt nvarchar(255),
  Container_type nvarchar(255), continued bit DEFAULT 1, currency nvarchar(10), CustomerIDdebit uniqueidentifier,
  exchangeRate float, freight_charge_obib uniqueidentifier, items nvarchar(50), priceban float,
  pricebantruocthue float, quantity float, stt nvarchar(255), taxinvoiceid uniqueidentifier, taxpriceban float,
  unitprice float, thanhtien float)
GO
-- A detail line's amount (thanhtien, read by the invoice's receipt) is its amount before tax unless given.
CREATE TRIGGER taxdetail_thanhtien ON taxdetail AFTER INSERT, UPDATE AS
UPDATE taxdetail SET thanhtien = pricebantruocthue WHERE thanhtien IS NULL
GO
CREATE TABLE taxinvoice (
  taxinvoiceid uniqueidentifier NOT NULL PRIMARY KEY DEFAULT (NEWID()), Approve bit DEFAULT 0,
  billnumber nvarchar(255), bl_cde nvarchar(255), bus_codea nvarchar(255), bus_codeb nvarchar(255),
  bus_date nvarchar(255), bus_type nvarchar(255), buss_place nvarchar(255), car_bl_cde nvarchar(255), chiho bit,
  chungtu nvarchar(255), continued bit DEFAULT 1, customer_id uniqueidentifier, customerSign nvarchar(255),
  dateinvoice nvarchar(50), dep_cde nvarchar(255), directorSign nvarchar(255), dmbtr nvarchar(255),
  Editable bit DEFAULT 1, exchange float, huy bit, ieflag nvarchar(255), im_cmpcde nvarchar(255),
  int_id nvarchar(255), invoiceno nvarchar(255), lydohuy nvarchar(255), masterbill nvarchar(255),
  methodpayment nvarchar(255), phieuthu nvarchar(255), PORT_CDE nvarchar(255), pre_cde nvarchar(255),
  reg_cde nvarchar(255), serialno nvarchar(255), sotaikhoan nvarchar(255), thanhtoan bit,
  updatetime datetime DEFAULT (GETDATE()), userid nvarchar(128) DEFAULT (USER_NAME()), VAT nvarchar(255),
  VATShow nvarchar(255), vender_id nvarchar(255), vesselvoy nvarchar(255), xcitc nvarchar(255))
GO
CREATE TABLE tempInNhatKy (
  TempInNhatKy uniqueidentifier NOT NULL PRIMARY KEY DEFAULT (NEWID()), blob_id uniqueidentifier,
  dateupdate datetime, ngay nvarchar(255), noidung nvarchar(max), userupdate nvarchar(128))
GO
CREATE TABLE Terminal (
  TerminalID uniqueidentifier NOT NULL PRIMARY KEY DEFAULT (NEWID()), Approve bit DEFAULT 0, code nvarchar(255),
  continued bit DEFAULT 1, terminalName nvarchar(255))
GO
CREATE TABLE theodoilohang (
  theodoilohangid uniqueidentifier NOT NULL PRIMARY KEY DEFAULT (NEWID()), bangoc nvarchar(255),
  dateupdate datetime, intheodoi nvarchar(255), items nvarchar(255), ngaychungtu nvarchar(255),
  outboundid uniqueidentifier, remarks nvarchar(max), timer nvarchar(255), userupdate nvarchar(128),
  validUser nvarchar(255))
GO
CREATE TABLE theodoilohanginbound (
  theodoilohanginboundid uniqueidentifier NOT NULL PRIMARY KEY DEFAULT (NEWID()), bangoc nvarchar(255),
  dateupdate datetime, inboundid uniqueidentifier, intheodoi bit, items nvarchar(255), ngaychungtu nvarchar(255),
  remarks nvarchar(max), timer nvarchar(255), userupdate nvarchar(128), validUser nvarchar(255))
GO
CREATE TABLE theodoilohanglogistics (
  theodoilohanglogisticsid uniqueidentifier NOT NULL PRIMARY KEY DEFAULT (NEWID()), bangoc nvarchar(255),
  dateupdate datetime, intheodoi bit, items nvarchar(255), logisticsid uniqueidentifier, ngaychungtu nvarchar(255),
  remarks nvarchar(max), timer nvarchar(255), userupdate nvarchar(128), validUser nvarchar(255))
GO
CREATE TABLE UserList (
  Usr nvarchar(128) NOT NULL PRIMARY KEY, Department nvarchar(128), Discontinued bit DEFAULT 0,
  Email nvarchar(255), manager1 nvarchar(255), MOBILE nvarchar(255), Name nvarchar(255), UsrID nvarchar(128))
GO
CREATE TABLE UserOnline (
  UserOnlineId uniqueidentifier NOT NULL PRIMARY KEY DEFAULT (NEWID()), HostName nvarchar(128), LoginTime datetime,
  LogoutTime datetime, Usr nvarchar(128))
GO
CREATE TABLE UserRightData (
  UserRightDataId uniqueidentifier NOT NULL PRIMARY KEY DEFAULT (NEWID()), DocTypeId nvarchar(128), URAdd bit,
  URApprove bit, URDelete bit, UREdit bit, URView bit, Usr nvarchar(128))
GO
CREATE TABLE UserRightDepartment (
  UserRightDepartmentId uniqueidentifier NOT NULL PRIMARY KEY DEFAULT (NEWID()), Department nvarchar(128),
  Discontinued bit DEFAULT 0, Usr nvarchar(128), ValidityEnd datetime, ValidityStart datetime)
GO
CREATE TABLE UserRightForm (
  UserRightFormId uniqueidentifier NOT NULL PRIMARY KEY DEFAULT (NEWID()), Discontinued bit DEFAULT 0,
  Editable bit DEFAULT 1, FormId nvarchar(128), updatetime datetime DEFAULT (GETDATE()), URAdd bit, URApprove bit,
  URDelete bit, UREdit bit, URExecute bit, UrPrint bit, URView bit, userid nvarchar(128) DEFAULT (USER_NAME()),
  Usr nvarchar(128))
GO
CREATE TABLE UserSetting (
  BParm bit, CParm nvarchar(255), ParmId nvarchar(128), userid nvarchar(128) DEFAULT (USER_NAME()))
GO
CREATE TABLE UserVersion (
  AppId nvarchar(128), CurVersion nvarchar(255), HostId nvarchar(128) DEFAULT (HOST_NAME()),
  userid nvarchar(128) DEFAULT (USER_NAME()))
GO
CREATE TABLE VELTEVANchitietthuclaphopdong (
  continued bit DEFAULT 1, nhanvienID uniqueidentifier)
GO
CREATE TABLE veltevannhanvien (
  id uniqueidentifier NOT NULL PRIMARY KEY DEFAULT (NEWID()), Approve bit DEFAULT 0, continued bit DEFAULT 1)
GO
CREATE TABLE Vessel (
  Vessel_ID uniqueidentifier NOT NULL PRIMARY KEY DEFAULT (NEWID()), continued bit DEFAULT 1, vessel nvarchar(255))
GO
CREATE TABLE visa_charges (
  chargesid uniqueidentifier, nhomdichvu nvarchar(255), tenphi nvarchar(255))
GO
CREATE TABLE visa_chitietcongvan (
  chitietcongvanid uniqueidentifier NOT NULL PRIMARY KEY DEFAULT (NEWID()), Approve bit DEFAULT 0,
  congvanid uniqueidentifier, continued bit DEFAULT 1, customerid uniqueidentifier, dakiemtra nvarchar(255),
  dangdinhcutai nvarchar(255), dateupdate datetime, diachithannhanovn nvarchar(255), dungden nvarchar(255),
  ghichu nvarchar(max), gioitinh nvarchar(255), hotenthannhanovn nvarchar(255), hovaten nvarchar(255),
  hovatenkhac nvarchar(255), lamviectai nvarchar(255), loaihochieu nvarchar(255), lydoroivietnam nvarchar(255),
  ngaysinh nvarchar(255), nghenghiep nvarchar(255), nguoi nvarchar(255), noilamviec nvarchar(255),
  noisinh nvarchar(255), quanhe nvarchar(255), quoctichhiennay nvarchar(255), sohochieu nvarchar(255),
  suco nvarchar(255), tinhtrang nvarchar(255), userupdate nvarchar(128), xinncden nvarchar(50), xinnctu datetime)
GO
CREATE TABLE visa_congvan (
  congvanid uniqueidentifier NOT NULL PRIMARY KEY DEFAULT (NEWID()), Approve bit DEFAULT 0,
  continued bit DEFAULT 1, dateupdate datetime, donViGuiKhach nvarchar(255), ghichu nvarchar(max),
  giaTriThiThuc nvarchar(255), loaicongvan nvarchar(255), ngaycongvan nvarchar(50), noinhanthithuc nvarchar(255),
  row1 nvarchar(255), row2 nvarchar(255), row3 nvarchar(255), socongvan nvarchar(255), trangthai nvarchar(255),
  userupdate nvarchar(128))
GO
CREATE TABLE visa_contract (
  contractid uniqueidentifier NOT NULL PRIMARY KEY DEFAULT (NEWID()), clientid uniqueidentifier,
  dateupdate datetime, ghichu nvarchar(max), namhopdong nvarchar(255), ngayhopdong nvarchar(255),
  sohopdong nvarchar(255), userupdate nvarchar(128))
GO
CREATE TABLE visa_coquanphathanhthithuc (
  ma nvarchar(255), tencoquanphathanhthithuc nvarchar(255), visa_coquanphathanhthithuc nvarchar(255))
GO
CREATE TABLE visa_debitcredit (
  debitcreditid uniqueidentifier NOT NULL PRIMARY KEY DEFAULT (NEWID()), Approve bit DEFAULT 0,
  chargesid uniqueidentifier, clientid uniqueidentifier, containertype nvarchar(255),
  currency nvarchar(10), dateupdate datetime, debitcredit nvarchar(255),
  discount nvarchar(255), kindofService nvarchar(255), ngay nvarchar(255), ngayhoadon nvarchar(255),
  ngayphatsinhphi nvarchar(255), nhanvientheodoi nvarchar(255), note nvarchar(max), os nvarchar(255),
  pax nvarchar(255), paycheck bit, price float, pricenotaxvnd float, pricethue float, pricetruocthue float,
  quantity float, ServiceClientID uniqueidentifier, showusd float, taxprice float, tigia float, unitprice float,
  userupdate nvarchar(128), visafeeReceiptNo float, voano nvarchar(255))
GO
CREATE TABLE visa_details_contract_charges (
  details_contract_chargesID uniqueidentifier NOT NULL PRIMARY KEY DEFAULT (NEWID()), chargesid uniqueidentifier,
  contractid uniqueidentifier, currencyuSD nvarchar(255), currencyVND nvarchar(255), dateupdate datetime, exchange nvarchar(255),
  ghichu nvarchar(max), timeForService nvarchar(255), userupdate nvarchar(128))
GO
CREATE TABLE visa_mucdichnhapcanh (
  ma nvarchar(255), tenmucdichnhapcanh nvarchar(255), visa_mucdichnhapcanh nvarchar(255))
GO
CREATE TABLE visa_nhacungcap_charges (
  nhacungcap_chargesID uniqueidentifier NOT NULL PRIMARY KEY DEFAULT (NEWID()), chargesid uniqueidentifier,
  currencyuSD nvarchar(255), currencyVND nvarchar(255), exchange nvarchar(255), ghichu nvarchar(max), nhacungcapid uniqueidentifier,
  timeForService nvarchar(255))
GO
CREATE TABLE visa_quoctich (
  ma nvarchar(255), tentienganh nvarchar(255), visa_quocte nvarchar(255))
GO
CREATE TABLE visa_service (
  filename nvarchar(255), serviceid uniqueidentifier, ServiceName nvarchar(255))
GO
CREATE TABLE visa_serviceclient (
  ServiceClientID uniqueidentifier NOT NULL PRIMARY KEY DEFAULT (NEWID()), clientid uniqueidentifier,
  contractid uniqueidentifier, creditno nvarchar(255), dateupdate datetime, debitno nvarchar(255), ghichu nvarchar(max),
  ngaybooking nvarchar(50), ngaythuchien nvarchar(50), ref nvarchar(255), serviceid uniqueidentifier,
  userupdate nvarchar(128))
GO
CREATE TABLE visa_visa (
  visaID uniqueidentifier NOT NULL PRIMARY KEY DEFAULT (NEWID()), dakiemtra nvarchar(255),
  dangdinhcutai nvarchar(255), dateupdate datetime, diachithannhanovietnam nvarchar(255),
  donViGuiKhach nvarchar(255), dungden nvarchar(255), ghichuCV nvarchar(max), giaTriThiThuc nvarchar(255),
  gioitinh nvarchar(255), hotenkhac nvarchar(255), hotenthannhanovietnam nvarchar(255), hovaten nvarchar(255),
  lamviectai nvarchar(255), loaicv nvarchar(255), loaihochieu nvarchar(255), lydoroivietnam nvarchar(255),
  ngaycv nvarchar(50), ngaysinh nvarchar(255), nghenghiep nvarchar(255), nguoi nvarchar(255),
  noilamviec nvarchar(255), noinhanthithuc nvarchar(255), noisinh nvarchar(255), personid uniqueidentifier,
  quanhe nvarchar(255), quoctichhiennay nvarchar(255), ServiceClientID uniqueidentifier, socv nvarchar(255),
  sohochieu nvarchar(255), tinhtrang nvarchar(255), visa_cogiatritungay nvarchar(255), visa_denngay nvarchar(255),
  visa_ghichu nvarchar(max), visa_hochieu nvarchar(255), visa_kyhieu nvarchar(255), visa_motnhieulan nvarchar(255),
  visa_NGAYCAP nvarchar(255), visa_so nvarchar(255), xinncden nvarchar(50), xinnctu nvarchar(50))
GO
