<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBookingWaiting
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle105 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle106 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle107 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle38 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle39 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle40 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle41 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle42 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle43 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle44 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle45 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle46 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle47 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle48 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle49 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle50 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle51 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle52 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle53 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle54 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle55 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle56 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle57 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle58 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle59 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle60 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle61 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle62 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle63 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle64 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle65 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.cmdSearch = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmdExcel = New System.Windows.Forms.Button
        Me.dgdContianerOutboundNotify = New System.Windows.Forms.DataGridView
        Me.Continued = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ContainerOutBoundNotifyId = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Customer_ID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SailingScheduleID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.VesselID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MotherSailingScheduleID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Market_ID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Sale_ID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.BookingNo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ServiceContract = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Company = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Address = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Telephone = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Fax = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Representative = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Commondity = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ServiceFeeder = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.weekofyear = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PortOfUnLoading = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Destination = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Market = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TruckCompany = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ReceiptContainer = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Pre_Vessel = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Pre_VoyNo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ETD = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Tranship = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PortOfLoading = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OceanVessel = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OceanVesselVoyNo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OceanVesselETD = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GP20 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.W20GP = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GP40 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.W40GP = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.HC40 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.W40HC = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.HC45 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.W45HC = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.RF20 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.W20RF = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.RF40 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.W40RF = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.RH40 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.W40RH = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Cold = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Ventilation = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SpecialEquipment = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.LocalCargo = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.EmptyMoving = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.SOC = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.TransiteCargo = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.FOBCargo = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.SlotExchange = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.MaxWMainPort = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MaxWLocal = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.EmptyContainerPlace = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NgayCapCont = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PackingWay = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CustomsLiquiDate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.FullReturnContainerPlace = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Gio1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AMPM1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DateClosing1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Gio2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AMPM2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DateClosing2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GioBD = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AMPMBD = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.BD = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.FirstSendDate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SecondSendDate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ThirdSendDate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.limitedBooking = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ContactUs = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ReMarks = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SpecialRemarks = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SupplyOrderPlace = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PaymentTerm = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SaleCode = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SaleName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.BookingDate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.BookingPerson = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.BC = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Delay = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.Approve = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.Editable = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.UserId = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.UpdateTime = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.PreViewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.cmdrestore = New System.Windows.Forms.Button
        CType(Me.dgdContianerOutboundNotify, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdSearch
        '
        Me.cmdSearch.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.cmdSearch.Location = New System.Drawing.Point(665, 15)
        Me.cmdSearch.Name = "cmdSearch"
        Me.cmdSearch.Size = New System.Drawing.Size(75, 23)
        Me.cmdSearch.TabIndex = 6
        Me.cmdSearch.Text = "Search"
        Me.cmdSearch.UseVisualStyleBackColor = True
        '
        'cmdCancel
        '
        Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.cmdCancel.Location = New System.Drawing.Point(618, 375)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(75, 23)
        Me.cmdCancel.TabIndex = 8
        Me.cmdCancel.Text = "&Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Navy
        Me.Label1.Location = New System.Drawing.Point(12, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(118, 13)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "Deleted (Booking No.) :"
        '
        'cmdExcel
        '
        Me.cmdExcel.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.cmdExcel.Location = New System.Drawing.Point(584, 15)
        Me.cmdExcel.Name = "cmdExcel"
        Me.cmdExcel.Size = New System.Drawing.Size(75, 23)
        Me.cmdExcel.TabIndex = 10
        Me.cmdExcel.Text = "Export Excel"
        Me.cmdExcel.UseVisualStyleBackColor = True
        '
        'dgdContianerOutboundNotify
        '
        Me.dgdContianerOutboundNotify.AllowUserToAddRows = False
        Me.dgdContianerOutboundNotify.AllowUserToDeleteRows = False
        Me.dgdContianerOutboundNotify.AllowUserToOrderColumns = True
        Me.dgdContianerOutboundNotify.AllowUserToResizeColumns = False
        Me.dgdContianerOutboundNotify.AllowUserToResizeRows = False
        Me.dgdContianerOutboundNotify.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgdContianerOutboundNotify.BackgroundColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle25.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle25.ForeColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle25.SelectionBackColor = System.Drawing.Color.Blue
        DataGridViewCellStyle25.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle25.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgdContianerOutboundNotify.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle25
        Me.dgdContianerOutboundNotify.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgdContianerOutboundNotify.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Continued, Me.ContainerOutBoundNotifyId, Me.Customer_ID, Me.SailingScheduleID, Me.VesselID, Me.MotherSailingScheduleID, Me.Market_ID, Me.Sale_ID, Me.BookingNo, Me.ServiceContract, Me.Company, Me.Address, Me.Telephone, Me.Fax, Me.Representative, Me.Commondity, Me.ServiceFeeder, Me.weekofyear, Me.PortOfUnLoading, Me.Destination, Me.Market, Me.TruckCompany, Me.ReceiptContainer, Me.Pre_Vessel, Me.Pre_VoyNo, Me.ETD, Me.Tranship, Me.PortOfLoading, Me.OceanVessel, Me.OceanVesselVoyNo, Me.OceanVesselETD, Me.GP20, Me.W20GP, Me.GP40, Me.W40GP, Me.HC40, Me.W40HC, Me.HC45, Me.W45HC, Me.RF20, Me.W20RF, Me.RF40, Me.W40RF, Me.RH40, Me.W40RH, Me.Cold, Me.Ventilation, Me.SpecialEquipment, Me.LocalCargo, Me.EmptyMoving, Me.SOC, Me.TransiteCargo, Me.FOBCargo, Me.SlotExchange, Me.MaxWMainPort, Me.MaxWLocal, Me.EmptyContainerPlace, Me.NgayCapCont, Me.PackingWay, Me.CustomsLiquiDate, Me.FullReturnContainerPlace, Me.Gio1, Me.AMPM1, Me.DateClosing1, Me.Gio2, Me.AMPM2, Me.DateClosing2, Me.GioBD, Me.AMPMBD, Me.BD, Me.FirstSendDate, Me.SecondSendDate, Me.ThirdSendDate, Me.limitedBooking, Me.ContactUs, Me.ReMarks, Me.SpecialRemarks, Me.SupplyOrderPlace, Me.PaymentTerm, Me.SaleCode, Me.SaleName, Me.BookingDate, Me.BookingPerson, Me.BC, Me.Delay, Me.Approve, Me.Editable, Me.UserId, Me.UpdateTime})
        Me.dgdContianerOutboundNotify.ContextMenuStrip = Me.ContextMenuStrip1
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle26.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle26.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle26.SelectionBackColor = System.Drawing.Color.Blue
        DataGridViewCellStyle26.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle26.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgdContianerOutboundNotify.DefaultCellStyle = DataGridViewCellStyle26
        Me.dgdContianerOutboundNotify.Location = New System.Drawing.Point(12, 53)
        Me.dgdContianerOutboundNotify.Name = "dgdContianerOutboundNotify"
        DataGridViewCellStyle105.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle105.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle105.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle105.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle105.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle105.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle105.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgdContianerOutboundNotify.RowHeadersDefaultCellStyle = DataGridViewCellStyle105
        Me.dgdContianerOutboundNotify.Size = New System.Drawing.Size(778, 316)
        Me.dgdContianerOutboundNotify.TabIndex = 11
        '
        'Continued
        '
        Me.Continued.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Continued.DataPropertyName = "Continued"
        Me.Continued.HeaderText = "Continued"
        Me.Continued.Name = "Continued"
        Me.Continued.Visible = False
        '
        'ContainerOutBoundNotifyId
        '
        Me.ContainerOutBoundNotifyId.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ContainerOutBoundNotifyId.DataPropertyName = "ContainerOutBoundNotifyId"
        Me.ContainerOutBoundNotifyId.HeaderText = "ContainerOutBoundNotifyId"
        Me.ContainerOutBoundNotifyId.Name = "ContainerOutBoundNotifyId"
        Me.ContainerOutBoundNotifyId.Visible = False
        '
        'Customer_ID
        '
        Me.Customer_ID.DataPropertyName = "Customer_ID"
        Me.Customer_ID.HeaderText = "Customer ID"
        Me.Customer_ID.Name = "Customer_ID"
        Me.Customer_ID.Visible = False
        '
        'SailingScheduleID
        '
        Me.SailingScheduleID.DataPropertyName = "SailingScheduleID"
        Me.SailingScheduleID.HeaderText = "SailingSchedule Id"
        Me.SailingScheduleID.Name = "SailingScheduleID"
        Me.SailingScheduleID.Visible = False
        '
        'VesselID
        '
        Me.VesselID.DataPropertyName = "Vessel_ID"
        Me.VesselID.HeaderText = "Vessel Id"
        Me.VesselID.Name = "VesselID"
        Me.VesselID.Visible = False
        '
        'MotherSailingScheduleID
        '
        Me.MotherSailingScheduleID.DataPropertyName = "MotherSailingScheduleID"
        DataGridViewCellStyle106.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle106.ForeColor = System.Drawing.Color.White
        Me.MotherSailingScheduleID.DefaultCellStyle = DataGridViewCellStyle106
        Me.MotherSailingScheduleID.HeaderText = "MotherSailingScheduleID"
        Me.MotherSailingScheduleID.Name = "MotherSailingScheduleID"
        Me.MotherSailingScheduleID.Visible = False
        '
        'Market_ID
        '
        Me.Market_ID.DataPropertyName = "MarKet_ID"
        Me.Market_ID.HeaderText = "MaketID"
        Me.Market_ID.Name = "Market_ID"
        Me.Market_ID.Visible = False
        '
        'Sale_ID
        '
        Me.Sale_ID.DataPropertyName = "Sale_ID"
        Me.Sale_ID.HeaderText = "Sale_ID"
        Me.Sale_ID.Name = "Sale_ID"
        Me.Sale_ID.Visible = False
        '
        'BookingNo
        '
        Me.BookingNo.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.BookingNo.DataPropertyName = "BookingNo"
        DataGridViewCellStyle107.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle107.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BookingNo.DefaultCellStyle = DataGridViewCellStyle107
        Me.BookingNo.HeaderText = "BookingNo"
        Me.BookingNo.Name = "BookingNo"
        Me.BookingNo.ToolTipText = "Số Booking"
        Me.BookingNo.Width = 94
        '
        'ServiceContract
        '
        Me.ServiceContract.DataPropertyName = "ServiceContract"
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ServiceContract.DefaultCellStyle = DataGridViewCellStyle3
        Me.ServiceContract.HeaderText = "Service Contract"
        Me.ServiceContract.Name = "ServiceContract"
        '
        'Company
        '
        Me.Company.DataPropertyName = "Company"
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Company.DefaultCellStyle = DataGridViewCellStyle4
        Me.Company.HeaderText = "Company"
        Me.Company.Name = "Company"
        Me.Company.ToolTipText = "Công ty"
        Me.Company.Width = 83
        '
        'Address
        '
        Me.Address.DataPropertyName = "Address"
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Address.DefaultCellStyle = DataGridViewCellStyle5
        Me.Address.HeaderText = "Address"
        Me.Address.Name = "Address"
        Me.Address.ToolTipText = "Địa chỉ"
        Me.Address.Width = 77
        '
        'Telephone
        '
        Me.Telephone.DataPropertyName = "Telephone"
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Telephone.DefaultCellStyle = DataGridViewCellStyle6
        Me.Telephone.HeaderText = "Tel"
        Me.Telephone.Name = "Telephone"
        Me.Telephone.ToolTipText = "Điện Thoại"
        Me.Telephone.Width = 50
        '
        'Fax
        '
        Me.Fax.DataPropertyName = "Fax"
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Fax.DefaultCellStyle = DataGridViewCellStyle7
        Me.Fax.HeaderText = "Fax"
        Me.Fax.Name = "Fax"
        Me.Fax.ToolTipText = "Fax"
        Me.Fax.Width = 52
        '
        'Representative
        '
        Me.Representative.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Representative.DataPropertyName = "Representative"
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Representative.DefaultCellStyle = DataGridViewCellStyle8
        Me.Representative.HeaderText = "Representative"
        Me.Representative.Name = "Representative"
        Me.Representative.ToolTipText = "Người đại diện"
        Me.Representative.Width = 118
        '
        'Commondity
        '
        Me.Commondity.DataPropertyName = "Commondity"
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Commondity.DefaultCellStyle = DataGridViewCellStyle9
        Me.Commondity.HeaderText = "Commodity"
        Me.Commondity.Name = "Commondity"
        '
        'ServiceFeeder
        '
        Me.ServiceFeeder.DataPropertyName = "ServiceFeeder"
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ServiceFeeder.DefaultCellStyle = DataGridViewCellStyle10
        Me.ServiceFeeder.HeaderText = "Service Feeder"
        Me.ServiceFeeder.Name = "ServiceFeeder"
        '
        'weekofyear
        '
        Me.weekofyear.DataPropertyName = "weekofyear"
        Me.weekofyear.HeaderText = "Week Of Year"
        Me.weekofyear.Name = "weekofyear"
        '
        'PortOfUnLoading
        '
        Me.PortOfUnLoading.DataPropertyName = "PortOfUnLoading"
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PortOfUnLoading.DefaultCellStyle = DataGridViewCellStyle11
        Me.PortOfUnLoading.HeaderText = "Port Of Discharge"
        Me.PortOfUnLoading.Name = "PortOfUnLoading"
        Me.PortOfUnLoading.ToolTipText = "Cảng dỡ hàng"
        Me.PortOfUnLoading.Width = 122
        '
        'Destination
        '
        Me.Destination.DataPropertyName = "Destination"
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Destination.DefaultCellStyle = DataGridViewCellStyle12
        Me.Destination.HeaderText = "Destination"
        Me.Destination.Name = "Destination"
        Me.Destination.ToolTipText = "Đích Cuối Cùng"
        Me.Destination.Width = 96
        '
        'Market
        '
        Me.Market.DataPropertyName = "Market"
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Market.DefaultCellStyle = DataGridViewCellStyle13
        Me.Market.HeaderText = "Market"
        Me.Market.Name = "Market"
        '
        'TruckCompany
        '
        Me.TruckCompany.DataPropertyName = "TruckCompany"
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TruckCompany.DefaultCellStyle = DataGridViewCellStyle14
        Me.TruckCompany.HeaderText = "Truck Company"
        Me.TruckCompany.Name = "TruckCompany"
        '
        'ReceiptContainer
        '
        Me.ReceiptContainer.DataPropertyName = "ReceiptContainer"
        DataGridViewCellStyle15.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ReceiptContainer.DefaultCellStyle = DataGridViewCellStyle15
        Me.ReceiptContainer.HeaderText = "Receipt Container  Person"
        Me.ReceiptContainer.Name = "ReceiptContainer"
        '
        'Pre_Vessel
        '
        Me.Pre_Vessel.DataPropertyName = "Pre_Vessel"
        DataGridViewCellStyle16.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Pre_Vessel.DefaultCellStyle = DataGridViewCellStyle16
        Me.Pre_Vessel.HeaderText = "Pre.Vessel"
        Me.Pre_Vessel.Name = "Pre_Vessel"
        Me.Pre_Vessel.ToolTipText = "Tàu"
        Me.Pre_Vessel.Width = 92
        '
        'Pre_VoyNo
        '
        Me.Pre_VoyNo.DataPropertyName = "PreVoyNo"
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Pre_VoyNo.DefaultCellStyle = DataGridViewCellStyle17
        Me.Pre_VoyNo.HeaderText = "PreVessel VoyNo"
        Me.Pre_VoyNo.Name = "Pre_VoyNo"
        '
        'ETD
        '
        Me.ETD.DataPropertyName = "ETD"
        DataGridViewCellStyle18.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ETD.DefaultCellStyle = DataGridViewCellStyle18
        Me.ETD.HeaderText = "Prevesssel ETD"
        Me.ETD.Name = "ETD"
        '
        'Tranship
        '
        Me.Tranship.DataPropertyName = "Tranship"
        DataGridViewCellStyle19.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Tranship.DefaultCellStyle = DataGridViewCellStyle19
        Me.Tranship.HeaderText = "Tranship"
        Me.Tranship.Name = "Tranship"
        Me.Tranship.ToolTipText = "Chuyển tải"
        Me.Tranship.Width = 81
        '
        'PortOfLoading
        '
        Me.PortOfLoading.DataPropertyName = "PortOfLoading"
        DataGridViewCellStyle20.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PortOfLoading.DefaultCellStyle = DataGridViewCellStyle20
        Me.PortOfLoading.HeaderText = "PortOfLoading"
        Me.PortOfLoading.Name = "PortOfLoading"
        '
        'OceanVessel
        '
        Me.OceanVessel.DataPropertyName = "OceanVessel"
        DataGridViewCellStyle21.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.OceanVessel.DefaultCellStyle = DataGridViewCellStyle21
        Me.OceanVessel.HeaderText = "OceanVessel"
        Me.OceanVessel.Name = "OceanVessel"
        '
        'OceanVesselVoyNo
        '
        Me.OceanVesselVoyNo.DataPropertyName = "OceanVessel_VoyNo"
        DataGridViewCellStyle22.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.OceanVesselVoyNo.DefaultCellStyle = DataGridViewCellStyle22
        Me.OceanVesselVoyNo.HeaderText = "Ocean Vessel VoyNo"
        Me.OceanVesselVoyNo.Name = "OceanVesselVoyNo"
        '
        'OceanVesselETD
        '
        Me.OceanVesselETD.DataPropertyName = "OceanETD"
        DataGridViewCellStyle23.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle23.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.OceanVesselETD.DefaultCellStyle = DataGridViewCellStyle23
        Me.OceanVesselETD.HeaderText = "Ocean Vessel ETD"
        Me.OceanVesselETD.Name = "OceanVesselETD"
        '
        'GP20
        '
        Me.GP20.DataPropertyName = "SoLuong20GP"
        DataGridViewCellStyle24.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle24.ForeColor = System.Drawing.Color.White
        Me.GP20.DefaultCellStyle = DataGridViewCellStyle24
        Me.GP20.HeaderText = "20GP"
        Me.GP20.Name = "GP20"
        Me.GP20.ToolTipText = "20GP"
        Me.GP20.Width = 63
        '
        'W20GP
        '
        Me.W20GP.DataPropertyName = "W20GP"
        Me.W20GP.HeaderText = "W20GP"
        Me.W20GP.Name = "W20GP"
        '
        'GP40
        '
        Me.GP40.DataPropertyName = "SoLuong40GP"
        DataGridViewCellStyle27.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle27.ForeColor = System.Drawing.Color.White
        Me.GP40.DefaultCellStyle = DataGridViewCellStyle27
        Me.GP40.HeaderText = "40GP"
        Me.GP40.Name = "GP40"
        Me.GP40.ToolTipText = "40GP"
        Me.GP40.Width = 63
        '
        'W40GP
        '
        Me.W40GP.DataPropertyName = "W40GP"
        Me.W40GP.HeaderText = "W40GP"
        Me.W40GP.Name = "W40GP"
        '
        'HC40
        '
        Me.HC40.DataPropertyName = "SoLuong40HC"
        DataGridViewCellStyle28.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle28.ForeColor = System.Drawing.Color.White
        Me.HC40.DefaultCellStyle = DataGridViewCellStyle28
        Me.HC40.HeaderText = "40HC"
        Me.HC40.Name = "HC40"
        Me.HC40.ToolTipText = "40HC"
        Me.HC40.Width = 63
        '
        'W40HC
        '
        Me.W40HC.DataPropertyName = "W40HC"
        Me.W40HC.HeaderText = "W40HC"
        Me.W40HC.Name = "W40HC"
        '
        'HC45
        '
        Me.HC45.DataPropertyName = "SoLuong45HC"
        DataGridViewCellStyle29.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle29.ForeColor = System.Drawing.Color.White
        Me.HC45.DefaultCellStyle = DataGridViewCellStyle29
        Me.HC45.HeaderText = "45HC"
        Me.HC45.Name = "HC45"
        Me.HC45.ToolTipText = "45HC"
        '
        'W45HC
        '
        Me.W45HC.DataPropertyName = "W45HC"
        Me.W45HC.HeaderText = "W45HC"
        Me.W45HC.Name = "W45HC"
        '
        'RF20
        '
        Me.RF20.DataPropertyName = "SoLuong20RF"
        DataGridViewCellStyle30.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle30.ForeColor = System.Drawing.Color.White
        Me.RF20.DefaultCellStyle = DataGridViewCellStyle30
        Me.RF20.HeaderText = "20RF"
        Me.RF20.Name = "RF20"
        Me.RF20.ToolTipText = "20RF"
        Me.RF20.Width = 62
        '
        'W20RF
        '
        Me.W20RF.DataPropertyName = "W20RF"
        Me.W20RF.HeaderText = "W20RF"
        Me.W20RF.Name = "W20RF"
        '
        'RF40
        '
        Me.RF40.DataPropertyName = "SoLuong40RF"
        DataGridViewCellStyle31.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle31.ForeColor = System.Drawing.Color.White
        Me.RF40.DefaultCellStyle = DataGridViewCellStyle31
        Me.RF40.HeaderText = "40RF"
        Me.RF40.Name = "RF40"
        Me.RF40.ToolTipText = "40RF"
        Me.RF40.Width = 62
        '
        'W40RF
        '
        Me.W40RF.DataPropertyName = "W40RF"
        Me.W40RF.HeaderText = "W40RF"
        Me.W40RF.Name = "W40RF"
        '
        'RH40
        '
        Me.RH40.DataPropertyName = "SoLuong40RH"
        DataGridViewCellStyle32.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle32.ForeColor = System.Drawing.Color.White
        Me.RH40.DefaultCellStyle = DataGridViewCellStyle32
        Me.RH40.HeaderText = "40RH"
        Me.RH40.Name = "RH40"
        Me.RH40.ToolTipText = "40RH"
        Me.RH40.Width = 64
        '
        'W40RH
        '
        Me.W40RH.DataPropertyName = "W40RH"
        Me.W40RH.HeaderText = "W40RH"
        Me.W40RH.Name = "W40RH"
        '
        'Cold
        '
        Me.Cold.DataPropertyName = "Cold"
        DataGridViewCellStyle33.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle33.ForeColor = System.Drawing.Color.White
        Me.Cold.DefaultCellStyle = DataGridViewCellStyle33
        Me.Cold.HeaderText = "Temp"
        Me.Cold.Name = "Cold"
        Me.Cold.ToolTipText = "Nhiệt độ Lạnh"
        '
        'Ventilation
        '
        Me.Ventilation.DataPropertyName = "Ventilation"
        DataGridViewCellStyle34.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle34.ForeColor = System.Drawing.Color.White
        Me.Ventilation.DefaultCellStyle = DataGridViewCellStyle34
        Me.Ventilation.HeaderText = "Ventilation"
        Me.Ventilation.Name = "Ventilation"
        Me.Ventilation.ToolTipText = "Thông Gió"
        '
        'SpecialEquipment
        '
        Me.SpecialEquipment.DataPropertyName = "SpencialEquipment"
        DataGridViewCellStyle35.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle35.ForeColor = System.Drawing.Color.White
        Me.SpecialEquipment.DefaultCellStyle = DataGridViewCellStyle35
        Me.SpecialEquipment.HeaderText = "Spencial Equipment"
        Me.SpecialEquipment.Name = "SpecialEquipment"
        Me.SpecialEquipment.ToolTipText = "Yêu Cầu Đặc Biệt"
        Me.SpecialEquipment.Width = 132
        '
        'LocalCargo
        '
        Me.LocalCargo.DataPropertyName = "LocalCargo"
        Me.LocalCargo.HeaderText = "Local Cargo"
        Me.LocalCargo.Name = "LocalCargo"
        Me.LocalCargo.ReadOnly = True
        Me.LocalCargo.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.LocalCargo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'EmptyMoving
        '
        Me.EmptyMoving.DataPropertyName = "EmptyMoving"
        Me.EmptyMoving.HeaderText = "Empty Moving"
        Me.EmptyMoving.Name = "EmptyMoving"
        Me.EmptyMoving.ReadOnly = True
        Me.EmptyMoving.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.EmptyMoving.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'SOC
        '
        Me.SOC.DataPropertyName = "SOC"
        Me.SOC.HeaderText = "SOC"
        Me.SOC.Name = "SOC"
        Me.SOC.ReadOnly = True
        Me.SOC.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.SOC.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'TransiteCargo
        '
        Me.TransiteCargo.DataPropertyName = "TransiteCargo"
        Me.TransiteCargo.HeaderText = "Transite Cargo"
        Me.TransiteCargo.Name = "TransiteCargo"
        Me.TransiteCargo.ReadOnly = True
        Me.TransiteCargo.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.TransiteCargo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'FOBCargo
        '
        Me.FOBCargo.DataPropertyName = "FOBCargo"
        Me.FOBCargo.HeaderText = "FOB Cargo"
        Me.FOBCargo.Name = "FOBCargo"
        Me.FOBCargo.ReadOnly = True
        Me.FOBCargo.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.FOBCargo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'SlotExchange
        '
        Me.SlotExchange.DataPropertyName = "SlotExchange"
        Me.SlotExchange.HeaderText = "Slot Exchange"
        Me.SlotExchange.Name = "SlotExchange"
        Me.SlotExchange.ReadOnly = True
        Me.SlotExchange.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.SlotExchange.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'MaxWMainPort
        '
        Me.MaxWMainPort.DataPropertyName = "MaxWMainPort"
        DataGridViewCellStyle36.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle36.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle36.ForeColor = System.Drawing.Color.White
        Me.MaxWMainPort.DefaultCellStyle = DataGridViewCellStyle36
        Me.MaxWMainPort.HeaderText = "Max W Main Port"
        Me.MaxWMainPort.Name = "MaxWMainPort"
        '
        'MaxWLocal
        '
        Me.MaxWLocal.DataPropertyName = "MaxWLocal"
        DataGridViewCellStyle37.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle37.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle37.ForeColor = System.Drawing.Color.White
        Me.MaxWLocal.DefaultCellStyle = DataGridViewCellStyle37
        Me.MaxWLocal.HeaderText = "Max W. Local"
        Me.MaxWLocal.Name = "MaxWLocal"
        '
        'EmptyContainerPlace
        '
        Me.EmptyContainerPlace.DataPropertyName = "EmptyContainerPlace"
        DataGridViewCellStyle38.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle38.ForeColor = System.Drawing.Color.White
        Me.EmptyContainerPlace.DefaultCellStyle = DataGridViewCellStyle38
        Me.EmptyContainerPlace.HeaderText = "Supply depot"
        Me.EmptyContainerPlace.Name = "EmptyContainerPlace"
        Me.EmptyContainerPlace.ToolTipText = "Đề Nghị Lấy Công Rỗng Tại"
        Me.EmptyContainerPlace.Width = 97
        '
        'NgayCapCont
        '
        Me.NgayCapCont.DataPropertyName = "Ngaycapcont"
        Me.NgayCapCont.HeaderText = "Suplly Depot (Date)"
        Me.NgayCapCont.Name = "NgayCapCont"
        '
        'PackingWay
        '
        Me.PackingWay.DataPropertyName = "PackingWay"
        DataGridViewCellStyle39.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle39.ForeColor = System.Drawing.Color.White
        Me.PackingWay.DefaultCellStyle = DataGridViewCellStyle39
        Me.PackingWay.HeaderText = "Method of cargo operation"
        Me.PackingWay.Name = "PackingWay"
        Me.PackingWay.ToolTipText = "Phương Á Làm Hàng"
        Me.PackingWay.Width = 86
        '
        'CustomsLiquiDate
        '
        Me.CustomsLiquiDate.DataPropertyName = "CustomsLiquiDate"
        DataGridViewCellStyle40.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle40.ForeColor = System.Drawing.Color.White
        Me.CustomsLiquiDate.DefaultCellStyle = DataGridViewCellStyle40
        Me.CustomsLiquiDate.HeaderText = "Customs Liquidate"
        Me.CustomsLiquiDate.Name = "CustomsLiquiDate"
        Me.CustomsLiquiDate.ToolTipText = "Thanh Lý Hải Quan/Hạ Cảng"
        Me.CustomsLiquiDate.Width = 124
        '
        'FullReturnContainerPlace
        '
        Me.FullReturnContainerPlace.DataPropertyName = "FullReturnContainerPlace"
        DataGridViewCellStyle41.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle41.ForeColor = System.Drawing.Color.White
        Me.FullReturnContainerPlace.DefaultCellStyle = DataGridViewCellStyle41
        Me.FullReturnContainerPlace.HeaderText = "Full Return Container Place"
        Me.FullReturnContainerPlace.Name = "FullReturnContainerPlace"
        Me.FullReturnContainerPlace.Visible = False
        '
        'Gio1
        '
        Me.Gio1.DataPropertyName = "Gio1"
        DataGridViewCellStyle42.BackColor = System.Drawing.Color.MediumBlue
        DataGridViewCellStyle42.ForeColor = System.Drawing.Color.White
        Me.Gio1.DefaultCellStyle = DataGridViewCellStyle42
        Me.Gio1.HeaderText = "Time For 20Ft"
        Me.Gio1.Name = "Gio1"
        '
        'AMPM1
        '
        Me.AMPM1.DataPropertyName = "AMPM1"
        DataGridViewCellStyle43.BackColor = System.Drawing.Color.MediumBlue
        DataGridViewCellStyle43.ForeColor = System.Drawing.Color.White
        Me.AMPM1.DefaultCellStyle = DataGridViewCellStyle43
        Me.AMPM1.HeaderText = "Am Or Pm (20FT)"
        Me.AMPM1.Name = "AMPM1"
        '
        'DateClosing1
        '
        Me.DateClosing1.DataPropertyName = "DateClosing1"
        DataGridViewCellStyle44.BackColor = System.Drawing.Color.MediumBlue
        DataGridViewCellStyle44.ForeColor = System.Drawing.Color.White
        Me.DateClosing1.DefaultCellStyle = DataGridViewCellStyle44
        Me.DateClosing1.HeaderText = "DateClosing (20FT)"
        Me.DateClosing1.Name = "DateClosing1"
        '
        'Gio2
        '
        Me.Gio2.DataPropertyName = "Gio2"
        DataGridViewCellStyle45.BackColor = System.Drawing.Color.MediumBlue
        DataGridViewCellStyle45.ForeColor = System.Drawing.Color.White
        Me.Gio2.DefaultCellStyle = DataGridViewCellStyle45
        Me.Gio2.HeaderText = "Time For 40FT"
        Me.Gio2.Name = "Gio2"
        '
        'AMPM2
        '
        Me.AMPM2.DataPropertyName = "AMPM2"
        DataGridViewCellStyle46.BackColor = System.Drawing.Color.MediumBlue
        DataGridViewCellStyle46.ForeColor = System.Drawing.Color.White
        Me.AMPM2.DefaultCellStyle = DataGridViewCellStyle46
        Me.AMPM2.HeaderText = "AM Or Pm (40FT)"
        Me.AMPM2.Name = "AMPM2"
        '
        'DateClosing2
        '
        Me.DateClosing2.DataPropertyName = "DateClosing2"
        DataGridViewCellStyle47.BackColor = System.Drawing.Color.MediumBlue
        DataGridViewCellStyle47.ForeColor = System.Drawing.Color.White
        Me.DateClosing2.DefaultCellStyle = DataGridViewCellStyle47
        Me.DateClosing2.HeaderText = "DateClosing (40FT)"
        Me.DateClosing2.Name = "DateClosing2"
        '
        'GioBD
        '
        Me.GioBD.DataPropertyName = "GioBD"
        DataGridViewCellStyle48.BackColor = System.Drawing.Color.Blue
        DataGridViewCellStyle48.ForeColor = System.Drawing.Color.White
        Me.GioBD.DefaultCellStyle = DataGridViewCellStyle48
        Me.GioBD.HeaderText = "Time Of Bill Detail"
        Me.GioBD.Name = "GioBD"
        '
        'AMPMBD
        '
        Me.AMPMBD.DataPropertyName = "AMPMBD"
        DataGridViewCellStyle49.BackColor = System.Drawing.Color.Blue
        DataGridViewCellStyle49.ForeColor = System.Drawing.Color.White
        Me.AMPMBD.DefaultCellStyle = DataGridViewCellStyle49
        Me.AMPMBD.HeaderText = "AM Or PM"
        Me.AMPMBD.Name = "AMPMBD"
        '
        'BD
        '
        Me.BD.DataPropertyName = "BD"
        DataGridViewCellStyle50.BackColor = System.Drawing.Color.Blue
        DataGridViewCellStyle50.ForeColor = System.Drawing.Color.White
        Me.BD.DefaultCellStyle = DataGridViewCellStyle50
        Me.BD.HeaderText = "Date Of Bill Detail"
        Me.BD.Name = "BD"
        '
        'FirstSendDate
        '
        Me.FirstSendDate.DataPropertyName = "FirstSendDate"
        DataGridViewCellStyle51.BackColor = System.Drawing.Color.MediumBlue
        DataGridViewCellStyle51.ForeColor = System.Drawing.Color.White
        Me.FirstSendDate.DefaultCellStyle = DataGridViewCellStyle51
        Me.FirstSendDate.HeaderText = "First Send"
        Me.FirstSendDate.Name = "FirstSendDate"
        '
        'SecondSendDate
        '
        Me.SecondSendDate.DataPropertyName = "SecondSendDate"
        DataGridViewCellStyle52.BackColor = System.Drawing.Color.MediumBlue
        DataGridViewCellStyle52.ForeColor = System.Drawing.Color.White
        Me.SecondSendDate.DefaultCellStyle = DataGridViewCellStyle52
        Me.SecondSendDate.HeaderText = "Second Send "
        Me.SecondSendDate.Name = "SecondSendDate"
        '
        'ThirdSendDate
        '
        Me.ThirdSendDate.DataPropertyName = "ThirdSendDate"
        DataGridViewCellStyle53.BackColor = System.Drawing.Color.MediumBlue
        DataGridViewCellStyle53.ForeColor = System.Drawing.Color.White
        Me.ThirdSendDate.DefaultCellStyle = DataGridViewCellStyle53
        Me.ThirdSendDate.HeaderText = "Third Send"
        Me.ThirdSendDate.Name = "ThirdSendDate"
        '
        'limitedBooking
        '
        Me.limitedBooking.DataPropertyName = "limitedBooking"
        DataGridViewCellStyle54.BackColor = System.Drawing.Color.MediumBlue
        DataGridViewCellStyle54.ForeColor = System.Drawing.Color.White
        Me.limitedBooking.DefaultCellStyle = DataGridViewCellStyle54
        Me.limitedBooking.HeaderText = "Limited Of Booking"
        Me.limitedBooking.Name = "limitedBooking"
        '
        'ContactUs
        '
        Me.ContactUs.DataPropertyName = "ContactUs"
        DataGridViewCellStyle55.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle55.BackColor = System.Drawing.Color.MediumBlue
        DataGridViewCellStyle55.ForeColor = System.Drawing.Color.White
        Me.ContactUs.DefaultCellStyle = DataGridViewCellStyle55
        Me.ContactUs.HeaderText = "Contact Us"
        Me.ContactUs.Name = "ContactUs"
        '
        'ReMarks
        '
        Me.ReMarks.DataPropertyName = "Remarks"
        DataGridViewCellStyle56.BackColor = System.Drawing.Color.MediumBlue
        DataGridViewCellStyle56.ForeColor = System.Drawing.Color.White
        Me.ReMarks.DefaultCellStyle = DataGridViewCellStyle56
        Me.ReMarks.HeaderText = "ReMarks"
        Me.ReMarks.Name = "ReMarks"
        Me.ReMarks.ToolTipText = "Diễn Giải"
        Me.ReMarks.Width = 82
        '
        'SpecialRemarks
        '
        Me.SpecialRemarks.DataPropertyName = "SpecialRemarks"
        Me.SpecialRemarks.HeaderText = "SpecialRemarks"
        Me.SpecialRemarks.Name = "SpecialRemarks"
        '
        'SupplyOrderPlace
        '
        Me.SupplyOrderPlace.DataPropertyName = "SupplyOrderPlace"
        DataGridViewCellStyle57.BackColor = System.Drawing.Color.MediumBlue
        DataGridViewCellStyle57.ForeColor = System.Drawing.Color.White
        Me.SupplyOrderPlace.DefaultCellStyle = DataGridViewCellStyle57
        Me.SupplyOrderPlace.HeaderText = "Order change place"
        Me.SupplyOrderPlace.Name = "SupplyOrderPlace"
        '
        'PaymentTerm
        '
        Me.PaymentTerm.DataPropertyName = "PaymentTerm"
        DataGridViewCellStyle58.BackColor = System.Drawing.Color.MediumBlue
        DataGridViewCellStyle58.ForeColor = System.Drawing.Color.White
        Me.PaymentTerm.DefaultCellStyle = DataGridViewCellStyle58
        Me.PaymentTerm.HeaderText = "Payment Term"
        Me.PaymentTerm.Name = "PaymentTerm"
        '
        'SaleCode
        '
        Me.SaleCode.DataPropertyName = "SaleCode"
        DataGridViewCellStyle59.BackColor = System.Drawing.Color.MediumBlue
        DataGridViewCellStyle59.ForeColor = System.Drawing.Color.White
        Me.SaleCode.DefaultCellStyle = DataGridViewCellStyle59
        Me.SaleCode.HeaderText = "Sale Code"
        Me.SaleCode.Name = "SaleCode"
        '
        'SaleName
        '
        Me.SaleName.DataPropertyName = "SaleName"
        DataGridViewCellStyle60.BackColor = System.Drawing.Color.MediumBlue
        DataGridViewCellStyle60.ForeColor = System.Drawing.Color.White
        Me.SaleName.DefaultCellStyle = DataGridViewCellStyle60
        Me.SaleName.HeaderText = "Sale Name"
        Me.SaleName.Name = "SaleName"
        '
        'BookingDate
        '
        Me.BookingDate.DataPropertyName = "BookingDate"
        DataGridViewCellStyle61.BackColor = System.Drawing.Color.MediumBlue
        DataGridViewCellStyle61.ForeColor = System.Drawing.Color.White
        Me.BookingDate.DefaultCellStyle = DataGridViewCellStyle61
        Me.BookingDate.HeaderText = "Booking Date"
        Me.BookingDate.Name = "BookingDate"
        Me.BookingDate.ToolTipText = "Ngày Booking"
        '
        'BookingPerson
        '
        Me.BookingPerson.DataPropertyName = "BookingPerson"
        DataGridViewCellStyle62.BackColor = System.Drawing.Color.MediumBlue
        DataGridViewCellStyle62.ForeColor = System.Drawing.Color.White
        Me.BookingPerson.DefaultCellStyle = DataGridViewCellStyle62
        Me.BookingPerson.HeaderText = "Booking Person"
        Me.BookingPerson.Name = "BookingPerson"
        Me.BookingPerson.ToolTipText = "Ngừơi Booking"
        Me.BookingPerson.Width = 111
        '
        'BC
        '
        Me.BC.DataPropertyName = "BC"
        Me.BC.HeaderText = "BC"
        Me.BC.Name = "BC"
        '
        'Delay
        '
        Me.Delay.DataPropertyName = "Delay"
        Me.Delay.HeaderText = "Delay"
        Me.Delay.Name = "Delay"
        '
        'Approve
        '
        Me.Approve.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Approve.DataPropertyName = "Approve"
        DataGridViewCellStyle63.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle63.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle63.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle63.NullValue = False
        Me.Approve.DefaultCellStyle = DataGridViewCellStyle63
        Me.Approve.HeaderText = "Approve"
        Me.Approve.Name = "Approve"
        Me.Approve.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Approve.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Approve.ToolTipText = "Duyệt"
        Me.Approve.Width = 79
        '
        'Editable
        '
        Me.Editable.DataPropertyName = "Editable"
        Me.Editable.HeaderText = "Editable"
        Me.Editable.Name = "Editable"
        Me.Editable.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Editable.Width = 59
        '
        'UserId
        '
        Me.UserId.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.UserId.DataPropertyName = "UserId"
        DataGridViewCellStyle64.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle64.BackColor = System.Drawing.Color.Brown
        DataGridViewCellStyle64.ForeColor = System.Drawing.Color.White
        Me.UserId.DefaultCellStyle = DataGridViewCellStyle64
        Me.UserId.HeaderText = "User Update"
        Me.UserId.Name = "UserId"
        Me.UserId.ToolTipText = "Người Cập Nhật"
        Me.UserId.Width = 95
        '
        'UpdateTime
        '
        Me.UpdateTime.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.UpdateTime.DataPropertyName = "UpdateTime"
        DataGridViewCellStyle65.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle65.BackColor = System.Drawing.Color.Brown
        DataGridViewCellStyle65.ForeColor = System.Drawing.Color.White
        Me.UpdateTime.DefaultCellStyle = DataGridViewCellStyle65
        Me.UpdateTime.HeaderText = "Date Update"
        Me.UpdateTime.Name = "UpdateTime"
        Me.UpdateTime.ToolTipText = "Ngày Cập Nhật"
        Me.UpdateTime.Width = 5
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PreViewToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(119, 26)
        '
        'PreViewToolStripMenuItem
        '
        Me.PreViewToolStripMenuItem.Name = "PreViewToolStripMenuItem"
        Me.PreViewToolStripMenuItem.Size = New System.Drawing.Size(118, 22)
        Me.PreViewToolStripMenuItem.Text = "Pre view"
        '
        'cmdrestore
        '
        Me.cmdrestore.Location = New System.Drawing.Point(699, 375)
        Me.cmdrestore.Name = "cmdrestore"
        Me.cmdrestore.Size = New System.Drawing.Size(75, 23)
        Me.cmdrestore.TabIndex = 12
        Me.cmdrestore.Text = "Restore"
        Me.cmdrestore.UseVisualStyleBackColor = True
        '
        'frmBookingWaiting
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(804, 410)
        Me.Controls.Add(Me.cmdrestore)
        Me.Controls.Add(Me.dgdContianerOutboundNotify)
        Me.Controls.Add(Me.cmdExcel)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdSearch)
        Me.MaximizeBox = False
        Me.Name = "frmBookingWaiting"
        Me.Text = "Waiting Booking"
        CType(Me.dgdContianerOutboundNotify, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdSearch As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmdExcel As System.Windows.Forms.Button
    Friend WithEvents dgdContianerOutboundNotify As System.Windows.Forms.DataGridView
    Friend WithEvents Continued As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ContainerOutBoundNotifyId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Customer_ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SailingScheduleID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VesselID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MotherSailingScheduleID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Market_ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Sale_ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BookingNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ServiceContract As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Company As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Address As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Telephone As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Fax As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Representative As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Commondity As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ServiceFeeder As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents weekofyear As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PortOfUnLoading As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Destination As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Market As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TruckCompany As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ReceiptContainer As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Pre_Vessel As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Pre_VoyNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ETD As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Tranship As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PortOfLoading As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OceanVessel As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OceanVesselVoyNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OceanVesselETD As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GP20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents W20GP As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GP40 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents W40GP As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HC40 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents W40HC As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HC45 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents W45HC As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RF20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents W20RF As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RF40 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents W40RF As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RH40 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents W40RH As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Cold As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Ventilation As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SpecialEquipment As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LocalCargo As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents EmptyMoving As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents SOC As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents TransiteCargo As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents FOBCargo As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents SlotExchange As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents MaxWMainPort As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MaxWLocal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EmptyContainerPlace As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NgayCapCont As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PackingWay As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CustomsLiquiDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FullReturnContainerPlace As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Gio1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AMPM1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DateClosing1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Gio2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AMPM2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DateClosing2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GioBD As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AMPMBD As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BD As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FirstSendDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SecondSendDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ThirdSendDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents limitedBooking As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ContactUs As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ReMarks As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SpecialRemarks As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SupplyOrderPlace As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PaymentTerm As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SaleCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SaleName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BookingDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BookingPerson As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BC As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Delay As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Approve As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Editable As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents UserId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UpdateTime As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents PreViewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdrestore As System.Windows.Forms.Button
End Class
