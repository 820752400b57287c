Partial Public Class GT_DataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class GT_RegionRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RegionBar2Code() As String
            Get
                Try 
                    Return CType(Me(Me.tableGT_Region.RegionBar2CodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_Region' 中資料行 'RegionBar2Code' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_Region.RegionBar2CodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRegionNameNull() As Boolean
            Return Me.IsNull(Me.tableGT_Region.RegionNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRegionNameNull()
            Me(Me.tableGT_Region.RegionNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRegionBar2CodeNull() As Boolean
            Return Me.IsNull(Me.tableGT_Region.RegionBar2CodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRegionBar2CodeNull()
            Me(Me.tableGT_Region.RegionBar2CodeColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class GT_SectionRow
        Inherits Global.System.Data.DataRow
        
        Private tableGT_Section As GT_SectionDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableGT_Section = CType(Me.Table,GT_SectionDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RegionID() As String
            Get
                Return CType(Me(Me.tableGT_Section.RegionIDColumn),String)
            End Get
            Set
                Me(Me.tableGT_Section.RegionIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SectionID() As String
            Get
                Return CType(Me(Me.tableGT_Section.SectionIDColumn),String)
            End Get
            Set
                Me(Me.tableGT_Section.SectionIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SectionName() As String
            Get
                Return CType(Me(Me.tableGT_Section.SectionNameColumn),String)
            End Get
            Set
                Me(Me.tableGT_Section.SectionNameColumn) = value
            End Set
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class GT_VehicleColorRow
        Inherits Global.System.Data.DataRow
        
        Private tableGT_VehicleColor As GT_VehicleColorDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableGT_VehicleColor = CType(Me.Table,GT_VehicleColorDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ColorID() As String
            Get
                Return CType(Me(Me.tableGT_VehicleColor.ColorIDColumn),String)
            End Get
            Set
                Me(Me.tableGT_VehicleColor.ColorIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ColorName() As String
            Get
                Try 
                    Return CType(Me(Me.tableGT_VehicleColor.ColorNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_VehicleColor' 中資料行 'ColorName' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_VehicleColor.ColorNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsColorNameNull() As Boolean
            Return Me.IsNull(Me.tableGT_VehicleColor.ColorNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetColorNameNull()
            Me(Me.tableGT_VehicleColor.ColorNameColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class GT_VehicleMakeRow
        Inherits Global.System.Data.DataRow
        
        Private tableGT_VehicleMake As GT_VehicleMakeDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableGT_VehicleMake = CType(Me.Table,GT_VehicleMakeDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MakeID() As String
            Get
                Return CType(Me(Me.tableGT_VehicleMake.MakeIDColumn),String)
            End Get
            Set
                Me(Me.tableGT_VehicleMake.MakeIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MakeName() As String
            Get
                Try 
                    Return CType(Me(Me.tableGT_VehicleMake.MakeNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_VehicleMake' 中資料行 'MakeName' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_VehicleMake.MakeNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMakeNameNull() As Boolean
            Return Me.IsNull(Me.tableGT_VehicleMake.MakeNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMakeNameNull()
            Me(Me.tableGT_VehicleMake.MakeNameColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class GetHolidayTypesRow
        Inherits Global.System.Data.DataRow
        
        Private tableGetHolidayTypes As GetHolidayTypesDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableGetHolidayTypes = CType(Me.Table,GetHolidayTypesDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property HolidayID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableGetHolidayTypes.HolidayIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GetHolidayTypes' 中資料行 'HolidayID' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGetHolidayTypes.HolidayIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsHolidayIDNull() As Boolean
            Return Me.IsNull(Me.tableGetHolidayTypes.HolidayIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetHolidayIDNull()
            Me(Me.tableGetHolidayTypes.HolidayIDColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class GT_EmployeeRow
        Inherits Global.System.Data.DataRow
        
        Private tableGT_Employee As GT_EmployeeDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableGT_Employee = CType(Me.Table,GT_EmployeeDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EmpID() As String
            Get
                Return CType(Me(Me.tableGT_Employee.EmpIDColumn),String)
            End Get
            Set
                Me(Me.tableGT_Employee.EmpIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EmpName() As String
            Get
                Try 
                    Return CType(Me(Me.tableGT_Employee.EmpNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_Employee' 中資料行 'EmpName' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_Employee.EmpNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EmpPassword() As String
            Get
                Try 
                    Return CType(Me(Me.tableGT_Employee.EmpPasswordColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_Employee' 中資料行 'EmpPassword' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_Employee.EmpPasswordColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EmpActive() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableGT_Employee.EmpActiveColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_Employee' 中資料行 'EmpActive' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_Employee.EmpActiveColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EmpOperator() As String
            Get
                Try 
                    Return CType(Me(Me.tableGT_Employee.EmpOperatorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_Employee' 中資料行 'EmpOperator' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_Employee.EmpOperatorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EmpIP() As String
            Get
                Try 
                    Return CType(Me(Me.tableGT_Employee.EmpIPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_Employee' 中資料行 'EmpIP' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_Employee.EmpIPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEmpNameNull() As Boolean
            Return Me.IsNull(Me.tableGT_Employee.EmpNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEmpNameNull()
            Me(Me.tableGT_Employee.EmpNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEmpPasswordNull() As Boolean
            Return Me.IsNull(Me.tableGT_Employee.EmpPasswordColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEmpPasswordNull()
            Me(Me.tableGT_Employee.EmpPasswordColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEmpActiveNull() As Boolean
            Return Me.IsNull(Me.tableGT_Employee.EmpActiveColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEmpActiveNull()
            Me(Me.tableGT_Employee.EmpActiveColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEmpOperatorNull() As Boolean
            Return Me.IsNull(Me.tableGT_Employee.EmpOperatorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEmpOperatorNull()
            Me(Me.tableGT_Employee.EmpOperatorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEmpIPNull() As Boolean
            Return Me.IsNull(Me.tableGT_Employee.EmpIPColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEmpIPNull()
            Me(Me.tableGT_Employee.EmpIPColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class GT_SystemRow
        Inherits Global.System.Data.DataRow
        
        Private tableGT_System As GT_SystemDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableGT_System = CType(Me.Table,GT_SystemDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Key() As String
            Get
                Return CType(Me(Me.tableGT_System.KeyColumn),String)
            End Get
            Set
                Me(Me.tableGT_System.KeyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Value() As String
            Get
                Try 
                    Return CType(Me(Me.tableGT_System.ValueColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_System' 中資料行 'Value' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_System.ValueColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsValueNull() As Boolean
            Return Me.IsNull(Me.tableGT_System.ValueColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetValueNull()
            Me(Me.tableGT_System.ValueColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class GT_TicketRow
        Inherits Global.System.Data.DataRow
        
        Private tableGT_Ticket As GT_TicketDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableGT_Ticket = CType(Me.Table,GT_TicketDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Barcode1() As String
            Get
                Return CType(Me(Me.tableGT_Ticket.Barcode1Column),String)
            End Get
            Set
                Me(Me.tableGT_Ticket.Barcode1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Barcode2() As String
            Get
                Return CType(Me(Me.tableGT_Ticket.Barcode2Column),String)
            End Get
            Set
                Me(Me.tableGT_Ticket.Barcode2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ParkingDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableGT_Ticket.ParkingDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_Ticket' 中資料行 'ParkingDate' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_Ticket.ParkingDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PaymentDueDate() As String
            Get
                Try 
                    Return CType(Me(Me.tableGT_Ticket.PaymentDueDateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_Ticket' 中資料行 'PaymentDueDate' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_Ticket.PaymentDueDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RegionID() As String
            Get
                Try 
                    Return CType(Me(Me.tableGT_Ticket.RegionIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_Ticket' 中資料行 'RegionID' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_Ticket.RegionIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SectionID() As String
            Get
                Try 
                    Return CType(Me(Me.tableGT_Ticket.SectionIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_Ticket' 中資料行 'SectionID' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_Ticket.SectionIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ParkingSpaceNo() As String
            Get
                Try 
                    Return CType(Me(Me.tableGT_Ticket.ParkingSpaceNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_Ticket' 中資料行 'ParkingSpaceNo' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_Ticket.ParkingSpaceNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CarPlateNo() As String
            Get
                Try 
                    Return CType(Me(Me.tableGT_Ticket.CarPlateNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_Ticket' 中資料行 'CarPlateNo' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_Ticket.CarPlateNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CarMake() As String
            Get
                Try 
                    Return CType(Me(Me.tableGT_Ticket.CarMakeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_Ticket' 中資料行 'CarMake' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_Ticket.CarMakeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CarColor() As String
            Get
                Try 
                    Return CType(Me(Me.tableGT_Ticket.CarColorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_Ticket' 中資料行 'CarColor' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_Ticket.CarColorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CarType() As String
            Get
                Try 
                    Return CType(Me(Me.tableGT_Ticket.CarTypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_Ticket' 中資料行 'CarType' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_Ticket.CarTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RateType() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableGT_Ticket.RateTypeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_Ticket' 中資料行 'RateType' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_Ticket.RateTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RateInterval() As String
            Get
                Try 
                    Return CType(Me(Me.tableGT_Ticket.RateIntervalColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_Ticket' 中資料行 'RateInterval' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_Ticket.RateIntervalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CurrentSum() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableGT_Ticket.CurrentSumColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_Ticket' 中資料行 'CurrentSum' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_Ticket.CurrentSumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DummyPayDate() As String
            Get
                Try 
                    Return CType(Me(Me.tableGT_Ticket.DummyPayDateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_Ticket' 中資料行 'DummyPayDate' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_Ticket.DummyPayDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DummyPayEmp() As String
            Get
                Try 
                    Return CType(Me(Me.tableGT_Ticket.DummyPayEmpColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_Ticket' 中資料行 'DummyPayEmp' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_Ticket.DummyPayEmpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DummyStatus() As String
            Get
                Try 
                    Return CType(Me(Me.tableGT_Ticket.DummyStatusColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_Ticket' 中資料行 'DummyStatus' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_Ticket.DummyStatusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DummyHastenNo() As String
            Get
                Try 
                    Return CType(Me(Me.tableGT_Ticket.DummyHastenNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_Ticket' 中資料行 'DummyHastenNo' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_Ticket.DummyHastenNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DummyHasteEndDate() As String
            Get
                Try 
                    Return CType(Me(Me.tableGT_Ticket.DummyHasteEndDateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_Ticket' 中資料行 'DummyHasteEndDate' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_Ticket.DummyHasteEndDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MachineID() As String
            Get
                Try 
                    Return CType(Me(Me.tableGT_Ticket.MachineIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_Ticket' 中資料行 'MachineID' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_Ticket.MachineIDColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
