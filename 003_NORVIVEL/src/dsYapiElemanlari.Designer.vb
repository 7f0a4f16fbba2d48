'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class dsYapiElemanlari
    Inherits Global.System.Data.DataSet
    
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    Private Sub InitClass()
        Me.DataSetName = "dsYapiElemanlari"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsYapiElemanlari.xsd"
        Me.EnforceConstraints = true
        MyBase.Tables.Add(New TMP_YAPI_ELEMANLARIDataTable())
    End Sub
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Public Class TMP_YAPI_ELEMANLARIDataTable
        Inherits Global.System.Data.TypedTableBase(Of TMP_YAPI_ELEMANLARIRow)
        
        Friend columnYAPI_ELEMANI_ID As Global.System.Data.DataColumn
        
        Friend columnELEMAN_NO As Global.System.Data.DataColumn
        
        Friend columnTIPI As Global.System.Data.DataColumn
        
        Friend columnALAN As Global.System.Data.DataColumn
        
        Friend columnU_DEGERI As Global.System.Data.DataColumn
        
        Friend columnALPHA_I As Global.System.Data.DataColumn
        
        Friend columnALPHA_D As Global.System.Data.DataColumn
        
        Friend columnLAST_UPDATE_STATU_F As Global.System.Data.DataColumn
        
        Friend columnLAST_UPDATE_STATU_B As Global.System.Data.DataColumn
        
        Friend columnLAST_UPDATE_STATU_Y As Global.System.Data.DataColumn
        
        Friend columnLAST_UPDATE_STATU_Z As Global.System.Data.DataColumn
        
        Friend columnLAST_UPDATE_STATU_R As Global.System.Data.DataColumn
        
        Friend columnANAMESAJ As Global.System.Data.DataColumn
        
        Friend columnANAMESAJ2 As Global.System.Data.DataColumn
        
        Friend columnUC_DERECE As Global.System.Data.DataColumn
        
        Friend columnYOGUSAN_MALZEME As Global.System.Data.DataColumn
        
        Friend columnYOGUS_IC_SICAKLIK As Global.System.Data.DataColumn
        
        Friend columnYOGUS_DIS_SICAKLIK As Global.System.Data.DataColumn
        
        Friend columnYOGUS_IC_NEM As Global.System.Data.DataColumn
        
        Friend columnYOGUS_DIS_NEM As Global.System.Data.DataColumn
        
        Friend columnYOGUS_SURE As Global.System.Data.DataColumn
        
        Friend columnYOGUS_U_DEGERI As Global.System.Data.DataColumn
        
        Friend columnYOGUSMA_KOLON1 As Global.System.Data.DataColumn
        
        Friend columnYOGUSMA_KOLON2 As Global.System.Data.DataColumn
        
        Friend columnBUHAR_IC_SICAKLIK As Global.System.Data.DataColumn
        
        Friend columnBUHAR_DIS_SICAKLIK As Global.System.Data.DataColumn
        
        Friend columnBUHAR_IC_NEM As Global.System.Data.DataColumn
        
        Friend columnBUHAR_DIS_NEM As Global.System.Data.DataColumn
        
        Friend columnBUHAR_SURE As Global.System.Data.DataColumn
        
        Friend columnCEPHE_KAPLAMASI As Global.System.Data.DataColumn
        
        Friend columnTIPI_ADI As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "TMP_YAPI_ELEMANLARI"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Private Sub InitClass()
            Me.columnYAPI_ELEMANI_ID = New Global.System.Data.DataColumn("YAPI_ELEMANI_ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYAPI_ELEMANI_ID)
            MyBase.Columns.Add(New Global.System.Data.DataColumn("PROJE_ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element))
            Me.columnELEMAN_NO = New Global.System.Data.DataColumn("ELEMAN_NO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnELEMAN_NO)
            Me.columnTIPI = New Global.System.Data.DataColumn("TIPI", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTIPI)
            Me.columnALAN = New Global.System.Data.DataColumn("ALAN", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnALAN)
            Me.columnU_DEGERI = New Global.System.Data.DataColumn("U_DEGERI", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnU_DEGERI)
            Me.columnALPHA_I = New Global.System.Data.DataColumn("ALPHA_I", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnALPHA_I)
            Me.columnALPHA_D = New Global.System.Data.DataColumn("ALPHA_D", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnALPHA_D)
            Me.columnLAST_UPDATE_STATU_F = New Global.System.Data.DataColumn("LAST_UPDATE_STATU_F", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLAST_UPDATE_STATU_F)
            Me.columnLAST_UPDATE_STATU_B = New Global.System.Data.DataColumn("LAST_UPDATE_STATU_B", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLAST_UPDATE_STATU_B)
            Me.columnLAST_UPDATE_STATU_Y = New Global.System.Data.DataColumn("LAST_UPDATE_STATU_Y", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLAST_UPDATE_STATU_Y)
            Me.columnLAST_UPDATE_STATU_Z = New Global.System.Data.DataColumn("LAST_UPDATE_STATU_Z", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLAST_UPDATE_STATU_Z)
            Me.columnLAST_UPDATE_STATU_R = New Global.System.Data.DataColumn("LAST_UPDATE_STATU_R", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLAST_UPDATE_STATU_R)
            Me.columnANAMESAJ = New Global.System.Data.DataColumn("ANAMESAJ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnANAMESAJ)
            Me.columnANAMESAJ2 = New Global.System.Data.DataColumn("ANAMESAJ2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnANAMESAJ2)
            Me.columnUC_DERECE = New Global.System.Data.DataColumn("UC_DERECE", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUC_DERECE)
            Me.columnYOGUSAN_MALZEME = New Global.System.Data.DataColumn("YOGUSAN_MALZEME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYOGUSAN_MALZEME)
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
            Me.columnYOGUS_U_DEGERI = New Global.System.Data.DataColumn("YOGUS_U_DEGERI", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYOGUS_U_DEGERI)
            Me.columnYOGUSMA_KOLON1 = New Global.System.Data.DataColumn("YOGUSMA_KOLON1", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYOGUSMA_KOLON1)
            Me.columnYOGUSMA_KOLON2 = New Global.System.Data.DataColumn("YOGUSMA_KOLON2", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYOGUSMA_KOLON2)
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
            Me.columnTIPI_ADI = New Global.System.Data.DataColumn("TIPI_ADI", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTIPI_ADI)
        End Sub
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New TMP_YAPI_ELEMANLARIRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(TMP_YAPI_ELEMANLARIRow)
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class TMP_YAPI_ELEMANLARIRow
        Inherits Global.System.Data.DataRow
        
        Private tableTMP_YAPI_ELEMANLARI As TMP_YAPI_ELEMANLARIDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTMP_YAPI_ELEMANLARI = CType(Me.Table,TMP_YAPI_ELEMANLARIDataTable)
        End Sub
        
        Public Property YAPI_ELEMANI_ID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTMP_YAPI_ELEMANLARI.columnYAPI_ELEMANI_ID),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'YAPI_ELEMANI_ID' in table 'TMP_YAPI_ELEMANLARI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTMP_YAPI_ELEMANLARI.columnYAPI_ELEMANI_ID) = value
            End Set
        End Property
        
        Public Property ELEMAN_NO() As String
            Get
                Try 
                    Return CType(Me(Me.tableTMP_YAPI_ELEMANLARI.columnELEMAN_NO),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ELEMAN_NO' in table 'TMP_YAPI_ELEMANLARI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTMP_YAPI_ELEMANLARI.columnELEMAN_NO) = value
            End Set
        End Property
        
        Public Property TIPI() As String
            Get
                Try 
                    Return CType(Me(Me.tableTMP_YAPI_ELEMANLARI.columnTIPI),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TIPI' in table 'TMP_YAPI_ELEMANLARI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTMP_YAPI_ELEMANLARI.columnTIPI) = value
            End Set
        End Property
        
        Public Property ALAN() As String
            Get
                Try 
                    Return CType(Me(Me.tableTMP_YAPI_ELEMANLARI.columnALAN),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ALAN' in table 'TMP_YAPI_ELEMANLARI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTMP_YAPI_ELEMANLARI.columnALAN) = value
            End Set
        End Property
        
        Public Property U_DEGERI() As String
            Get
                Try 
                    Return CType(Me(Me.tableTMP_YAPI_ELEMANLARI.columnU_DEGERI),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'U_DEGERI' in table 'TMP_YAPI_ELEMANLARI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTMP_YAPI_ELEMANLARI.columnU_DEGERI) = value
            End Set
        End Property
        
        Public Property ALPHA_I() As String
            Get
                Try 
                    Return CType(Me(Me.tableTMP_YAPI_ELEMANLARI.columnALPHA_I),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ALPHA_I' in table 'TMP_YAPI_ELEMANLARI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTMP_YAPI_ELEMANLARI.columnALPHA_I) = value
            End Set
        End Property
        
        Public Property ALPHA_D() As String
            Get
                Try 
                    Return CType(Me(Me.tableTMP_YAPI_ELEMANLARI.columnALPHA_D),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ALPHA_D' in table 'TMP_YAPI_ELEMANLARI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTMP_YAPI_ELEMANLARI.columnALPHA_D) = value
            End Set
        End Property
        
        Public Property LAST_UPDATE_STATU_F() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableTMP_YAPI_ELEMANLARI.columnLAST_UPDATE_STATU_F),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LAST_UPDATE_STATU_F' in table 'TMP_YAPI_ELEMANLARI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTMP_YAPI_ELEMANLARI.columnLAST_UPDATE_STATU_F) = value
            End Set
        End Property
        
        Public Property LAST_UPDATE_STATU_B() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableTMP_YAPI_ELEMANLARI.columnLAST_UPDATE_STATU_B),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LAST_UPDATE_STATU_B' in table 'TMP_YAPI_ELEMANLARI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTMP_YAPI_ELEMANLARI.columnLAST_UPDATE_STATU_B) = value
            End Set
        End Property
        
        Public Property LAST_UPDATE_STATU_Y() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableTMP_YAPI_ELEMANLARI.columnLAST_UPDATE_STATU_Y),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LAST_UPDATE_STATU_Y' in table 'TMP_YAPI_ELEMANLARI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTMP_YAPI_ELEMANLARI.columnLAST_UPDATE_STATU_Y) = value
            End Set
        End Property
        
        Public Property LAST_UPDATE_STATU_Z() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableTMP_YAPI_ELEMANLARI.columnLAST_UPDATE_STATU_Z),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LAST_UPDATE_STATU_Z' in table 'TMP_YAPI_ELEMANLARI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTMP_YAPI_ELEMANLARI.columnLAST_UPDATE_STATU_Z) = value
            End Set
        End Property
        
        Public Property LAST_UPDATE_STATU_R() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableTMP_YAPI_ELEMANLARI.columnLAST_UPDATE_STATU_R),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LAST_UPDATE_STATU_R' in table 'TMP_YAPI_ELEMANLARI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTMP_YAPI_ELEMANLARI.columnLAST_UPDATE_STATU_R) = value
            End Set
        End Property
        
        Public Property ANAMESAJ() As String
            Get
                Try 
                    Return CType(Me(Me.tableTMP_YAPI_ELEMANLARI.columnANAMESAJ),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ANAMESAJ' in table 'TMP_YAPI_ELEMANLARI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTMP_YAPI_ELEMANLARI.columnANAMESAJ) = value
            End Set
        End Property
        
        Public Property ANAMESAJ2() As String
            Get
                Try 
                    Return CType(Me(Me.tableTMP_YAPI_ELEMANLARI.columnANAMESAJ2),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ANAMESAJ2' in table 'TMP_YAPI_ELEMANLARI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTMP_YAPI_ELEMANLARI.columnANAMESAJ2) = value
            End Set
        End Property
        
        Public Property UC_DERECE() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableTMP_YAPI_ELEMANLARI.columnUC_DERECE),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UC_DERECE' in table 'TMP_YAPI_ELEMANLARI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTMP_YAPI_ELEMANLARI.columnUC_DERECE) = value
            End Set
        End Property
        
        Public Property YOGUSAN_MALZEME() As String
            Get
                Try 
                    Return CType(Me(Me.tableTMP_YAPI_ELEMANLARI.columnYOGUSAN_MALZEME),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'YOGUSAN_MALZEME' in table 'TMP_YAPI_ELEMANLARI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTMP_YAPI_ELEMANLARI.columnYOGUSAN_MALZEME) = value
            End Set
        End Property
        
        Public Property YOGUS_IC_SICAKLIK() As String
            Get
                Try 
                    Return CType(Me(Me.tableTMP_YAPI_ELEMANLARI.columnYOGUS_IC_SICAKLIK),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'YOGUS_IC_SICAKLIK' in table 'TMP_YAPI_ELEMANLARI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTMP_YAPI_ELEMANLARI.columnYOGUS_IC_SICAKLIK) = value
            End Set
        End Property
        
        Public Property YOGUS_DIS_SICAKLIK() As String
            Get
                Try 
                    Return CType(Me(Me.tableTMP_YAPI_ELEMANLARI.columnYOGUS_DIS_SICAKLIK),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'YOGUS_DIS_SICAKLIK' in table 'TMP_YAPI_ELEMANLARI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTMP_YAPI_ELEMANLARI.columnYOGUS_DIS_SICAKLIK) = value
            End Set
        End Property
        
        Public Property YOGUS_IC_NEM() As String
            Get
                Try 
                    Return CType(Me(Me.tableTMP_YAPI_ELEMANLARI.columnYOGUS_IC_NEM),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'YOGUS_IC_NEM' in table 'TMP_YAPI_ELEMANLARI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTMP_YAPI_ELEMANLARI.columnYOGUS_IC_NEM) = value
            End Set
        End Property
        
        Public Property YOGUS_DIS_NEM() As String
            Get
                Try 
                    Return CType(Me(Me.tableTMP_YAPI_ELEMANLARI.columnYOGUS_DIS_NEM),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'YOGUS_DIS_NEM' in table 'TMP_YAPI_ELEMANLARI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTMP_YAPI_ELEMANLARI.columnYOGUS_DIS_NEM) = value
            End Set
        End Property
        
        Public Property YOGUS_SURE() As String
            Get
                Try 
                    Return CType(Me(Me.tableTMP_YAPI_ELEMANLARI.columnYOGUS_SURE),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'YOGUS_SURE' in table 'TMP_YAPI_ELEMANLARI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTMP_YAPI_ELEMANLARI.columnYOGUS_SURE) = value
            End Set
        End Property
        
        Public Property YOGUS_U_DEGERI() As String
            Get
                Try 
                    Return CType(Me(Me.tableTMP_YAPI_ELEMANLARI.columnYOGUS_U_DEGERI),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'YOGUS_U_DEGERI' in table 'TMP_YAPI_ELEMANLARI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTMP_YAPI_ELEMANLARI.columnYOGUS_U_DEGERI) = value
            End Set
        End Property
        
        Public Property YOGUSMA_KOLON1() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTMP_YAPI_ELEMANLARI.columnYOGUSMA_KOLON1),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'YOGUSMA_KOLON1' in table 'TMP_YAPI_ELEMANLARI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTMP_YAPI_ELEMANLARI.columnYOGUSMA_KOLON1) = value
            End Set
        End Property
        
        Public Property YOGUSMA_KOLON2() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTMP_YAPI_ELEMANLARI.columnYOGUSMA_KOLON2),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'YOGUSMA_KOLON2' in table 'TMP_YAPI_ELEMANLARI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTMP_YAPI_ELEMANLARI.columnYOGUSMA_KOLON2) = value
            End Set
        End Property
        
        Public Property BUHAR_IC_SICAKLIK() As String
            Get
                Try 
                    Return CType(Me(Me.tableTMP_YAPI_ELEMANLARI.columnBUHAR_IC_SICAKLIK),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BUHAR_IC_SICAKLIK' in table 'TMP_YAPI_ELEMANLARI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTMP_YAPI_ELEMANLARI.columnBUHAR_IC_SICAKLIK) = value
            End Set
        End Property
        
        Public Property BUHAR_DIS_SICAKLIK() As String
            Get
                Try 
                    Return CType(Me(Me.tableTMP_YAPI_ELEMANLARI.columnBUHAR_DIS_SICAKLIK),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BUHAR_DIS_SICAKLIK' in table 'TMP_YAPI_ELEMANLARI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTMP_YAPI_ELEMANLARI.columnBUHAR_DIS_SICAKLIK) = value
            End Set
        End Property
        
        Public Property BUHAR_IC_NEM() As String
            Get
                Try 
                    Return CType(Me(Me.tableTMP_YAPI_ELEMANLARI.columnBUHAR_IC_NEM),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BUHAR_IC_NEM' in table 'TMP_YAPI_ELEMANLARI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTMP_YAPI_ELEMANLARI.columnBUHAR_IC_NEM) = value
            End Set
        End Property
        
        Public Property BUHAR_DIS_NEM() As String
            Get
                Try 
                    Return CType(Me(Me.tableTMP_YAPI_ELEMANLARI.columnBUHAR_DIS_NEM),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BUHAR_DIS_NEM' in table 'TMP_YAPI_ELEMANLARI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTMP_YAPI_ELEMANLARI.columnBUHAR_DIS_NEM) = value
            End Set
        End Property
        
        Public Property BUHAR_SURE() As String
            Get
                Try 
                    Return CType(Me(Me.tableTMP_YAPI_ELEMANLARI.columnBUHAR_SURE),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BUHAR_SURE' in table 'TMP_YAPI_ELEMANLARI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTMP_YAPI_ELEMANLARI.columnBUHAR_SURE) = value
            End Set
        End Property
        
        Public Property CEPHE_KAPLAMASI() As String
            Get
                Try 
                    Return CType(Me(Me.tableTMP_YAPI_ELEMANLARI.columnCEPHE_KAPLAMASI),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CEPHE_KAPLAMASI' in table 'TMP_YAPI_ELEMANLARI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTMP_YAPI_ELEMANLARI.columnCEPHE_KAPLAMASI) = value
            End Set
        End Property
        
        Public Property TIPI_ADI() As String
            Get
                Try 
                    Return CType(Me(Me.tableTMP_YAPI_ELEMANLARI.columnTIPI_ADI),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TIPI_ADI' in table 'TMP_YAPI_ELEMANLARI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTMP_YAPI_ELEMANLARI.columnTIPI_ADI) = value
            End Set
        End Property
        
        Public Function IsYOGUS_IC_SICAKLIKNull() As Boolean
            Return Me.IsNull(Me.tableTMP_YAPI_ELEMANLARI.columnYOGUS_IC_SICAKLIK)
        End Function
        
        Public Function IsYOGUS_DIS_SICAKLIKNull() As Boolean
            Return Me.IsNull(Me.tableTMP_YAPI_ELEMANLARI.columnYOGUS_DIS_SICAKLIK)
        End Function
        
        Public Function IsYOGUS_IC_NEMNull() As Boolean
            Return Me.IsNull(Me.tableTMP_YAPI_ELEMANLARI.columnYOGUS_IC_NEM)
        End Function
        
        Public Function IsYOGUS_DIS_NEMNull() As Boolean
            Return Me.IsNull(Me.tableTMP_YAPI_ELEMANLARI.columnYOGUS_DIS_NEM)
        End Function
        
        Public Function IsYOGUS_SURENull() As Boolean
            Return Me.IsNull(Me.tableTMP_YAPI_ELEMANLARI.columnYOGUS_SURE)
        End Function
        
        Public Function IsBUHAR_IC_SICAKLIKNull() As Boolean
            Return Me.IsNull(Me.tableTMP_YAPI_ELEMANLARI.columnBUHAR_IC_SICAKLIK)
        End Function
        
        Public Function IsBUHAR_DIS_SICAKLIKNull() As Boolean
            Return Me.IsNull(Me.tableTMP_YAPI_ELEMANLARI.columnBUHAR_DIS_SICAKLIK)
        End Function
        
        Public Function IsBUHAR_IC_NEMNull() As Boolean
            Return Me.IsNull(Me.tableTMP_YAPI_ELEMANLARI.columnBUHAR_IC_NEM)
        End Function
        
        Public Function IsBUHAR_DIS_NEMNull() As Boolean
            Return Me.IsNull(Me.tableTMP_YAPI_ELEMANLARI.columnBUHAR_DIS_NEM)
        End Function
        
        Public Function IsBUHAR_SURENull() As Boolean
            Return Me.IsNull(Me.tableTMP_YAPI_ELEMANLARI.columnBUHAR_SURE)
        End Function
        
        Public Function IsCEPHE_KAPLAMASINull() As Boolean
            Return Me.IsNull(Me.tableTMP_YAPI_ELEMANLARI.columnCEPHE_KAPLAMASI)
        End Function
        
        Public Function IsTIPI_ADINull() As Boolean
            Return Me.IsNull(Me.tableTMP_YAPI_ELEMANLARI.columnTIPI_ADI)
        End Function
    End Class
End Class
