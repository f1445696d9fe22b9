Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DataSet3"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class DataSet3
    Inherits Global.System.Data.DataSet
    
    Private tableVIN_INBOUND_PACKINGSLIP_VO1 As VIN_INBOUND_PACKINGSLIP_VO1DataTable
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("VIN_INBOUND_PACKINGSLIP_VO1")) Is Nothing) Then
                MyBase.Tables.Add(New VIN_INBOUND_PACKINGSLIP_VO1DataTable(ds.Tables("VIN_INBOUND_PACKINGSLIP_VO1")))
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
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property VIN_INBOUND_PACKINGSLIP_VO1() As VIN_INBOUND_PACKINGSLIP_VO1DataTable
        Get
            Return Me.tableVIN_INBOUND_PACKINGSLIP_VO1
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As DataSet3 = CType(MyBase.Clone,DataSet3)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet
            ds.ReadXml(reader)
            If (Not (ds.Tables("VIN_INBOUND_PACKINGSLIP_VO1")) Is Nothing) Then
                MyBase.Tables.Add(New VIN_INBOUND_PACKINGSLIP_VO1DataTable(ds.Tables("VIN_INBOUND_PACKINGSLIP_VO1")))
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
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableVIN_INBOUND_PACKINGSLIP_VO1 = CType(MyBase.Tables("VIN_INBOUND_PACKINGSLIP_VO1"),VIN_INBOUND_PACKINGSLIP_VO1DataTable)
        If (initTable = true) Then
            If (Not (Me.tableVIN_INBOUND_PACKINGSLIP_VO1) Is Nothing) Then
                Me.tableVIN_INBOUND_PACKINGSLIP_VO1.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "DataSet3"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DataSet3.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableVIN_INBOUND_PACKINGSLIP_VO1 = New VIN_INBOUND_PACKINGSLIP_VO1DataTable
        MyBase.Tables.Add(Me.tableVIN_INBOUND_PACKINGSLIP_VO1)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeVIN_INBOUND_PACKINGSLIP_VO1() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As DataSet3 = New DataSet3
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        If xs.Contains(dsSchema.TargetNamespace) Then
            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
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
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub VIN_INBOUND_PACKINGSLIP_VO1RowChangeEventHandler(ByVal sender As Object, ByVal e As VIN_INBOUND_PACKINGSLIP_VO1RowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class VIN_INBOUND_PACKINGSLIP_VO1DataTable
        Inherits Global.System.Data.TypedTableBase(Of VIN_INBOUND_PACKINGSLIP_VO1Row)
        
        Private columnTPS_ID As Global.System.Data.DataColumn
        
        Private columnTPS_OWNER_ID As Global.System.Data.DataColumn
        
        Private columnTPS_DEPOT_ID As Global.System.Data.DataColumn
        
        Private columnTPS_DATE As Global.System.Data.DataColumn
        
        Private columnTPS_ORDER_ID As Global.System.Data.DataColumn
        
        Private columnIBO_ORDER As Global.System.Data.DataColumn
        
        Private columnIBO_ORDER2 As Global.System.Data.DataColumn
        
        Private columnIBO_PURCHASE_ORDER As Global.System.Data.DataColumn
        
        Private columnIBO_INVOICE As Global.System.Data.DataColumn
        
        Private columnIBO_INBOUNDTYPE_ID As Global.System.Data.DataColumn
        
        Private columnIBT_DESCRIPTION As Global.System.Data.DataColumn
        
        Private columnTTC_PLATE As Global.System.Data.DataColumn
        
        Private columnTRK_NAME As Global.System.Data.DataColumn
        
        Private columnPTF_DESCRIPTION As Global.System.Data.DataColumn
        
        Private columnTTC_CHECK_IN As Global.System.Data.DataColumn
        
        Private columnTTC_CHECK_OUT As Global.System.Data.DataColumn
        
        Private columnTPS_ISSUER As Global.System.Data.DataColumn
        
        Private columnTPS_RECEIVER As Global.System.Data.DataColumn
        
        Private columnTPS_NOTES As Global.System.Data.DataColumn
        
        Private columnTPS_STATE As Global.System.Data.DataColumn
        
        Private columnTPS_CREATED_BY As Global.System.Data.DataColumn
        
        Private columnTPS_CREATED_ON As Global.System.Data.DataColumn
        
        Private columnTPS_MODIFIED_BY As Global.System.Data.DataColumn
        
        Private columnTPS_MODIFIED_ON As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "VIN_INBOUND_PACKINGSLIP_VO1"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TPS_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTPS_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TPS_OWNER_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTPS_OWNER_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TPS_DEPOT_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTPS_DEPOT_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TPS_DATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTPS_DATE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TPS_ORDER_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTPS_ORDER_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IBO_ORDERColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIBO_ORDER
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IBO_ORDER2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnIBO_ORDER2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IBO_PURCHASE_ORDERColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIBO_PURCHASE_ORDER
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IBO_INVOICEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIBO_INVOICE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IBO_INBOUNDTYPE_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIBO_INBOUNDTYPE_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IBT_DESCRIPTIONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIBT_DESCRIPTION
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TTC_PLATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTTC_PLATE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TRK_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTRK_NAME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PTF_DESCRIPTIONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPTF_DESCRIPTION
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TTC_CHECK_INColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTTC_CHECK_IN
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TTC_CHECK_OUTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTTC_CHECK_OUT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TPS_ISSUERColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTPS_ISSUER
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TPS_RECEIVERColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTPS_RECEIVER
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TPS_NOTESColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTPS_NOTES
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TPS_STATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTPS_STATE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TPS_CREATED_BYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTPS_CREATED_BY
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TPS_CREATED_ONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTPS_CREATED_ON
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TPS_MODIFIED_BYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTPS_MODIFIED_BY
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TPS_MODIFIED_ONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTPS_MODIFIED_ON
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As VIN_INBOUND_PACKINGSLIP_VO1Row
            Get
                Return CType(Me.Rows(index),VIN_INBOUND_PACKINGSLIP_VO1Row)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event VIN_INBOUND_PACKINGSLIP_VO1RowChanging As VIN_INBOUND_PACKINGSLIP_VO1RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event VIN_INBOUND_PACKINGSLIP_VO1RowChanged As VIN_INBOUND_PACKINGSLIP_VO1RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event VIN_INBOUND_PACKINGSLIP_VO1RowDeleting As VIN_INBOUND_PACKINGSLIP_VO1RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event VIN_INBOUND_PACKINGSLIP_VO1RowDeleted As VIN_INBOUND_PACKINGSLIP_VO1RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddVIN_INBOUND_PACKINGSLIP_VO1Row(ByVal row As VIN_INBOUND_PACKINGSLIP_VO1Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddVIN_INBOUND_PACKINGSLIP_VO1Row( _
                    ByVal TPS_ID As Long,  _
                    ByVal TPS_OWNER_ID As Long,  _
                    ByVal TPS_DEPOT_ID As Long,  _
                    ByVal TPS_DATE As Date,  _
                    ByVal TPS_ORDER_ID As Long,  _
                    ByVal IBO_ORDER As String,  _
                    ByVal IBO_ORDER2 As String,  _
                    ByVal IBO_PURCHASE_ORDER As String,  _
                    ByVal IBO_INVOICE As String,  _
                    ByVal IBO_INBOUNDTYPE_ID As Long,  _
                    ByVal IBT_DESCRIPTION As String,  _
                    ByVal TTC_PLATE As String,  _
                    ByVal TRK_NAME As String,  _
                    ByVal PTF_DESCRIPTION As String,  _
                    ByVal TTC_CHECK_IN As Date,  _
                    ByVal TTC_CHECK_OUT As Date,  _
                    ByVal TPS_ISSUER As String,  _
                    ByVal TPS_RECEIVER As String,  _
                    ByVal TPS_NOTES As String,  _
                    ByVal TPS_STATE As String,  _
                    ByVal TPS_CREATED_BY As String,  _
                    ByVal TPS_CREATED_ON As Date,  _
                    ByVal TPS_MODIFIED_BY As String,  _
                    ByVal TPS_MODIFIED_ON As Date) As VIN_INBOUND_PACKINGSLIP_VO1Row
            Dim rowVIN_INBOUND_PACKINGSLIP_VO1Row As VIN_INBOUND_PACKINGSLIP_VO1Row = CType(Me.NewRow,VIN_INBOUND_PACKINGSLIP_VO1Row)
            Dim columnValuesArray() As Object = New Object() {TPS_ID, TPS_OWNER_ID, TPS_DEPOT_ID, TPS_DATE, TPS_ORDER_ID, IBO_ORDER, IBO_ORDER2, IBO_PURCHASE_ORDER, IBO_INVOICE, IBO_INBOUNDTYPE_ID, IBT_DESCRIPTION, TTC_PLATE, TRK_NAME, PTF_DESCRIPTION, TTC_CHECK_IN, TTC_CHECK_OUT, TPS_ISSUER, TPS_RECEIVER, TPS_NOTES, TPS_STATE, TPS_CREATED_BY, TPS_CREATED_ON, TPS_MODIFIED_BY, TPS_MODIFIED_ON}
            rowVIN_INBOUND_PACKINGSLIP_VO1Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowVIN_INBOUND_PACKINGSLIP_VO1Row)
            Return rowVIN_INBOUND_PACKINGSLIP_VO1Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As VIN_INBOUND_PACKINGSLIP_VO1DataTable = CType(MyBase.Clone,VIN_INBOUND_PACKINGSLIP_VO1DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New VIN_INBOUND_PACKINGSLIP_VO1DataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnTPS_ID = MyBase.Columns("TPS_ID")
            Me.columnTPS_OWNER_ID = MyBase.Columns("TPS_OWNER_ID")
            Me.columnTPS_DEPOT_ID = MyBase.Columns("TPS_DEPOT_ID")
            Me.columnTPS_DATE = MyBase.Columns("TPS_DATE")
            Me.columnTPS_ORDER_ID = MyBase.Columns("TPS_ORDER_ID")
            Me.columnIBO_ORDER = MyBase.Columns("IBO_ORDER")
            Me.columnIBO_ORDER2 = MyBase.Columns("IBO_ORDER2")
            Me.columnIBO_PURCHASE_ORDER = MyBase.Columns("IBO_PURCHASE_ORDER")
            Me.columnIBO_INVOICE = MyBase.Columns("IBO_INVOICE")
            Me.columnIBO_INBOUNDTYPE_ID = MyBase.Columns("IBO_INBOUNDTYPE_ID")
            Me.columnIBT_DESCRIPTION = MyBase.Columns("IBT_DESCRIPTION")
            Me.columnTTC_PLATE = MyBase.Columns("TTC_PLATE")
            Me.columnTRK_NAME = MyBase.Columns("TRK_NAME")
            Me.columnPTF_DESCRIPTION = MyBase.Columns("PTF_DESCRIPTION")
            Me.columnTTC_CHECK_IN = MyBase.Columns("TTC_CHECK_IN")
            Me.columnTTC_CHECK_OUT = MyBase.Columns("TTC_CHECK_OUT")
            Me.columnTPS_ISSUER = MyBase.Columns("TPS_ISSUER")
            Me.columnTPS_RECEIVER = MyBase.Columns("TPS_RECEIVER")
            Me.columnTPS_NOTES = MyBase.Columns("TPS_NOTES")
            Me.columnTPS_STATE = MyBase.Columns("TPS_STATE")
            Me.columnTPS_CREATED_BY = MyBase.Columns("TPS_CREATED_BY")
            Me.columnTPS_CREATED_ON = MyBase.Columns("TPS_CREATED_ON")
            Me.columnTPS_MODIFIED_BY = MyBase.Columns("TPS_MODIFIED_BY")
            Me.columnTPS_MODIFIED_ON = MyBase.Columns("TPS_MODIFIED_ON")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnTPS_ID = New Global.System.Data.DataColumn("TPS_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTPS_ID)
            Me.columnTPS_OWNER_ID = New Global.System.Data.DataColumn("TPS_OWNER_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTPS_OWNER_ID)
            Me.columnTPS_DEPOT_ID = New Global.System.Data.DataColumn("TPS_DEPOT_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTPS_DEPOT_ID)
            Me.columnTPS_DATE = New Global.System.Data.DataColumn("TPS_DATE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTPS_DATE)
            Me.columnTPS_ORDER_ID = New Global.System.Data.DataColumn("TPS_ORDER_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTPS_ORDER_ID)
            Me.columnIBO_ORDER = New Global.System.Data.DataColumn("IBO_ORDER", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIBO_ORDER)
            Me.columnIBO_ORDER2 = New Global.System.Data.DataColumn("IBO_ORDER2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIBO_ORDER2)
            Me.columnIBO_PURCHASE_ORDER = New Global.System.Data.DataColumn("IBO_PURCHASE_ORDER", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIBO_PURCHASE_ORDER)
            Me.columnIBO_INVOICE = New Global.System.Data.DataColumn("IBO_INVOICE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIBO_INVOICE)
            Me.columnIBO_INBOUNDTYPE_ID = New Global.System.Data.DataColumn("IBO_INBOUNDTYPE_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIBO_INBOUNDTYPE_ID)
            Me.columnIBT_DESCRIPTION = New Global.System.Data.DataColumn("IBT_DESCRIPTION", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIBT_DESCRIPTION)
            Me.columnTTC_PLATE = New Global.System.Data.DataColumn("TTC_PLATE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTTC_PLATE)
            Me.columnTRK_NAME = New Global.System.Data.DataColumn("TRK_NAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTRK_NAME)
            Me.columnPTF_DESCRIPTION = New Global.System.Data.DataColumn("PTF_DESCRIPTION", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPTF_DESCRIPTION)
            Me.columnTTC_CHECK_IN = New Global.System.Data.DataColumn("TTC_CHECK_IN", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTTC_CHECK_IN)
            Me.columnTTC_CHECK_OUT = New Global.System.Data.DataColumn("TTC_CHECK_OUT", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTTC_CHECK_OUT)
            Me.columnTPS_ISSUER = New Global.System.Data.DataColumn("TPS_ISSUER", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTPS_ISSUER)
            Me.columnTPS_RECEIVER = New Global.System.Data.DataColumn("TPS_RECEIVER", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTPS_RECEIVER)
            Me.columnTPS_NOTES = New Global.System.Data.DataColumn("TPS_NOTES", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTPS_NOTES)
            Me.columnTPS_STATE = New Global.System.Data.DataColumn("TPS_STATE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTPS_STATE)
            Me.columnTPS_CREATED_BY = New Global.System.Data.DataColumn("TPS_CREATED_BY", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTPS_CREATED_BY)
            Me.columnTPS_CREATED_ON = New Global.System.Data.DataColumn("TPS_CREATED_ON", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTPS_CREATED_ON)
            Me.columnTPS_MODIFIED_BY = New Global.System.Data.DataColumn("TPS_MODIFIED_BY", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTPS_MODIFIED_BY)
            Me.columnTPS_MODIFIED_ON = New Global.System.Data.DataColumn("TPS_MODIFIED_ON", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTPS_MODIFIED_ON)
            Me.columnTPS_ID.AllowDBNull = false
            Me.columnTPS_OWNER_ID.AllowDBNull = false
            Me.columnTPS_DEPOT_ID.AllowDBNull = false
            Me.columnTPS_DATE.AllowDBNull = false
            Me.columnTPS_ORDER_ID.AllowDBNull = false
            Me.columnIBO_ORDER.AllowDBNull = false
            Me.columnIBO_ORDER.MaxLength = 128
            Me.columnIBO_ORDER2.MaxLength = 128
            Me.columnIBO_PURCHASE_ORDER.MaxLength = 128
            Me.columnIBO_INVOICE.MaxLength = 128
            Me.columnIBO_INBOUNDTYPE_ID.AllowDBNull = false
            Me.columnIBT_DESCRIPTION.AllowDBNull = false
            Me.columnIBT_DESCRIPTION.MaxLength = 128
            Me.columnTTC_PLATE.MaxLength = 7
            Me.columnTRK_NAME.MaxLength = 128
            Me.columnPTF_DESCRIPTION.MaxLength = 128
            Me.columnTPS_ISSUER.AllowDBNull = false
            Me.columnTPS_ISSUER.MaxLength = 128
            Me.columnTPS_RECEIVER.AllowDBNull = false
            Me.columnTPS_RECEIVER.MaxLength = 128
            Me.columnTPS_NOTES.MaxLength = 1024
            Me.columnTPS_STATE.AllowDBNull = false
            Me.columnTPS_STATE.MaxLength = 2
            Me.columnTPS_CREATED_BY.AllowDBNull = false
            Me.columnTPS_CREATED_BY.MaxLength = 32
            Me.columnTPS_CREATED_ON.AllowDBNull = false
            Me.columnTPS_MODIFIED_BY.AllowDBNull = false
            Me.columnTPS_MODIFIED_BY.MaxLength = 32
            Me.columnTPS_MODIFIED_ON.AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewVIN_INBOUND_PACKINGSLIP_VO1Row() As VIN_INBOUND_PACKINGSLIP_VO1Row
            Return CType(Me.NewRow,VIN_INBOUND_PACKINGSLIP_VO1Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New VIN_INBOUND_PACKINGSLIP_VO1Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(VIN_INBOUND_PACKINGSLIP_VO1Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.VIN_INBOUND_PACKINGSLIP_VO1RowChangedEvent) Is Nothing) Then
                RaiseEvent VIN_INBOUND_PACKINGSLIP_VO1RowChanged(Me, New VIN_INBOUND_PACKINGSLIP_VO1RowChangeEvent(CType(e.Row,VIN_INBOUND_PACKINGSLIP_VO1Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.VIN_INBOUND_PACKINGSLIP_VO1RowChangingEvent) Is Nothing) Then
                RaiseEvent VIN_INBOUND_PACKINGSLIP_VO1RowChanging(Me, New VIN_INBOUND_PACKINGSLIP_VO1RowChangeEvent(CType(e.Row,VIN_INBOUND_PACKINGSLIP_VO1Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.VIN_INBOUND_PACKINGSLIP_VO1RowDeletedEvent) Is Nothing) Then
                RaiseEvent VIN_INBOUND_PACKINGSLIP_VO1RowDeleted(Me, New VIN_INBOUND_PACKINGSLIP_VO1RowChangeEvent(CType(e.Row,VIN_INBOUND_PACKINGSLIP_VO1Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.VIN_INBOUND_PACKINGSLIP_VO1RowDeletingEvent) Is Nothing) Then
                RaiseEvent VIN_INBOUND_PACKINGSLIP_VO1RowDeleting(Me, New VIN_INBOUND_PACKINGSLIP_VO1RowChangeEvent(CType(e.Row,VIN_INBOUND_PACKINGSLIP_VO1Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveVIN_INBOUND_PACKINGSLIP_VO1Row(ByVal row As VIN_INBOUND_PACKINGSLIP_VO1Row)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As DataSet3 = New DataSet3
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "VIN_INBOUND_PACKINGSLIP_VO1DataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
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
    Partial Public Class VIN_INBOUND_PACKINGSLIP_VO1Row
        Inherits Global.System.Data.DataRow
        
        Private tableVIN_INBOUND_PACKINGSLIP_VO1 As VIN_INBOUND_PACKINGSLIP_VO1DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableVIN_INBOUND_PACKINGSLIP_VO1 = CType(Me.Table,VIN_INBOUND_PACKINGSLIP_VO1DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TPS_ID() As Long
            Get
                Return CType(Me(Me.tableVIN_INBOUND_PACKINGSLIP_VO1.TPS_IDColumn),Long)
            End Get
            Set
                Me(Me.tableVIN_INBOUND_PACKINGSLIP_VO1.TPS_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TPS_OWNER_ID() As Long
            Get
                Return CType(Me(Me.tableVIN_INBOUND_PACKINGSLIP_VO1.TPS_OWNER_IDColumn),Long)
            End Get
            Set
                Me(Me.tableVIN_INBOUND_PACKINGSLIP_VO1.TPS_OWNER_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TPS_DEPOT_ID() As Long
            Get
                Return CType(Me(Me.tableVIN_INBOUND_PACKINGSLIP_VO1.TPS_DEPOT_IDColumn),Long)
            End Get
            Set
                Me(Me.tableVIN_INBOUND_PACKINGSLIP_VO1.TPS_DEPOT_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TPS_DATE() As Date
            Get
                Return CType(Me(Me.tableVIN_INBOUND_PACKINGSLIP_VO1.TPS_DATEColumn),Date)
            End Get
            Set
                Me(Me.tableVIN_INBOUND_PACKINGSLIP_VO1.TPS_DATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TPS_ORDER_ID() As Long
            Get
                Return CType(Me(Me.tableVIN_INBOUND_PACKINGSLIP_VO1.TPS_ORDER_IDColumn),Long)
            End Get
            Set
                Me(Me.tableVIN_INBOUND_PACKINGSLIP_VO1.TPS_ORDER_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IBO_ORDER() As String
            Get
                Return CType(Me(Me.tableVIN_INBOUND_PACKINGSLIP_VO1.IBO_ORDERColumn),String)
            End Get
            Set
                Me(Me.tableVIN_INBOUND_PACKINGSLIP_VO1.IBO_ORDERColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IBO_ORDER2() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIN_INBOUND_PACKINGSLIP_VO1.IBO_ORDER2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'IBO_ORDER2' de la tabla 'VIN_INBOUND_PACKINGSLIP_VO1'"& _ 
                            " es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIN_INBOUND_PACKINGSLIP_VO1.IBO_ORDER2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IBO_PURCHASE_ORDER() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIN_INBOUND_PACKINGSLIP_VO1.IBO_PURCHASE_ORDERColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'IBO_PURCHASE_ORDER' de la tabla 'VIN_INBOUND_PACKINGSLIP_"& _ 
                            "VO1' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIN_INBOUND_PACKINGSLIP_VO1.IBO_PURCHASE_ORDERColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IBO_INVOICE() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIN_INBOUND_PACKINGSLIP_VO1.IBO_INVOICEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'IBO_INVOICE' de la tabla 'VIN_INBOUND_PACKINGSLIP_VO1' es"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIN_INBOUND_PACKINGSLIP_VO1.IBO_INVOICEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IBO_INBOUNDTYPE_ID() As Long
            Get
                Return CType(Me(Me.tableVIN_INBOUND_PACKINGSLIP_VO1.IBO_INBOUNDTYPE_IDColumn),Long)
            End Get
            Set
                Me(Me.tableVIN_INBOUND_PACKINGSLIP_VO1.IBO_INBOUNDTYPE_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IBT_DESCRIPTION() As String
            Get
                Return CType(Me(Me.tableVIN_INBOUND_PACKINGSLIP_VO1.IBT_DESCRIPTIONColumn),String)
            End Get
            Set
                Me(Me.tableVIN_INBOUND_PACKINGSLIP_VO1.IBT_DESCRIPTIONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TTC_PLATE() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIN_INBOUND_PACKINGSLIP_VO1.TTC_PLATEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'TTC_PLATE' de la tabla 'VIN_INBOUND_PACKINGSLIP_VO1' es D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIN_INBOUND_PACKINGSLIP_VO1.TTC_PLATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TRK_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIN_INBOUND_PACKINGSLIP_VO1.TRK_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'TRK_NAME' de la tabla 'VIN_INBOUND_PACKINGSLIP_VO1' es DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIN_INBOUND_PACKINGSLIP_VO1.TRK_NAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PTF_DESCRIPTION() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIN_INBOUND_PACKINGSLIP_VO1.PTF_DESCRIPTIONColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'PTF_DESCRIPTION' de la tabla 'VIN_INBOUND_PACKINGSLIP_VO1'"& _ 
                            " es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIN_INBOUND_PACKINGSLIP_VO1.PTF_DESCRIPTIONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TTC_CHECK_IN() As Date
            Get
                Try 
                    Return CType(Me(Me.tableVIN_INBOUND_PACKINGSLIP_VO1.TTC_CHECK_INColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'TTC_CHECK_IN' de la tabla 'VIN_INBOUND_PACKINGSLIP_VO1' es"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIN_INBOUND_PACKINGSLIP_VO1.TTC_CHECK_INColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TTC_CHECK_OUT() As Date
            Get
                Try 
                    Return CType(Me(Me.tableVIN_INBOUND_PACKINGSLIP_VO1.TTC_CHECK_OUTColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'TTC_CHECK_OUT' de la tabla 'VIN_INBOUND_PACKINGSLIP_VO1' "& _ 
                            "es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIN_INBOUND_PACKINGSLIP_VO1.TTC_CHECK_OUTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TPS_ISSUER() As String
            Get
                Return CType(Me(Me.tableVIN_INBOUND_PACKINGSLIP_VO1.TPS_ISSUERColumn),String)
            End Get
            Set
                Me(Me.tableVIN_INBOUND_PACKINGSLIP_VO1.TPS_ISSUERColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TPS_RECEIVER() As String
            Get
                Return CType(Me(Me.tableVIN_INBOUND_PACKINGSLIP_VO1.TPS_RECEIVERColumn),String)
            End Get
            Set
                Me(Me.tableVIN_INBOUND_PACKINGSLIP_VO1.TPS_RECEIVERColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TPS_NOTES() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIN_INBOUND_PACKINGSLIP_VO1.TPS_NOTESColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'TPS_NOTES' de la tabla 'VIN_INBOUND_PACKINGSLIP_VO1' es D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIN_INBOUND_PACKINGSLIP_VO1.TPS_NOTESColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TPS_STATE() As String
            Get
                Return CType(Me(Me.tableVIN_INBOUND_PACKINGSLIP_VO1.TPS_STATEColumn),String)
            End Get
            Set
                Me(Me.tableVIN_INBOUND_PACKINGSLIP_VO1.TPS_STATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TPS_CREATED_BY() As String
            Get
                Return CType(Me(Me.tableVIN_INBOUND_PACKINGSLIP_VO1.TPS_CREATED_BYColumn),String)
            End Get
            Set
                Me(Me.tableVIN_INBOUND_PACKINGSLIP_VO1.TPS_CREATED_BYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TPS_CREATED_ON() As Date
            Get
                Return CType(Me(Me.tableVIN_INBOUND_PACKINGSLIP_VO1.TPS_CREATED_ONColumn),Date)
            End Get
            Set
                Me(Me.tableVIN_INBOUND_PACKINGSLIP_VO1.TPS_CREATED_ONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TPS_MODIFIED_BY() As String
            Get
                Return CType(Me(Me.tableVIN_INBOUND_PACKINGSLIP_VO1.TPS_MODIFIED_BYColumn),String)
            End Get
            Set
                Me(Me.tableVIN_INBOUND_PACKINGSLIP_VO1.TPS_MODIFIED_BYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TPS_MODIFIED_ON() As Date
            Get
                Return CType(Me(Me.tableVIN_INBOUND_PACKINGSLIP_VO1.TPS_MODIFIED_ONColumn),Date)
            End Get
            Set
                Me(Me.tableVIN_INBOUND_PACKINGSLIP_VO1.TPS_MODIFIED_ONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsIBO_ORDER2Null() As Boolean
            Return Me.IsNull(Me.tableVIN_INBOUND_PACKINGSLIP_VO1.IBO_ORDER2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetIBO_ORDER2Null()
            Me(Me.tableVIN_INBOUND_PACKINGSLIP_VO1.IBO_ORDER2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsIBO_PURCHASE_ORDERNull() As Boolean
            Return Me.IsNull(Me.tableVIN_INBOUND_PACKINGSLIP_VO1.IBO_PURCHASE_ORDERColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetIBO_PURCHASE_ORDERNull()
            Me(Me.tableVIN_INBOUND_PACKINGSLIP_VO1.IBO_PURCHASE_ORDERColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsIBO_INVOICENull() As Boolean
            Return Me.IsNull(Me.tableVIN_INBOUND_PACKINGSLIP_VO1.IBO_INVOICEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetIBO_INVOICENull()
            Me(Me.tableVIN_INBOUND_PACKINGSLIP_VO1.IBO_INVOICEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTTC_PLATENull() As Boolean
            Return Me.IsNull(Me.tableVIN_INBOUND_PACKINGSLIP_VO1.TTC_PLATEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTTC_PLATENull()
            Me(Me.tableVIN_INBOUND_PACKINGSLIP_VO1.TTC_PLATEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTRK_NAMENull() As Boolean
            Return Me.IsNull(Me.tableVIN_INBOUND_PACKINGSLIP_VO1.TRK_NAMEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTRK_NAMENull()
            Me(Me.tableVIN_INBOUND_PACKINGSLIP_VO1.TRK_NAMEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPTF_DESCRIPTIONNull() As Boolean
            Return Me.IsNull(Me.tableVIN_INBOUND_PACKINGSLIP_VO1.PTF_DESCRIPTIONColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPTF_DESCRIPTIONNull()
            Me(Me.tableVIN_INBOUND_PACKINGSLIP_VO1.PTF_DESCRIPTIONColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTTC_CHECK_INNull() As Boolean
            Return Me.IsNull(Me.tableVIN_INBOUND_PACKINGSLIP_VO1.TTC_CHECK_INColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTTC_CHECK_INNull()
            Me(Me.tableVIN_INBOUND_PACKINGSLIP_VO1.TTC_CHECK_INColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTTC_CHECK_OUTNull() As Boolean
            Return Me.IsNull(Me.tableVIN_INBOUND_PACKINGSLIP_VO1.TTC_CHECK_OUTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTTC_CHECK_OUTNull()
            Me(Me.tableVIN_INBOUND_PACKINGSLIP_VO1.TTC_CHECK_OUTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTPS_NOTESNull() As Boolean
            Return Me.IsNull(Me.tableVIN_INBOUND_PACKINGSLIP_VO1.TPS_NOTESColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTPS_NOTESNull()
            Me(Me.tableVIN_INBOUND_PACKINGSLIP_VO1.TPS_NOTESColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class VIN_INBOUND_PACKINGSLIP_VO1RowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As VIN_INBOUND_PACKINGSLIP_VO1Row
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As VIN_INBOUND_PACKINGSLIP_VO1Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As VIN_INBOUND_PACKINGSLIP_VO1Row
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class
