'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class dsPencereYon
    Inherits Global.System.Data.DataSet
    
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    Private Sub InitClass()
        Me.DataSetName = "dsPencereYon"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsPencereYon.xsd"
        Me.EnforceConstraints = true
        MyBase.Tables.Add(New PENCERE_YONDataTable())
    End Sub
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Public Class PENCERE_YONDataTable
        Inherits Global.System.Data.TypedTableBase(Of PENCERE_YONRow)
        
        Friend columnPENCERE_ID As Global.System.Data.DataColumn
        
        Friend columnYON_ID As Global.System.Data.DataColumn
        
        Friend columnALAN As Global.System.Data.DataColumn
        
        Friend columnGOLGE_FAKTORU As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "PENCERE_YON"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Private Sub InitClass()
            Me.columnPENCERE_ID = New Global.System.Data.DataColumn("PENCERE_ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPENCERE_ID)
            MyBase.Columns.Add(New Global.System.Data.DataColumn("PROJE_ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element))
            Me.columnYON_ID = New Global.System.Data.DataColumn("YON_ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYON_ID)
            Me.columnALAN = New Global.System.Data.DataColumn("ALAN", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnALAN)
            Me.columnGOLGE_FAKTORU = New Global.System.Data.DataColumn("GOLGE_FAKTORU", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGOLGE_FAKTORU)
        End Sub
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New PENCERE_YONRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(PENCERE_YONRow)
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class PENCERE_YONRow
        Inherits Global.System.Data.DataRow
        
        Private tablePENCERE_YON As PENCERE_YONDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablePENCERE_YON = CType(Me.Table,PENCERE_YONDataTable)
        End Sub
        
        Public Property PENCERE_ID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePENCERE_YON.columnPENCERE_ID),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PENCERE_ID' in table 'PENCERE_YON' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePENCERE_YON.columnPENCERE_ID) = value
            End Set
        End Property
        
        Public Property YON_ID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePENCERE_YON.columnYON_ID),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'YON_ID' in table 'PENCERE_YON' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePENCERE_YON.columnYON_ID) = value
            End Set
        End Property
        
        Public Property ALAN() As String
            Get
                Try 
                    Return CType(Me(Me.tablePENCERE_YON.columnALAN),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ALAN' in table 'PENCERE_YON' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePENCERE_YON.columnALAN) = value
            End Set
        End Property
        
        Public Property GOLGE_FAKTORU() As String
            Get
                Try 
                    Return CType(Me(Me.tablePENCERE_YON.columnGOLGE_FAKTORU),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GOLGE_FAKTORU' in table 'PENCERE_YON' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePENCERE_YON.columnGOLGE_FAKTORU) = value
            End Set
        End Property
    End Class
End Class
