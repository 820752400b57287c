Partial Public Class GT_DataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class GT_TicketRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPaymentDueDateNull()
            Me(Me.tableGT_Ticket.PaymentDueDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRegionIDNull() As Boolean
            Return Me.IsNull(Me.tableGT_Ticket.RegionIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRegionIDNull()
            Me(Me.tableGT_Ticket.RegionIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSectionIDNull() As Boolean
            Return Me.IsNull(Me.tableGT_Ticket.SectionIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSectionIDNull()
            Me(Me.tableGT_Ticket.SectionIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsParkingSpaceNoNull() As Boolean
            Return Me.IsNull(Me.tableGT_Ticket.ParkingSpaceNoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetParkingSpaceNoNull()
            Me(Me.tableGT_Ticket.ParkingSpaceNoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCarPlateNoNull() As Boolean
            Return Me.IsNull(Me.tableGT_Ticket.CarPlateNoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCarPlateNoNull()
            Me(Me.tableGT_Ticket.CarPlateNoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCarMakeNull() As Boolean
            Return Me.IsNull(Me.tableGT_Ticket.CarMakeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCarMakeNull()
            Me(Me.tableGT_Ticket.CarMakeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCarColorNull() As Boolean
            Return Me.IsNull(Me.tableGT_Ticket.CarColorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCarColorNull()
            Me(Me.tableGT_Ticket.CarColorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCarTypeNull() As Boolean
            Return Me.IsNull(Me.tableGT_Ticket.CarTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCarTypeNull()
            Me(Me.tableGT_Ticket.CarTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRateTypeNull() As Boolean
            Return Me.IsNull(Me.tableGT_Ticket.RateTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRateTypeNull()
            Me(Me.tableGT_Ticket.RateTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRateIntervalNull() As Boolean
            Return Me.IsNull(Me.tableGT_Ticket.RateIntervalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRateIntervalNull()
            Me(Me.tableGT_Ticket.RateIntervalColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCurrentSumNull() As Boolean
            Return Me.IsNull(Me.tableGT_Ticket.CurrentSumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCurrentSumNull()
            Me(Me.tableGT_Ticket.CurrentSumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDummyPayDateNull() As Boolean
            Return Me.IsNull(Me.tableGT_Ticket.DummyPayDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDummyPayDateNull()
            Me(Me.tableGT_Ticket.DummyPayDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDummyPayEmpNull() As Boolean
            Return Me.IsNull(Me.tableGT_Ticket.DummyPayEmpColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDummyPayEmpNull()
            Me(Me.tableGT_Ticket.DummyPayEmpColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDummyStatusNull() As Boolean
            Return Me.IsNull(Me.tableGT_Ticket.DummyStatusColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDummyStatusNull()
            Me(Me.tableGT_Ticket.DummyStatusColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDummyHastenNoNull() As Boolean
            Return Me.IsNull(Me.tableGT_Ticket.DummyHastenNoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDummyHastenNoNull()
            Me(Me.tableGT_Ticket.DummyHastenNoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDummyHasteEndDateNull() As Boolean
            Return Me.IsNull(Me.tableGT_Ticket.DummyHasteEndDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDummyHasteEndDateNull()
            Me(Me.tableGT_Ticket.DummyHasteEndDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMachineIDNull() As Boolean
            Return Me.IsNull(Me.tableGT_Ticket.MachineIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMachineIDNull()
            Me(Me.tableGT_Ticket.MachineIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDiscountAmountNull() As Boolean
            Return Me.IsNull(Me.tableGT_Ticket.DiscountAmountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDiscountAmountNull()
            Me(Me.tableGT_Ticket.DiscountAmountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTicketTypeNull() As Boolean
            Return Me.IsNull(Me.tableGT_Ticket.TicketTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTicketTypeNull()
            Me(Me.tableGT_Ticket.TicketTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCancelCodeNull() As Boolean
            Return Me.IsNull(Me.tableGT_Ticket.CancelCodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCancelCodeNull()
            Me(Me.tableGT_Ticket.CancelCodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsS1_StartTimeNull() As Boolean
            Return Me.IsNull(Me.tableGT_Ticket.S1_StartTimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetS1_StartTimeNull()
            Me(Me.tableGT_Ticket.S1_StartTimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsS1_StampTimeNull() As Boolean
            Return Me.IsNull(Me.tableGT_Ticket.S1_StampTimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetS1_StampTimeNull()
            Me(Me.tableGT_Ticket.S1_StampTimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsS1_EmpIDNull() As Boolean
            Return Me.IsNull(Me.tableGT_Ticket.S1_EmpIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetS1_EmpIDNull()
            Me(Me.tableGT_Ticket.S1_EmpIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsS1_SumNull() As Boolean
            Return Me.IsNull(Me.tableGT_Ticket.S1_SumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetS1_SumNull()
            Me(Me.tableGT_Ticket.S1_SumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsS2_StartTimeNull() As Boolean
            Return Me.IsNull(Me.tableGT_Ticket.S2_StartTimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetS2_StartTimeNull()
            Me(Me.tableGT_Ticket.S2_StartTimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsS2_StampTimeNull() As Boolean
            Return Me.IsNull(Me.tableGT_Ticket.S2_StampTimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetS2_StampTimeNull()
            Me(Me.tableGT_Ticket.S2_StampTimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsS2_EmpIDNull() As Boolean
            Return Me.IsNull(Me.tableGT_Ticket.S2_EmpIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetS2_EmpIDNull()
            Me(Me.tableGT_Ticket.S2_EmpIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsS2_SumNull() As Boolean
            Return Me.IsNull(Me.tableGT_Ticket.S2_SumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetS2_SumNull()
            Me(Me.tableGT_Ticket.S2_SumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsS3_StartTimeNull() As Boolean
            Return Me.IsNull(Me.tableGT_Ticket.S3_StartTimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetS3_StartTimeNull()
            Me(Me.tableGT_Ticket.S3_StartTimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsS3_StampTimeNull() As Boolean
            Return Me.IsNull(Me.tableGT_Ticket.S3_StampTimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetS3_StampTimeNull()
            Me(Me.tableGT_Ticket.S3_StampTimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsS3_EmpIDNull() As Boolean
            Return Me.IsNull(Me.tableGT_Ticket.S3_EmpIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetS3_EmpIDNull()
            Me(Me.tableGT_Ticket.S3_EmpIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsS3_SumNull() As Boolean
            Return Me.IsNull(Me.tableGT_Ticket.S3_SumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetS3_SumNull()
            Me(Me.tableGT_Ticket.S3_SumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsS4_StartTimeNull() As Boolean
            Return Me.IsNull(Me.tableGT_Ticket.S4_StartTimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetS4_StartTimeNull()
            Me(Me.tableGT_Ticket.S4_StartTimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsS4_StampTimeNull() As Boolean
            Return Me.IsNull(Me.tableGT_Ticket.S4_StampTimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetS4_StampTimeNull()
            Me(Me.tableGT_Ticket.S4_StampTimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsS4_EmpIDNull() As Boolean
            Return Me.IsNull(Me.tableGT_Ticket.S4_EmpIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetS4_EmpIDNull()
            Me(Me.tableGT_Ticket.S4_EmpIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsS4_SumNull() As Boolean
            Return Me.IsNull(Me.tableGT_Ticket.S4_SumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetS4_SumNull()
            Me(Me.tableGT_Ticket.S4_SumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsS5_StartTimeNull() As Boolean
            Return Me.IsNull(Me.tableGT_Ticket.S5_StartTimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetS5_StartTimeNull()
            Me(Me.tableGT_Ticket.S5_StartTimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsS5_StampTimeNull() As Boolean
            Return Me.IsNull(Me.tableGT_Ticket.S5_StampTimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetS5_StampTimeNull()
            Me(Me.tableGT_Ticket.S5_StampTimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsS5_EmpIDNull() As Boolean
            Return Me.IsNull(Me.tableGT_Ticket.S5_EmpIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetS5_EmpIDNull()
            Me(Me.tableGT_Ticket.S5_EmpIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsS5_SumNull() As Boolean
            Return Me.IsNull(Me.tableGT_Ticket.S5_SumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetS5_SumNull()
            Me(Me.tableGT_Ticket.S5_SumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsS6_StartTimeNull() As Boolean
            Return Me.IsNull(Me.tableGT_Ticket.S6_StartTimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetS6_StartTimeNull()
            Me(Me.tableGT_Ticket.S6_StartTimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsS6_StampTimeNull() As Boolean
            Return Me.IsNull(Me.tableGT_Ticket.S6_StampTimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetS6_StampTimeNull()
            Me(Me.tableGT_Ticket.S6_StampTimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsS6_EmpIDNull() As Boolean
            Return Me.IsNull(Me.tableGT_Ticket.S6_EmpIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetS6_EmpIDNull()
            Me(Me.tableGT_Ticket.S6_EmpIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsS6_SumNull() As Boolean
            Return Me.IsNull(Me.tableGT_Ticket.S6_SumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetS6_SumNull()
            Me(Me.tableGT_Ticket.S6_SumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsS7_StartTimeNull() As Boolean
            Return Me.IsNull(Me.tableGT_Ticket.S7_StartTimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetS7_StartTimeNull()
            Me(Me.tableGT_Ticket.S7_StartTimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsS7_StampTimeNull() As Boolean
            Return Me.IsNull(Me.tableGT_Ticket.S7_StampTimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetS7_StampTimeNull()
            Me(Me.tableGT_Ticket.S7_StampTimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsS7_EmpIDNull() As Boolean
            Return Me.IsNull(Me.tableGT_Ticket.S7_EmpIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetS7_EmpIDNull()
            Me(Me.tableGT_Ticket.S7_EmpIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsS7_SumNull() As Boolean
            Return Me.IsNull(Me.tableGT_Ticket.S7_SumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetS7_SumNull()
            Me(Me.tableGT_Ticket.S7_SumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsS8_StartTimeNull() As Boolean
            Return Me.IsNull(Me.tableGT_Ticket.S8_StartTimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetS8_StartTimeNull()
            Me(Me.tableGT_Ticket.S8_StartTimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsS8_StampTimeNull() As Boolean
            Return Me.IsNull(Me.tableGT_Ticket.S8_StampTimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetS8_StampTimeNull()
            Me(Me.tableGT_Ticket.S8_StampTimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsS8_EmpIDNull() As Boolean
            Return Me.IsNull(Me.tableGT_Ticket.S8_EmpIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetS8_EmpIDNull()
            Me(Me.tableGT_Ticket.S8_EmpIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsS8_SumNull() As Boolean
            Return Me.IsNull(Me.tableGT_Ticket.S8_SumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetS8_SumNull()
            Me(Me.tableGT_Ticket.S8_SumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsS9_StartTimeNull() As Boolean
            Return Me.IsNull(Me.tableGT_Ticket.S9_StartTimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetS9_StartTimeNull()
            Me(Me.tableGT_Ticket.S9_StartTimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsS9_StampTimeNull() As Boolean
            Return Me.IsNull(Me.tableGT_Ticket.S9_StampTimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetS9_StampTimeNull()
            Me(Me.tableGT_Ticket.S9_StampTimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsS9_EmpIDNull() As Boolean
            Return Me.IsNull(Me.tableGT_Ticket.S9_EmpIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetS9_EmpIDNull()
            Me(Me.tableGT_Ticket.S9_EmpIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsS9_SumNull() As Boolean
            Return Me.IsNull(Me.tableGT_Ticket.S9_SumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetS9_SumNull()
            Me(Me.tableGT_Ticket.S9_SumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsS10_StartTimeNull() As Boolean
            Return Me.IsNull(Me.tableGT_Ticket.S10_StartTimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetS10_StartTimeNull()
            Me(Me.tableGT_Ticket.S10_StartTimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsS10_StampTimeNull() As Boolean
            Return Me.IsNull(Me.tableGT_Ticket.S10_StampTimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetS10_StampTimeNull()
            Me(Me.tableGT_Ticket.S10_StampTimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsS10_EmpIDNull() As Boolean
            Return Me.IsNull(Me.tableGT_Ticket.S10_EmpIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetS10_EmpIDNull()
            Me(Me.tableGT_Ticket.S10_EmpIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsS10_SumNull() As Boolean
            Return Me.IsNull(Me.tableGT_Ticket.S10_SumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetS10_SumNull()
            Me(Me.tableGT_Ticket.S10_SumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsS11_StartTimeNull() As Boolean
            Return Me.IsNull(Me.tableGT_Ticket.S11_StartTimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetS11_StartTimeNull()
            Me(Me.tableGT_Ticket.S11_StartTimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsS11_StampTimeNull() As Boolean
            Return Me.IsNull(Me.tableGT_Ticket.S11_StampTimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetS11_StampTimeNull()
            Me(Me.tableGT_Ticket.S11_StampTimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsS11_EmpIDNull() As Boolean
            Return Me.IsNull(Me.tableGT_Ticket.S11_EmpIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetS11_EmpIDNull()
            Me(Me.tableGT_Ticket.S11_EmpIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsS11_SumNull() As Boolean
            Return Me.IsNull(Me.tableGT_Ticket.S11_SumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetS11_SumNull()
            Me(Me.tableGT_Ticket.S11_SumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsS12_StartTimeNull() As Boolean
            Return Me.IsNull(Me.tableGT_Ticket.S12_StartTimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetS12_StartTimeNull()
            Me(Me.tableGT_Ticket.S12_StartTimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsS12_StampTimeNull() As Boolean
            Return Me.IsNull(Me.tableGT_Ticket.S12_StampTimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetS12_StampTimeNull()
            Me(Me.tableGT_Ticket.S12_StampTimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsS12_EmpIDNull() As Boolean
            Return Me.IsNull(Me.tableGT_Ticket.S12_EmpIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetS12_EmpIDNull()
            Me(Me.tableGT_Ticket.S12_EmpIDColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
