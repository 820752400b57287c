Partial Public Class GT_DataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class GT_TicketDataTable
        Inherits Global.System.Data.TypedTableBase(Of GT_TicketRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property S1_EmpIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnS1_EmpID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property S1_SumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnS1_Sum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property S2_StartTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnS2_StartTime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property S2_StampTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnS2_StampTime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property S2_EmpIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnS2_EmpID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property S2_SumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnS2_Sum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property S3_StartTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnS3_StartTime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property S3_StampTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnS3_StampTime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property S3_EmpIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnS3_EmpID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property S3_SumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnS3_Sum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property S4_StartTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnS4_StartTime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property S4_StampTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnS4_StampTime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property S4_EmpIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnS4_EmpID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property S4_SumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnS4_Sum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property S5_StartTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnS5_StartTime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property S5_StampTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnS5_StampTime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property S5_EmpIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnS5_EmpID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property S5_SumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnS5_Sum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property S6_StartTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnS6_StartTime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property S6_StampTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnS6_StampTime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property S6_EmpIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnS6_EmpID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property S6_SumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnS6_Sum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property S7_StartTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnS7_StartTime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property S7_StampTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnS7_StampTime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property S7_EmpIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnS7_EmpID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property S7_SumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnS7_Sum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property S8_StartTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnS8_StartTime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property S8_StampTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnS8_StampTime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property S8_EmpIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnS8_EmpID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property S8_SumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnS8_Sum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property S9_StartTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnS9_StartTime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property S9_StampTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnS9_StampTime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property S9_EmpIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnS9_EmpID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property S9_SumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnS9_Sum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property S10_StartTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnS10_StartTime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property S10_StampTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnS10_StampTime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property S10_EmpIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnS10_EmpID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property S10_SumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnS10_Sum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property S11_StartTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnS11_StartTime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property S11_StampTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnS11_StampTime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property S11_EmpIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnS11_EmpID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property S11_SumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnS11_Sum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property S12_StartTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnS12_StartTime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property S12_StampTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnS12_StampTime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property S12_EmpIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnS12_EmpID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property S12_SumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnS12_Sum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property S13_StartTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnS13_StartTime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property S13_StampTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnS13_StampTime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property S13_EmpIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnS13_EmpID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property S13_SumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnS13_Sum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property S14_StartTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnS14_StartTime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property S14_StampTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnS14_StampTime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property S14_EmpIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnS14_EmpID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property S14_SumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnS14_Sum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property S15_StartTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnS15_StartTime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property S15_StampTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnS15_StampTime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property S15_EmpIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnS15_EmpID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property S15_SumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnS15_Sum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property S16_StartTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnS16_StartTime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property S16_StampTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnS16_StampTime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property S16_EmpIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnS16_EmpID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property S16_SumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnS16_Sum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property S17_StartTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnS17_StartTime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property S17_StampTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnS17_StampTime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property S17_EmpIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnS17_EmpID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property S17_SumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnS17_Sum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property S18_StartTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnS18_StartTime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property S18_StampTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnS18_StampTime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property S18_EmpIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnS18_EmpID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property S18_SumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnS18_Sum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property S19_StartTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnS19_StartTime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property S19_StampTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnS19_StampTime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property S19_EmpIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnS19_EmpID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property S19_SumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnS19_Sum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property S20_StartTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnS20_StartTime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property S20_StampTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnS20_StampTime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property S20_EmpIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnS20_EmpID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property S20_SumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnS20_Sum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property S21_StartTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnS21_StartTime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WebserviceUploadedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWebserviceUploaded
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As GT_TicketRow
            Get
                Return CType(Me.Rows(index),GT_TicketRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddGT_TicketRow(ByVal row As GT_TicketRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddGT_TicketRow( _
                    ByVal Barcode1 As String,  _
                    ByVal Barcode2 As String,  _
                    ByVal ParkingDate As Date,  _
                    ByVal PaymentDueDate As String,  _
                    ByVal RegionID As String,  _
                    ByVal SectionID As String,  _
                    ByVal ParkingSpaceNo As String,  _
                    ByVal CarPlateNo As String,  _
                    ByVal CarMake As String,  _
                    ByVal CarColor As String,  _
                    ByVal CarType As String,  _
                    ByVal RateType As Integer,  _
                    ByVal RateInterval As String,  _
                    ByVal CurrentSum As Integer,  _
                    ByVal DummyPayDate As String,  _
                    ByVal DummyPayEmp As String,  _
                    ByVal DummyStatus As String,  _
                    ByVal DummyHastenNo As String,  _
                    ByVal DummyHasteEndDate As String,  _
                    ByVal MachineID As String,  _
                    ByVal DiscountAmount As Integer,  _
                    ByVal TicketType As Integer,  _
                    ByVal CancelCode As String,  _
                    ByVal S1_StartTime As Integer,  _
                    ByVal S1_StampTime As Integer,  _
                    ByVal S1_EmpID As String,  _
                    ByVal S1_Sum As Integer,  _
                    ByVal S2_StartTime As Integer,  _
                    ByVal S2_StampTime As Integer,  _
                    ByVal S2_EmpID As String,  _
                    ByVal S2_Sum As Integer,  _
                    ByVal S3_StartTime As Integer,  _
                    ByVal S3_StampTime As Integer,  _
                    ByVal S3_EmpID As String,  _
                    ByVal S3_Sum As Integer,  _
                    ByVal S4_StartTime As Integer,  _
                    ByVal S4_StampTime As Integer,  _
                    ByVal S4_EmpID As String,  _
                    ByVal S4_Sum As Integer,  _
                    ByVal S5_StartTime As Integer,  _
                    ByVal S5_StampTime As Integer,  _
                    ByVal S5_EmpID As String,  _
                    ByVal S5_Sum As Integer,  _
                    ByVal S6_StartTime As Integer,  _
                    ByVal S6_StampTime As Integer,  _
                    ByVal S6_EmpID As String,  _
                    ByVal S6_Sum As Integer,  _
                    ByVal S7_StartTime As Integer,  _
                    ByVal S7_StampTime As Integer,  _
                    ByVal S7_EmpID As String,  _
                    ByVal S7_Sum As Integer,  _
                    ByVal S8_StartTime As Integer,  _
                    ByVal S8_StampTime As Integer,  _
                    ByVal S8_EmpID As String,  _
                    ByVal S8_Sum As Integer,  _
                    ByVal S9_StartTime As Integer,  _
                    ByVal S9_StampTime As Integer,  _
                    ByVal S9_EmpID As String,  _
                    ByVal S9_Sum As Integer,  _
                    ByVal S10_StartTime As Integer,  _
                    ByVal S10_StampTime As Integer,  _
                    ByVal S10_EmpID As String,  _
                    ByVal S10_Sum As Integer,  _
                    ByVal S11_StartTime As Integer,  _
                    ByVal S11_StampTime As Integer,  _
                    ByVal S11_EmpID As String,  _
                    ByVal S11_Sum As Integer,  _
                    ByVal S12_StartTime As Integer,  _
                    ByVal S12_StampTime As Integer,  _
                    ByVal S12_EmpID As String,  _
                    ByVal S12_Sum As Integer,  _
                    ByVal S13_StartTime As Integer,  _
                    ByVal S13_StampTime As Integer,  _
                    ByVal S13_EmpID As String,  _
                    ByVal S13_Sum As Integer,  _
                    ByVal S14_StartTime As Integer,  _
                    ByVal S14_StampTime As Integer,  _
                    ByVal S14_EmpID As String,  _
                    ByVal S14_Sum As Integer,  _
                    ByVal S15_StartTime As Integer,  _
                    ByVal S15_StampTime As Integer,  _
                    ByVal S15_EmpID As String,  _
                    ByVal S15_Sum As Integer,  _
                    ByVal S16_StartTime As Integer,  _
                    ByVal S16_StampTime As Integer,  _
                    ByVal S16_EmpID As String,  _
                    ByVal S16_Sum As Integer,  _
                    ByVal S17_StartTime As Integer,  _
                    ByVal S17_StampTime As Integer,  _
                    ByVal S17_EmpID As String,  _
                    ByVal S17_Sum As Integer,  _
                    ByVal S18_StartTime As Integer,  _
                    ByVal S18_StampTime As Integer,  _
                    ByVal S18_EmpID As String,  _
                    ByVal S18_Sum As Integer,  _
                    ByVal S19_StartTime As Integer,  _
                    ByVal S19_StampTime As Integer,  _
                    ByVal S19_EmpID As String,  _
                    ByVal S19_Sum As Integer,  _
                    ByVal S20_StartTime As Integer,  _
                    ByVal S20_StampTime As Integer,  _
                    ByVal S20_EmpID As String,  _
                    ByVal S20_Sum As Integer,  _
                    ByVal S21_StartTime As Integer,  _
                    ByVal WebserviceUploaded As Boolean) As GT_TicketRow
            Dim rowGT_TicketRow As GT_TicketRow = CType(Me.NewRow,GT_TicketRow)
            Dim columnValuesArray() As Object = New Object() {Barcode1, Barcode2, ParkingDate, PaymentDueDate, RegionID, SectionID, ParkingSpaceNo, CarPlateNo, CarMake, CarColor, CarType, RateType, RateInterval, CurrentSum, DummyPayDate, DummyPayEmp, DummyStatus, DummyHastenNo, DummyHasteEndDate, MachineID, DiscountAmount, TicketType, CancelCode, S1_StartTime, S1_StampTime, S1_EmpID, S1_Sum, S2_StartTime, S2_StampTime, S2_EmpID, S2_Sum, S3_StartTime, S3_StampTime, S3_EmpID, S3_Sum, S4_StartTime, S4_StampTime, S4_EmpID, S4_Sum, S5_StartTime, S5_StampTime, S5_EmpID, S5_Sum, S6_StartTime, S6_StampTime, S6_EmpID, S6_Sum, S7_StartTime, S7_StampTime, S7_EmpID, S7_Sum, S8_StartTime, S8_StampTime, S8_EmpID, S8_Sum, S9_StartTime, S9_StampTime, S9_EmpID, S9_Sum, S10_StartTime, S10_StampTime, S10_EmpID, S10_Sum, S11_StartTime, S11_StampTime, S11_EmpID, S11_Sum, S12_StartTime, S12_StampTime, S12_EmpID, S12_Sum, S13_StartTime, S13_StampTime, S13_EmpID, S13_Sum, S14_StartTime, S14_StampTime, S14_EmpID, S14_Sum, S15_StartTime, S15_StampTime, S15_EmpID, S15_Sum, S16_StartTime, S16_StampTime, S16_EmpID, S16_Sum, S17_StartTime, S17_StampTime, S17_EmpID, S17_Sum, S18_StartTime, S18_StampTime, S18_EmpID, S18_Sum, S19_StartTime, S19_StampTime, S19_EmpID, S19_Sum, S20_StartTime, S20_StampTime, S20_EmpID, S20_Sum, S21_StartTime, WebserviceUploaded}
            rowGT_TicketRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowGT_TicketRow)
            Return rowGT_TicketRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByBarcode2(ByVal Barcode2 As String) As GT_TicketRow
            Return CType(Me.Rows.Find(New Object() {Barcode2}),GT_TicketRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As GT_TicketDataTable = CType(MyBase.Clone,GT_TicketDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New GT_TicketDataTable
        End Function
        
    End Class
    
End Class
