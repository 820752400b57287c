Partial Public Class GT_DataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class GT_TicketDataTable
        Inherits Global.System.Data.TypedTableBase(Of GT_TicketRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As GT_DataSet = New GT_DataSet()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "GT_TicketDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class GT_VehicleTypeRow
        Inherits Global.System.Data.DataRow
        
        Private tableGT_VehicleType As GT_VehicleTypeDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableGT_VehicleType = CType(Me.Table,GT_VehicleTypeDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TypeID() As String
            Get
                Return CType(Me(Me.tableGT_VehicleType.TypeIDColumn),String)
            End Get
            Set
                Me(Me.tableGT_VehicleType.TypeIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TypeName() As String
            Get
                Try 
                    Return CType(Me(Me.tableGT_VehicleType.TypeNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_VehicleType' 中資料行 'TypeName' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_VehicleType.TypeNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTypeNameNull() As Boolean
            Return Me.IsNull(Me.tableGT_VehicleType.TypeNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTypeNameNull()
            Me(Me.tableGT_VehicleType.TypeNameColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class GT_DisabilityRow
        Inherits Global.System.Data.DataRow
        
        Private tableGT_Disability As GT_DisabilityDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableGT_Disability = CType(Me.Table,GT_DisabilityDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PlateNo() As String
            Get
                Try 
                    Return CType(Me(Me.tableGT_Disability.PlateNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_Disability' 中資料行 'PlateNo' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_Disability.PlateNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPlateNoNull() As Boolean
            Return Me.IsNull(Me.tableGT_Disability.PlateNoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPlateNoNull()
            Me(Me.tableGT_Disability.PlateNoColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class GT_HolidayRow
        Inherits Global.System.Data.DataRow
        
        Private tableGT_Holiday As GT_HolidayDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableGT_Holiday = CType(Me.Table,GT_HolidayDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property HolidayID() As Integer
            Get
                Return CType(Me(Me.tableGT_Holiday.HolidayIDColumn),Integer)
            End Get
            Set
                Me(Me.tableGT_Holiday.HolidayIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property HolidayDate() As String
            Get
                Try 
                    Return CType(Me(Me.tableGT_Holiday.HolidayDateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_Holiday' 中資料行 'HolidayDate' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_Holiday.HolidayDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property HolidayName() As String
            Get
                Try 
                    Return CType(Me(Me.tableGT_Holiday.HolidayNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_Holiday' 中資料行 'HolidayName' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_Holiday.HolidayNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsHolidayDateNull() As Boolean
            Return Me.IsNull(Me.tableGT_Holiday.HolidayDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetHolidayDateNull()
            Me(Me.tableGT_Holiday.HolidayDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsHolidayNameNull() As Boolean
            Return Me.IsNull(Me.tableGT_Holiday.HolidayNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetHolidayNameNull()
            Me(Me.tableGT_Holiday.HolidayNameColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class GT_MonthlyRow
        Inherits Global.System.Data.DataRow
        
        Private tableGT_Monthly As GT_MonthlyDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableGT_Monthly = CType(Me.Table,GT_MonthlyDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PlateNo() As String
            Get
                Return CType(Me(Me.tableGT_Monthly.PlateNoColumn),String)
            End Get
            Set
                Me(Me.tableGT_Monthly.PlateNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property StartTime() As String
            Get
                Try 
                    Return CType(Me(Me.tableGT_Monthly.StartTimeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_Monthly' 中資料行 'StartTime' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_Monthly.StartTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EndTime() As String
            Get
                Try 
                    Return CType(Me(Me.tableGT_Monthly.EndTimeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_Monthly' 中資料行 'EndTime' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_Monthly.EndTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SectionID() As String
            Get
                Return CType(Me(Me.tableGT_Monthly.SectionIDColumn),String)
            End Get
            Set
                Me(Me.tableGT_Monthly.SectionIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Block() As String
            Get
                Try 
                    Return CType(Me(Me.tableGT_Monthly.BlockColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_Monthly' 中資料行 'Block' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_Monthly.BlockColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStartTimeNull() As Boolean
            Return Me.IsNull(Me.tableGT_Monthly.StartTimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStartTimeNull()
            Me(Me.tableGT_Monthly.StartTimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEndTimeNull() As Boolean
            Return Me.IsNull(Me.tableGT_Monthly.EndTimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEndTimeNull()
            Me(Me.tableGT_Monthly.EndTimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBlockNull() As Boolean
            Return Me.IsNull(Me.tableGT_Monthly.BlockColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBlockNull()
            Me(Me.tableGT_Monthly.BlockColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class GT_ParkingSpaceRow
        Inherits Global.System.Data.DataRow
        
        Private tableGT_ParkingSpace As GT_ParkingSpaceDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableGT_ParkingSpace = CType(Me.Table,GT_ParkingSpaceDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RegionID() As String
            Get
                Return CType(Me(Me.tableGT_ParkingSpace.RegionIDColumn),String)
            End Get
            Set
                Me(Me.tableGT_ParkingSpace.RegionIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SectionID() As String
            Get
                Return CType(Me(Me.tableGT_ParkingSpace.SectionIDColumn),String)
            End Get
            Set
                Me(Me.tableGT_ParkingSpace.SectionIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BlockID() As String
            Get
                Return CType(Me(Me.tableGT_ParkingSpace.BlockIDColumn),String)
            End Get
            Set
                Me(Me.tableGT_ParkingSpace.BlockIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Prefix() As String
            Get
                Try 
                    Return CType(Me(Me.tableGT_ParkingSpace.PrefixColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_ParkingSpace' 中資料行 'Prefix' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_ParkingSpace.PrefixColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SerialStart() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableGT_ParkingSpace.SerialStartColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_ParkingSpace' 中資料行 'SerialStart' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_ParkingSpace.SerialStartColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SerialEnd() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableGT_ParkingSpace.SerialEndColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_ParkingSpace' 中資料行 'SerialEnd' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_ParkingSpace.SerialEndColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SerialLength() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableGT_ParkingSpace.SerialLengthColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_ParkingSpace' 中資料行 'SerialLength' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_ParkingSpace.SerialLengthColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPrefixNull() As Boolean
            Return Me.IsNull(Me.tableGT_ParkingSpace.PrefixColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPrefixNull()
            Me(Me.tableGT_ParkingSpace.PrefixColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSerialStartNull() As Boolean
            Return Me.IsNull(Me.tableGT_ParkingSpace.SerialStartColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSerialStartNull()
            Me(Me.tableGT_ParkingSpace.SerialStartColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSerialEndNull() As Boolean
            Return Me.IsNull(Me.tableGT_ParkingSpace.SerialEndColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSerialEndNull()
            Me(Me.tableGT_ParkingSpace.SerialEndColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSerialLengthNull() As Boolean
            Return Me.IsNull(Me.tableGT_ParkingSpace.SerialLengthColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSerialLengthNull()
            Me(Me.tableGT_ParkingSpace.SerialLengthColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class GT_RateRow
        Inherits Global.System.Data.DataRow
        
        Private tableGT_Rate As GT_RateDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableGT_Rate = CType(Me.Table,GT_RateDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BlockID() As String
            Get
                Return CType(Me(Me.tableGT_Rate.BlockIDColumn),String)
            End Get
            Set
                Me(Me.tableGT_Rate.BlockIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property HolidayID() As Integer
            Get
                Return CType(Me(Me.tableGT_Rate.HolidayIDColumn),Integer)
            End Get
            Set
                Me(Me.tableGT_Rate.HolidayIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Disability() As Boolean
            Get
                Return CType(Me(Me.tableGT_Rate.DisabilityColumn),Boolean)
            End Get
            Set
                Me(Me.tableGT_Rate.DisabilityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TicketSlotStart() As Integer
            Get
                Return CType(Me(Me.tableGT_Rate.TicketSlotStartColumn),Integer)
            End Get
            Set
                Me(Me.tableGT_Rate.TicketSlotStartColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TicketSlotEnd() As Integer
            Get
                Return CType(Me(Me.tableGT_Rate.TicketSlotEndColumn),Integer)
            End Get
            Set
                Me(Me.tableGT_Rate.TicketSlotEndColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TicketSlotTime() As Integer
            Get
                Return CType(Me(Me.tableGT_Rate.TicketSlotTimeColumn),Integer)
            End Get
            Set
                Me(Me.tableGT_Rate.TicketSlotTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TicketSlotRate() As Integer
            Get
                Return CType(Me(Me.tableGT_Rate.TicketSlotRateColumn),Integer)
            End Get
            Set
                Me(Me.tableGT_Rate.TicketSlotRateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property StartTime() As Integer
            Get
                Return CType(Me(Me.tableGT_Rate.StartTimeColumn),Integer)
            End Get
            Set
                Me(Me.tableGT_Rate.StartTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EndTime() As Integer
            Get
                Return CType(Me(Me.tableGT_Rate.EndTimeColumn),Integer)
            End Get
            Set
                Me(Me.tableGT_Rate.EndTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DateStart() As String
            Get
                Try 
                    Return CType(Me(Me.tableGT_Rate.DateStartColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_Rate' 中資料行 'DateStart' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_Rate.DateStartColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DateEnd() As String
            Get
                Try 
                    Return CType(Me(Me.tableGT_Rate.DateEndColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_Rate' 中資料行 'DateEnd' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_Rate.DateEndColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RateTypeID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableGT_Rate.RateTypeIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_Rate' 中資料行 'RateTypeID' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_Rate.RateTypeIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDateStartNull() As Boolean
            Return Me.IsNull(Me.tableGT_Rate.DateStartColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDateStartNull()
            Me(Me.tableGT_Rate.DateStartColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDateEndNull() As Boolean
            Return Me.IsNull(Me.tableGT_Rate.DateEndColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDateEndNull()
            Me(Me.tableGT_Rate.DateEndColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRateTypeIDNull() As Boolean
            Return Me.IsNull(Me.tableGT_Rate.RateTypeIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRateTypeIDNull()
            Me(Me.tableGT_Rate.RateTypeIDColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class GT_RateTypeRow
        Inherits Global.System.Data.DataRow
        
        Private tableGT_RateType As GT_RateTypeDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableGT_RateType = CType(Me.Table,GT_RateTypeDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RateTypeID() As Integer
            Get
                Return CType(Me(Me.tableGT_RateType.RateTypeIDColumn),Integer)
            End Get
            Set
                Me(Me.tableGT_RateType.RateTypeIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RateTypeName() As String
            Get
                Try 
                    Return CType(Me(Me.tableGT_RateType.RateTypeNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_RateType' 中資料行 'RateTypeName' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_RateType.RateTypeNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRateTypeNameNull() As Boolean
            Return Me.IsNull(Me.tableGT_RateType.RateTypeNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRateTypeNameNull()
            Me(Me.tableGT_RateType.RateTypeNameColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class GT_RegionRow
        Inherits Global.System.Data.DataRow
        
        Private tableGT_Region As GT_RegionDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableGT_Region = CType(Me.Table,GT_RegionDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RegionID() As String
            Get
                Return CType(Me(Me.tableGT_Region.RegionIDColumn),String)
            End Get
            Set
                Me(Me.tableGT_Region.RegionIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RegionName() As String
            Get
                Try 
                    Return CType(Me(Me.tableGT_Region.RegionNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_Region' 中資料行 'RegionName' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_Region.RegionNameColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
