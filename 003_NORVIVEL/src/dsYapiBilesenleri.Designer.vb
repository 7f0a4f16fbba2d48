'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class dsYapiBilesenleri
    Inherits Global.System.Data.DataSet
    
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    Private Sub InitClass()
        Me.DataSetName = "dsYapiBilesenleri"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsYapiBilesenleri.xsd"
        Me.EnforceConstraints = true
        MyBase.Tables.Add(New TMP_YAPI_BILESENLERIDataTable())
    End Sub
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Public Class TMP_YAPI_BILESENLERIDataTable
        Inherits Global.System.Data.TypedTableBase(Of TMP_YAPI_BILESENLERIRow)
        
        Friend columnYAPI_BILESENI_ID As Global.System.Data.DataColumn
        
        Friend columnYAPI_ELEMANI_ID As Global.System.Data.DataColumn
        
        Friend columnYAPI_BILESENI_SIRA As Global.System.Data.DataColumn
        
        Friend columnKALINLIK As Global.System.Data.DataColumn
        
        Friend columnLAMBDA As Global.System.Data.DataColumn
        
        Friend columnMU As Global.System.Data.DataColumn
        
        Friend columnYOGUNLUK As Global.System.Data.DataColumn
        
        Friend columnBILESEN_LIST_ID As Global.System.Data.DataColumn
        
        Friend columnDOSYA_YOLU As Global.System.Data.DataColumn
        
        Friend columnYOGUSMA As Global.System.Data.DataColumn
        
        Friend columnBILESEN_ADI As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "TMP_YAPI_BILESENLERI"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Private Sub InitClass()
            Me.columnYAPI_BILESENI_ID = New Global.System.Data.DataColumn("YAPI_BILESENI_ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYAPI_BILESENI_ID)
            Me.columnYAPI_ELEMANI_ID = New Global.System.Data.DataColumn("YAPI_ELEMANI_ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYAPI_ELEMANI_ID)
            MyBase.Columns.Add(New Global.System.Data.DataColumn("PROJE_ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element))
            Me.columnYAPI_BILESENI_SIRA = New Global.System.Data.DataColumn("YAPI_BILESENI_SIRA", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYAPI_BILESENI_SIRA)
            Me.columnKALINLIK = New Global.System.Data.DataColumn("KALINLIK", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKALINLIK)
            Me.columnLAMBDA = New Global.System.Data.DataColumn("LAMBDA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLAMBDA)
            Me.columnMU = New Global.System.Data.DataColumn("MU", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMU)
            Me.columnYOGUNLUK = New Global.System.Data.DataColumn("YOGUNLUK", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYOGUNLUK)
            Me.columnBILESEN_LIST_ID = New Global.System.Data.DataColumn("BILESEN_LIST_ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBILESEN_LIST_ID)
            Me.columnDOSYA_YOLU = New Global.System.Data.DataColumn("DOSYA_YOLU", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDOSYA_YOLU)
            Me.columnYOGUSMA = New Global.System.Data.DataColumn("YOGUSMA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYOGUSMA)
            Me.columnBILESEN_ADI = New Global.System.Data.DataColumn("BILESEN_ADI", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBILESEN_ADI)
        End Sub
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New TMP_YAPI_BILESENLERIRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(TMP_YAPI_BILESENLERIRow)
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class TMP_YAPI_BILESENLERIRow
        Inherits Global.System.Data.DataRow
        
        Private tableTMP_YAPI_BILESENLERI As TMP_YAPI_BILESENLERIDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTMP_YAPI_BILESENLERI = CType(Me.Table,TMP_YAPI_BILESENLERIDataTable)
        End Sub
        
        Public Property YAPI_BILESENI_ID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTMP_YAPI_BILESENLERI.columnYAPI_BILESENI_ID),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'YAPI_BILESENI_ID' in table 'TMP_YAPI_BILESENLERI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTMP_YAPI_BILESENLERI.columnYAPI_BILESENI_ID) = value
            End Set
        End Property
        
        Public Property YAPI_ELEMANI_ID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTMP_YAPI_BILESENLERI.columnYAPI_ELEMANI_ID),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'YAPI_ELEMANI_ID' in table 'TMP_YAPI_BILESENLERI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTMP_YAPI_BILESENLERI.columnYAPI_ELEMANI_ID) = value
            End Set
        End Property
        
        Public Property YAPI_BILESENI_SIRA() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTMP_YAPI_BILESENLERI.columnYAPI_BILESENI_SIRA),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'YAPI_BILESENI_SIRA' in table 'TMP_YAPI_BILESENLERI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTMP_YAPI_BILESENLERI.columnYAPI_BILESENI_SIRA) = value
            End Set
        End Property
        
        Public Property KALINLIK() As String
            Get
                Try 
                    Return CType(Me(Me.tableTMP_YAPI_BILESENLERI.columnKALINLIK),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'KALINLIK' in table 'TMP_YAPI_BILESENLERI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTMP_YAPI_BILESENLERI.columnKALINLIK) = value
            End Set
        End Property
        
        Public Property LAMBDA() As String
            Get
                Try 
                    Return CType(Me(Me.tableTMP_YAPI_BILESENLERI.columnLAMBDA),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LAMBDA' in table 'TMP_YAPI_BILESENLERI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTMP_YAPI_BILESENLERI.columnLAMBDA) = value
            End Set
        End Property
        
        Public Property MU() As String
            Get
                Try 
                    Return CType(Me(Me.tableTMP_YAPI_BILESENLERI.columnMU),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MU' in table 'TMP_YAPI_BILESENLERI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTMP_YAPI_BILESENLERI.columnMU) = value
            End Set
        End Property
        
        Public Property YOGUNLUK() As String
            Get
                Try 
                    Return CType(Me(Me.tableTMP_YAPI_BILESENLERI.columnYOGUNLUK),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'YOGUNLUK' in table 'TMP_YAPI_BILESENLERI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTMP_YAPI_BILESENLERI.columnYOGUNLUK) = value
            End Set
        End Property
        
        Public Property BILESEN_LIST_ID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTMP_YAPI_BILESENLERI.columnBILESEN_LIST_ID),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BILESEN_LIST_ID' in table 'TMP_YAPI_BILESENLERI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTMP_YAPI_BILESENLERI.columnBILESEN_LIST_ID) = value
            End Set
        End Property
        
        Public Property DOSYA_YOLU() As String
            Get
                Try 
                    Return CType(Me(Me.tableTMP_YAPI_BILESENLERI.columnDOSYA_YOLU),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DOSYA_YOLU' in table 'TMP_YAPI_BILESENLERI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTMP_YAPI_BILESENLERI.columnDOSYA_YOLU) = value
            End Set
        End Property
        
        Public Property YOGUSMA() As String
            Get
                Try 
                    Return CType(Me(Me.tableTMP_YAPI_BILESENLERI.columnYOGUSMA),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'YOGUSMA' in table 'TMP_YAPI_BILESENLERI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTMP_YAPI_BILESENLERI.columnYOGUSMA) = value
            End Set
        End Property
        
        Public Property BILESEN_ADI() As String
            Get
                Try 
                    Return CType(Me(Me.tableTMP_YAPI_BILESENLERI.columnBILESEN_ADI),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BILESEN_ADI' in table 'TMP_YAPI_BILESENLERI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTMP_YAPI_BILESENLERI.columnBILESEN_ADI) = value
            End Set
        End Property
    End Class
End Class
