'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class dsArsivYapiBileseni
    Inherits Global.System.Data.DataSet
    
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    Private Sub InitClass()
        Me.DataSetName = "dsArsivYapiBileseni"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsArsivYapiBileseni.xsd"
        Me.EnforceConstraints = true
        MyBase.Tables.Add(New YAPI_BILESEN_ARSIVDataTable())
    End Sub
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Public Class YAPI_BILESEN_ARSIVDataTable
        Inherits Global.System.Data.TypedTableBase(Of YAPI_BILESEN_ARSIVRow)
        
        Friend columnARSIV_BILESEN_ID As Global.System.Data.DataColumn
        
        Friend columnBILESEN_LIST_ID As Global.System.Data.DataColumn
        
        Friend columnKALINLIK As Global.System.Data.DataColumn
        
        Friend columnLAMBDA As Global.System.Data.DataColumn
        
        Friend columnMU As Global.System.Data.DataColumn
        
        Friend columnYOGUNLUK As Global.System.Data.DataColumn
        
        Friend columnDOSYA_YOLU As Global.System.Data.DataColumn
        
        Friend columnYOGUSMA As Global.System.Data.DataColumn
        
        Friend columnBILESEN_ADI As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "YAPI_BILESEN_ARSIV"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Private Sub InitClass()
            Me.columnARSIV_BILESEN_ID = New Global.System.Data.DataColumn("ARSIV_BILESEN_ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnARSIV_BILESEN_ID)
            MyBase.Columns.Add(New Global.System.Data.DataColumn("ARSIV_ELEMAN_ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("YAPI_BILESENI_SIRA", GetType(Integer), Nothing, Global.System.Data.MappingType.Element))
            Me.columnBILESEN_LIST_ID = New Global.System.Data.DataColumn("BILESEN_LIST_ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBILESEN_LIST_ID)
            Me.columnKALINLIK = New Global.System.Data.DataColumn("KALINLIK", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKALINLIK)
            Me.columnLAMBDA = New Global.System.Data.DataColumn("LAMBDA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLAMBDA)
            Me.columnMU = New Global.System.Data.DataColumn("MU", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMU)
            Me.columnYOGUNLUK = New Global.System.Data.DataColumn("YOGUNLUK", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYOGUNLUK)
            Me.columnDOSYA_YOLU = New Global.System.Data.DataColumn("DOSYA_YOLU", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDOSYA_YOLU)
            Me.columnYOGUSMA = New Global.System.Data.DataColumn("YOGUSMA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYOGUSMA)
            Me.columnBILESEN_ADI = New Global.System.Data.DataColumn("BILESEN_ADI", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBILESEN_ADI)
        End Sub
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New YAPI_BILESEN_ARSIVRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(YAPI_BILESEN_ARSIVRow)
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class YAPI_BILESEN_ARSIVRow
        Inherits Global.System.Data.DataRow
        
        Private tableYAPI_BILESEN_ARSIV As YAPI_BILESEN_ARSIVDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableYAPI_BILESEN_ARSIV = CType(Me.Table,YAPI_BILESEN_ARSIVDataTable)
        End Sub
        
        Public Property ARSIV_BILESEN_ID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableYAPI_BILESEN_ARSIV.columnARSIV_BILESEN_ID),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ARSIV_BILESEN_ID' in table 'YAPI_BILESEN_ARSIV' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableYAPI_BILESEN_ARSIV.columnARSIV_BILESEN_ID) = value
            End Set
        End Property
        
        Public Property BILESEN_LIST_ID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableYAPI_BILESEN_ARSIV.columnBILESEN_LIST_ID),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BILESEN_LIST_ID' in table 'YAPI_BILESEN_ARSIV' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableYAPI_BILESEN_ARSIV.columnBILESEN_LIST_ID) = value
            End Set
        End Property
        
        Public Property KALINLIK() As String
            Get
                Try 
                    Return CType(Me(Me.tableYAPI_BILESEN_ARSIV.columnKALINLIK),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'KALINLIK' in table 'YAPI_BILESEN_ARSIV' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableYAPI_BILESEN_ARSIV.columnKALINLIK) = value
            End Set
        End Property
        
        Public Property LAMBDA() As String
            Get
                Try 
                    Return CType(Me(Me.tableYAPI_BILESEN_ARSIV.columnLAMBDA),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LAMBDA' in table 'YAPI_BILESEN_ARSIV' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableYAPI_BILESEN_ARSIV.columnLAMBDA) = value
            End Set
        End Property
        
        Public Property MU() As String
            Get
                Try 
                    Return CType(Me(Me.tableYAPI_BILESEN_ARSIV.columnMU),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MU' in table 'YAPI_BILESEN_ARSIV' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableYAPI_BILESEN_ARSIV.columnMU) = value
            End Set
        End Property
        
        Public Property YOGUNLUK() As String
            Get
                Try 
                    Return CType(Me(Me.tableYAPI_BILESEN_ARSIV.columnYOGUNLUK),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'YOGUNLUK' in table 'YAPI_BILESEN_ARSIV' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableYAPI_BILESEN_ARSIV.columnYOGUNLUK) = value
            End Set
        End Property
        
        Public Property DOSYA_YOLU() As String
            Get
                Try 
                    Return CType(Me(Me.tableYAPI_BILESEN_ARSIV.columnDOSYA_YOLU),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DOSYA_YOLU' in table 'YAPI_BILESEN_ARSIV' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableYAPI_BILESEN_ARSIV.columnDOSYA_YOLU) = value
            End Set
        End Property
        
        Public Property YOGUSMA() As String
            Get
                Try 
                    Return CType(Me(Me.tableYAPI_BILESEN_ARSIV.columnYOGUSMA),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'YOGUSMA' in table 'YAPI_BILESEN_ARSIV' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableYAPI_BILESEN_ARSIV.columnYOGUSMA) = value
            End Set
        End Property
        
        Public Property BILESEN_ADI() As String
            Get
                Try 
                    Return CType(Me(Me.tableYAPI_BILESEN_ARSIV.columnBILESEN_ADI),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BILESEN_ADI' in table 'YAPI_BILESEN_ARSIV' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableYAPI_BILESEN_ARSIV.columnBILESEN_ADI) = value
            End Set
        End Property
    End Class
End Class
