Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("dsArsivYapiElemani"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class dsArsivYapiElemani
    Inherits Global.System.Data.DataSet
    
    Private tableYAPI_ELEMAN_ARSIV As YAPI_ELEMAN_ARSIVDataTable
    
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
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("YAPI_ELEMAN_ARSIV")) Is Nothing) Then
                MyBase.Tables.Add(New YAPI_ELEMAN_ARSIVDataTable(ds.Tables("YAPI_ELEMAN_ARSIV")))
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
    Public ReadOnly Property YAPI_ELEMAN_ARSIV() As YAPI_ELEMAN_ARSIVDataTable
        Get
            Return Me.tableYAPI_ELEMAN_ARSIV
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
        Dim cln As dsArsivYapiElemani = CType(MyBase.Clone,dsArsivYapiElemani)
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
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("YAPI_ELEMAN_ARSIV")) Is Nothing) Then
                MyBase.Tables.Add(New YAPI_ELEMAN_ARSIVDataTable(ds.Tables("YAPI_ELEMAN_ARSIV")))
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
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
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
        Me.tableYAPI_ELEMAN_ARSIV = CType(MyBase.Tables("YAPI_ELEMAN_ARSIV"),YAPI_ELEMAN_ARSIVDataTable)
        If (initTable = true) Then
            If (Not (Me.tableYAPI_ELEMAN_ARSIV) Is Nothing) Then
                Me.tableYAPI_ELEMAN_ARSIV.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "dsArsivYapiElemani"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsArsivYapiElemani.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableYAPI_ELEMAN_ARSIV = New YAPI_ELEMAN_ARSIVDataTable()
        MyBase.Tables.Add(Me.tableYAPI_ELEMAN_ARSIV)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeYAPI_ELEMAN_ARSIV() As Boolean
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
        Dim ds As dsArsivYapiElemani = New dsArsivYapiElemani()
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
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub YAPI_ELEMAN_ARSIVRowChangeEventHandler(ByVal sender As Object, ByVal e As YAPI_ELEMAN_ARSIVRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class YAPI_ELEMAN_ARSIVDataTable
        Inherits Global.System.Data.TypedTableBase(Of YAPI_ELEMAN_ARSIVRow)
        
        Private columnARSIV_ELEMAN_ID As Global.System.Data.DataColumn
        
        Private columnARSIV_ADI As Global.System.Data.DataColumn
        
        Private columnELEMAN_TIPI_KODU As Global.System.Data.DataColumn
        
        Private columnELEMAN_TIPI_ADI As Global.System.Data.DataColumn
        
        Private columnU_DEGERI As Global.System.Data.DataColumn
        
        Private columnYOGUS_IC_SICAKLIK As Global.System.Data.DataColumn
        
        Private columnYOGUS_DIS_SICAKLIK As Global.System.Data.DataColumn
        
        Private columnYOGUS_IC_NEM As Global.System.Data.DataColumn
        
        Private columnYOGUS_DIS_NEM As Global.System.Data.DataColumn
        
        Private columnYOGUS_SURE As Global.System.Data.DataColumn
        
        Private columnBUHAR_IC_SICAKLIK As Global.System.Data.DataColumn
        
        Private columnBUHAR_DIS_SICAKLIK As Global.System.Data.DataColumn
        
        Private columnBUHAR_IC_NEM As Global.System.Data.DataColumn
        
        Private columnBUHAR_DIS_NEM As Global.System.Data.DataColumn
        
        Private columnBUHAR_SURE As Global.System.Data.DataColumn
        
        Private columnCEPHE_KAPLAMASI As Global.System.Data.DataColumn
        
        Private columnALPHA_I As Global.System.Data.DataColumn
        
        Private columnALPHA_D As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "YAPI_ELEMAN_ARSIV"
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
        Public ReadOnly Property ARSIV_ELEMAN_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnARSIV_ELEMAN_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ARSIV_ADIColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnARSIV_ADI
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ELEMAN_TIPI_KODUColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnELEMAN_TIPI_KODU
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ELEMAN_TIPI_ADIColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnELEMAN_TIPI_ADI
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property U_DEGERIColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnU_DEGERI
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property YOGUS_IC_SICAKLIKColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnYOGUS_IC_SICAKLIK
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property YOGUS_DIS_SICAKLIKColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnYOGUS_DIS_SICAKLIK
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property YOGUS_IC_NEMColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnYOGUS_IC_NEM
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property YOGUS_DIS_NEMColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnYOGUS_DIS_NEM
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property YOGUS_SUREColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnYOGUS_SURE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property BUHAR_IC_SICAKLIKColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBUHAR_IC_SICAKLIK
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property BUHAR_DIS_SICAKLIKColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBUHAR_DIS_SICAKLIK
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property BUHAR_IC_NEMColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBUHAR_IC_NEM
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property BUHAR_DIS_NEMColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBUHAR_DIS_NEM
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property BUHAR_SUREColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBUHAR_SURE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CEPHE_KAPLAMASIColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCEPHE_KAPLAMASI
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ALPHA_IColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnALPHA_I
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ALPHA_DColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnALPHA_D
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As YAPI_ELEMAN_ARSIVRow
            Get
                Return CType(Me.Rows(index),YAPI_ELEMAN_ARSIVRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event YAPI_ELEMAN_ARSIVRowChanging As YAPI_ELEMAN_ARSIVRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event YAPI_ELEMAN_ARSIVRowChanged As YAPI_ELEMAN_ARSIVRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event YAPI_ELEMAN_ARSIVRowDeleting As YAPI_ELEMAN_ARSIVRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event YAPI_ELEMAN_ARSIVRowDeleted As YAPI_ELEMAN_ARSIVRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddYAPI_ELEMAN_ARSIVRow(ByVal row As YAPI_ELEMAN_ARSIVRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddYAPI_ELEMAN_ARSIVRow(ByVal ARSIV_ELEMAN_ID As Double, ByVal ARSIV_ADI As String, ByVal ELEMAN_TIPI_KODU As String, ByVal ELEMAN_TIPI_ADI As String, ByVal U_DEGERI As String, ByVal YOGUS_IC_SICAKLIK As String, ByVal YOGUS_DIS_SICAKLIK As String, ByVal YOGUS_IC_NEM As String, ByVal YOGUS_DIS_NEM As String, ByVal YOGUS_SURE As String, ByVal BUHAR_IC_SICAKLIK As String, ByVal BUHAR_DIS_SICAKLIK As String, ByVal BUHAR_IC_NEM As String, ByVal BUHAR_DIS_NEM As String, ByVal BUHAR_SURE As String, ByVal CEPHE_KAPLAMASI As String, ByVal ALPHA_I As Double, ByVal ALPHA_D As Double) As YAPI_ELEMAN_ARSIVRow
            Dim rowYAPI_ELEMAN_ARSIVRow As YAPI_ELEMAN_ARSIVRow = CType(Me.NewRow,YAPI_ELEMAN_ARSIVRow)
            Dim columnValuesArray() As Object = New Object() {ARSIV_ELEMAN_ID, ARSIV_ADI, ELEMAN_TIPI_KODU, ELEMAN_TIPI_ADI, U_DEGERI, YOGUS_IC_SICAKLIK, YOGUS_DIS_SICAKLIK, YOGUS_IC_NEM, YOGUS_DIS_NEM, YOGUS_SURE, BUHAR_IC_SICAKLIK, BUHAR_DIS_SICAKLIK, BUHAR_IC_NEM, BUHAR_DIS_NEM, BUHAR_SURE, CEPHE_KAPLAMASI, ALPHA_I, ALPHA_D}
            rowYAPI_ELEMAN_ARSIVRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowYAPI_ELEMAN_ARSIVRow)
            Return rowYAPI_ELEMAN_ARSIVRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As YAPI_ELEMAN_ARSIVDataTable = CType(MyBase.Clone,YAPI_ELEMAN_ARSIVDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New YAPI_ELEMAN_ARSIVDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnARSIV_ELEMAN_ID = MyBase.Columns("ARSIV_ELEMAN_ID")
            Me.columnARSIV_ADI = MyBase.Columns("ARSIV_ADI")
            Me.columnELEMAN_TIPI_KODU = MyBase.Columns("ELEMAN_TIPI_KODU")
            Me.columnELEMAN_TIPI_ADI = MyBase.Columns("ELEMAN_TIPI_ADI")
            Me.columnU_DEGERI = MyBase.Columns("U_DEGERI")
            Me.columnYOGUS_IC_SICAKLIK = MyBase.Columns("YOGUS_IC_SICAKLIK")
            Me.columnYOGUS_DIS_SICAKLIK = MyBase.Columns("YOGUS_DIS_SICAKLIK")
            Me.columnYOGUS_IC_NEM = MyBase.Columns("YOGUS_IC_NEM")
            Me.columnYOGUS_DIS_NEM = MyBase.Columns("YOGUS_DIS_NEM")
            Me.columnYOGUS_SURE = MyBase.Columns("YOGUS_SURE")
            Me.columnBUHAR_IC_SICAKLIK = MyBase.Columns("BUHAR_IC_SICAKLIK")
            Me.columnBUHAR_DIS_SICAKLIK = MyBase.Columns("BUHAR_DIS_SICAKLIK")
            Me.columnBUHAR_IC_NEM = MyBase.Columns("BUHAR_IC_NEM")
            Me.columnBUHAR_DIS_NEM = MyBase.Columns("BUHAR_DIS_NEM")
            Me.columnBUHAR_SURE = MyBase.Columns("BUHAR_SURE")
            Me.columnCEPHE_KAPLAMASI = MyBase.Columns("CEPHE_KAPLAMASI")
            Me.columnALPHA_I = MyBase.Columns("ALPHA_I")
            Me.columnALPHA_D = MyBase.Columns("ALPHA_D")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnARSIV_ELEMAN_ID = New Global.System.Data.DataColumn("ARSIV_ELEMAN_ID", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnARSIV_ELEMAN_ID)
            Me.columnARSIV_ADI = New Global.System.Data.DataColumn("ARSIV_ADI", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnARSIV_ADI)
            Me.columnELEMAN_TIPI_KODU = New Global.System.Data.DataColumn("ELEMAN_TIPI_KODU", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnELEMAN_TIPI_KODU)
            Me.columnELEMAN_TIPI_ADI = New Global.System.Data.DataColumn("ELEMAN_TIPI_ADI", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnELEMAN_TIPI_ADI)
            Me.columnU_DEGERI = New Global.System.Data.DataColumn("U_DEGERI", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnU_DEGERI)
            Me.columnYOGUS_IC_SICAKLIK = New Global.System.Data.DataColumn("YOGUS_IC_SICAKLIK", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYOGUS_IC_SICAKLIK)
            Me.columnYOGUS_DIS_SICAKLIK = New Global.System.Data.DataColumn("YOGUS_DIS_SICAKLIK", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYOGUS_DIS_SICAKLIK)
            Me.columnYOGUS_IC_NEM = New Global.System.Data.DataColumn("YOGUS_IC_NEM", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYOGUS_IC_NEM)
            Me.columnYOGUS_DIS_NEM = New Global.System.Data.DataColumn("YOGUS_DIS_NEM", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYOGUS_DIS_NEM)
            Me.columnYOGUS_SURE = New Global.System.Data.DataColumn("YOGUS_SURE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYOGUS_SURE)
            Me.columnBUHAR_IC_SICAKLIK = New Global.System.Data.DataColumn("BUHAR_IC_SICAKLIK", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBUHAR_IC_SICAKLIK)
            Me.columnBUHAR_DIS_SICAKLIK = New Global.System.Data.DataColumn("BUHAR_DIS_SICAKLIK", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBUHAR_DIS_SICAKLIK)
            Me.columnBUHAR_IC_NEM = New Global.System.Data.DataColumn("BUHAR_IC_NEM", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBUHAR_IC_NEM)
            Me.columnBUHAR_DIS_NEM = New Global.System.Data.DataColumn("BUHAR_DIS_NEM", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBUHAR_DIS_NEM)
            Me.columnBUHAR_SURE = New Global.System.Data.DataColumn("BUHAR_SURE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBUHAR_SURE)
            Me.columnCEPHE_KAPLAMASI = New Global.System.Data.DataColumn("CEPHE_KAPLAMASI", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCEPHE_KAPLAMASI)
            Me.columnALPHA_I = New Global.System.Data.DataColumn("ALPHA_I", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnALPHA_I)
            Me.columnALPHA_D = New Global.System.Data.DataColumn("ALPHA_D", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnALPHA_D)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewYAPI_ELEMAN_ARSIVRow() As YAPI_ELEMAN_ARSIVRow
            Return CType(Me.NewRow,YAPI_ELEMAN_ARSIVRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New YAPI_ELEMAN_ARSIVRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(YAPI_ELEMAN_ARSIVRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent YAPI_ELEMAN_ARSIVRowChanged(Me, New YAPI_ELEMAN_ARSIVRowChangeEvent(CType(e.Row,YAPI_ELEMAN_ARSIVRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent YAPI_ELEMAN_ARSIVRowChanging(Me, New YAPI_ELEMAN_ARSIVRowChangeEvent(CType(e.Row,YAPI_ELEMAN_ARSIVRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent YAPI_ELEMAN_ARSIVRowDeleted(Me, New YAPI_ELEMAN_ARSIVRowChangeEvent(CType(e.Row,YAPI_ELEMAN_ARSIVRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent YAPI_ELEMAN_ARSIVRowDeleting(Me, New YAPI_ELEMAN_ARSIVRowChangeEvent(CType(e.Row,YAPI_ELEMAN_ARSIVRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveYAPI_ELEMAN_ARSIVRow(ByVal row As YAPI_ELEMAN_ARSIVRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsArsivYapiElemani = New dsArsivYapiElemani()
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
            attribute2.FixedValue = "YAPI_ELEMAN_ARSIVDataTable"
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
    Public Class YAPI_ELEMAN_ARSIVRow
        Inherits Global.System.Data.DataRow
        
        Private tableYAPI_ELEMAN_ARSIV As YAPI_ELEMAN_ARSIVDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableYAPI_ELEMAN_ARSIV = CType(Me.Table,YAPI_ELEMAN_ARSIVDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ARSIV_ELEMAN_ID() As Double
            Get
                Try 
                    Return CType(Me(Me.tableYAPI_ELEMAN_ARSIV.ARSIV_ELEMAN_IDColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ARSIV_ELEMAN_ID' in table 'YAPI_ELEMAN_ARSIV' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableYAPI_ELEMAN_ARSIV.ARSIV_ELEMAN_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ARSIV_ADI() As String
            Get
                Try 
                    Return CType(Me(Me.tableYAPI_ELEMAN_ARSIV.ARSIV_ADIColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ARSIV_ADI' in table 'YAPI_ELEMAN_ARSIV' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableYAPI_ELEMAN_ARSIV.ARSIV_ADIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ELEMAN_TIPI_KODU() As String
            Get
                Try 
                    Return CType(Me(Me.tableYAPI_ELEMAN_ARSIV.ELEMAN_TIPI_KODUColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ELEMAN_TIPI_KODU' in table 'YAPI_ELEMAN_ARSIV' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableYAPI_ELEMAN_ARSIV.ELEMAN_TIPI_KODUColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ELEMAN_TIPI_ADI() As String
            Get
                Try 
                    Return CType(Me(Me.tableYAPI_ELEMAN_ARSIV.ELEMAN_TIPI_ADIColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ELEMAN_TIPI_ADI' in table 'YAPI_ELEMAN_ARSIV' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableYAPI_ELEMAN_ARSIV.ELEMAN_TIPI_ADIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property U_DEGERI() As String
            Get
                Try 
                    Return CType(Me(Me.tableYAPI_ELEMAN_ARSIV.U_DEGERIColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'U_DEGERI' in table 'YAPI_ELEMAN_ARSIV' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableYAPI_ELEMAN_ARSIV.U_DEGERIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property YOGUS_IC_SICAKLIK() As String
            Get
                Try 
                    Return CType(Me(Me.tableYAPI_ELEMAN_ARSIV.YOGUS_IC_SICAKLIKColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'YOGUS_IC_SICAKLIK' in table 'YAPI_ELEMAN_ARSIV' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableYAPI_ELEMAN_ARSIV.YOGUS_IC_SICAKLIKColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property YOGUS_DIS_SICAKLIK() As String
            Get
                Try 
                    Return CType(Me(Me.tableYAPI_ELEMAN_ARSIV.YOGUS_DIS_SICAKLIKColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'YOGUS_DIS_SICAKLIK' in table 'YAPI_ELEMAN_ARSIV' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableYAPI_ELEMAN_ARSIV.YOGUS_DIS_SICAKLIKColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property YOGUS_IC_NEM() As String
            Get
                Try 
                    Return CType(Me(Me.tableYAPI_ELEMAN_ARSIV.YOGUS_IC_NEMColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'YOGUS_IC_NEM' in table 'YAPI_ELEMAN_ARSIV' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableYAPI_ELEMAN_ARSIV.YOGUS_IC_NEMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property YOGUS_DIS_NEM() As String
            Get
                Try 
                    Return CType(Me(Me.tableYAPI_ELEMAN_ARSIV.YOGUS_DIS_NEMColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'YOGUS_DIS_NEM' in table 'YAPI_ELEMAN_ARSIV' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableYAPI_ELEMAN_ARSIV.YOGUS_DIS_NEMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property YOGUS_SURE() As String
            Get
                Try 
                    Return CType(Me(Me.tableYAPI_ELEMAN_ARSIV.YOGUS_SUREColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'YOGUS_SURE' in table 'YAPI_ELEMAN_ARSIV' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableYAPI_ELEMAN_ARSIV.YOGUS_SUREColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BUHAR_IC_SICAKLIK() As String
            Get
                Try 
                    Return CType(Me(Me.tableYAPI_ELEMAN_ARSIV.BUHAR_IC_SICAKLIKColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BUHAR_IC_SICAKLIK' in table 'YAPI_ELEMAN_ARSIV' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableYAPI_ELEMAN_ARSIV.BUHAR_IC_SICAKLIKColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BUHAR_DIS_SICAKLIK() As String
            Get
                Try 
                    Return CType(Me(Me.tableYAPI_ELEMAN_ARSIV.BUHAR_DIS_SICAKLIKColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BUHAR_DIS_SICAKLIK' in table 'YAPI_ELEMAN_ARSIV' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableYAPI_ELEMAN_ARSIV.BUHAR_DIS_SICAKLIKColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BUHAR_IC_NEM() As String
            Get
                Try 
                    Return CType(Me(Me.tableYAPI_ELEMAN_ARSIV.BUHAR_IC_NEMColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BUHAR_IC_NEM' in table 'YAPI_ELEMAN_ARSIV' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableYAPI_ELEMAN_ARSIV.BUHAR_IC_NEMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BUHAR_DIS_NEM() As String
            Get
                Try 
                    Return CType(Me(Me.tableYAPI_ELEMAN_ARSIV.BUHAR_DIS_NEMColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BUHAR_DIS_NEM' in table 'YAPI_ELEMAN_ARSIV' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableYAPI_ELEMAN_ARSIV.BUHAR_DIS_NEMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BUHAR_SURE() As String
            Get
                Try 
                    Return CType(Me(Me.tableYAPI_ELEMAN_ARSIV.BUHAR_SUREColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BUHAR_SURE' in table 'YAPI_ELEMAN_ARSIV' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableYAPI_ELEMAN_ARSIV.BUHAR_SUREColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CEPHE_KAPLAMASI() As String
            Get
                Try 
                    Return CType(Me(Me.tableYAPI_ELEMAN_ARSIV.CEPHE_KAPLAMASIColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CEPHE_KAPLAMASI' in table 'YAPI_ELEMAN_ARSIV' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableYAPI_ELEMAN_ARSIV.CEPHE_KAPLAMASIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ALPHA_I() As Double
            Get
                Try 
                    Return CType(Me(Me.tableYAPI_ELEMAN_ARSIV.ALPHA_IColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ALPHA_I' in table 'YAPI_ELEMAN_ARSIV' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableYAPI_ELEMAN_ARSIV.ALPHA_IColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ALPHA_D() As Double
            Get
                Try 
                    Return CType(Me(Me.tableYAPI_ELEMAN_ARSIV.ALPHA_DColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ALPHA_D' in table 'YAPI_ELEMAN_ARSIV' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableYAPI_ELEMAN_ARSIV.ALPHA_DColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsARSIV_ELEMAN_IDNull() As Boolean
            Return Me.IsNull(Me.tableYAPI_ELEMAN_ARSIV.ARSIV_ELEMAN_IDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetARSIV_ELEMAN_IDNull()
            Me(Me.tableYAPI_ELEMAN_ARSIV.ARSIV_ELEMAN_IDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsARSIV_ADINull() As Boolean
            Return Me.IsNull(Me.tableYAPI_ELEMAN_ARSIV.ARSIV_ADIColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetARSIV_ADINull()
            Me(Me.tableYAPI_ELEMAN_ARSIV.ARSIV_ADIColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsELEMAN_TIPI_KODUNull() As Boolean
            Return Me.IsNull(Me.tableYAPI_ELEMAN_ARSIV.ELEMAN_TIPI_KODUColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetELEMAN_TIPI_KODUNull()
            Me(Me.tableYAPI_ELEMAN_ARSIV.ELEMAN_TIPI_KODUColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsELEMAN_TIPI_ADINull() As Boolean
            Return Me.IsNull(Me.tableYAPI_ELEMAN_ARSIV.ELEMAN_TIPI_ADIColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetELEMAN_TIPI_ADINull()
            Me(Me.tableYAPI_ELEMAN_ARSIV.ELEMAN_TIPI_ADIColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsU_DEGERINull() As Boolean
            Return Me.IsNull(Me.tableYAPI_ELEMAN_ARSIV.U_DEGERIColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetU_DEGERINull()
            Me(Me.tableYAPI_ELEMAN_ARSIV.U_DEGERIColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsYOGUS_IC_SICAKLIKNull() As Boolean
            Return Me.IsNull(Me.tableYAPI_ELEMAN_ARSIV.YOGUS_IC_SICAKLIKColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetYOGUS_IC_SICAKLIKNull()
            Me(Me.tableYAPI_ELEMAN_ARSIV.YOGUS_IC_SICAKLIKColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsYOGUS_DIS_SICAKLIKNull() As Boolean
            Return Me.IsNull(Me.tableYAPI_ELEMAN_ARSIV.YOGUS_DIS_SICAKLIKColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetYOGUS_DIS_SICAKLIKNull()
            Me(Me.tableYAPI_ELEMAN_ARSIV.YOGUS_DIS_SICAKLIKColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsYOGUS_IC_NEMNull() As Boolean
            Return Me.IsNull(Me.tableYAPI_ELEMAN_ARSIV.YOGUS_IC_NEMColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetYOGUS_IC_NEMNull()
            Me(Me.tableYAPI_ELEMAN_ARSIV.YOGUS_IC_NEMColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsYOGUS_DIS_NEMNull() As Boolean
            Return Me.IsNull(Me.tableYAPI_ELEMAN_ARSIV.YOGUS_DIS_NEMColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetYOGUS_DIS_NEMNull()
            Me(Me.tableYAPI_ELEMAN_ARSIV.YOGUS_DIS_NEMColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsYOGUS_SURENull() As Boolean
            Return Me.IsNull(Me.tableYAPI_ELEMAN_ARSIV.YOGUS_SUREColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetYOGUS_SURENull()
            Me(Me.tableYAPI_ELEMAN_ARSIV.YOGUS_SUREColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsBUHAR_IC_SICAKLIKNull() As Boolean
            Return Me.IsNull(Me.tableYAPI_ELEMAN_ARSIV.BUHAR_IC_SICAKLIKColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetBUHAR_IC_SICAKLIKNull()
            Me(Me.tableYAPI_ELEMAN_ARSIV.BUHAR_IC_SICAKLIKColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsBUHAR_DIS_SICAKLIKNull() As Boolean
            Return Me.IsNull(Me.tableYAPI_ELEMAN_ARSIV.BUHAR_DIS_SICAKLIKColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetBUHAR_DIS_SICAKLIKNull()
            Me(Me.tableYAPI_ELEMAN_ARSIV.BUHAR_DIS_SICAKLIKColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsBUHAR_IC_NEMNull() As Boolean
            Return Me.IsNull(Me.tableYAPI_ELEMAN_ARSIV.BUHAR_IC_NEMColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetBUHAR_IC_NEMNull()
            Me(Me.tableYAPI_ELEMAN_ARSIV.BUHAR_IC_NEMColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsBUHAR_DIS_NEMNull() As Boolean
            Return Me.IsNull(Me.tableYAPI_ELEMAN_ARSIV.BUHAR_DIS_NEMColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetBUHAR_DIS_NEMNull()
            Me(Me.tableYAPI_ELEMAN_ARSIV.BUHAR_DIS_NEMColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsBUHAR_SURENull() As Boolean
            Return Me.IsNull(Me.tableYAPI_ELEMAN_ARSIV.BUHAR_SUREColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetBUHAR_SURENull()
            Me(Me.tableYAPI_ELEMAN_ARSIV.BUHAR_SUREColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCEPHE_KAPLAMASINull() As Boolean
            Return Me.IsNull(Me.tableYAPI_ELEMAN_ARSIV.CEPHE_KAPLAMASIColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCEPHE_KAPLAMASINull()
            Me(Me.tableYAPI_ELEMAN_ARSIV.CEPHE_KAPLAMASIColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsALPHA_INull() As Boolean
            Return Me.IsNull(Me.tableYAPI_ELEMAN_ARSIV.ALPHA_IColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetALPHA_INull()
            Me(Me.tableYAPI_ELEMAN_ARSIV.ALPHA_IColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsALPHA_DNull() As Boolean
            Return Me.IsNull(Me.tableYAPI_ELEMAN_ARSIV.ALPHA_DColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetALPHA_DNull()
            Me(Me.tableYAPI_ELEMAN_ARSIV.ALPHA_DColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class YAPI_ELEMAN_ARSIVRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As YAPI_ELEMAN_ARSIVRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As YAPI_ELEMAN_ARSIVRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As YAPI_ELEMAN_ARSIVRow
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
