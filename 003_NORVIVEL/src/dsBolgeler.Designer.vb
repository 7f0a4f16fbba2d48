'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class dsBolgeler
    Inherits Global.System.Data.DataSet
    
    Private tableBOLGELER As BOLGELERDataTable
    
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    Public ReadOnly Property BOLGELER() As BOLGELERDataTable
        Get
            Return Me.tableBOLGELER
        End Get
    End Property
    
    Private Sub InitClass()
        Me.DataSetName = "dsBolgeler"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsBolgeler.xsd"
        Me.EnforceConstraints = true
        Me.tableBOLGELER = New BOLGELERDataTable()
        MyBase.Tables.Add(Me.tableBOLGELER)
    End Sub
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Public Class BOLGELERDataTable
        Inherits Global.System.Data.TypedTableBase(Of BOLGELERRow)
        
        Friend columnBOLGE_KODU As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "BOLGELER"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Private Sub InitClass()
            Me.columnBOLGE_KODU = New Global.System.Data.DataColumn("BOLGE_KODU", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBOLGE_KODU)
            MyBase.Columns.Add(New Global.System.Data.DataColumn("BOLGE_ADI", GetType(String), Nothing, Global.System.Data.MappingType.Element))
        End Sub
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New BOLGELERRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(BOLGELERRow)
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class BOLGELERRow
        Inherits Global.System.Data.DataRow
        
        Private tableBOLGELER As BOLGELERDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableBOLGELER = CType(Me.Table,BOLGELERDataTable)
        End Sub
        
        Public Property BOLGE_KODU() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableBOLGELER.columnBOLGE_KODU),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BOLGE_KODU' in table 'BOLGELER' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBOLGELER.columnBOLGE_KODU) = value
            End Set
        End Property
    End Class
End Class
