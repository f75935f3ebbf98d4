-- DALNOREL first-login rows: administrator dbo with every right, its department and settings, start-up options, currencies.
INSERT INTO Department (Code, Name) VALUES (N'Management', N'Management')
GO
INSERT INTO UserList (Usr, UsrID, Name, Department, Discontinued) VALUES (N'dbo', N'dbo', N'Administrator', N'Management', 0)
GO
INSERT INTO UserRightDepartment (Usr, Department, Discontinued, ValidityStart, ValidityEnd) VALUES (N'dbo', N'Management', 0, '2000-01-01T00:00:00', '2099-12-31T00:00:00')
GO
INSERT INTO FormList (FormId, Name) VALUES (N'frmchicilonnhanvien', N'frmchicilonnhanvien')
GO
INSERT INTO FormList (FormId, Name) VALUES (N'frmCommissionInbound', N'frmCommissionInbound')
GO
INSERT INTO FormList (FormId, Name) VALUES (N'frmCommissionOutbound', N'frmCommissionOutbound')
GO
INSERT INTO FormList (FormId, Name) VALUES (N'frmCongNo', N'frmCongNo')
GO
INSERT INTO FormList (FormId, Name) VALUES (N'frmCourierDocumnet', N'frmCourierDocumnet')
GO
INSERT INTO FormList (FormId, Name) VALUES (N'frmCurrency', N'frmCurrency')
GO
INSERT INTO FormList (FormId, Name) VALUES (N'frmDALNOREL_BookingSea', N'frmDALNOREL_BookingSea')
GO
INSERT INTO FormList (FormId, Name) VALUES (N'frmFreightTariff', N'frmFreightTariff')
GO
INSERT INTO FormList (FormId, Name) VALUES (N'frmGiayUyQuyen', N'frmGiayUyQuyen')
GO
INSERT INTO FormList (FormId, Name) VALUES (N'frmHandlingInbound', N'frmHandlingInbound')
GO
INSERT INTO FormList (FormId, Name) VALUES (N'frmHandlingOutbound', N'frmHandlingOutbound')
GO
INSERT INTO FormList (FormId, Name) VALUES (N'frmInsertCongvan', N'frmInsertCongvan')
GO
INSERT INTO FormList (FormId, Name) VALUES (N'frmListBillOfLadingMaster', N'frmListBillOfLadingMaster')
GO
INSERT INTO FormList (FormId, Name) VALUES (N'frmListCharge', N'frmListCharge')
GO
INSERT INTO FormList (FormId, Name) VALUES (N'frmListConsignee', N'frmListConsignee')
GO
INSERT INTO FormList (FormId, Name) VALUES (N'frmListGiayUyquyen', N'frmListGiayUyquyen')
GO
INSERT INTO FormList (FormId, Name) VALUES (N'frmListNotify', N'frmListNotify')
GO
INSERT INTO FormList (FormId, Name) VALUES (N'frmListPreVessel', N'frmListPreVessel')
GO
INSERT INTO FormList (FormId, Name) VALUES (N'frmListShipper', N'frmListShipper')
GO
INSERT INTO FormList (FormId, Name) VALUES (N'frmLogistics', N'frmLogistics')
GO
INSERT INTO FormList (FormId, Name) VALUES (N'frmProposalDTDAir', N'frmProposalDTDAir')
GO
INSERT INTO FormList (FormId, Name) VALUES (N'frmProposalFCL', N'frmProposalFCL')
GO
INSERT INTO FormList (FormId, Name) VALUES (N'frmProposalLCL', N'frmProposalLCL')
GO
INSERT INTO FormList (FormId, Name) VALUES (N'frmProposalOther', N'frmProposalOther')
GO
INSERT INTO FormList (FormId, Name) VALUES (N'frmSaleSerCharge', N'frmSaleSerCharge')
GO
INSERT INTO FormList (FormId, Name) VALUES (N'frmService', N'frmService')
GO
INSERT INTO FormList (FormId, Name) VALUES (N'frmTerminal', N'frmTerminal')
GO
INSERT INTO FormList (FormId, Name) VALUES (N'frmUserRightData', N'frmUserRightData')
GO
INSERT INTO FormList (FormId, Name) VALUES (N'frmUserRightForm', N'frmUserRightForm')
GO
INSERT INTO FormList (FormId, Name) VALUES (N'mnuCustomerService', N'mnuCustomerService')
GO
INSERT INTO FormList (FormId, Name) VALUES (N'mnuInbound', N'mnuInbound')
GO
INSERT INTO FormList (FormId, Name) VALUES (N'mnuLogistics', N'mnuLogistics')
GO
INSERT INTO FormList (FormId, Name) VALUES (N'mnuMarketingSale', N'mnuMarketingSale')
GO
INSERT INTO FormList (FormId, Name) VALUES (N'mnuPricing', N'mnuPricing')
GO
INSERT INTO FormList (FormId, Name) VALUES (N'mnuQuotation', N'mnuQuotation')
GO
INSERT INTO FormList (FormId, Name) VALUES (N'smnuOther', N'smnuOther')
GO
INSERT INTO FormList (FormId, Name) VALUES (N'frmOption', N'frmOption')
GO
INSERT INTO FormList (FormId, Name) VALUES (N'frmListCustomer', N'frmListCustomer')
GO
INSERT INTO FormList (FormId, Name) VALUES (N'frmlistQuoctich', N'frmlistQuoctich')
GO
INSERT INTO FormList (FormId, Name) VALUES (N'frmlistCoquanphathanhthithuc', N'frmlistCoquanphathanhthithuc')
GO
INSERT INTO FormList (FormId, Name) VALUES (N'frmlistMucdichnhapcanh', N'frmlistMucdichnhapcanh')
GO
INSERT INTO FormList (FormId, Name) VALUES (N'frmListVisaCharges', N'frmListVisaCharges')
GO
INSERT INTO FormList (FormId, Name) VALUES (N'frmListVisaService', N'frmListVisaService')
GO
INSERT INTO FormList (FormId, Name) VALUES (N'frmUserRightDepartment', N'frmUserRightDepartment')
GO
INSERT INTO FormList (FormId, Name) VALUES (N'frmUserList', N'frmUserList')
GO
INSERT INTO FormList (FormId, Name) VALUES (N'frmModify', N'frmModify')
GO
INSERT INTO FormList (FormId, Name) VALUES (N'frmInputDataEmptyContainerIB', N'frmInputDataEmptyContainerIB')
GO
INSERT INTO UserRightForm (Usr, FormId, URAdd, UREdit, URDelete, URView, URExecute, URApprove, UrPrint, Discontinued, Editable) VALUES (N'dbo', N'frmchicilonnhanvien', 1, 1, 1, 1, 1, 1, 1, 0, 1)
GO
INSERT INTO UserRightForm (Usr, FormId, URAdd, UREdit, URDelete, URView, URExecute, URApprove, UrPrint, Discontinued, Editable) VALUES (N'dbo', N'frmCommissionInbound', 1, 1, 1, 1, 1, 1, 1, 0, 1)
GO
INSERT INTO UserRightForm (Usr, FormId, URAdd, UREdit, URDelete, URView, URExecute, URApprove, UrPrint, Discontinued, Editable) VALUES (N'dbo', N'frmCommissionOutbound', 1, 1, 1, 1, 1, 1, 1, 0, 1)
GO
INSERT INTO UserRightForm (Usr, FormId, URAdd, UREdit, URDelete, URView, URExecute, URApprove, UrPrint, Discontinued, Editable) VALUES (N'dbo', N'frmCongNo', 1, 1, 1, 1, 1, 1, 1, 0, 1)
GO
INSERT INTO UserRightForm (Usr, FormId, URAdd, UREdit, URDelete, URView, URExecute, URApprove, UrPrint, Discontinued, Editable) VALUES (N'dbo', N'frmCourierDocumnet', 1, 1, 1, 1, 1, 1, 1, 0, 1)
GO
INSERT INTO UserRightForm (Usr, FormId, URAdd, UREdit, URDelete, URView, URExecute, URApprove, UrPrint, Discontinued, Editable) VALUES (N'dbo', N'frmCurrency', 1, 1, 1, 1, 1, 1, 1, 0, 1)
GO
INSERT INTO UserRightForm (Usr, FormId, URAdd, UREdit, URDelete, URView, URExecute, URApprove, UrPrint, Discontinued, Editable) VALUES (N'dbo', N'frmDALNOREL_BookingSea', 1, 1, 1, 1, 1, 1, 1, 0, 1)
GO
INSERT INTO UserRightForm (Usr, FormId, URAdd, UREdit, URDelete, URView, URExecute, URApprove, UrPrint, Discontinued, Editable) VALUES (N'dbo', N'frmFreightTariff', 1, 1, 1, 1, 1, 1, 1, 0, 1)
GO
INSERT INTO UserRightForm (Usr, FormId, URAdd, UREdit, URDelete, URView, URExecute, URApprove, UrPrint, Discontinued, Editable) VALUES (N'dbo', N'frmGiayUyQuyen', 1, 1, 1, 1, 1, 1, 1, 0, 1)
GO
INSERT INTO UserRightForm (Usr, FormId, URAdd, UREdit, URDelete, URView, URExecute, URApprove, UrPrint, Discontinued, Editable) VALUES (N'dbo', N'frmHandlingInbound', 1, 1, 1, 1, 1, 1, 1, 0, 1)
GO
INSERT INTO UserRightForm (Usr, FormId, URAdd, UREdit, URDelete, URView, URExecute, URApprove, UrPrint, Discontinued, Editable) VALUES (N'dbo', N'frmHandlingOutbound', 1, 1, 1, 1, 1, 1, 1, 0, 1)
GO
INSERT INTO UserRightForm (Usr, FormId, URAdd, UREdit, URDelete, URView, URExecute, URApprove, UrPrint, Discontinued, Editable) VALUES (N'dbo', N'frmInsertCongvan', 1, 1, 1, 1, 1, 1, 1, 0, 1)
GO
INSERT INTO UserRightForm (Usr, FormId, URAdd, UREdit, URDelete, URView, URExecute, URApprove, UrPrint, Discontinued, Editable) VALUES (N'dbo', N'frmListBillOfLadingMaster', 1, 1, 1, 1, 1, 1, 1, 0, 1)
GO
INSERT INTO UserRightForm (Usr, FormId, URAdd, UREdit, URDelete, URView, URExecute, URApprove, UrPrint, Discontinued, Editable) VALUES (N'dbo', N'frmListCharge', 1, 1, 1, 1, 1, 1, 1, 0, 1)
GO
INSERT INTO UserRightForm (Usr, FormId, URAdd, UREdit, URDelete, URView, URExecute, URApprove, UrPrint, Discontinued, Editable) VALUES (N'dbo', N'frmListConsignee', 1, 1, 1, 1, 1, 1, 1, 0, 1)
GO
INSERT INTO UserRightForm (Usr, FormId, URAdd, UREdit, URDelete, URView, URExecute, URApprove, UrPrint, Discontinued, Editable) VALUES (N'dbo', N'frmListGiayUyquyen', 1, 1, 1, 1, 1, 1, 1, 0, 1)
GO
INSERT INTO UserRightForm (Usr, FormId, URAdd, UREdit, URDelete, URView, URExecute, URApprove, UrPrint, Discontinued, Editable) VALUES (N'dbo', N'frmListNotify', 1, 1, 1, 1, 1, 1, 1, 0, 1)
GO
INSERT INTO UserRightForm (Usr, FormId, URAdd, UREdit, URDelete, URView, URExecute, URApprove, UrPrint, Discontinued, Editable) VALUES (N'dbo', N'frmListPreVessel', 1, 1, 1, 1, 1, 1, 1, 0, 1)
GO
INSERT INTO UserRightForm (Usr, FormId, URAdd, UREdit, URDelete, URView, URExecute, URApprove, UrPrint, Discontinued, Editable) VALUES (N'dbo', N'frmListShipper', 1, 1, 1, 1, 1, 1, 1, 0, 1)
GO
INSERT INTO UserRightForm (Usr, FormId, URAdd, UREdit, URDelete, URView, URExecute, URApprove, UrPrint, Discontinued, Editable) VALUES (N'dbo', N'frmLogistics', 1, 1, 1, 1, 1, 1, 1, 0, 1)
GO
INSERT INTO UserRightForm (Usr, FormId, URAdd, UREdit, URDelete, URView, URExecute, URApprove, UrPrint, Discontinued, Editable) VALUES (N'dbo', N'frmProposalDTDAir', 1, 1, 1, 1, 1, 1, 1, 0, 1)
GO
INSERT INTO UserRightForm (Usr, FormId, URAdd, UREdit, URDelete, URView, URExecute, URApprove, UrPrint, Discontinued, Editable) VALUES (N'dbo', N'frmProposalFCL', 1, 1, 1, 1, 1, 1, 1, 0, 1)
GO
INSERT INTO UserRightForm (Usr, FormId, URAdd, UREdit, URDelete, URView, URExecute, URApprove, UrPrint, Discontinued, Editable) VALUES (N'dbo', N'frmProposalLCL', 1, 1, 1, 1, 1, 1, 1, 0, 1)
GO
INSERT INTO UserRightForm (Usr, FormId, URAdd, UREdit, URDelete, URView, URExecute, URApprove, UrPrint, Discontinued, Editable) VALUES (N'dbo', N'frmProposalOther', 1, 1, 1, 1, 1, 1, 1, 0, 1)
GO
INSERT INTO UserRightForm (Usr, FormId, URAdd, UREdit, URDelete, URView, URExecute, URApprove, UrPrint, Discontinued, Editable) VALUES (N'dbo', N'frmSaleSerCharge', 1, 1, 1, 1, 1, 1, 1, 0, 1)
GO
INSERT INTO UserRightForm (Usr, FormId, URAdd, UREdit, URDelete, URView, URExecute, URApprove, UrPrint, Discontinued, Editable) VALUES (N'dbo', N'frmService', 1, 1, 1, 1, 1, 1, 1, 0, 1)
GO
INSERT INTO UserRightForm (Usr, FormId, URAdd, UREdit, URDelete, URView, URExecute, URApprove, UrPrint, Discontinued, Editable) VALUES (N'dbo', N'frmTerminal', 1, 1, 1, 1, 1, 1, 1, 0, 1)
GO
INSERT INTO UserRightForm (Usr, FormId, URAdd, UREdit, URDelete, URView, URExecute, URApprove, UrPrint, Discontinued, Editable) VALUES (N'dbo', N'frmUserRightData', 1, 1, 1, 1, 1, 1, 1, 0, 1)
GO
INSERT INTO UserRightForm (Usr, FormId, URAdd, UREdit, URDelete, URView, URExecute, URApprove, UrPrint, Discontinued, Editable) VALUES (N'dbo', N'frmUserRightForm', 1, 1, 1, 1, 1, 1, 1, 0, 1)
GO
INSERT INTO UserRightForm (Usr, FormId, URAdd, UREdit, URDelete, URView, URExecute, URApprove, UrPrint, Discontinued, Editable) VALUES (N'dbo', N'mnuCustomerService', 1, 1, 1, 1, 1, 1, 1, 0, 1)
GO
INSERT INTO UserRightForm (Usr, FormId, URAdd, UREdit, URDelete, URView, URExecute, URApprove, UrPrint, Discontinued, Editable) VALUES (N'dbo', N'mnuInbound', 1, 1, 1, 1, 1, 1, 1, 0, 1)
GO
INSERT INTO UserRightForm (Usr, FormId, URAdd, UREdit, URDelete, URView, URExecute, URApprove, UrPrint, Discontinued, Editable) VALUES (N'dbo', N'mnuLogistics', 1, 1, 1, 1, 1, 1, 1, 0, 1)
GO
INSERT INTO UserRightForm (Usr, FormId, URAdd, UREdit, URDelete, URView, URExecute, URApprove, UrPrint, Discontinued, Editable) VALUES (N'dbo', N'mnuMarketingSale', 1, 1, 1, 1, 1, 1, 1, 0, 1)
GO
INSERT INTO UserRightForm (Usr, FormId, URAdd, UREdit, URDelete, URView, URExecute, URApprove, UrPrint, Discontinued, Editable) VALUES (N'dbo', N'mnuPricing', 1, 1, 1, 1, 1, 1, 1, 0, 1)
GO
INSERT INTO UserRightForm (Usr, FormId, URAdd, UREdit, URDelete, URView, URExecute, URApprove, UrPrint, Discontinued, Editable) VALUES (N'dbo', N'mnuQuotation', 1, 1, 1, 1, 1, 1, 1, 0, 1)
GO
INSERT INTO UserRightForm (Usr, FormId, URAdd, UREdit, URDelete, URView, URExecute, URApprove, UrPrint, Discontinued, Editable) VALUES (N'dbo', N'smnuOther', 1, 1, 1, 1, 1, 1, 1, 0, 1)
GO
INSERT INTO UserRightForm (Usr, FormId, URAdd, UREdit, URDelete, URView, URExecute, URApprove, UrPrint, Discontinued, Editable) VALUES (N'dbo', N'frmOption', 1, 1, 1, 1, 1, 1, 1, 0, 1)
GO
INSERT INTO UserRightForm (Usr, FormId, URAdd, UREdit, URDelete, URView, URExecute, URApprove, UrPrint, Discontinued, Editable) VALUES (N'dbo', N'frmListCustomer', 1, 1, 1, 1, 1, 1, 1, 0, 1)
GO
INSERT INTO UserRightForm (Usr, FormId, URAdd, UREdit, URDelete, URView, URExecute, URApprove, UrPrint, Discontinued, Editable) VALUES (N'dbo', N'frmlistQuoctich', 1, 1, 1, 1, 1, 1, 1, 0, 1)
GO
INSERT INTO UserRightForm (Usr, FormId, URAdd, UREdit, URDelete, URView, URExecute, URApprove, UrPrint, Discontinued, Editable) VALUES (N'dbo', N'frmlistCoquanphathanhthithuc', 1, 1, 1, 1, 1, 1, 1, 0, 1)
GO
INSERT INTO UserRightForm (Usr, FormId, URAdd, UREdit, URDelete, URView, URExecute, URApprove, UrPrint, Discontinued, Editable) VALUES (N'dbo', N'frmlistMucdichnhapcanh', 1, 1, 1, 1, 1, 1, 1, 0, 1)
GO
INSERT INTO UserRightForm (Usr, FormId, URAdd, UREdit, URDelete, URView, URExecute, URApprove, UrPrint, Discontinued, Editable) VALUES (N'dbo', N'frmListVisaCharges', 1, 1, 1, 1, 1, 1, 1, 0, 1)
GO
INSERT INTO UserRightForm (Usr, FormId, URAdd, UREdit, URDelete, URView, URExecute, URApprove, UrPrint, Discontinued, Editable) VALUES (N'dbo', N'frmListVisaService', 1, 1, 1, 1, 1, 1, 1, 0, 1)
GO
INSERT INTO UserRightForm (Usr, FormId, URAdd, UREdit, URDelete, URView, URExecute, URApprove, UrPrint, Discontinued, Editable) VALUES (N'dbo', N'frmUserRightDepartment', 1, 1, 1, 1, 1, 1, 1, 0, 1)
GO
INSERT INTO UserRightForm (Usr, FormId, URAdd, UREdit, URDelete, URView, URExecute, URApprove, UrPrint, Discontinued, Editable) VALUES (N'dbo', N'frmUserList', 1, 1, 1, 1, 1, 1, 1, 0, 1)
GO
INSERT INTO UserRightForm (Usr, FormId, URAdd, UREdit, URDelete, URView, URExecute, URApprove, UrPrint, Discontinued, Editable) VALUES (N'dbo', N'frmModify', 1, 1, 1, 1, 1, 1, 1, 0, 1)
GO
INSERT INTO UserRightForm (Usr, FormId, URAdd, UREdit, URDelete, URView, URExecute, URApprove, UrPrint, Discontinued, Editable) VALUES (N'dbo', N'frmInputDataEmptyContainerIB', 1, 1, 1, 1, 1, 1, 1, 0, 1)
GO
INSERT INTO UserSetting (UserId, ParmId, CParm) VALUES (N'DALNOREL', N'GlobalOption.gRequiredVersion', N'')
GO
INSERT INTO [Option] (frmName, Department, OptionCode, optionname, optionvalue, continued) VALUES (N'frmthongbao', N'OB', N'time-thongbao', N'time-thongbao', N'900000', 1)
GO
INSERT INTO [Option] (frmName, Department, OptionCode, optionname, optionvalue, continued) VALUES (N'baotri', N'ALL', N'All', N'baotri', N'N', 1)
GO
INSERT INTO [Option] (frmName, Department, OptionCode, optionname, optionvalue, continued) VALUES (N'companyname', N'ALL', N'All', N'Name', N'DALNOREL', 1)
GO
INSERT INTO CURRENCY (currency, exchange, Approve, continued) VALUES (N'USD', 25000, 0, 1)
GO
INSERT INTO CURRENCY (currency, exchange, Approve, continued) VALUES (N'VND', 1, 0, 1)
GO
-- The list forms keep their last code in a row whose id is all zeros.
INSERT INTO Shipper (Shipper_Id, SHIPPER_Code, continued) VALUES ('00000000-0000-0000-0000-000000000000', N'0', 0)
GO
INSERT INTO Consignee (Consignee_Id, Consignee_Code, continued) VALUES ('00000000-0000-0000-0000-000000000000', N'0', 0)
GO
INSERT INTO Notify (Notify_Id, Notify_Code, continued) VALUES ('00000000-0000-0000-0000-000000000000', N'0', 0)
GO
