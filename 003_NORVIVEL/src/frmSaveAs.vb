Imports System.Data.Odbc
Imports System.Data.OleDb

Partial Public Class frmSaveAs
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared by projeAdiUpdate, which sets its connection string again on every call and closes it
    ''' after the update.
    ''' </summary>
    Dim cn As New OleDbConnection

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#End Region


    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If TALNORIXUtils.checkSaveAsProjeAdi(tbProjeAdi.Text) Then 'Eğer yeni yapılmak istenen proje başka bir dosya ise

            Dim results As Integer

            results = frmMain.mesajVer("27", True, False, tbProjeAdi.Text) 'uyari mesajı veriliyor
            If results = 1 Then 'eğer Evet cevabı gelmişse evet


                '1. önce yeni bir projeID alınır. 
                'Bu önemlidir, çünkü asıl projenin id si kopya olduğu için yanlış nesnelerle işlem yapılabilir. 
                '2. daha sonra projenin id si hangi proje ise seçilmiş olduğundan seçilen projenin yeni adı atanarak 
                'yeni projeadı ile kayıt işlemi yapılır.
                '3. Son aşamada projede parametrelere ne olduysa bu şekilde saklanır. 
                'Çünkü hiçbir parametre değişmemiştir ve uygulamada bu parametreler öncesine göre çalışmaktadır. Bu yüzden tekrar kayıt edilmeleri gerekmez.

                ' 1. ProjeID bir yükseltilir
                AppMgr.projectId = TALNORIXUtils.getSequence("PROJE") 'yeni bir ProjeID alınıyor.

                ' 1. PROJE_ADI TMP_PROJE tablosunda güncellenmiş oluyor.
                projeAdiUpdate()

                ' 2. Şimdi projeadı da uygulama kimliğine tanıtılır.
                AppMgr.projeAdi = tbProjeAdi.Text
                Call TALNORIXUtils.saveProje()

                frmMain.olayitetikle("")

                AppMgr.frmMain.Text = "OBNEZO Isı Yalıtımı Programı - " & AppMgr.projeAdi
            End If

            ' Reached after both a Yes and a No answer; only a failed name check leaves the dialog
            ' open so another name can be typed.
            Me.Close()

        Else
            MsgBox("Aynı isimli başka bir proje bulunmaktadır!")
        End If
    End Sub

    Private Sub frmSaveAs_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.pnlFooter.BackColor = AppMgr.colorFooter
        Me.tbProjeAdi.Text = AppMgr.projeAdi
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Stores the typed name in the TMP_PROJE row whose PROJE_ID is 1; the WHERE clause does not
    ''' use AppMgr.projectId. The name is accepted when it is unique or equal to AppMgr.projeAdi.
    ''' </summary>
    Private Function projeAdiUpdate() As Boolean
        Dim DBpath As String = System.Configuration.ConfigurationSettings.AppSettings("ConnectionPath").ToString.Trim

        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;" & _
                              "Data Source=" & DBpath & AppMgr.userDB & ";" & _
                              "Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"

        ' btnOK_Click calls this before AppMgr.projeAdi is reassigned, so the second test compares
        ' against the name the dialog opened with.
        If TALNORIXUtils.checkSaveAsProjeAdi(tbProjeAdi.Text) Or tbProjeAdi.Text = AppMgr.projeAdi Then

            Dim sorgu As New Text.StringBuilder
            sorgu.Append("UPDATE TMP_PROJE SET ")
            sorgu.Append("PROJE_ADI = ?")
            sorgu.Append(" WHERE ")
            sorgu.Append("PROJE_ID = 1 ")

            Dim strsql As String = sorgu.ToString

            Dim prjCommand As New OleDb.OleDbCommand(strsql, cn)
            ' OLE DB binds ? markers by position, not by parameter name, so this parameter must
            ' stay first and match the single marker.
            prjCommand.Parameters.AddWithValue("@PROJE_ADI", tbProjeAdi.Text)

            Try
                cn.Open()
                prjCommand.ExecuteNonQuery()
                cn.Close()
            Catch ex As Exception
                MessageBox.Show("İşleme Devam Edilemiyor " & ex.Message)
            Finally
                cn.Close()
            End Try

            Return True
        Else
            MsgBox("Sistemde aynı isimli başka bir proje bulunmaktadır. Lütfen Proje adını değiştiriniz!")
            Return False
        End If

    End Function

    Private Sub frmSaveAs_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Disposed
        If Disposing Then
            If AppMgr.frmSaveAs Is Nothing = False Then
                AppMgr.frmSaveAs.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
        ' Cleared so AppMgr no longer holds a reference to a disposed form.
        AppMgr.frmSaveAs = Nothing
    End Sub

End Class
