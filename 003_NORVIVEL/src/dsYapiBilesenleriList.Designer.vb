'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class dsYapiBilesenleriList
    Inherits Global.System.Data.DataSet
    
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    Private Sub InitClass()
        Me.DataSetName = "dsYapiBilesenleriList"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsYapiBilesenleriList.xsd"
        Me.EnforceConstraints = true
        MyBase.Tables.Add(New YAPI_BILESENLERI_LISTDataTable())
    End Sub
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Public Class YAPI_BILESENLERI_LISTDataTable
        Inherits Global.System.Data.TypedTableBase(Of YAPI_BILESENLERI_LISTRow)
        
        Friend columnSIRA_NO_KOD As Global.System.Data.DataColumn
        
        Friend columnADI As Global.System.Data.DataColumn
        
        Friend columnBASLIK As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "YAPI_BILESENLERI_LIST"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Private Sub InitClass()
            MyBase.Columns.Add(New Global.System.Data.DataColumn("YAPI_BILESENI_LIST_ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element))
            Me.columnSIRA_NO_KOD = New Global.System.Data.DataColumn("SIRA_NO_KOD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSIRA_NO_KOD)
            Me.columnADI = New Global.System.Data.DataColumn("ADI", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnADI)
            Me.columnBASLIK = New Global.System.Data.DataColumn("BASLIK", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBASLIK)
            MyBase.Columns.Add(New Global.System.Data.DataColumn("YOGUNLUK", GetType(String), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("LAMBDA", GetType(String), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("MU", GetType(String), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("DOSYA_YOLU", GetType(String), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("DOSYA_YOLU_R", GetType(String), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("YOGUSMA", GetType(String), Nothing, Global.System.Data.MappingType.Element))
        End Sub
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New YAPI_BILESENLERI_LISTRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(YAPI_BILESENLERI_LISTRow)
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class YAPI_BILESENLERI_LISTRow
        Inherits Global.System.Data.DataRow
        
        Private tableYAPI_BILESENLERI_LIST As YAPI_BILESENLERI_LISTDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableYAPI_BILESENLERI_LIST = CType(Me.Table,YAPI_BILESENLERI_LISTDataTable)
        End Sub
        
        Public Property SIRA_NO_KOD() As String
            Get
                Try 
                    Return CType(Me(Me.tableYAPI_BILESENLERI_LIST.columnSIRA_NO_KOD),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SIRA_NO_KOD' in table 'YAPI_BILESENLERI_LIST' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableYAPI_BILESENLERI_LIST.columnSIRA_NO_KOD) = value
            End Set
        End Property
        
        Public Property ADI() As String
            Get
                Try 
                    Return CType(Me(Me.tableYAPI_BILESENLERI_LIST.columnADI),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ADI' in table 'YAPI_BILESENLERI_LIST' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableYAPI_BILESENLERI_LIST.columnADI) = value
            End Set
        End Property
        
        Public Property BASLIK() As String
            Get
                Try 
                    Return CType(Me(Me.tableYAPI_BILESENLERI_LIST.columnBASLIK),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BASLIK' in table 'YAPI_BILESENLERI_LIST' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableYAPI_BILESENLERI_LIST.columnBASLIK) = value
            End Set
        End Property
    End Class
End Class
