Partial Public Class GT_DataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class GT_TicketRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsS12_SumNull() As Boolean
            Return Me.IsNull(Me.tableGT_Ticket.S12_SumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetS12_SumNull()
            Me.Item(Me.tableGT_Ticket.S12_SumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsS13_StartTimeNull() As Boolean
            Return Me.IsNull(Me.tableGT_Ticket.S13_StartTimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetS13_StartTimeNull()
            Me.Item(Me.tableGT_Ticket.S13_StartTimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsS13_StampTimeNull() As Boolean
            Return Me.IsNull(Me.tableGT_Ticket.S13_StampTimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetS13_StampTimeNull()
            Me.Item(Me.tableGT_Ticket.S13_StampTimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsS13_EmpIDNull() As Boolean
            Return Me.IsNull(Me.tableGT_Ticket.S13_EmpIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetS13_EmpIDNull()
            Me.Item(Me.tableGT_Ticket.S13_EmpIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsS13_SumNull() As Boolean
            Return Me.IsNull(Me.tableGT_Ticket.S13_SumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetS13_SumNull()
            Me.Item(Me.tableGT_Ticket.S13_SumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsS14_StartTimeNull() As Boolean
            Return Me.IsNull(Me.tableGT_Ticket.S14_StartTimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetS14_StartTimeNull()
            Me.Item(Me.tableGT_Ticket.S14_StartTimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsS14_StampTimeNull() As Boolean
            Return Me.IsNull(Me.tableGT_Ticket.S14_StampTimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetS14_StampTimeNull()
            Me.Item(Me.tableGT_Ticket.S14_StampTimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsS14_EmpIDNull() As Boolean
            Return Me.IsNull(Me.tableGT_Ticket.S14_EmpIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetS14_EmpIDNull()
            Me.Item(Me.tableGT_Ticket.S14_EmpIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsS14_SumNull() As Boolean
            Return Me.IsNull(Me.tableGT_Ticket.S14_SumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetS14_SumNull()
            Me.Item(Me.tableGT_Ticket.S14_SumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsS15_StartTimeNull() As Boolean
            Return Me.IsNull(Me.tableGT_Ticket.S15_StartTimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetS15_StartTimeNull()
            Me.Item(Me.tableGT_Ticket.S15_StartTimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsS15_StampTimeNull() As Boolean
            Return Me.IsNull(Me.tableGT_Ticket.S15_StampTimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetS15_StampTimeNull()
            Me.Item(Me.tableGT_Ticket.S15_StampTimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsS15_EmpIDNull() As Boolean
            Return Me.IsNull(Me.tableGT_Ticket.S15_EmpIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetS15_EmpIDNull()
            Me.Item(Me.tableGT_Ticket.S15_EmpIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsS15_SumNull() As Boolean
            Return Me.IsNull(Me.tableGT_Ticket.S15_SumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetS15_SumNull()
            Me.Item(Me.tableGT_Ticket.S15_SumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsS16_StartTimeNull() As Boolean
            Return Me.IsNull(Me.tableGT_Ticket.S16_StartTimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetS16_StartTimeNull()
            Me.Item(Me.tableGT_Ticket.S16_StartTimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsS16_StampTimeNull() As Boolean
            Return Me.IsNull(Me.tableGT_Ticket.S16_StampTimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetS16_StampTimeNull()
            Me.Item(Me.tableGT_Ticket.S16_StampTimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsS16_EmpIDNull() As Boolean
            Return Me.IsNull(Me.tableGT_Ticket.S16_EmpIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetS16_EmpIDNull()
            Me.Item(Me.tableGT_Ticket.S16_EmpIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsS16_SumNull() As Boolean
            Return Me.IsNull(Me.tableGT_Ticket.S16_SumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetS16_SumNull()
            Me.Item(Me.tableGT_Ticket.S16_SumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsS17_StartTimeNull() As Boolean
            Return Me.IsNull(Me.tableGT_Ticket.S17_StartTimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetS17_StartTimeNull()
            Me.Item(Me.tableGT_Ticket.S17_StartTimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsS17_StampTimeNull() As Boolean
            Return Me.IsNull(Me.tableGT_Ticket.S17_StampTimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetS17_StampTimeNull()
            Me.Item(Me.tableGT_Ticket.S17_StampTimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsS17_EmpIDNull() As Boolean
            Return Me.IsNull(Me.tableGT_Ticket.S17_EmpIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetS17_EmpIDNull()
            Me.Item(Me.tableGT_Ticket.S17_EmpIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsS17_SumNull() As Boolean
            Return Me.IsNull(Me.tableGT_Ticket.S17_SumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetS17_SumNull()
            Me.Item(Me.tableGT_Ticket.S17_SumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsS18_StartTimeNull() As Boolean
            Return Me.IsNull(Me.tableGT_Ticket.S18_StartTimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetS18_StartTimeNull()
            Me.Item(Me.tableGT_Ticket.S18_StartTimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsS18_StampTimeNull() As Boolean
            Return Me.IsNull(Me.tableGT_Ticket.S18_StampTimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetS18_StampTimeNull()
            Me.Item(Me.tableGT_Ticket.S18_StampTimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsS18_EmpIDNull() As Boolean
            Return Me.IsNull(Me.tableGT_Ticket.S18_EmpIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetS18_EmpIDNull()
            Me.Item(Me.tableGT_Ticket.S18_EmpIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsS18_SumNull() As Boolean
            Return Me.IsNull(Me.tableGT_Ticket.S18_SumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetS18_SumNull()
            Me.Item(Me.tableGT_Ticket.S18_SumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsS19_StartTimeNull() As Boolean
            Return Me.IsNull(Me.tableGT_Ticket.S19_StartTimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetS19_StartTimeNull()
            Me.Item(Me.tableGT_Ticket.S19_StartTimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsS19_StampTimeNull() As Boolean
            Return Me.IsNull(Me.tableGT_Ticket.S19_StampTimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetS19_StampTimeNull()
            Me.Item(Me.tableGT_Ticket.S19_StampTimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsS19_EmpIDNull() As Boolean
            Return Me.IsNull(Me.tableGT_Ticket.S19_EmpIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetS19_EmpIDNull()
            Me.Item(Me.tableGT_Ticket.S19_EmpIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsS19_SumNull() As Boolean
            Return Me.IsNull(Me.tableGT_Ticket.S19_SumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetS19_SumNull()
            Me.Item(Me.tableGT_Ticket.S19_SumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsS20_StartTimeNull() As Boolean
            Return Me.IsNull(Me.tableGT_Ticket.S20_StartTimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetS20_StartTimeNull()
            Me.Item(Me.tableGT_Ticket.S20_StartTimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsS20_StampTimeNull() As Boolean
            Return Me.IsNull(Me.tableGT_Ticket.S20_StampTimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetS20_StampTimeNull()
            Me.Item(Me.tableGT_Ticket.S20_StampTimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsS20_EmpIDNull() As Boolean
            Return Me.IsNull(Me.tableGT_Ticket.S20_EmpIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetS20_EmpIDNull()
            Me.Item(Me.tableGT_Ticket.S20_EmpIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsS20_SumNull() As Boolean
            Return Me.IsNull(Me.tableGT_Ticket.S20_SumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetS20_SumNull()
            Me.Item(Me.tableGT_Ticket.S20_SumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsS21_StartTimeNull() As Boolean
            Return Me.IsNull(Me.tableGT_Ticket.S21_StartTimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetS21_StartTimeNull()
            Me.Item(Me.tableGT_Ticket.S21_StartTimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWebserviceUploadedNull() As Boolean
            Return Me.IsNull(Me.tableGT_Ticket.WebserviceUploadedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWebserviceUploadedNull()
            Me.Item(Me.tableGT_Ticket.WebserviceUploadedColumn) = Global.System.Convert.DBNull
        End Sub
        
        Default Public Overloads Property StartTime(ByVal TicketSlot As Integer) As Integer
            Get
                If TicketSlot <= 0 Or TicketSlot > 21 Then
                    Return -2
                ElseIf IsDBNull(Me.Item("S" & CStr(TicketSlot) & "_StartTime")) Then
                    Return -1
                Else
                    Return CInt(Me.Item("S" & CStr(TicketSlot) & "_StartTime"))
                End If
            End Get
            Set(ByVal value As Integer)
                If TicketSlot > 0 And TicketSlot <= 21 Then
                    Me.Item("S" & CStr(TicketSlot) & "_StartTime") = value
                End If
            End Set
        End Property
        
        ''' <summary>The column accessors reach DataRow.Item through this overload of the default property.</summary>
        Default Public Overloads Property StartTime(ByVal column As Global.System.Data.DataColumn) As Object
            Get
                Return MyBase.Item(column)
            End Get
            Set(ByVal value As Object)
                MyBase.Item(column) = value
            End Set
        End Property
        
        Public Property StampTime(ByVal TicketSlot As Integer) As Integer
            Get
                If TicketSlot <= 0 Or TicketSlot > GT_DataSet.DbMaxTicketSlot Then
                    Return -2
                ElseIf IsDBNull(Me.Item("S" & CStr(TicketSlot) & "_StampTime")) Then
                    Return -1
                Else
                    Return CInt(Me.Item("S" & CStr(TicketSlot) & "_StampTime"))
                End If
            End Get
            Set(ByVal value As Integer)
                If TicketSlot > 0 And TicketSlot <= GT_DataSet.DbMaxTicketSlot Then
                    Me.Item("S" & CStr(TicketSlot) & "_StampTime") = value
                End If
            End Set
        End Property
        
        Public Property EmpID(ByVal TicketSlot As Integer) As String
            Get
                If TicketSlot <= 0 Or TicketSlot > GT_DataSet.DbMaxTicketSlot Then
                    Return ""
                ElseIf IsDBNull(Me.Item("S" & CStr(TicketSlot) & "_EmpID")) Then
                    Return ""
                Else
                    Return CStr(Me.Item("S" & CStr(TicketSlot) & "_EmpID"))
                End If
            End Get
            Set(ByVal value As String)
                If TicketSlot > 0 And TicketSlot <= GT_DataSet.DbMaxTicketSlot Then
                    Me.Item("S" & CStr(TicketSlot) & "_EmpID") = value
                End If
            End Set
        End Property
        
        Public Property Sum(ByVal TicketSlot As Integer) As Integer
            Get
                If TicketSlot <= 0 Or TicketSlot > GT_DataSet.DbMaxTicketSlot Then
                    Return -2
                ElseIf IsDBNull(Me.Item("S" & CStr(TicketSlot) & "_Sum")) Then
                    Return -1
                Else
                    Return CInt(Me.Item("S" & CStr(TicketSlot) & "_Sum"))
                End If
            End Get
            Set(ByVal value As Integer)
                If TicketSlot > 0 And TicketSlot <= GT_DataSet.DbMaxTicketSlot Then
                    Me.Item("S" & CStr(TicketSlot) & "_Sum") = value
                End If
            End Set
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class GT_VehicleTypeRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As GT_VehicleTypeRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As GT_VehicleTypeRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As GT_VehicleTypeRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class GT_DisabilityRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As GT_DisabilityRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As GT_DisabilityRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As GT_DisabilityRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class GT_HolidayRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As GT_HolidayRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As GT_HolidayRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As GT_HolidayRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class GT_MonthlyRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As GT_MonthlyRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As GT_MonthlyRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As GT_MonthlyRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class GT_ParkingSpaceRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As GT_ParkingSpaceRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As GT_ParkingSpaceRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As GT_ParkingSpaceRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class GT_RateRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As GT_RateRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As GT_RateRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As GT_RateRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class GT_RateTypeRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As GT_RateTypeRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As GT_RateTypeRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As GT_RateTypeRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class GT_RegionRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As GT_RegionRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As GT_RegionRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As GT_RegionRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class GT_SectionRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As GT_SectionRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As GT_SectionRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As GT_SectionRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class GT_VehicleColorRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As GT_VehicleColorRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As GT_VehicleColorRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As GT_VehicleColorRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class GT_VehicleMakeRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As GT_VehicleMakeRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As GT_VehicleMakeRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As GT_VehicleMakeRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class GetHolidayTypesRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As GetHolidayTypesRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As GetHolidayTypesRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As GetHolidayTypesRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class GT_EmployeeRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As GT_EmployeeRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As GT_EmployeeRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As GT_EmployeeRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class GT_SystemRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As GT_SystemRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As GT_SystemRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As GT_SystemRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class GT_TicketRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As GT_TicketRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As GT_TicketRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As GT_TicketRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    Public Delegate Sub GT_VehicleTypeRowChangeEventHandler(ByVal sender As Object, ByVal e As GT_VehicleTypeRowChangeEvent)
    
    Public Delegate Sub GT_DisabilityRowChangeEventHandler(ByVal sender As Object, ByVal e As GT_DisabilityRowChangeEvent)
    
    Public Delegate Sub GT_HolidayRowChangeEventHandler(ByVal sender As Object, ByVal e As GT_HolidayRowChangeEvent)
    
    Public Delegate Sub GT_MonthlyRowChangeEventHandler(ByVal sender As Object, ByVal e As GT_MonthlyRowChangeEvent)
    
    Public Delegate Sub GT_ParkingSpaceRowChangeEventHandler(ByVal sender As Object, ByVal e As GT_ParkingSpaceRowChangeEvent)
    
    Public Delegate Sub GT_RateRowChangeEventHandler(ByVal sender As Object, ByVal e As GT_RateRowChangeEvent)
    
    Public Delegate Sub GT_RateTypeRowChangeEventHandler(ByVal sender As Object, ByVal e As GT_RateTypeRowChangeEvent)
    
    Public Delegate Sub GT_RegionRowChangeEventHandler(ByVal sender As Object, ByVal e As GT_RegionRowChangeEvent)
    
    Public Delegate Sub GT_SectionRowChangeEventHandler(ByVal sender As Object, ByVal e As GT_SectionRowChangeEvent)
    
    Public Delegate Sub GT_VehicleColorRowChangeEventHandler(ByVal sender As Object, ByVal e As GT_VehicleColorRowChangeEvent)
    
    Public Delegate Sub GT_VehicleMakeRowChangeEventHandler(ByVal sender As Object, ByVal e As GT_VehicleMakeRowChangeEvent)
    
    Public Delegate Sub GetHolidayTypesRowChangeEventHandler(ByVal sender As Object, ByVal e As GetHolidayTypesRowChangeEvent)
    
    Public Delegate Sub GT_EmployeeRowChangeEventHandler(ByVal sender As Object, ByVal e As GT_EmployeeRowChangeEvent)
    
    Public Delegate Sub GT_SystemRowChangeEventHandler(ByVal sender As Object, ByVal e As GT_SystemRowChangeEvent)
    
    Public Delegate Sub GT_TicketRowChangeEventHandler(ByVal sender As Object, ByVal e As GT_TicketRowChangeEvent)
    
End Class
