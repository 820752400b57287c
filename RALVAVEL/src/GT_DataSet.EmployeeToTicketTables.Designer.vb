Option Strict Off
Option Explicit On

Partial Public Class GT_DataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class GT_EmployeeDataTable
        Inherits Global.System.Data.TypedTableBase(Of GT_EmployeeRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.GT_EmployeeRowChangingEvent) Is Nothing) Then
                RaiseEvent GT_EmployeeRowChanging(Me, New GT_EmployeeRowChangeEvent(CType(e.Row,GT_EmployeeRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.GT_EmployeeRowDeletedEvent) Is Nothing) Then
                RaiseEvent GT_EmployeeRowDeleted(Me, New GT_EmployeeRowChangeEvent(CType(e.Row,GT_EmployeeRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.GT_EmployeeRowDeletingEvent) Is Nothing) Then
                RaiseEvent GT_EmployeeRowDeleting(Me, New GT_EmployeeRowChangeEvent(CType(e.Row,GT_EmployeeRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveGT_EmployeeRow(ByVal row As GT_EmployeeRow)
            Me.Rows.Remove(row)
        End Sub
        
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
            attribute2.FixedValue = "GT_EmployeeDataTable"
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
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class GT_SystemDataTable
        Inherits Global.System.Data.TypedTableBase(Of GT_SystemRow)
        
        Private columnKey As Global.System.Data.DataColumn
        
        Private columnValue As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "GT_System"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property KeyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKey
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As GT_SystemRow
            Get
                Return CType(Me.Rows(index),GT_SystemRow)
            End Get
        End Property
        
        Public Event GT_SystemRowChanging As GT_SystemRowChangeEventHandler
        
        Public Event GT_SystemRowChanged As GT_SystemRowChangeEventHandler
        
        Public Event GT_SystemRowDeleting As GT_SystemRowChangeEventHandler
        
        Public Event GT_SystemRowDeleted As GT_SystemRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddGT_SystemRow(ByVal row As GT_SystemRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddGT_SystemRow(ByVal Key As String, ByVal Value As String) As GT_SystemRow
            Dim rowGT_SystemRow As GT_SystemRow = CType(Me.NewRow,GT_SystemRow)
            Dim columnValuesArray() As Object = New Object() {Key, Value}
            rowGT_SystemRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowGT_SystemRow)
            Return rowGT_SystemRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByKey(ByVal Key As String) As GT_SystemRow
            Return CType(Me.Rows.Find(New Object() {Key}),GT_SystemRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As GT_SystemDataTable = CType(MyBase.Clone,GT_SystemDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New GT_SystemDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnKey = MyBase.Columns("Key")
            Me.columnValue = MyBase.Columns("Value")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnKey = New Global.System.Data.DataColumn("Key", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKey)
            Me.columnValue = New Global.System.Data.DataColumn("Value", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValue)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnKey}, true))
            Me.columnKey.AllowDBNull = false
            Me.columnKey.Unique = true
            Me.columnKey.MaxLength = 20
            Me.columnValue.MaxLength = 200
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewGT_SystemRow() As GT_SystemRow
            Return CType(Me.NewRow,GT_SystemRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New GT_SystemRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(GT_SystemRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.GT_SystemRowChangedEvent) Is Nothing) Then
                RaiseEvent GT_SystemRowChanged(Me, New GT_SystemRowChangeEvent(CType(e.Row,GT_SystemRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.GT_SystemRowChangingEvent) Is Nothing) Then
                RaiseEvent GT_SystemRowChanging(Me, New GT_SystemRowChangeEvent(CType(e.Row,GT_SystemRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.GT_SystemRowDeletedEvent) Is Nothing) Then
                RaiseEvent GT_SystemRowDeleted(Me, New GT_SystemRowChangeEvent(CType(e.Row,GT_SystemRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.GT_SystemRowDeletingEvent) Is Nothing) Then
                RaiseEvent GT_SystemRowDeleting(Me, New GT_SystemRowChangeEvent(CType(e.Row,GT_SystemRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveGT_SystemRow(ByVal row As GT_SystemRow)
            Me.Rows.Remove(row)
        End Sub
        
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
            attribute2.FixedValue = "GT_SystemDataTable"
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
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class GT_TicketDataTable
        Inherits Global.System.Data.TypedTableBase(Of GT_TicketRow)
        
        Private columnBarcode1 As Global.System.Data.DataColumn
        
        Private columnBarcode2 As Global.System.Data.DataColumn
        
        Private columnParkingDate As Global.System.Data.DataColumn
        
        Private columnPaymentDueDate As Global.System.Data.DataColumn
        
        Private columnRegionID As Global.System.Data.DataColumn
        
        Private columnSectionID As Global.System.Data.DataColumn
        
        Private columnParkingSpaceNo As Global.System.Data.DataColumn
        
        Private columnCarPlateNo As Global.System.Data.DataColumn
        
        Private columnCarMake As Global.System.Data.DataColumn
        
        Private columnCarColor As Global.System.Data.DataColumn
        
        Private columnCarType As Global.System.Data.DataColumn
        
        Private columnRateType As Global.System.Data.DataColumn
        
        Private columnRateInterval As Global.System.Data.DataColumn
        
        Private columnCurrentSum As Global.System.Data.DataColumn
        
        Private columnDummyPayDate As Global.System.Data.DataColumn
        
        Private columnDummyPayEmp As Global.System.Data.DataColumn
        
        Private columnDummyStatus As Global.System.Data.DataColumn
        
        Private columnDummyHastenNo As Global.System.Data.DataColumn
        
        Private columnDummyHasteEndDate As Global.System.Data.DataColumn
        
        Private columnMachineID As Global.System.Data.DataColumn
        
        Private columnDiscountAmount As Global.System.Data.DataColumn
        
        Private columnTicketType As Global.System.Data.DataColumn
        
        Private columnCancelCode As Global.System.Data.DataColumn
        
        Private columnS1_StartTime As Global.System.Data.DataColumn
        
        Private columnS1_StampTime As Global.System.Data.DataColumn
        
        Private columnS1_EmpID As Global.System.Data.DataColumn
        
        Private columnS1_Sum As Global.System.Data.DataColumn
        
        Private columnS2_StartTime As Global.System.Data.DataColumn
        
        Private columnS2_StampTime As Global.System.Data.DataColumn
        
        Private columnS2_EmpID As Global.System.Data.DataColumn
        
        Private columnS2_Sum As Global.System.Data.DataColumn
        
        Private columnS3_StartTime As Global.System.Data.DataColumn
        
        Private columnS3_StampTime As Global.System.Data.DataColumn
        
        Private columnS3_EmpID As Global.System.Data.DataColumn
        
        Private columnS3_Sum As Global.System.Data.DataColumn
        
        Private columnS4_StartTime As Global.System.Data.DataColumn
        
        Private columnS4_StampTime As Global.System.Data.DataColumn
        
        Private columnS4_EmpID As Global.System.Data.DataColumn
        
        Private columnS4_Sum As Global.System.Data.DataColumn
        
        Private columnS5_StartTime As Global.System.Data.DataColumn
        
        Private columnS5_StampTime As Global.System.Data.DataColumn
        
        Private columnS5_EmpID As Global.System.Data.DataColumn
        
        Private columnS5_Sum As Global.System.Data.DataColumn
        
        Private columnS6_StartTime As Global.System.Data.DataColumn
        
        Private columnS6_StampTime As Global.System.Data.DataColumn
        
        Private columnS6_EmpID As Global.System.Data.DataColumn
        
        Private columnS6_Sum As Global.System.Data.DataColumn
        
        Private columnS7_StartTime As Global.System.Data.DataColumn
        
        Private columnS7_StampTime As Global.System.Data.DataColumn
        
        Private columnS7_EmpID As Global.System.Data.DataColumn
        
        Private columnS7_Sum As Global.System.Data.DataColumn
        
        Private columnS8_StartTime As Global.System.Data.DataColumn
        
        Private columnS8_StampTime As Global.System.Data.DataColumn
        
        Private columnS8_EmpID As Global.System.Data.DataColumn
        
        Private columnS8_Sum As Global.System.Data.DataColumn
        
        Private columnS9_StartTime As Global.System.Data.DataColumn
        
        Private columnS9_StampTime As Global.System.Data.DataColumn
        
        Private columnS9_EmpID As Global.System.Data.DataColumn
        
        Private columnS9_Sum As Global.System.Data.DataColumn
        
        Private columnS10_StartTime As Global.System.Data.DataColumn
        
        Private columnS10_StampTime As Global.System.Data.DataColumn
        
        Private columnS10_EmpID As Global.System.Data.DataColumn
        
        Private columnS10_Sum As Global.System.Data.DataColumn
        
        Private columnS11_StartTime As Global.System.Data.DataColumn
        
        Private columnS11_StampTime As Global.System.Data.DataColumn
        
        Private columnS11_EmpID As Global.System.Data.DataColumn
        
        Private columnS11_Sum As Global.System.Data.DataColumn
        
        Private columnS12_StartTime As Global.System.Data.DataColumn
        
        Private columnS12_StampTime As Global.System.Data.DataColumn
        
        Private columnS12_EmpID As Global.System.Data.DataColumn
        
        Private columnS12_Sum As Global.System.Data.DataColumn
        
        Private columnS13_StartTime As Global.System.Data.DataColumn
        
        Private columnS13_StampTime As Global.System.Data.DataColumn
        
        Private columnS13_EmpID As Global.System.Data.DataColumn
        
        Private columnS13_Sum As Global.System.Data.DataColumn
        
        Private columnS14_StartTime As Global.System.Data.DataColumn
        
        Private columnS14_StampTime As Global.System.Data.DataColumn
        
        Private columnS14_EmpID As Global.System.Data.DataColumn
        
        Private columnS14_Sum As Global.System.Data.DataColumn
        
        Private columnS15_StartTime As Global.System.Data.DataColumn
        
        Private columnS15_StampTime As Global.System.Data.DataColumn
        
        Private columnS15_EmpID As Global.System.Data.DataColumn
        
        Private columnS15_Sum As Global.System.Data.DataColumn
        
        Private columnS16_StartTime As Global.System.Data.DataColumn
        
        Private columnS16_StampTime As Global.System.Data.DataColumn
        
        Private columnS16_EmpID As Global.System.Data.DataColumn
        
        Private columnS16_Sum As Global.System.Data.DataColumn
        
        Private columnS17_StartTime As Global.System.Data.DataColumn
        
        Private columnS17_StampTime As Global.System.Data.DataColumn
        
        Private columnS17_EmpID As Global.System.Data.DataColumn
        
        Private columnS17_Sum As Global.System.Data.DataColumn
        
        Private columnS18_StartTime As Global.System.Data.DataColumn
        
        Private columnS18_StampTime As Global.System.Data.DataColumn
        
        Private columnS18_EmpID As Global.System.Data.DataColumn
        
        Private columnS18_Sum As Global.System.Data.DataColumn
        
        Private columnS19_StartTime As Global.System.Data.DataColumn
        
        Private columnS19_StampTime As Global.System.Data.DataColumn
        
        Private columnS19_EmpID As Global.System.Data.DataColumn
        
        Private columnS19_Sum As Global.System.Data.DataColumn
        
        Private columnS20_StartTime As Global.System.Data.DataColumn
        
        Private columnS20_StampTime As Global.System.Data.DataColumn
        
        Private columnS20_EmpID As Global.System.Data.DataColumn
        
        Private columnS20_Sum As Global.System.Data.DataColumn
        
        Private columnS21_StartTime As Global.System.Data.DataColumn
        
        Private columnWebserviceUploaded As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "GT_Ticket"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Barcode1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnBarcode1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Barcode2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnBarcode2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ParkingDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnParkingDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PaymentDueDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPaymentDueDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RegionIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRegionID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SectionIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSectionID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ParkingSpaceNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnParkingSpaceNo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CarPlateNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCarPlateNo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CarMakeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCarMake
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CarColorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCarColor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CarTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCarType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RateTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRateType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RateIntervalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRateInterval
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CurrentSumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCurrentSum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DummyPayDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDummyPayDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DummyPayEmpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDummyPayEmp
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DummyStatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDummyStatus
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DummyHastenNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDummyHastenNo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DummyHasteEndDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDummyHasteEndDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MachineIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMachineID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DiscountAmountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDiscountAmount
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TicketTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTicketType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CancelCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCancelCode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property S1_StartTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnS1_StartTime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property S1_StampTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnS1_StampTime
            End Get
        End Property
        
        Public Event GT_TicketRowChanging As GT_TicketRowChangeEventHandler
        
        Public Event GT_TicketRowChanged As GT_TicketRowChangeEventHandler
        
        Public Event GT_TicketRowDeleting As GT_TicketRowChangeEventHandler
        
        Public Event GT_TicketRowDeleted As GT_TicketRowChangeEventHandler
        
    End Class
    
End Class
