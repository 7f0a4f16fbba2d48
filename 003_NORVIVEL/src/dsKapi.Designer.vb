'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class dsKapi
    Inherits Global.System.Data.DataSet
    
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    Private Sub InitClass()
        Me.DataSetName = "dsKapi"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsKapi.xsd"
        Me.EnforceConstraints = true
        MyBase.Tables.Add(New KAPIDataTable())
    End Sub
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Public Class KAPIDataTable
        Inherits Global.System.Data.TypedTableBase(Of KAPIRow)
        
        Friend columnKAPI_ID As Global.System.Data.DataColumn
        
        Friend columnTIPI As Global.System.Data.DataColumn
        
        Friend columnSIRA_NO As Global.System.Data.DataColumn
        
        Friend columnU_DEGERI As Global.System.Data.DataColumn
        
        Friend columnTOPLAM_ALAN As Global.System.Data.DataColumn
        
        Friend columnKAPI_TIPI As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "KAPI"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Private Sub InitClass()
            Me.columnKAPI_ID = New Global.System.Data.DataColumn("KAPI_ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKAPI_ID)
            MyBase.Columns.Add(New Global.System.Data.DataColumn("PROJE_ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element))
            Me.columnTIPI = New Global.System.Data.DataColumn("TIPI", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTIPI)
            Me.columnSIRA_NO = New Global.System.Data.DataColumn("SIRA_NO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSIRA_NO)
            Me.columnU_DEGERI = New Global.System.Data.DataColumn("U_DEGERI", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnU_DEGERI)
            Me.columnTOPLAM_ALAN = New Global.System.Data.DataColumn("TOPLAM_ALAN", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTOPLAM_ALAN)
            Me.columnKAPI_TIPI = New Global.System.Data.DataColumn("KAPI_TIPI", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKAPI_TIPI)
        End Sub
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New KAPIRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(KAPIRow)
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class KAPIRow
        Inherits Global.System.Data.DataRow
        
        Private tableKAPI As KAPIDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableKAPI = CType(Me.Table,KAPIDataTable)
        End Sub
        
        Public Property KAPI_ID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableKAPI.columnKAPI_ID),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'KAPI_ID' in table 'KAPI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableKAPI.columnKAPI_ID) = value
            End Set
        End Property
        
        Public Property TIPI() As String
            Get
                Try 
                    Return CType(Me(Me.tableKAPI.columnTIPI),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TIPI' in table 'KAPI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableKAPI.columnTIPI) = value
            End Set
        End Property
        
        Public Property SIRA_NO() As String
            Get
                Try 
                    Return CType(Me(Me.tableKAPI.columnSIRA_NO),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SIRA_NO' in table 'KAPI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableKAPI.columnSIRA_NO) = value
            End Set
        End Property
        
        Public Property U_DEGERI() As String
            Get
                Try 
                    Return CType(Me(Me.tableKAPI.columnU_DEGERI),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'U_DEGERI' in table 'KAPI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableKAPI.columnU_DEGERI) = value
            End Set
        End Property
        
        Public Property TOPLAM_ALAN() As String
            Get
                Try 
                    Return CType(Me(Me.tableKAPI.columnTOPLAM_ALAN),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TOPLAM_ALAN' in table 'KAPI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableKAPI.columnTOPLAM_ALAN) = value
            End Set
        End Property
        
        Public Property KAPI_TIPI() As String
            Get
                Try 
                    Return CType(Me(Me.tableKAPI.columnKAPI_TIPI),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'KAPI_TIPI' in table 'KAPI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableKAPI.columnKAPI_TIPI) = value
            End Set
        End Property
    End Class
End Class
