Partial Public Class GT_DataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class GT_TicketDataTable
        Inherits Global.System.Data.TypedTableBase(Of GT_TicketRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnBarcode1 = MyBase.Columns("Barcode1")
            Me.columnBarcode2 = MyBase.Columns("Barcode2")
            Me.columnParkingDate = MyBase.Columns("ParkingDate")
            Me.columnPaymentDueDate = MyBase.Columns("PaymentDueDate")
            Me.columnRegionID = MyBase.Columns("RegionID")
            Me.columnSectionID = MyBase.Columns("SectionID")
            Me.columnParkingSpaceNo = MyBase.Columns("ParkingSpaceNo")
            Me.columnCarPlateNo = MyBase.Columns("CarPlateNo")
            Me.columnCarMake = MyBase.Columns("CarMake")
            Me.columnCarColor = MyBase.Columns("CarColor")
            Me.columnCarType = MyBase.Columns("CarType")
            Me.columnRateType = MyBase.Columns("RateType")
            Me.columnRateInterval = MyBase.Columns("RateInterval")
            Me.columnCurrentSum = MyBase.Columns("CurrentSum")
            Me.columnDummyPayDate = MyBase.Columns("DummyPayDate")
            Me.columnDummyPayEmp = MyBase.Columns("DummyPayEmp")
            Me.columnDummyStatus = MyBase.Columns("DummyStatus")
            Me.columnDummyHastenNo = MyBase.Columns("DummyHastenNo")
            Me.columnDummyHasteEndDate = MyBase.Columns("DummyHasteEndDate")
            Me.columnMachineID = MyBase.Columns("MachineID")
            Me.columnDiscountAmount = MyBase.Columns("DiscountAmount")
            Me.columnTicketType = MyBase.Columns("TicketType")
            Me.columnCancelCode = MyBase.Columns("CancelCode")
            Me.columnS1_StartTime = MyBase.Columns("S1_StartTime")
            Me.columnS1_StampTime = MyBase.Columns("S1_StampTime")
            Me.columnS1_EmpID = MyBase.Columns("S1_EmpID")
            Me.columnS1_Sum = MyBase.Columns("S1_Sum")
            Me.columnS2_StartTime = MyBase.Columns("S2_StartTime")
            Me.columnS2_StampTime = MyBase.Columns("S2_StampTime")
            Me.columnS2_EmpID = MyBase.Columns("S2_EmpID")
            Me.columnS2_Sum = MyBase.Columns("S2_Sum")
            Me.columnS3_StartTime = MyBase.Columns("S3_StartTime")
            Me.columnS3_StampTime = MyBase.Columns("S3_StampTime")
            Me.columnS3_EmpID = MyBase.Columns("S3_EmpID")
            Me.columnS3_Sum = MyBase.Columns("S3_Sum")
            Me.columnS4_StartTime = MyBase.Columns("S4_StartTime")
            Me.columnS4_StampTime = MyBase.Columns("S4_StampTime")
            Me.columnS4_EmpID = MyBase.Columns("S4_EmpID")
            Me.columnS4_Sum = MyBase.Columns("S4_Sum")
            Me.columnS5_StartTime = MyBase.Columns("S5_StartTime")
            Me.columnS5_StampTime = MyBase.Columns("S5_StampTime")
            Me.columnS5_EmpID = MyBase.Columns("S5_EmpID")
            Me.columnS5_Sum = MyBase.Columns("S5_Sum")
            Me.columnS6_StartTime = MyBase.Columns("S6_StartTime")
            Me.columnS6_StampTime = MyBase.Columns("S6_StampTime")
            Me.columnS6_EmpID = MyBase.Columns("S6_EmpID")
            Me.columnS6_Sum = MyBase.Columns("S6_Sum")
            Me.columnS7_StartTime = MyBase.Columns("S7_StartTime")
            Me.columnS7_StampTime = MyBase.Columns("S7_StampTime")
            Me.columnS7_EmpID = MyBase.Columns("S7_EmpID")
            Me.columnS7_Sum = MyBase.Columns("S7_Sum")
            Me.columnS8_StartTime = MyBase.Columns("S8_StartTime")
            Me.columnS8_StampTime = MyBase.Columns("S8_StampTime")
            Me.columnS8_EmpID = MyBase.Columns("S8_EmpID")
            Me.columnS8_Sum = MyBase.Columns("S8_Sum")
            Me.columnS9_StartTime = MyBase.Columns("S9_StartTime")
            Me.columnS9_StampTime = MyBase.Columns("S9_StampTime")
            Me.columnS9_EmpID = MyBase.Columns("S9_EmpID")
            Me.columnS9_Sum = MyBase.Columns("S9_Sum")
            Me.columnS10_StartTime = MyBase.Columns("S10_StartTime")
            Me.columnS10_StampTime = MyBase.Columns("S10_StampTime")
            Me.columnS10_EmpID = MyBase.Columns("S10_EmpID")
            Me.columnS10_Sum = MyBase.Columns("S10_Sum")
            Me.columnS11_StartTime = MyBase.Columns("S11_StartTime")
            Me.columnS11_StampTime = MyBase.Columns("S11_StampTime")
            Me.columnS11_EmpID = MyBase.Columns("S11_EmpID")
            Me.columnS11_Sum = MyBase.Columns("S11_Sum")
            Me.columnS12_StartTime = MyBase.Columns("S12_StartTime")
            Me.columnS12_StampTime = MyBase.Columns("S12_StampTime")
            Me.columnS12_EmpID = MyBase.Columns("S12_EmpID")
            Me.columnS12_Sum = MyBase.Columns("S12_Sum")
            Me.columnS13_StartTime = MyBase.Columns("S13_StartTime")
            Me.columnS13_StampTime = MyBase.Columns("S13_StampTime")
            Me.columnS13_EmpID = MyBase.Columns("S13_EmpID")
            Me.columnS13_Sum = MyBase.Columns("S13_Sum")
            Me.columnS14_StartTime = MyBase.Columns("S14_StartTime")
            Me.columnS14_StampTime = MyBase.Columns("S14_StampTime")
            Me.columnS14_EmpID = MyBase.Columns("S14_EmpID")
            Me.columnS14_Sum = MyBase.Columns("S14_Sum")
            Me.columnS15_StartTime = MyBase.Columns("S15_StartTime")
            Me.columnS15_StampTime = MyBase.Columns("S15_StampTime")
            Me.columnS15_EmpID = MyBase.Columns("S15_EmpID")
            Me.columnS15_Sum = MyBase.Columns("S15_Sum")
            Me.columnS16_StartTime = MyBase.Columns("S16_StartTime")
            Me.columnS16_StampTime = MyBase.Columns("S16_StampTime")
            Me.columnS16_EmpID = MyBase.Columns("S16_EmpID")
            Me.columnS16_Sum = MyBase.Columns("S16_Sum")
            Me.columnS17_StartTime = MyBase.Columns("S17_StartTime")
            Me.columnS17_StampTime = MyBase.Columns("S17_StampTime")
            Me.columnS17_EmpID = MyBase.Columns("S17_EmpID")
            Me.columnS17_Sum = MyBase.Columns("S17_Sum")
            Me.columnS18_StartTime = MyBase.Columns("S18_StartTime")
            Me.columnS18_StampTime = MyBase.Columns("S18_StampTime")
            Me.columnS18_EmpID = MyBase.Columns("S18_EmpID")
            Me.columnS18_Sum = MyBase.Columns("S18_Sum")
            Me.columnS19_StartTime = MyBase.Columns("S19_StartTime")
            Me.columnS19_StampTime = MyBase.Columns("S19_StampTime")
            Me.columnS19_EmpID = MyBase.Columns("S19_EmpID")
            Me.columnS19_Sum = MyBase.Columns("S19_Sum")
            Me.columnS20_StartTime = MyBase.Columns("S20_StartTime")
            Me.columnS20_StampTime = MyBase.Columns("S20_StampTime")
            Me.columnS20_EmpID = MyBase.Columns("S20_EmpID")
            Me.columnS20_Sum = MyBase.Columns("S20_Sum")
            Me.columnS21_StartTime = MyBase.Columns("S21_StartTime")
            Me.columnWebserviceUploaded = MyBase.Columns("WebserviceUploaded")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnBarcode1 = New Global.System.Data.DataColumn("Barcode1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBarcode1)
            Me.columnBarcode2 = New Global.System.Data.DataColumn("Barcode2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBarcode2)
            Me.columnParkingDate = New Global.System.Data.DataColumn("ParkingDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnParkingDate)
            Me.columnPaymentDueDate = New Global.System.Data.DataColumn("PaymentDueDate", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPaymentDueDate)
            Me.columnRegionID = New Global.System.Data.DataColumn("RegionID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRegionID)
            Me.columnSectionID = New Global.System.Data.DataColumn("SectionID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSectionID)
            Me.columnParkingSpaceNo = New Global.System.Data.DataColumn("ParkingSpaceNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnParkingSpaceNo)
            Me.columnCarPlateNo = New Global.System.Data.DataColumn("CarPlateNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCarPlateNo)
            Me.columnCarMake = New Global.System.Data.DataColumn("CarMake", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCarMake)
            Me.columnCarColor = New Global.System.Data.DataColumn("CarColor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCarColor)
            Me.columnCarType = New Global.System.Data.DataColumn("CarType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCarType)
            Me.columnRateType = New Global.System.Data.DataColumn("RateType", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRateType)
            Me.columnRateInterval = New Global.System.Data.DataColumn("RateInterval", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRateInterval)
            Me.columnCurrentSum = New Global.System.Data.DataColumn("CurrentSum", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCurrentSum)
            Me.columnDummyPayDate = New Global.System.Data.DataColumn("DummyPayDate", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDummyPayDate)
            Me.columnDummyPayEmp = New Global.System.Data.DataColumn("DummyPayEmp", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDummyPayEmp)
            Me.columnDummyStatus = New Global.System.Data.DataColumn("DummyStatus", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDummyStatus)
            Me.columnDummyHastenNo = New Global.System.Data.DataColumn("DummyHastenNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDummyHastenNo)
            Me.columnDummyHasteEndDate = New Global.System.Data.DataColumn("DummyHasteEndDate", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDummyHasteEndDate)
            Me.columnMachineID = New Global.System.Data.DataColumn("MachineID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMachineID)
            Me.columnDiscountAmount = New Global.System.Data.DataColumn("DiscountAmount", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDiscountAmount)
            Me.columnTicketType = New Global.System.Data.DataColumn("TicketType", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTicketType)
            Me.columnCancelCode = New Global.System.Data.DataColumn("CancelCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCancelCode)
            Me.columnS1_StartTime = New Global.System.Data.DataColumn("S1_StartTime", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS1_StartTime)
            Me.columnS1_StampTime = New Global.System.Data.DataColumn("S1_StampTime", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS1_StampTime)
            Me.columnS1_EmpID = New Global.System.Data.DataColumn("S1_EmpID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS1_EmpID)
            Me.columnS1_Sum = New Global.System.Data.DataColumn("S1_Sum", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS1_Sum)
            Me.columnS2_StartTime = New Global.System.Data.DataColumn("S2_StartTime", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS2_StartTime)
            Me.columnS2_StampTime = New Global.System.Data.DataColumn("S2_StampTime", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS2_StampTime)
            Me.columnS2_EmpID = New Global.System.Data.DataColumn("S2_EmpID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS2_EmpID)
            Me.columnS2_Sum = New Global.System.Data.DataColumn("S2_Sum", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS2_Sum)
            Me.columnS3_StartTime = New Global.System.Data.DataColumn("S3_StartTime", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS3_StartTime)
            Me.columnS3_StampTime = New Global.System.Data.DataColumn("S3_StampTime", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS3_StampTime)
            Me.columnS3_EmpID = New Global.System.Data.DataColumn("S3_EmpID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS3_EmpID)
            Me.columnS3_Sum = New Global.System.Data.DataColumn("S3_Sum", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS3_Sum)
            Me.columnS4_StartTime = New Global.System.Data.DataColumn("S4_StartTime", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS4_StartTime)
            Me.columnS4_StampTime = New Global.System.Data.DataColumn("S4_StampTime", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS4_StampTime)
            Me.columnS4_EmpID = New Global.System.Data.DataColumn("S4_EmpID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS4_EmpID)
            Me.columnS4_Sum = New Global.System.Data.DataColumn("S4_Sum", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS4_Sum)
            Me.columnS5_StartTime = New Global.System.Data.DataColumn("S5_StartTime", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS5_StartTime)
            Me.columnS5_StampTime = New Global.System.Data.DataColumn("S5_StampTime", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS5_StampTime)
            Me.columnS5_EmpID = New Global.System.Data.DataColumn("S5_EmpID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS5_EmpID)
            Me.columnS5_Sum = New Global.System.Data.DataColumn("S5_Sum", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS5_Sum)
            Me.columnS6_StartTime = New Global.System.Data.DataColumn("S6_StartTime", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS6_StartTime)
            Me.columnS6_StampTime = New Global.System.Data.DataColumn("S6_StampTime", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS6_StampTime)
            Me.columnS6_EmpID = New Global.System.Data.DataColumn("S6_EmpID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS6_EmpID)
            Me.columnS6_Sum = New Global.System.Data.DataColumn("S6_Sum", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS6_Sum)
            Me.columnS7_StartTime = New Global.System.Data.DataColumn("S7_StartTime", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS7_StartTime)
            Me.columnS7_StampTime = New Global.System.Data.DataColumn("S7_StampTime", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS7_StampTime)
            Me.columnS7_EmpID = New Global.System.Data.DataColumn("S7_EmpID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS7_EmpID)
            Me.columnS7_Sum = New Global.System.Data.DataColumn("S7_Sum", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS7_Sum)
            Me.columnS8_StartTime = New Global.System.Data.DataColumn("S8_StartTime", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS8_StartTime)
            Me.columnS8_StampTime = New Global.System.Data.DataColumn("S8_StampTime", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS8_StampTime)
            Me.columnS8_EmpID = New Global.System.Data.DataColumn("S8_EmpID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS8_EmpID)
            Me.columnS8_Sum = New Global.System.Data.DataColumn("S8_Sum", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS8_Sum)
            Me.columnS9_StartTime = New Global.System.Data.DataColumn("S9_StartTime", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS9_StartTime)
            Me.columnS9_StampTime = New Global.System.Data.DataColumn("S9_StampTime", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS9_StampTime)
            Me.columnS9_EmpID = New Global.System.Data.DataColumn("S9_EmpID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS9_EmpID)
            Me.columnS9_Sum = New Global.System.Data.DataColumn("S9_Sum", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS9_Sum)
            Me.columnS10_StartTime = New Global.System.Data.DataColumn("S10_StartTime", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS10_StartTime)
            Me.columnS10_StampTime = New Global.System.Data.DataColumn("S10_StampTime", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS10_StampTime)
            Me.columnS10_EmpID = New Global.System.Data.DataColumn("S10_EmpID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS10_EmpID)
            Me.columnS10_Sum = New Global.System.Data.DataColumn("S10_Sum", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS10_Sum)
            Me.columnS11_StartTime = New Global.System.Data.DataColumn("S11_StartTime", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS11_StartTime)
            Me.columnS11_StampTime = New Global.System.Data.DataColumn("S11_StampTime", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS11_StampTime)
            Me.columnS11_EmpID = New Global.System.Data.DataColumn("S11_EmpID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS11_EmpID)
            Me.columnS11_Sum = New Global.System.Data.DataColumn("S11_Sum", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS11_Sum)
            Me.columnS12_StartTime = New Global.System.Data.DataColumn("S12_StartTime", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS12_StartTime)
            Me.columnS12_StampTime = New Global.System.Data.DataColumn("S12_StampTime", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS12_StampTime)
            Me.columnS12_EmpID = New Global.System.Data.DataColumn("S12_EmpID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS12_EmpID)
            Me.columnS12_Sum = New Global.System.Data.DataColumn("S12_Sum", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS12_Sum)
            Me.columnS13_StartTime = New Global.System.Data.DataColumn("S13_StartTime", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS13_StartTime)
            Me.columnS13_StampTime = New Global.System.Data.DataColumn("S13_StampTime", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS13_StampTime)
            Me.columnS13_EmpID = New Global.System.Data.DataColumn("S13_EmpID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS13_EmpID)
            Me.columnS13_Sum = New Global.System.Data.DataColumn("S13_Sum", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS13_Sum)
            Me.columnS14_StartTime = New Global.System.Data.DataColumn("S14_StartTime", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS14_StartTime)
            Me.columnS14_StampTime = New Global.System.Data.DataColumn("S14_StampTime", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS14_StampTime)
            Me.columnS14_EmpID = New Global.System.Data.DataColumn("S14_EmpID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS14_EmpID)
            Me.columnS14_Sum = New Global.System.Data.DataColumn("S14_Sum", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS14_Sum)
            Me.columnS15_StartTime = New Global.System.Data.DataColumn("S15_StartTime", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS15_StartTime)
            Me.columnS15_StampTime = New Global.System.Data.DataColumn("S15_StampTime", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS15_StampTime)
            Me.columnS15_EmpID = New Global.System.Data.DataColumn("S15_EmpID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS15_EmpID)
            Me.columnS15_Sum = New Global.System.Data.DataColumn("S15_Sum", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS15_Sum)
            Me.columnS16_StartTime = New Global.System.Data.DataColumn("S16_StartTime", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS16_StartTime)
            Me.columnS16_StampTime = New Global.System.Data.DataColumn("S16_StampTime", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS16_StampTime)
            Me.columnS16_EmpID = New Global.System.Data.DataColumn("S16_EmpID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS16_EmpID)
            Me.columnS16_Sum = New Global.System.Data.DataColumn("S16_Sum", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS16_Sum)
            Me.columnS17_StartTime = New Global.System.Data.DataColumn("S17_StartTime", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS17_StartTime)
            Me.columnS17_StampTime = New Global.System.Data.DataColumn("S17_StampTime", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS17_StampTime)
            Me.columnS17_EmpID = New Global.System.Data.DataColumn("S17_EmpID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS17_EmpID)
            Me.columnS17_Sum = New Global.System.Data.DataColumn("S17_Sum", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS17_Sum)
            Me.columnS18_StartTime = New Global.System.Data.DataColumn("S18_StartTime", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS18_StartTime)
            Me.columnS18_StampTime = New Global.System.Data.DataColumn("S18_StampTime", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS18_StampTime)
            Me.columnS18_EmpID = New Global.System.Data.DataColumn("S18_EmpID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS18_EmpID)
            Me.columnS18_Sum = New Global.System.Data.DataColumn("S18_Sum", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS18_Sum)
            Me.columnS19_StartTime = New Global.System.Data.DataColumn("S19_StartTime", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS19_StartTime)
            Me.columnS19_StampTime = New Global.System.Data.DataColumn("S19_StampTime", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS19_StampTime)
            Me.columnS19_EmpID = New Global.System.Data.DataColumn("S19_EmpID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS19_EmpID)
            Me.columnS19_Sum = New Global.System.Data.DataColumn("S19_Sum", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS19_Sum)
            Me.columnS20_StartTime = New Global.System.Data.DataColumn("S20_StartTime", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS20_StartTime)
            Me.columnS20_StampTime = New Global.System.Data.DataColumn("S20_StampTime", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS20_StampTime)
            Me.columnS20_EmpID = New Global.System.Data.DataColumn("S20_EmpID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS20_EmpID)
            Me.columnS20_Sum = New Global.System.Data.DataColumn("S20_Sum", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS20_Sum)
            Me.columnS21_StartTime = New Global.System.Data.DataColumn("S21_StartTime", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS21_StartTime)
            Me.columnWebserviceUploaded = New Global.System.Data.DataColumn("WebserviceUploaded", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWebserviceUploaded)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnBarcode2}, true))
            Me.columnBarcode1.AllowDBNull = false
            Me.columnBarcode1.MaxLength = 10
            Me.columnBarcode2.AllowDBNull = false
            Me.columnBarcode2.Unique = true
            Me.columnBarcode2.MaxLength = 15
            Me.columnPaymentDueDate.MaxLength = 8
            Me.columnRegionID.MaxLength = 5
            Me.columnSectionID.MaxLength = 5
            Me.columnParkingSpaceNo.MaxLength = 10
            Me.columnCarPlateNo.MaxLength = 10
            Me.columnCarMake.MaxLength = 5
            Me.columnCarColor.MaxLength = 5
            Me.columnCarType.MaxLength = 5
            Me.columnRateInterval.MaxLength = 3
            Me.columnDummyPayDate.MaxLength = 1
            Me.columnDummyPayEmp.MaxLength = 1
            Me.columnDummyStatus.MaxLength = 1
            Me.columnDummyHastenNo.MaxLength = 1
            Me.columnDummyHasteEndDate.MaxLength = 1
            Me.columnMachineID.MaxLength = 100
            Me.columnCancelCode.MaxLength = 1
            Me.columnS1_EmpID.MaxLength = 8
            Me.columnS2_EmpID.MaxLength = 8
            Me.columnS3_EmpID.MaxLength = 8
            Me.columnS4_EmpID.MaxLength = 8
            Me.columnS5_EmpID.MaxLength = 8
            Me.columnS6_EmpID.MaxLength = 8
            Me.columnS7_EmpID.MaxLength = 8
            Me.columnS8_EmpID.MaxLength = 8
            Me.columnS9_EmpID.MaxLength = 8
            Me.columnS10_EmpID.MaxLength = 8
            Me.columnS11_EmpID.MaxLength = 8
            Me.columnS12_EmpID.MaxLength = 8
            Me.columnS13_EmpID.MaxLength = 8
            Me.columnS14_EmpID.MaxLength = 8
            Me.columnS15_EmpID.MaxLength = 8
            Me.columnS16_EmpID.MaxLength = 8
            Me.columnS17_EmpID.MaxLength = 8
            Me.columnS18_EmpID.MaxLength = 8
            Me.columnS19_EmpID.MaxLength = 8
            Me.columnS20_EmpID.MaxLength = 8
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewGT_TicketRow() As GT_TicketRow
            Return CType(Me.NewRow,GT_TicketRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New GT_TicketRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(GT_TicketRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.GT_TicketRowChangedEvent) Is Nothing) Then
                RaiseEvent GT_TicketRowChanged(Me, New GT_TicketRowChangeEvent(CType(e.Row,GT_TicketRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.GT_TicketRowChangingEvent) Is Nothing) Then
                RaiseEvent GT_TicketRowChanging(Me, New GT_TicketRowChangeEvent(CType(e.Row,GT_TicketRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.GT_TicketRowDeletedEvent) Is Nothing) Then
                RaiseEvent GT_TicketRowDeleted(Me, New GT_TicketRowChangeEvent(CType(e.Row,GT_TicketRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.GT_TicketRowDeletingEvent) Is Nothing) Then
                RaiseEvent GT_TicketRowDeleting(Me, New GT_TicketRowChangeEvent(CType(e.Row,GT_TicketRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveGT_TicketRow(ByVal row As GT_TicketRow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
