-- Search fields of the search dialogs. frmFilter lists a form's rows (TableId = the form's Name) by Caption and
-- preselects the first one in each of its four rows, where a date, yes/no or vessel field would add a condition
-- of its own: so each form's first Caption is a text or number field. frmFilterBaseMaster lists the rows of
-- TableId frmListBaseMaster by Sequence. FieldId is the column as the form's list query names it (with its table
-- where the query joins others; a price that the code keeps as text, as its box shows it, is CAST to the number it
-- reads, so that it compares as one); FieldType is how the dialogs compare it: C text, N number, D date, B yes/no, V vessel.
INSERT INTO FilterList (TableId, Sequence, FieldId, Caption, FieldType) VALUES
  (N'frmOutbound', 1, N'visa_serviceclient.ref', N'Số tham chiếu (Ref.)', N'C'),
  (N'frmOutbound', 2, N'customer.company', N'Tên công ty (Client)', N'C'),
  (N'frmOutbound', 3, N'visa_service.servicename', N'Loại hình dịch vụ (Service)', N'C'),
  (N'frmOutbound', 4, N'visa_contract.sohopdong', N'Số hợp đồng (Contract)', N'C'),
  (N'frmOutbound', 5, N'visa_serviceclient.ngaybooking', N'Ngày bắt đầu', N'C'),
  (N'frmOutbound', 6, N'visa_serviceclient.ngaythuchien', N'Ngày thực hiện', N'C'),
  (N'frmOutbound', 7, N'visa_serviceclient.ghichu', N'Ghi chú', N'C'),
  (N'frmOutbound', 8, N'visa_visa.sohochieu', N'Passport No.', N'C'),
  (N'frmOutbound', 9, N'visa_visa.socv', N'Số CV', N'C'),
  (N'frmOutbound', 10, N'visa_serviceclient.userupdate', N'User Update', N'C')
GO
INSERT INTO FilterList (TableId, Sequence, FieldId, Caption, FieldType) VALUES
  (N'frmVisaContract', 1, N'customer.company', N'Công ty', N'C'),
  (N'frmVisaContract', 2, N'visa_contract.sohopdong', N'Số hợp đồng', N'C'),
  (N'frmVisaContract', 3, N'visa_contract.ngayhopdong', N'Ngày hợp đồng', N'C'),
  (N'frmVisaContract', 4, N'visa_contract.namhopdong', N'Năm hợp đồng', N'C'),
  (N'frmVisaContract', 5, N'visa_contract.ghichu', N'Ghi chú', N'C')
GO
INSERT INTO FilterList (TableId, Sequence, FieldId, Caption, FieldType) VALUES
  (N'frmApplyItemstoContract', 1, N'visa_contract.sohopdong', N'Số hợp đồng', N'C'),
  (N'frmApplyItemstoContract', 2, N'visa_charges.tenphi', N'Tên phí', N'C'),
  (N'frmApplyItemstoContract', 3, N'CAST(REPLACE(visa_details_contract_charges.currencyUSD, '','', '''') AS float)', N'Giá tiền (USD)', N'N'),
  (N'frmApplyItemstoContract', 4, N'CAST(REPLACE(visa_details_contract_charges.currencyVND, '','', '''') AS float)', N'Giá tiền (VND)', N'N'),
  (N'frmApplyItemstoContract', 5, N'CAST(REPLACE(visa_details_contract_charges.exchange, '','', '''') AS float)', N'Tỉ giá', N'N'),
  (N'frmApplyItemstoContract', 6, N'visa_details_contract_charges.timeForService', N'Thời gian dịch vụ', N'C'),
  (N'frmApplyItemstoContract', 7, N'visa_details_contract_charges.ghichu', N'Ghi chú', N'C')
GO
INSERT INTO FilterList (TableId, Sequence, FieldId, Caption, FieldType) VALUES
  (N'frmApplyItemstoSupplier', 1, N'customer.company', N'Nhà cung cấp', N'C'),
  (N'frmApplyItemstoSupplier', 2, N'visa_charges.tenphi', N'Tên phí', N'C'),
  (N'frmApplyItemstoSupplier', 3, N'CAST(REPLACE(visa_nhacungcap_charges.currencyUSD, '','', '''') AS float)', N'Giá tiền (USD)', N'N'),
  (N'frmApplyItemstoSupplier', 4, N'CAST(REPLACE(visa_nhacungcap_charges.currencyVND, '','', '''') AS float)', N'Giá tiền (VND)', N'N'),
  (N'frmApplyItemstoSupplier', 5, N'CAST(REPLACE(visa_nhacungcap_charges.exchange, '','', '''') AS float)', N'Tỉ giá', N'N'),
  (N'frmApplyItemstoSupplier', 6, N'visa_nhacungcap_charges.timeForService', N'Thời gian dịch vụ', N'C'),
  (N'frmApplyItemstoSupplier', 7, N'visa_nhacungcap_charges.ghichu', N'Ghi chú', N'C')
GO
INSERT INTO FilterList (TableId, Sequence, FieldId, Caption, FieldType) VALUES
  (N'frmInsertCongvan', 1, N'socongvan', N'Số Công văn', N'C'),
  (N'frmInsertCongvan', 2, N'ngaycongvan', N'Ngày công văn', N'C'),
  (N'frmInsertCongvan', 3, N'loaicongvan', N'Loại công văn', N'C'),
  (N'frmInsertCongvan', 4, N'donViGuiKhach', N'Đơn vị gửi khách', N'C'),
  (N'frmInsertCongvan', 5, N'giaTriThiThuc', N'Giá trị thị thực', N'C'),
  (N'frmInsertCongvan', 6, N'noiNhanThiThuc', N'Nơi nhận thị thực', N'C'),
  (N'frmInsertCongvan', 7, N'trangthai', N'Trạng thái', N'C'),
  (N'frmInsertCongvan', 8, N'ghichu', N'Ghi chú', N'C'),
  (N'frmInsertCongvan', 9, N'userupdate', N'User Update', N'C')
GO
INSERT INTO FilterList (TableId, Sequence, FieldId, Caption, FieldType) VALUES
  (N'frmCarrier', 1, N'shippingline', N'Suppliers', N'C'),
  (N'frmCarrier', 2, N'Address', N'Address', N'C'),
  (N'frmCarrier', 3, N'Tel', N'Tel', N'C'),
  (N'frmCarrier', 4, N'Fax', N'Fax', N'C'),
  (N'frmCarrier', 5, N'PIC', N'PIC', N'C'),
  (N'frmCarrier', 6, N'POS', N'POS', N'C'),
  (N'frmCarrier', 7, N'Email', N'Email', N'C'),
  (N'frmCarrier', 8, N'remarks', N'Remarks', N'C')
GO
INSERT INTO FilterList (TableId, Sequence, FieldId, Caption, FieldType) VALUES
  (N'frmListShipper', 1, N'Shipper_Code', N'Code Shipper', N'C'),
  (N'frmListShipper', 2, N'Shipper_1', N'Shipper 1', N'C'),
  (N'frmListShipper', 3, N'Shipper_2', N'Shipper 2', N'C'),
  (N'frmListShipper', 4, N'Shipper_3', N'Shipper 3', N'C'),
  (N'frmListShipper', 5, N'Shipper_4', N'Shipper 4', N'C'),
  (N'frmListShipper', 6, N'Shipper_5', N'Shipper 5', N'C'),
  (N'frmListShipper', 7, N'Tax', N'Tax', N'C'),
  (N'frmListShipper', 8, N'Email', N'E-Mail', N'C'),
  (N'frmListShipper', 9, N'Website', N'WebSite', N'C'),
  (N'frmListShipper', 10, N'ATTN', N'Person In Charge', N'C'),
  (N'frmListShipper', 11, N'Remarks', N'Remarks', N'C'),
  (N'frmListShipper', 12, N'UserId', N'User Update', N'C')
GO
INSERT INTO FilterList (TableId, Sequence, FieldId, Caption, FieldType) VALUES
  (N'frmListConsignee', 1, N'Consignee_Code', N'Code Consignee', N'C'),
  (N'frmListConsignee', 2, N'Consignee_1', N'Consignee 1', N'C'),
  (N'frmListConsignee', 3, N'Consignee_2', N'Consignee 2', N'C'),
  (N'frmListConsignee', 4, N'Consignee_3', N'Consignee 3', N'C'),
  (N'frmListConsignee', 5, N'Consignee_4', N'Consignee 4', N'C'),
  (N'frmListConsignee', 6, N'Consignee_5', N'Consignee 5', N'C'),
  (N'frmListConsignee', 7, N'Tax', N'Tax', N'C'),
  (N'frmListConsignee', 8, N'Email', N'E-Mail', N'C'),
  (N'frmListConsignee', 9, N'Website', N'WebSite', N'C'),
  (N'frmListConsignee', 10, N'ATTN', N'Person In Charge', N'C'),
  (N'frmListConsignee', 11, N'Remarks', N'Remarks', N'C'),
  (N'frmListConsignee', 12, N'UserId', N'User Update', N'C')
GO
INSERT INTO FilterList (TableId, Sequence, FieldId, Caption, FieldType) VALUES
  (N'frmListNotify', 1, N'Notify_Code', N'Code Notify', N'C'),
  (N'frmListNotify', 2, N'Notify_1', N'Notify 1', N'C'),
  (N'frmListNotify', 3, N'Notify_2', N'Notify 2', N'C'),
  (N'frmListNotify', 4, N'Notify_3', N'Notify 3', N'C'),
  (N'frmListNotify', 5, N'Notify_4', N'Notify 4', N'C'),
  (N'frmListNotify', 6, N'Notify_5', N'Notify 5', N'C'),
  (N'frmListNotify', 7, N'Tax', N'Tax', N'C'),
  (N'frmListNotify', 8, N'Email', N'E-Mail', N'C'),
  (N'frmListNotify', 9, N'Website', N'WebSite', N'C'),
  (N'frmListNotify', 10, N'ATTN', N'Person In Charge', N'C'),
  (N'frmListNotify', 11, N'Remarks', N'Remarks', N'C'),
  (N'frmListNotify', 12, N'UserId', N'User Update', N'C')
GO
-- frmBookingWaiting's search uses these rows too.
INSERT INTO FilterList (TableId, Sequence, FieldId, Caption, FieldType) VALUES
  (N'frmContainerOutBoundNotify', 1, N'ContainerOutBoundNotify.BookingNo', N'BookingNo', N'C'),
  (N'frmContainerOutBoundNotify', 2, N'ContainerOutBoundNotify.fcllcl', N'FCL/LCL/Air', N'C'),
  (N'frmContainerOutBoundNotify', 3, N'ContainerOutBoundNotify.bkcarrier', N'Booking (Carrier)', N'C'),
  (N'frmContainerOutBoundNotify', 4, N'ContainerOutBoundNotify.fileno', N'File/Ref No.', N'C'),
  (N'frmContainerOutBoundNotify', 5, N'ContainerOutBoundNotify.ServiceContract', N'Code/SC No.', N'C'),
  (N'frmContainerOutBoundNotify', 6, N'Customer.Company', N'Company', N'C'),
  (N'frmContainerOutBoundNotify', 7, N'Customer.Address', N'Address', N'C'),
  (N'frmContainerOutBoundNotify', 8, N'Customer.Tel', N'Tel', N'C'),
  (N'frmContainerOutBoundNotify', 9, N'ContainerOutBoundNotify.shippingline', N'Shipping Lines', N'C'),
  (N'frmContainerOutBoundNotify', 10, N'ContainerOutBoundNotify.carrier', N'Ves/Plane', N'C'),
  (N'frmContainerOutBoundNotify', 11, N'ContainerOutBoundNotify.voyno', N'VoyNo', N'C'),
  (N'frmContainerOutBoundNotify', 12, N'ContainerOutBoundNotify.ETD', N'ETD', N'D'),
  (N'frmContainerOutBoundNotify', 13, N'ContainerOutBoundNotify.ETA', N'ETA', N'D'),
  (N'frmContainerOutBoundNotify', 14, N'ContainerOutBoundNotify.PortOfLoading', N'PortOfLoading', N'C'),
  (N'frmContainerOutBoundNotify', 15, N'ContainerOutBoundNotify.PortOfUnLoading', N'Port Of Discharge', N'C'),
  (N'frmContainerOutBoundNotify', 16, N'ContainerOutBoundNotify.Destination', N'Destination', N'C'),
  (N'frmContainerOutBoundNotify', 17, N'ContainerOutBoundNotify.shipper', N'Shipper', N'C'),
  (N'frmContainerOutBoundNotify', 18, N'ContainerOutBoundNotify.consignee', N'Consignee', N'C'),
  (N'frmContainerOutBoundNotify', 19, N'ContainerOutBoundNotify.notify', N'Notify', N'C'),
  (N'frmContainerOutBoundNotify', 20, N'ContainerOutBoundNotify.mbl', N'MBL', N'C'),
  (N'frmContainerOutBoundNotify', 21, N'ContainerOutBoundNotify.hbl', N'HBL', N'C'),
  (N'frmContainerOutBoundNotify', 22, N'ContainerOutBoundNotify.Commondity', N'Commodity', N'C'),
  (N'frmContainerOutBoundNotify', 23, N'mak.MarketCode', N'Market', N'C'),
  (N'frmContainerOutBoundNotify', 24, N'Sale.SaleCode', N'Sale Code', N'C'),
  (N'frmContainerOutBoundNotify', 25, N'Sale.SaleName', N'Sale Name', N'C'),
  (N'frmContainerOutBoundNotify', 26, N'ContainerOutBoundNotify.BookingDate', N'Booking Date', N'D'),
  (N'frmContainerOutBoundNotify', 27, N'ContainerOutBoundNotify.BookingPerson', N'Booking Person', N'C'),
  (N'frmContainerOutBoundNotify', 28, N'ContainerOutBoundNotify.Remarks', N'ReMarks', N'C'),
  (N'frmContainerOutBoundNotify', 29, N'ContainerOutBoundNotify.UserId', N'User Update', N'C')
GO
INSERT INTO FilterList (TableId, Sequence, FieldId, Caption, FieldType) VALUES
  (N'frmCongno', 1, N'ContainerOutBoundNotify.fileno', N'File No.', N'C'),
  (N'frmCongno', 2, N'billoflading.bl_no', N'Bill No.', N'C'),
  (N'frmCongno', 3, N'Customer.Company', N'Company', N'C'),
  (N'frmCongno', 4, N'Customer.Address', N'Address', N'C'),
  (N'frmCongno', 5, N'Customer.Tel', N'Tel', N'C'),
  (N'frmCongno', 6, N'ContainerOutBoundNotify.Commondity', N'Commodity', N'C'),
  (N'frmCongno', 7, N'Vessel.Vessel', N'Pre.Vessel', N'V'),
  (N'frmCongno', 8, N'SailingSchedule.VoyNo', N'PreVessel VoyNo', N'C'),
  (N'frmCongno', 9, N'ContainerOutBoundNotify.ServiceContract', N'Service Contract', N'C'),
  (N'frmCongno', 10, N'mak.Market', N'Market', N'C'),
  (N'frmCongno', 11, N'Sale.SaleCode', N'Sale Code', N'C'),
  (N'frmCongno', 12, N'Sale.SaleName', N'Sale Name', N'C'),
  (N'frmCongno', 13, N'ContainerOutBoundNotify.PortOfLoading', N'PortOfLoading', N'C'),
  (N'frmCongno', 14, N'ContainerOutBoundNotify.Tranship', N'Tranship', N'C'),
  (N'frmCongno', 15, N'ContainerOutBoundNotify.PaymentTerm', N'Payment Term', N'C')
GO
-- Its search also filters the list of numbers, which reads handlingoutbound alone.
INSERT INTO FilterList (TableId, Sequence, FieldId, Caption, FieldType) VALUES
  (N'frmHandlingOutbound_new', 1, N'handlingoutbound.agencyname', N'Agency/Cus/Carrier name', N'C'),
  (N'frmHandlingOutbound_new', 2, N'handlingoutbound.no', N'No', N'C'),
  (N'frmHandlingOutbound_new', 3, N'handlingoutbound.charge_code', N'Charge_Code', N'C'),
  (N'frmHandlingOutbound_new', 4, N'handlingoutbound.quantity', N'Quantity', N'N'),
  (N'frmHandlingOutbound_new', 5, N'handlingoutbound.unit', N'Unit', N'C'),
  (N'frmHandlingOutbound_new', 6, N'handlingoutbound.pricedebit', N'Price (Debit)', N'N'),
  (N'frmHandlingOutbound_new', 7, N'handlingoutbound.pricecredit', N'Price (Credit)', N'N'),
  (N'frmHandlingOutbound_new', 8, N'handlingoutbound.currency', N'Currency', N'C'),
  (N'frmHandlingOutbound_new', 9, N'handlingoutbound.remarks', N'Remarks', N'C'),
  (N'frmHandlingOutbound_new', 10, N'handlingoutbound.chungtu', N'Doc. (Payment)', N'C'),
  (N'frmHandlingOutbound_new', 11, N'handlingoutbound.soptpc', N'Số PT/PC', N'C'),
  (N'frmHandlingOutbound_new', 12, N'handlingoutbound.userid', N'userid', N'C')
GO
INSERT INTO FilterList (TableId, Sequence, FieldId, Caption, FieldType) VALUES
  (N'frmHandlingOutbound', 1, N'billoflading_house.blh_no', N'MBL/MAWB', N'C'),
  (N'frmHandlingOutbound', 2, N'handlingoutbound.agencyname', N'Agency/Cus/Carrier name', N'C'),
  (N'frmHandlingOutbound', 3, N'containeroutboundnotify.fileno', N'Ref No.', N'C'),
  (N'frmHandlingOutbound', 4, N'handlingoutbound.charge_code', N'Charge_Code', N'C'),
  (N'frmHandlingOutbound', 5, N'handlingoutbound.pricedebit', N'Price (Debit)', N'N'),
  (N'frmHandlingOutbound', 6, N'handlingoutbound.pricecredit', N'Price (Credit)', N'N'),
  (N'frmHandlingOutbound', 7, N'handlingoutbound.currency', N'Currency', N'C'),
  (N'frmHandlingOutbound', 8, N'handlingoutbound.remarks', N'Remarks', N'C'),
  (N'frmHandlingOutbound', 9, N'handlingoutbound.chungtu', N'Doc. (Payment)', N'C'),
  (N'frmHandlingOutbound', 10, N'handlingoutbound.soptpc', N'Số Phiếu T/C', N'C'),
  (N'frmHandlingOutbound', 11, N'handlingoutbound.userid', N'userid', N'C')
GO
-- Its search also filters the list of numbers, which reads handlingInbound alone.
INSERT INTO FilterList (TableId, Sequence, FieldId, Caption, FieldType) VALUES
  (N'frmhandlingInbound', 1, N'handlingInbound.agencyname', N'Agency/Cus/Carrier name', N'C'),
  (N'frmhandlingInbound', 2, N'handlingInbound.no', N'No', N'C'),
  (N'frmhandlingInbound', 3, N'handlingInbound.charge_code', N'Charge_Code', N'C'),
  (N'frmhandlingInbound', 4, N'handlingInbound.quantity', N'Quantity', N'N'),
  (N'frmhandlingInbound', 5, N'handlingInbound.unit', N'Unit', N'C'),
  (N'frmhandlingInbound', 6, N'handlingInbound.pricedebit', N'Price (Debit)', N'N'),
  (N'frmhandlingInbound', 7, N'handlingInbound.pricecredit', N'Price (Credit)', N'N'),
  (N'frmhandlingInbound', 8, N'handlingInbound.currency', N'Currency', N'C'),
  (N'frmhandlingInbound', 9, N'handlingInbound.remarks', N'Remarks', N'C'),
  (N'frmhandlingInbound', 10, N'handlingInbound.chungtu', N'Doc. (Payment)', N'C'),
  (N'frmhandlingInbound', 11, N'handlingInbound.soptpc', N'Số PT/PC', N'C'),
  (N'frmhandlingInbound', 12, N'handlingInbound.userid', N'userid', N'C')
GO
INSERT INTO FilterList (TableId, Sequence, FieldId, Caption, FieldType) VALUES
  (N'frmInbound', 1, N'REF', N'REF', N'C'),
  (N'frmInbound', 2, N'MBL', N'MBL', N'C'),
  (N'frmInbound', 3, N'HBL', N'HBL', N'C'),
  (N'frmInbound', 4, N'shipper', N'Shipper', N'C'),
  (N'frmInbound', 5, N'consignee', N'Consignee', N'C'),
  (N'frmInbound', 6, N'notify', N'Notify', N'C'),
  (N'frmInbound', 7, N'nodebit', N'No. Debit', N'C'),
  (N'frmInbound', 8, N'nocredit', N'No. Credit', N'C'),
  (N'frmInbound', 9, N'userupdate', N'User Update', N'C'),
  (N'frmInbound', 10, N'dateupdate', N'Date Update', N'D')
GO
INSERT INTO FilterList (TableId, Sequence, FieldId, Caption, FieldType) VALUES
  (N'frmLogistics', 1, N'REF', N'REF', N'C'),
  (N'frmLogistics', 2, N'BKNo', N'BKNo', N'C'),
  (N'frmLogistics', 3, N'MBLCarrier', N'MBLCarrier', N'C'),
  (N'frmLogistics', 4, N'MBLMAWB', N'MBLMAWB', N'C'),
  (N'frmLogistics', 5, N'HBLHAWB', N'HBLHAWB', N'C'),
  (N'frmLogistics', 6, N'shipper', N'Người gửi', N'C'),
  (N'frmLogistics', 7, N'consignee', N'Người nhận', N'C'),
  (N'frmLogistics', 8, N'notify', N'Người được thông báo', N'C'),
  (N'frmLogistics', 9, N'nodebit', N'No. Debit', N'C'),
  (N'frmLogistics', 10, N'nocredit', N'No. Credit', N'C'),
  (N'frmLogistics', 11, N'userupdate', N'User Update', N'C'),
  (N'frmLogistics', 12, N'dateupdate', N'Date Update', N'D')
GO
INSERT INTO FilterList (TableId, Sequence, FieldId, Caption, FieldType) VALUES
  (N'frmCourierDocumnet', 1, N'courierdocument.ngayps', N'Ngày phát sinh', N'C'),
  (N'frmCourierDocumnet', 2, N'customer.company', N'Khách hàng', N'C'),
  (N'frmCourierDocumnet', 3, N'c.company', N'Khách hàng VAT', N'C'),
  (N'frmCourierDocumnet', 4, N'courierdocument.HAWB', N'HAWB', N'C'),
  (N'frmCourierDocumnet', 5, N'courierdocument.MAWB', N'MAWB', N'C'),
  (N'frmCourierDocumnet', 6, N'courierdocument.nhacungcap', N'Nhà cung cấp', N'C'),
  (N'frmCourierDocumnet', 7, N'courierdocument.loaihang', N'Loại hàng', N'C'),
  (N'frmCourierDocumnet', 8, N'courierdocument.mahang', N'Mã hàng', N'C'),
  (N'frmCourierDocumnet', 9, N'courierdocument.noidi', N'Nơi đi', N'C'),
  (N'frmCourierDocumnet', 10, N'courierdocument.noiden', N'Nơi đến', N'C'),
  (N'frmCourierDocumnet', 11, N'courierdocument.sokien', N'Số kiện', N'N'),
  (N'frmCourierDocumnet', 12, N'courierdocument.mathang', N'Mặt hàng', N'C'),
  (N'frmCourierDocumnet', 13, N'courierdocument.nguoinhan', N'Người nhận', N'C'),
  (N'frmCourierDocumnet', 14, N'courierdocument.ghichu', N'Ghi chú', N'C'),
  (N'frmCourierDocumnet', 15, N'courierdocument.cur', N'Cur', N'C'),
  (N'frmCourierDocumnet', 16, N'courierdocument.salename', N'Sale name', N'C'),
  (N'frmCourierDocumnet', 17, N'courierdocument.userupdate', N'User Update', N'C')
GO
INSERT INTO FilterList (TableId, Sequence, FieldId, Caption, FieldType) VALUES
  (N'frmQuotation', 1, N'quotation.quotationNo', N'Quotation No. / Ref No.', N'C'),
  (N'frmQuotation', 2, N'customer.company', N'Customer', N'C'),
  (N'frmQuotation', 3, N'quotation.terms', N'Terms and Conditions', N'C'),
  (N'frmQuotation', 4, N'quotation.validdate', N'Valid date', N'C'),
  (N'frmQuotation', 5, N'quotation.type', N'Type', N'C'),
  (N'frmQuotation', 6, N'quotation.shippingline', N'Carrier', N'C'),
  (N'frmQuotation', 7, N'quotation.frequency', N'Frequency', N'C'),
  (N'frmQuotation', 8, N'quotation.pol', N'POL', N'C'),
  (N'frmQuotation', 9, N'quotation.pod', N'POD', N'C'),
  (N'frmQuotation', 10, N'quotation.TransitTime', N'TransitTime', N'C'),
  (N'frmQuotation', 11, N'quotation.SaleName', N'SaleName', N'C'),
  (N'frmQuotation', 12, N'quotation.remarks', N'Remarks', N'C'),
  (N'frmQuotation', 13, N'quotation.userupdate', N'User update', N'C'),
  (N'frmQuotation', 14, N'quotation.dateupdate', N'Date update', N'D')
GO
INSERT INTO FilterList (TableId, Sequence, FieldId, Caption, FieldType) VALUES
  (N'frmQuotationInbound', 1, N'quotation.quotationNo', N'Quotation No. / Ref No.', N'C'),
  (N'frmQuotationInbound', 2, N'customer.company', N'Customer', N'C'),
  (N'frmQuotationInbound', 3, N'quotation.terms', N'Terms and Conditions', N'C'),
  (N'frmQuotationInbound', 4, N'quotation.validdate', N'Valid date', N'C'),
  (N'frmQuotationInbound', 5, N'quotation.type', N'Type', N'C'),
  (N'frmQuotationInbound', 6, N'quotation.shippingline', N'Carrier', N'C'),
  (N'frmQuotationInbound', 7, N'quotation.frequency', N'Frequency', N'C'),
  (N'frmQuotationInbound', 8, N'quotation.pol', N'POL', N'C'),
  (N'frmQuotationInbound', 9, N'quotation.pod', N'POD', N'C'),
  (N'frmQuotationInbound', 10, N'quotation.TransitTime', N'TransitTime', N'C'),
  (N'frmQuotationInbound', 11, N'quotation.SaleName', N'SaleName', N'C'),
  (N'frmQuotationInbound', 12, N'quotation.remarks', N'Remarks', N'C'),
  (N'frmQuotationInbound', 13, N'quotation.userupdate', N'User update', N'C'),
  (N'frmQuotationInbound', 14, N'quotation.dateupdate', N'Date update', N'D')
GO
INSERT INTO FilterList (TableId, Sequence, FieldId, Caption, FieldType) VALUES
  (N'frmQuotationLogistics', 1, N'quotation.quotationNo', N'Quotation No. / Ref No.', N'C'),
  (N'frmQuotationLogistics', 2, N'customer.company', N'Customer', N'C'),
  (N'frmQuotationLogistics', 3, N'quotation.terms', N'Terms and Conditions', N'C'),
  (N'frmQuotationLogistics', 4, N'quotation.validdate', N'Valid date', N'C'),
  (N'frmQuotationLogistics', 5, N'quotation.type', N'Type', N'C'),
  (N'frmQuotationLogistics', 6, N'quotation.shippingline', N'Carrier', N'C'),
  (N'frmQuotationLogistics', 7, N'quotation.frequency', N'Frequency', N'C'),
  (N'frmQuotationLogistics', 8, N'quotation.pol', N'POL', N'C'),
  (N'frmQuotationLogistics', 9, N'quotation.pod', N'POD', N'C'),
  (N'frmQuotationLogistics', 10, N'quotation.TransitTime', N'TransitTime', N'C'),
  (N'frmQuotationLogistics', 11, N'quotation.SaleName', N'SaleName', N'C'),
  (N'frmQuotationLogistics', 12, N'quotation.remarks', N'Remarks', N'C'),
  (N'frmQuotationLogistics', 13, N'quotation.userupdate', N'User update', N'C'),
  (N'frmQuotationLogistics', 14, N'quotation.dateupdate', N'Date update', N'D')
GO
INSERT INTO FilterList (TableId, Sequence, FieldId, Caption, FieldType) VALUES
  (N'frmService', 1, N'ServiceName', N'Service Name', N'C'),
  (N'frmService', 2, N'POD_code', N'POD Name', N'C'),
  (N'frmService', 3, N'POL_code', N'POL Name', N'C'),
  (N'frmService', 4, N'ShippingLine', N'ShippingLine', N'C'),
  (N'frmService', 5, N'Type', N'Type', N'C'),
  (N'frmService', 6, N'Frequency', N'Frequency', N'C'),
  (N'frmService', 7, N'Terminal', N'Terminal', N'C'),
  (N'frmService', 8, N'TransitPort', N'Transit Port', N'C'),
  (N'frmService', 9, N'AreaTs', N'Area Transit', N'C'),
  (N'frmService', 10, N'VIA1', N'VIA1', N'C'),
  (N'frmService', 11, N'AreaV1', N'Area', N'C'),
  (N'frmService', 12, N'TotalETD', N'Transit Time', N'N'),
  (N'frmService', 13, N'Country', N'Country', N'C'),
  (N'frmService', 14, N'RoutingCode', N'RoutingCode', N'C'),
  (N'frmService', 15, N'Remarks', N'Remarks', N'C'),
  (N'frmService', 16, N'UserId', N'UserId', N'C')
GO
INSERT INTO FilterList (TableId, Sequence, FieldId, Caption, FieldType) VALUES
  (N'frmRateDetail', 1, N'service.ServiceName', N'Service', N'C'),
  (N'frmRateDetail', 2, N'service.POL_code', N'POL', N'C'),
  (N'frmRateDetail', 3, N'ratedetail.agency', N'Agency', N'C'),
  (N'frmRateDetail', 4, N'service.POD_code', N'POD', N'C'),
  (N'frmRateDetail', 5, N'service.ShippingLine', N'ShippingLine', N'C'),
  (N'frmRateDetail', 6, N'ratedetail.InDate', N'In Date', N'C'),
  (N'frmRateDetail', 7, N'ratedetail.OutDate', N'Out Date', N'C'),
  (N'frmRateDetail', 8, N'ratedetail.Currency', N'Currency', N'C'),
  (N'frmRateDetail', 9, N'ratedetail.Remarks', N'Remarks', N'C'),
  (N'frmRateDetail', 10, N'ratedetail.UserId', N'UserId', N'C')
GO
INSERT INTO FilterList (TableId, Sequence, FieldId, Caption, FieldType) VALUES
  (N'frmFreightTariff', 1, N'FreightTariff.TariffREF', N'Tariff Ref', N'C'),
  (N'frmFreightTariff', 2, N'FreightTariff.[Date]', N'Date', N'D'),
  (N'frmFreightTariff', 3, N'FreightTariff.DateExp', N'Date EXP', N'D'),
  (N'frmFreightTariff', 4, N'FreightTariff.DateREF', N'Date REF', N'D'),
  (N'frmFreightTariff', 5, N'FreightTariff.POL', N'POL', N'C'),
  (N'frmFreightTariff', 6, N'FreightTariff.POD', N'POD', N'C'),
  (N'frmFreightTariff', 7, N'FreightTariff.GP20', N'20GP', N'C'),
  (N'frmFreightTariff', 8, N'FreightTariff.GP40', N'40GP', N'C'),
  (N'frmFreightTariff', 9, N'FreightTariff.HC40', N'40HC', N'C'),
  (N'frmFreightTariff', 10, N'FreightTariff.HC45', N'45HC', N'C'),
  (N'frmFreightTariff', 11, N'FreightTariff.RF20', N'20RF', N'C'),
  (N'frmFreightTariff', 12, N'FreightTariff.RF40', N'40RF', N'C'),
  (N'frmFreightTariff', 13, N'FreightTariff.RH40', N'40RH', N'C'),
  (N'frmFreightTariff', 14, N'FreightTariff.UserID', N'UserID', N'C')
GO
INSERT INTO FilterList (TableId, Sequence, FieldId, Caption, FieldType) VALUES
  (N'frmDALNOREL_Quotation', 1, N'dalnorel_quotation.[No]', N'No', N'C'),
  (N'frmDALNOREL_Quotation', 2, N'dalnorel_quotation.origin', N'Origin', N'C'),
  (N'frmDALNOREL_Quotation', 3, N'dalnorel_quotation.[date]', N'Date', N'C'),
  (N'frmDALNOREL_Quotation', 4, N'customer.company', N'Company', N'C'),
  (N'frmDALNOREL_Quotation', 5, N'dalnorel_quotation.destination', N'Destination', N'C'),
  (N'frmDALNOREL_Quotation', 6, N'dalnorel_quotation.carrier', N'Carrier', N'C'),
  (N'frmDALNOREL_Quotation', 7, N'dalnorel_quotation.validity', N'Validity', N'C'),
  (N'frmDALNOREL_Quotation', 8, N'dalnorel_quotation.transportMode', N'Transport Mode', N'C'),
  (N'frmDALNOREL_Quotation', 9, N'dalnorel_quotation.commodity', N'Commodity', N'C'),
  (N'frmDALNOREL_Quotation', 10, N'dalnorel_quotation.schedule_transit', N'Schedule Transit', N'C'),
  (N'frmDALNOREL_Quotation', 11, N'dalnorel_quotation.payment', N'Payment', N'C'),
  (N'frmDALNOREL_Quotation', 12, N'dalnorel_quotation.approve', N'Duyệt', N'B'),
  (N'frmDALNOREL_Quotation', 13, N'dalnorel_quotation.userupdate', N'Người cập nhật', N'C'),
  (N'frmDALNOREL_Quotation', 14, N'dalnorel_quotation.dateupdate', N'Ngày cập nhật', N'D')
GO
INSERT INTO FilterList (TableId, Sequence, FieldId, Caption, FieldType) VALUES
  (N'frmICM', 1, N'customer.customer_code', N'Customer Code', N'C'),
  (N'frmICM', 2, N'icm.icmno', N'ICM No.', N'C'),
  (N'frmICM', 3, N'customer.salename', N'Sale', N'C'),
  (N'frmICM', 4, N'icm.dateicm', N'ICM (Date)', N'C'),
  (N'frmICM', 5, N'customer.maincode', N'Main Code', N'C'),
  (N'frmICM', 6, N'customer.taxcode', N'Tax Code', N'C'),
  (N'frmICM', 7, N'customer.company', N'English Company', N'C'),
  (N'frmICM', 8, N'icm.sotaikhoan', N'Account No.', N'C'),
  (N'frmICM', 9, N'customer.EnglishName', N'Vietnam Company', N'C'),
  (N'frmICM', 10, N'icm.a1', N'Shipper', N'C'),
  (N'frmICM', 11, N'icm.a2', N'Address (Shipper)', N'C'),
  (N'frmICM', 12, N'icm.a4', N'Consignee', N'C'),
  (N'frmICM', 13, N'icm.a5', N'Address (Consignee)', N'C')
GO
INSERT INTO FilterList (TableId, Sequence, FieldId, Caption, FieldType) VALUES
  (N'frmTaxInvoice', 1, N'customer.company', N'Company', N'C'),
  (N'frmTaxInvoice', 2, N'customer.address', N'Address', N'C'),
  (N'frmTaxInvoice', 3, N'customer.taxcode', N'Tax Code', N'C'),
  (N'frmTaxInvoice', 4, N'taxinvoice.serialNo', N'Serial No', N'C'),
  (N'frmTaxInvoice', 5, N'taxinvoice.InvoiceNo', N'Invoice No', N'C'),
  (N'frmTaxInvoice', 6, N'taxinvoice.billnumber', N'Billnumber', N'C'),
  (N'frmTaxInvoice', 7, N'taxinvoice.vesselvoy', N'Vesselvoy', N'C'),
  (N'frmTaxInvoice', 8, N'taxinvoice.Dateinvoice', N'Date Invoice', N'C'),
  (N'frmTaxInvoice', 9, N'taxinvoice.MethodPayment', N'Method Payment', N'C'),
  (N'frmTaxInvoice', 10, N'taxinvoice.chungtu', N'Chungtu', N'C'),
  (N'frmTaxInvoice', 11, N'taxinvoice.Exchange', N'Exchange', N'N'),
  (N'frmTaxInvoice', 12, N'taxinvoice.userid', N'User Id', N'C')
GO
INSERT INTO FilterList (TableId, Sequence, FieldId, Caption, FieldType) VALUES
  (N'frmPhieuthu', 1, N'customer.Company', N'Company', N'C'),
  (N'frmPhieuthu', 2, N'customer.Address', N'Address', N'C'),
  (N'frmPhieuthu', 3, N'customer.TaxCode', N'TaxCode', N'C'),
  (N'frmPhieuthu', 4, N'phieuthu.Sophieuthu', N'Số phiếu thu', N'C'),
  (N'frmPhieuthu', 5, N'phieuthu.TKNo', N'TK Nợ', N'C'),
  (N'frmPhieuthu', 6, N'phieuthu.TKCo', N'TK Có', N'C'),
  (N'frmPhieuthu', 7, N'phieuthu.Ngay', N'Ngày phiếu thu', N'D'),
  (N'frmPhieuthu', 8, N'phieuthu.bank', N'Bank', N'C'),
  (N'frmPhieuthu', 9, N'phieuthu.chungtu', N'Chứng từ', N'C'),
  (N'frmPhieuthu', 10, N'phieuthu.noidung', N'Nội dung', N'C'),
  (N'frmPhieuthu', 11, N'phieuthu.pttt', N'Method Payment', N'C'),
  (N'frmPhieuthu', 12, N'phieuthu.billno', N'Bill No.', N'C'),
  (N'frmPhieuthu', 13, N'phieuthu.sotien', N'Số tiền', N'N'),
  (N'frmPhieuthu', 14, N'phieuthu.tigia', N'Tỉ giá', N'N'),
  (N'frmPhieuthu', 15, N'phieuthu.currency', N'Currency', N'C'),
  (N'frmPhieuthu', 16, N'phieuthu.nguoinoptien', N'Người nộp tiền', N'C'),
  (N'frmPhieuthu', 17, N'phieuthu.userid', N'User Update', N'C')
GO
INSERT INTO FilterList (TableId, Sequence, FieldId, Caption, FieldType) VALUES
  (N'frmPhieuchi', 1, N'customer.Company', N'Company', N'C'),
  (N'frmPhieuchi', 2, N'customer.Address', N'Address', N'C'),
  (N'frmPhieuchi', 3, N'customer.TaxCode', N'TaxCode', N'C'),
  (N'frmPhieuchi', 4, N'Phieuchi.Sophieuchi', N'Số phiếu chi', N'C'),
  (N'frmPhieuchi', 5, N'Phieuchi.sohd', N'Số Hóa đơn', N'C'),
  (N'frmPhieuchi', 6, N'Phieuchi.mblcarrier', N'MBL (Carrier)', N'C'),
  (N'frmPhieuchi', 7, N'Phieuchi.TKNo', N'TK Nợ', N'C'),
  (N'frmPhieuchi', 8, N'Phieuchi.TKCo', N'TK Có', N'C'),
  (N'frmPhieuchi', 9, N'Phieuchi.Ngay', N'Ngày phiếu chi', N'C'),
  (N'frmPhieuchi', 10, N'Phieuchi.bank', N'Bank', N'C'),
  (N'frmPhieuchi', 11, N'Phieuchi.chungtu', N'Chứng từ', N'C'),
  (N'frmPhieuchi', 12, N'Phieuchi.noidung', N'Nội dung', N'C'),
  (N'frmPhieuchi', 13, N'Phieuchi.billno', N'BillNo', N'C'),
  (N'frmPhieuchi', 14, N'Phieuchi.pttt', N'Method Payment', N'C'),
  (N'frmPhieuchi', 15, N'Phieuchi.sotien', N'Số tiền', N'N'),
  (N'frmPhieuchi', 16, N'Phieuchi.currency', N'Currency', N'C'),
  (N'frmPhieuchi', 17, N'Phieuchi.tigia', N'Tỉ giá', N'N'),
  (N'frmPhieuchi', 18, N'Phieuchi.nguoinoptien', N'Người nhận tiền', N'C'),
  (N'frmPhieuchi', 19, N'Phieuchi.thoihanhoantamung', N'Thời hạn hoàn tạm ứng', N'C'),
  (N'frmPhieuchi', 20, N'Phieuchi.ngaydi', N'Ngày đi', N'C'),
  (N'frmPhieuchi', 21, N'Phieuchi.ngayve', N'Ngày về', N'C'),
  (N'frmPhieuchi', 22, N'Phieuchi.userid', N'User Update', N'C')
GO
INSERT INTO FilterList (TableId, Sequence, FieldId, Caption, FieldType) VALUES
  (N'frmCommissionInbound', 1, N'blib_no', N'Bill Inbound', N'C'),
  (N'frmCommissionInbound', 2, N'fileno', N'File No.', N'C'),
  (N'frmCommissionInbound', 3, N'charge_code', N'Charge_Code', N'C'),
  (N'frmCommissionInbound', 4, N'price', N'Price', N'N'),
  (N'frmCommissionInbound', 5, N'tax', N'Tax', N'N'),
  (N'frmCommissionInbound', 6, N'currency', N'Currency', N'C'),
  (N'frmCommissionInbound', 7, N'Receiver', N'Receiver', N'C'),
  (N'frmCommissionInbound', 8, N'remarks', N'Remarks', N'C'),
  (N'frmCommissionInbound', 9, N'chungtu', N'Doc. (Payment)', N'C'),
  (N'frmCommissionInbound', 10, N'ngaythanhtoan', N'Date (Payment)', N'C'),
  (N'frmCommissionInbound', 11, N'soptpc', N'Số PT/PC', N'C'),
  (N'frmCommissionInbound', 12, N'userid', N'User Update', N'C')
GO
INSERT INTO FilterList (TableId, Sequence, FieldId, Caption, FieldType) VALUES
  (N'frmCommissionOutbound', 1, N'bl_no', N'Bill No', N'C'),
  (N'frmCommissionOutbound', 2, N'fileno', N'File No.', N'C'),
  (N'frmCommissionOutbound', 3, N'charge_code', N'Charge_Code', N'C'),
  (N'frmCommissionOutbound', 4, N'price', N'Price', N'N'),
  (N'frmCommissionOutbound', 5, N'tax', N'Tax', N'N'),
  (N'frmCommissionOutbound', 6, N'currency', N'Currency', N'C'),
  (N'frmCommissionOutbound', 7, N'Receiver', N'Receiver', N'C'),
  (N'frmCommissionOutbound', 8, N'remarks', N'Remarks', N'C'),
  (N'frmCommissionOutbound', 9, N'chungtu', N'Doc. (Payment)', N'C'),
  (N'frmCommissionOutbound', 10, N'ngaythanhtoan', N'Date (Payment)', N'C'),
  (N'frmCommissionOutbound', 11, N'soptpc', N'Số PT/PC', N'C'),
  (N'frmCommissionOutbound', 12, N'userid', N'User Update', N'C')
GO
INSERT INTO FilterList (TableId, Sequence, FieldId, Caption, FieldType) VALUES
  (N'frmGiayUyQuyen', 1, N'ten', N'Tiêu đề', N'C'),
  (N'frmGiayUyQuyen', 2, N'so', N'Số', N'C'),
  (N'frmGiayUyQuyen', 3, N'customername', N'Tên khách hàng', N'C'),
  (N'frmGiayUyQuyen', 4, N'diachi', N'Địa chỉ', N'C'),
  (N'frmGiayUyQuyen', 5, N'masothue', N'Mã số thuế', N'C'),
  (N'frmGiayUyQuyen', 6, N'billno', N'Số không vận đơn chính', N'C'),
  (N'frmGiayUyQuyen', 7, N'billnophu', N'Số không vận đơn phụ', N'C'),
  (N'frmGiayUyQuyen', 8, N'tu', N'Từ', N'C'),
  (N'frmGiayUyQuyen', 9, N'den', N'Đến', N'C'),
  (N'frmGiayUyQuyen', 10, N'chuyenbay', N'Chuyến bay', N'C'),
  (N'frmGiayUyQuyen', 11, N'ngaychuyenbay', N'Ngày chuyến bay', N'C'),
  (N'frmGiayUyQuyen', 12, N'trongluong', N'Trọng lượng', N'C'),
  (N'frmGiayUyQuyen', 13, N'weightcharge', N'Trọng lượng tính cước', N'C'),
  (N'frmGiayUyQuyen', 14, N'sokien', N'Số kiện', N'C'),
  (N'frmGiayUyQuyen', 15, N'loaihang', N'Loại hàng', N'C'),
  (N'frmGiayUyQuyen', 16, N'hethan', N'Ngày hết hạn', N'C'),
  (N'frmGiayUyQuyen', 17, N'UserId', N'User Update', N'C')
GO
INSERT INTO FilterList (TableId, Sequence, FieldId, Caption, FieldType) VALUES
  (N'frmHoadonvaora', 1, N'billno', N'Bill Number', N'C'),
  (N'frmHoadonvaora', 2, N'kihieuhoadon', N'Kí hiệu hóa đơn', N'C'),
  (N'frmHoadonvaora', 3, N'sohoadon', N'Số hóa đơn', N'C'),
  (N'frmHoadonvaora', 4, N'ngaythangnam', N'Ngày tháng năm', N'C'),
  (N'frmHoadonvaora', 5, N'tennguoi', N'Tên người bán', N'C'),
  (N'frmHoadonvaora', 6, N'masothuenguoi', N'Mã số thuế người bán', N'C'),
  (N'frmHoadonvaora', 7, N'mathang', N'Mặt hàng', N'C'),
  (N'frmHoadonvaora', 8, N'doanhsochuathue', N'Doanh số mua/bán chưa thuế', N'N'),
  (N'frmHoadonvaora', 9, N'thuesuat', N'Thuế suất', N'N'),
  (N'frmHoadonvaora', 10, N'thuegtgt', N'Thuế GTGT', N'N'),
  (N'frmHoadonvaora', 11, N'ghichu', N'Ghi chú', N'C'),
  (N'frmHoadonvaora', 12, N'UserID', N'userID', N'C')
GO
INSERT INTO FilterList (TableId, Sequence, FieldId, Caption, FieldType) VALUES
  (N'frmPhieuyeucauxe', 1, N'hovaten', N'Họ và Tên', N'C'),
  (N'frmPhieuyeucauxe', 2, N'chucvu', N'Chức vụ', N'C'),
  (N'frmPhieuyeucauxe', 3, N'bophan', N'Bộ phận', N'C'),
  (N'frmPhieuyeucauxe', 4, N'loaixeyeucau', N'Loại xe yêu cầu', N'C'),
  (N'frmPhieuyeucauxe', 5, N'nguoidicung', N'Người đi cùng', N'C'),
  (N'frmPhieuyeucauxe', 6, N'mucdichsudungxe', N'Mục đích sử dụng xe', N'C'),
  (N'frmPhieuyeucauxe', 7, N'ngaydi', N'Ngày đi', N'C'),
  (N'frmPhieuyeucauxe', 8, N'ngayve', N'Ngày về', N'C'),
  (N'frmPhieuyeucauxe', 9, N'hcns', N'HCNS', N'C'),
  (N'frmPhieuyeucauxe', 10, N'truongbophan', N'Trưởng bộ phận', N'C'),
  (N'frmPhieuyeucauxe', 11, N'nguoiyeucau', N'Người yêu cầu', N'C')
GO
-- Its list is the whole of its table; the booking columns are those its grid shows.
INSERT INTO FilterList (TableId, Sequence, FieldId, Caption, FieldType) VALUES
  (N'DALNOREL_BookingSea', 1, N'SHIPPER', N'Shipper', N'C'),
  (N'DALNOREL_BookingSea', 2, N'CONSIGNEE', N'Consignee', N'C'),
  (N'DALNOREL_BookingSea', 3, N'NOTIFYPARTY', N'Notify Party', N'C'),
  (N'DALNOREL_BookingSea', 4, N'PONUMBER', N'PO Number', N'C'),
  (N'DALNOREL_BookingSea', 5, N'SERVICECONTRACTNUMBER', N'Service Contract', N'C'),
  (N'DALNOREL_BookingSea', 6, N'SCACCODE', N'SCAC Code', N'C'),
  (N'DALNOREL_BookingSea', 7, N'VESSELVOY', N'Vessel Voy', N'C'),
  (N'DALNOREL_BookingSea', 8, N'ETD', N'ETD', N'D'),
  (N'DALNOREL_BookingSea', 9, N'PORTOFLOADING', N'Port Of Loading', N'C'),
  (N'DALNOREL_BookingSea', 10, N'PORTOFDISCHARGE', N'Port Of Discharge', N'C'),
  (N'DALNOREL_BookingSea', 11, N'PLACEOFDELIVERY', N'Place Of Delivery', N'C'),
  (N'DALNOREL_BookingSea', 12, N'COMMODITY', N'Commodity', N'C'),
  (N'DALNOREL_BookingSea', 13, N'userupdate', N'Người cập nhật', N'C')
GO
-- Query > Filter Base Master: the master bills of lading.
INSERT INTO FilterList (TableId, Sequence, FieldId, Caption, FieldType) VALUES
  (N'frmListBaseMaster', 1, N'BillOfLading.BL_NO', N'Bill No.', N'C'),
  (N'frmListBaseMaster', 2, N'BillOfLading.agencyname', N'Agency', N'C'),
  (N'frmListBaseMaster', 3, N'BillOfLading.ServiceContract', N'Service Contract', N'C'),
  (N'frmListBaseMaster', 4, N'BillOfLading.Load_Date', N'Load Date', N'D'),
  (N'frmListBaseMaster', 5, N'BillOfLading.creativeDate', N'Creative Date', N'D'),
  (N'frmListBaseMaster', 6, N'BillOfLading.creativeuser', N'Creative User', N'C'),
  (N'frmListBaseMaster', 7, N'BillOfLading.userid', N'User Update', N'C')
GO
