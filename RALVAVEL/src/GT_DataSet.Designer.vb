'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("GT_DataSet")>  _
Partial Public Class GT_DataSet
    Inherits Global.System.Data.DataSet
    
    Private tableGT_VehicleType As GT_VehicleTypeDataTable
    
    Private tableGT_Disability As GT_DisabilityDataTable
    
    Private tableGT_Holiday As GT_HolidayDataTable
    
    Private tableGT_Monthly As GT_MonthlyDataTable
    
    Private tableGT_ParkingSpace As GT_ParkingSpaceDataTable
    
    Private tableGT_Rate As GT_RateDataTable
    
    Private tableGT_RateType As GT_RateTypeDataTable
    
    Private tableGT_Region As GT_RegionDataTable
    
    Private tableGT_Section As GT_SectionDataTable
    
    Private tableGT_VehicleColor As GT_VehicleColorDataTable
    
    Private tableGT_VehicleMake As GT_VehicleMakeDataTable
    
    Private tableGetHolidayTypes As GetHolidayTypesDataTable
    
    Private tableGT_Employee As GT_EmployeeDataTable
    
    Private tableGT_System As GT_SystemDataTable
    
    Private tableGT_Ticket As GT_TicketDataTable
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    Private Const DbMaxTicketSlot As Int32 = 20
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public ReadOnly Property GT_VehicleType() As GT_VehicleTypeDataTable
        Get
            Return Me.tableGT_VehicleType
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public ReadOnly Property GT_Disability() As GT_DisabilityDataTable
        Get
            Return Me.tableGT_Disability
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public ReadOnly Property GT_Holiday() As GT_HolidayDataTable
        Get
            Return Me.tableGT_Holiday
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public ReadOnly Property GT_Monthly() As GT_MonthlyDataTable
        Get
            Return Me.tableGT_Monthly
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public ReadOnly Property GT_ParkingSpace() As GT_ParkingSpaceDataTable
        Get
            Return Me.tableGT_ParkingSpace
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public ReadOnly Property GT_Rate() As GT_RateDataTable
        Get
            Return Me.tableGT_Rate
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public ReadOnly Property GT_RateType() As GT_RateTypeDataTable
        Get
            Return Me.tableGT_RateType
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public ReadOnly Property GT_Region() As GT_RegionDataTable
        Get
            Return Me.tableGT_Region
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public ReadOnly Property GT_Section() As GT_SectionDataTable
        Get
            Return Me.tableGT_Section
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public ReadOnly Property GT_VehicleColor() As GT_VehicleColorDataTable
        Get
            Return Me.tableGT_VehicleColor
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public ReadOnly Property GT_VehicleMake() As GT_VehicleMakeDataTable
        Get
            Return Me.tableGT_VehicleMake
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public ReadOnly Property GetHolidayTypes() As GetHolidayTypesDataTable
        Get
            Return Me.tableGetHolidayTypes
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public ReadOnly Property GT_Employee() As GT_EmployeeDataTable
        Get
            Return Me.tableGT_Employee
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public ReadOnly Property GT_System() As GT_SystemDataTable
        Get
            Return Me.tableGT_System
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public ReadOnly Property GT_Ticket() As GT_TicketDataTable
        Get
            Return Me.tableGT_Ticket
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As GT_DataSet = CType(MyBase.Clone,GT_DataSet)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("GT_VehicleType")) Is Nothing) Then
                MyBase.Tables.Add(New GT_VehicleTypeDataTable(ds.Tables("GT_VehicleType")))
            End If
            If (Not (ds.Tables("GT_Disability")) Is Nothing) Then
                MyBase.Tables.Add(New GT_DisabilityDataTable(ds.Tables("GT_Disability")))
            End If
            If (Not (ds.Tables("GT_Holiday")) Is Nothing) Then
                MyBase.Tables.Add(New GT_HolidayDataTable(ds.Tables("GT_Holiday")))
            End If
            If (Not (ds.Tables("GT_Monthly")) Is Nothing) Then
                MyBase.Tables.Add(New GT_MonthlyDataTable(ds.Tables("GT_Monthly")))
            End If
            If (Not (ds.Tables("GT_ParkingSpace")) Is Nothing) Then
                MyBase.Tables.Add(New GT_ParkingSpaceDataTable(ds.Tables("GT_ParkingSpace")))
            End If
            If (Not (ds.Tables("GT_Rate")) Is Nothing) Then
                MyBase.Tables.Add(New GT_RateDataTable(ds.Tables("GT_Rate")))
            End If
            If (Not (ds.Tables("GT_RateType")) Is Nothing) Then
                MyBase.Tables.Add(New GT_RateTypeDataTable(ds.Tables("GT_RateType")))
            End If
            If (Not (ds.Tables("GT_Region")) Is Nothing) Then
                MyBase.Tables.Add(New GT_RegionDataTable(ds.Tables("GT_Region")))
            End If
            If (Not (ds.Tables("GT_Section")) Is Nothing) Then
                MyBase.Tables.Add(New GT_SectionDataTable(ds.Tables("GT_Section")))
            End If
            If (Not (ds.Tables("GT_VehicleColor")) Is Nothing) Then
                MyBase.Tables.Add(New GT_VehicleColorDataTable(ds.Tables("GT_VehicleColor")))
            End If
            If (Not (ds.Tables("GT_VehicleMake")) Is Nothing) Then
                MyBase.Tables.Add(New GT_VehicleMakeDataTable(ds.Tables("GT_VehicleMake")))
            End If
            If (Not (ds.Tables("GetHolidayTypes")) Is Nothing) Then
                MyBase.Tables.Add(New GetHolidayTypesDataTable(ds.Tables("GetHolidayTypes")))
            End If
            If (Not (ds.Tables("GT_Employee")) Is Nothing) Then
                MyBase.Tables.Add(New GT_EmployeeDataTable(ds.Tables("GT_Employee")))
            End If
            If (Not (ds.Tables("GT_System")) Is Nothing) Then
                MyBase.Tables.Add(New GT_SystemDataTable(ds.Tables("GT_System")))
            End If
            If (Not (ds.Tables("GT_Ticket")) Is Nothing) Then
                MyBase.Tables.Add(New GT_TicketDataTable(ds.Tables("GT_Ticket")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableGT_VehicleType = CType(MyBase.Tables("GT_VehicleType"),GT_VehicleTypeDataTable)
        If (initTable = true) Then
            If (Not (Me.tableGT_VehicleType) Is Nothing) Then
                Me.tableGT_VehicleType.InitVars
            End If
        End If
        Me.tableGT_Disability = CType(MyBase.Tables("GT_Disability"),GT_DisabilityDataTable)
        If (initTable = true) Then
            If (Not (Me.tableGT_Disability) Is Nothing) Then
                Me.tableGT_Disability.InitVars
            End If
        End If
        Me.tableGT_Holiday = CType(MyBase.Tables("GT_Holiday"),GT_HolidayDataTable)
        If (initTable = true) Then
            If (Not (Me.tableGT_Holiday) Is Nothing) Then
                Me.tableGT_Holiday.InitVars
            End If
        End If
        Me.tableGT_Monthly = CType(MyBase.Tables("GT_Monthly"),GT_MonthlyDataTable)
        If (initTable = true) Then
            If (Not (Me.tableGT_Monthly) Is Nothing) Then
                Me.tableGT_Monthly.InitVars
            End If
        End If
        Me.tableGT_ParkingSpace = CType(MyBase.Tables("GT_ParkingSpace"),GT_ParkingSpaceDataTable)
        If (initTable = true) Then
            If (Not (Me.tableGT_ParkingSpace) Is Nothing) Then
                Me.tableGT_ParkingSpace.InitVars
            End If
        End If
        Me.tableGT_Rate = CType(MyBase.Tables("GT_Rate"),GT_RateDataTable)
        If (initTable = true) Then
            If (Not (Me.tableGT_Rate) Is Nothing) Then
                Me.tableGT_Rate.InitVars
            End If
        End If
        Me.tableGT_RateType = CType(MyBase.Tables("GT_RateType"),GT_RateTypeDataTable)
        If (initTable = true) Then
            If (Not (Me.tableGT_RateType) Is Nothing) Then
                Me.tableGT_RateType.InitVars
            End If
        End If
        Me.tableGT_Region = CType(MyBase.Tables("GT_Region"),GT_RegionDataTable)
        If (initTable = true) Then
            If (Not (Me.tableGT_Region) Is Nothing) Then
                Me.tableGT_Region.InitVars
            End If
        End If
        Me.tableGT_Section = CType(MyBase.Tables("GT_Section"),GT_SectionDataTable)
        If (initTable = true) Then
            If (Not (Me.tableGT_Section) Is Nothing) Then
                Me.tableGT_Section.InitVars
            End If
        End If
        Me.tableGT_VehicleColor = CType(MyBase.Tables("GT_VehicleColor"),GT_VehicleColorDataTable)
        If (initTable = true) Then
            If (Not (Me.tableGT_VehicleColor) Is Nothing) Then
                Me.tableGT_VehicleColor.InitVars
            End If
        End If
        Me.tableGT_VehicleMake = CType(MyBase.Tables("GT_VehicleMake"),GT_VehicleMakeDataTable)
        If (initTable = true) Then
            If (Not (Me.tableGT_VehicleMake) Is Nothing) Then
                Me.tableGT_VehicleMake.InitVars
            End If
        End If
        Me.tableGetHolidayTypes = CType(MyBase.Tables("GetHolidayTypes"),GetHolidayTypesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableGetHolidayTypes) Is Nothing) Then
                Me.tableGetHolidayTypes.InitVars
            End If
        End If
        Me.tableGT_Employee = CType(MyBase.Tables("GT_Employee"),GT_EmployeeDataTable)
        If (initTable = true) Then
            If (Not (Me.tableGT_Employee) Is Nothing) Then
                Me.tableGT_Employee.InitVars
            End If
        End If
        Me.tableGT_System = CType(MyBase.Tables("GT_System"),GT_SystemDataTable)
        If (initTable = true) Then
            If (Not (Me.tableGT_System) Is Nothing) Then
                Me.tableGT_System.InitVars
            End If
        End If
        Me.tableGT_Ticket = CType(MyBase.Tables("GT_Ticket"),GT_TicketDataTable)
        If (initTable = true) Then
            If (Not (Me.tableGT_Ticket) Is Nothing) Then
                Me.tableGT_Ticket.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "GT_DataSet"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/GTDataSet.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableGT_VehicleType = New GT_VehicleTypeDataTable()
        MyBase.Tables.Add(Me.tableGT_VehicleType)
        Me.tableGT_Disability = New GT_DisabilityDataTable()
        MyBase.Tables.Add(Me.tableGT_Disability)
        Me.tableGT_Holiday = New GT_HolidayDataTable()
        MyBase.Tables.Add(Me.tableGT_Holiday)
        Me.tableGT_Monthly = New GT_MonthlyDataTable()
        MyBase.Tables.Add(Me.tableGT_Monthly)
        Me.tableGT_ParkingSpace = New GT_ParkingSpaceDataTable()
        MyBase.Tables.Add(Me.tableGT_ParkingSpace)
        Me.tableGT_Rate = New GT_RateDataTable()
        MyBase.Tables.Add(Me.tableGT_Rate)
        Me.tableGT_RateType = New GT_RateTypeDataTable()
        MyBase.Tables.Add(Me.tableGT_RateType)
        Me.tableGT_Region = New GT_RegionDataTable()
        MyBase.Tables.Add(Me.tableGT_Region)
        Me.tableGT_Section = New GT_SectionDataTable()
        MyBase.Tables.Add(Me.tableGT_Section)
        Me.tableGT_VehicleColor = New GT_VehicleColorDataTable()
        MyBase.Tables.Add(Me.tableGT_VehicleColor)
        Me.tableGT_VehicleMake = New GT_VehicleMakeDataTable()
        MyBase.Tables.Add(Me.tableGT_VehicleMake)
        Me.tableGetHolidayTypes = New GetHolidayTypesDataTable()
        MyBase.Tables.Add(Me.tableGetHolidayTypes)
        Me.tableGT_Employee = New GT_EmployeeDataTable()
        MyBase.Tables.Add(Me.tableGT_Employee)
        Me.tableGT_System = New GT_SystemDataTable()
        MyBase.Tables.Add(Me.tableGT_System)
        Me.tableGT_Ticket = New GT_TicketDataTable()
        MyBase.Tables.Add(Me.tableGT_Ticket)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeGT_VehicleType() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeGT_Disability() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeGT_Holiday() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeGT_Monthly() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeGT_ParkingSpace() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeGT_Rate() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeGT_RateType() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeGT_Region() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeGT_Section() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeGT_VehicleColor() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeGT_VehicleMake() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeGetHolidayTypes() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeGT_Employee() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeGT_System() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeGT_Ticket() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As GT_DataSet = New GT_DataSet()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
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
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class GT_VehicleTypeDataTable
        Inherits Global.System.Data.TypedTableBase(Of GT_VehicleTypeRow)
        
        Private columnTypeID As Global.System.Data.DataColumn
        
        Private columnTypeName As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "GT_VehicleType"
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
        Public ReadOnly Property TypeIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTypeID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TypeNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTypeName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As GT_VehicleTypeRow
            Get
                Return CType(Me.Rows(index),GT_VehicleTypeRow)
            End Get
        End Property
        
        Public Event GT_VehicleTypeRowChanging As GT_VehicleTypeRowChangeEventHandler
        
        Public Event GT_VehicleTypeRowChanged As GT_VehicleTypeRowChangeEventHandler
        
        Public Event GT_VehicleTypeRowDeleting As GT_VehicleTypeRowChangeEventHandler
        
        Public Event GT_VehicleTypeRowDeleted As GT_VehicleTypeRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddGT_VehicleTypeRow(ByVal row As GT_VehicleTypeRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddGT_VehicleTypeRow(ByVal TypeID As String, ByVal TypeName As String) As GT_VehicleTypeRow
            Dim rowGT_VehicleTypeRow As GT_VehicleTypeRow = CType(Me.NewRow,GT_VehicleTypeRow)
            Dim columnValuesArray() As Object = New Object() {TypeID, TypeName}
            rowGT_VehicleTypeRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowGT_VehicleTypeRow)
            Return rowGT_VehicleTypeRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByTypeID(ByVal TypeID As String) As GT_VehicleTypeRow
            Return CType(Me.Rows.Find(New Object() {TypeID}),GT_VehicleTypeRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As GT_VehicleTypeDataTable = CType(MyBase.Clone,GT_VehicleTypeDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New GT_VehicleTypeDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnTypeID = MyBase.Columns("TypeID")
            Me.columnTypeName = MyBase.Columns("TypeName")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnTypeID = New Global.System.Data.DataColumn("TypeID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTypeID)
            Me.columnTypeName = New Global.System.Data.DataColumn("TypeName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTypeName)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnTypeID}, true))
            Me.columnTypeID.AllowDBNull = false
            Me.columnTypeID.Unique = true
            Me.columnTypeID.MaxLength = 5
            Me.columnTypeName.MaxLength = 20
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewGT_VehicleTypeRow() As GT_VehicleTypeRow
            Return CType(Me.NewRow,GT_VehicleTypeRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New GT_VehicleTypeRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(GT_VehicleTypeRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent GT_VehicleTypeRowChanged(Me, New GT_VehicleTypeRowChangeEvent(CType(e.Row,GT_VehicleTypeRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent GT_VehicleTypeRowChanging(Me, New GT_VehicleTypeRowChangeEvent(CType(e.Row,GT_VehicleTypeRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent GT_VehicleTypeRowDeleted(Me, New GT_VehicleTypeRowChangeEvent(CType(e.Row,GT_VehicleTypeRow), e.Action))
        End Sub
        
    End Class
    
End Class
