''' <summary>
''' Dialog that takes a value in tbArsivAdi. OK checks that it is not blank, stores it in
''' AppMgr.arsivAdi, sets blnArsivAdEkle, reports the change and returns to the owner form. Cancel
''' just closes the dialog.
''' </summary>
Public Class frmArsivAd

    Public Sub New()
        InitializeComponent()
    End Sub


    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        Me.ErrorProvider1.Dispose() 'hata msglerini silmek icin

        ' If the check fails, the form stays open and the error icon shows beside the box.
        If errorValidating1() Then
            AppMgr.arsivAdi = Me.tbArsivAdi.Text
            AppMgr.blnArsivAdEkle = True
            frmMain.mesajVer("7", False, False, "")

            TALNORIXUtils.KayitDegisti()
            Me.Owner.Activate()
            Me.Owner.Focus()
            Me.Close()

        End If

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()

    End Sub

    ''' <summary>
    ''' Only spaces are trimmed, so "   " fails while an entry of only tabs passes; the error icon
    ''' is placed on the left of the box.
    ''' </summary>
    Private Function errorValidating1() As Boolean
        errorValidating1 = True

        If Me.tbArsivAdi.Text.Trim(" "c) = "" Then
            Me.ErrorProvider1.SetError(Me.tbArsivAdi, "Boş Bırakılamaz")
            ErrorProvider1.SetIconAlignment(tbArsivAdi, ErrorIconAlignment.MiddleLeft)
            errorValidating1 = False

        End If
    End Function

    Private Sub frmArsivAd_Disposed(sender As Object, e As System.EventArgs) Handles Me.Disposed
        If disposing Then
            If AppMgr.frmArsivAd IsNot Nothing Then
                AppMgr.frmArsivAd.Dispose()
            End If

        End If

        MyBase.Dispose(disposing)

        ' This is cleared after disposal so that AppMgr no longer refers to this form.
        AppMgr.frmArsivAd = Nothing
    End Sub

    Private Sub frmArsivAd_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.pnlFooter.BackColor = AppMgr.colorFooter
        Me.Label1.BackColor = AppMgr.colorFooter
    End Sub
End Class
