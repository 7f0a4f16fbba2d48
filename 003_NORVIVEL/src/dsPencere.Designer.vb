'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class dsPencere
    Inherits Global.System.Data.DataSet
    
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    Private Sub InitClass()
        Me.DataSetName = "dsPencere"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsPencere.xsd"
        Me.EnforceConstraints = true
        MyBase.Tables.Add(New PENCEREDataTable())
    End Sub
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Public Class PENCEREDataTable
        Inherits Global.System.Data.TypedTableBase(Of PENCERERow)
        
        Friend columnPENCERE_ID As Global.System.Data.DataColumn
        
        Friend columnPROJE_ID As Global.System.Data.DataColumn
        
        Friend columnTIPI As Global.System.Data.DataColumn
        
        Friend columnSIRA_NO As Global.System.Data.DataColumn
        
        Friend columnU_DEGERI As Global.System.Data.DataColumn
        
        Friend columnGECIRME_FAKTORU As Global.System.Data.DataColumn
        
        Friend columnTOPLAM_ALAN As Global.System.Data.DataColumn
        
        Friend columnCAM_TIPI As Global.System.Data.DataColumn
        
        Friend columnUG As Global.System.Data.DataColumn
        
        Friend columnCERCEVE As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "PENCERE"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Private Sub InitClass()
            Me.columnPENCERE_ID = New Global.System.Data.DataColumn("PENCERE_ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPENCERE_ID)
            Me.columnPROJE_ID = New Global.System.Data.DataColumn("PROJE_ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROJE_ID)
            Me.columnTIPI = New Global.System.Data.DataColumn("TIPI", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTIPI)
            Me.columnSIRA_NO = New Global.System.Data.DataColumn("SIRA_NO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSIRA_NO)
            Me.columnU_DEGERI = New Global.System.Data.DataColumn("U_DEGERI", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnU_DEGERI)
            Me.columnGECIRME_FAKTORU = New Global.System.Data.DataColumn("GECIRME_FAKTORU", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGECIRME_FAKTORU)
            Me.columnTOPLAM_ALAN = New Global.System.Data.DataColumn("TOPLAM_ALAN", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTOPLAM_ALAN)
            Me.columnCAM_TIPI = New Global.System.Data.DataColumn("CAM_TIPI", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCAM_TIPI)
            Me.columnUG = New Global.System.Data.DataColumn("UG", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUG)
            Me.columnCERCEVE = New Global.System.Data.DataColumn("CERCEVE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCERCEVE)
        End Sub
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New PENCERERow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(PENCERERow)
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class PENCERERow
        Inherits Global.System.Data.DataRow
        
        Private tablePENCERE As PENCEREDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablePENCERE = CType(Me.Table,PENCEREDataTable)
        End Sub
        
        Public Property PENCERE_ID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePENCERE.columnPENCERE_ID),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PENCERE_ID' in table 'PENCERE' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePENCERE.columnPENCERE_ID) = value
            End Set
        End Property
        
        Public Property PROJE_ID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePENCERE.columnPROJE_ID),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROJE_ID' in table 'PENCERE' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePENCERE.columnPROJE_ID) = value
            End Set
        End Property
        
        Public Property TIPI() As String
            Get
                Try 
                    Return CType(Me(Me.tablePENCERE.columnTIPI),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TIPI' in table 'PENCERE' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePENCERE.columnTIPI) = value
            End Set
        End Property
        
        Public Property SIRA_NO() As String
            Get
                Try 
                    Return CType(Me(Me.tablePENCERE.columnSIRA_NO),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SIRA_NO' in table 'PENCERE' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePENCERE.columnSIRA_NO) = value
            End Set
        End Property
        
        Public Property U_DEGERI() As String
            Get
                Try 
                    Return CType(Me(Me.tablePENCERE.columnU_DEGERI),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'U_DEGERI' in table 'PENCERE' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePENCERE.columnU_DEGERI) = value
            End Set
        End Property
        
        Public Property GECIRME_FAKTORU() As String
            Get
                Try 
                    Return CType(Me(Me.tablePENCERE.columnGECIRME_FAKTORU),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GECIRME_FAKTORU' in table 'PENCERE' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePENCERE.columnGECIRME_FAKTORU) = value
            End Set
        End Property
        
        Public Property TOPLAM_ALAN() As String
            Get
                Try 
                    Return CType(Me(Me.tablePENCERE.columnTOPLAM_ALAN),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TOPLAM_ALAN' in table 'PENCERE' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePENCERE.columnTOPLAM_ALAN) = value
            End Set
        End Property
        
        Public Property CAM_TIPI() As String
            Get
                Try 
                    Return CType(Me(Me.tablePENCERE.columnCAM_TIPI),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CAM_TIPI' in table 'PENCERE' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePENCERE.columnCAM_TIPI) = value
            End Set
        End Property
        
        Public Property UG() As String
            Get
                Try 
                    Return CType(Me(Me.tablePENCERE.columnUG),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UG' in table 'PENCERE' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePENCERE.columnUG) = value
            End Set
        End Property
        
        Public Property CERCEVE() As String
            Get
                Try 
                    Return CType(Me(Me.tablePENCERE.columnCERCEVE),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CERCEVE' in table 'PENCERE' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePENCERE.columnCERCEVE) = value
            End Set
        End Property
    End Class
End Class
