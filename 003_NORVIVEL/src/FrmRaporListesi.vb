''' <summary>
''' A report-selection dialog: eleven ticked boxes become the flags r1 to r11, which btnOK_Click
''' passes, with a PDF or Excel choice, to TALNORIXUtils.rptTotal on a separate STA worker thread.
''' While the worker runs, Timer1 moves ProgressBar1 toward AppMgr.ValueAlt. At the end the worker
''' resets that shared value and hands bitir to the UI thread, which re-enables OK and closes the
''' form. The report boxes' change handlers recount the ticks to keep the select-all box in step,
''' and chkPdf and chkExcel keep each other opposite.
''' </summary>
Public Class frmRaporListesi
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    ''' <summary>
    ''' Count of ticked report boxes found by the latest ChekKontrol pass; it is reset to 0 at the
    ''' start of each pass.
    ''' </summary>
    Dim chekSayi As Integer = 0
    ''' <summary>
    ''' A new thread is made on each OK that passes the check; calistir ends it with Abort.
    ''' </summary>
    Private myThread As Threading.Thread
    'Rapor için kullanılacak değerler
    Dim r1 As Boolean = False
    Dim r2 As Boolean = False
    Dim r3 As Boolean = False
    Dim r4 As Boolean = False
    Dim r5 As Boolean = False
    Dim r6 As Boolean = False
    Dim r7 As Boolean = False
    Dim r8 As Boolean = False
    Dim r9 As Boolean = False
    Dim r10 As Boolean = False
    Dim r11 As Boolean = False



    Private Sub frmRaporListesi_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' calistir hands its own controls to the UI thread, but the rptTotal it runs shows the chart
        ' form on the worker thread, owned by the main window, and disposes it there. With this
        ' check on, that raises InvalidOperationException.
        Me.CheckForIllegalCrossThreadCalls = False
        pnlFooter.BackColor = AppMgr.colorFooter
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        ' The flags are taken from the boxes on the UI thread before the worker starts, and the
        ' worker passes these fields to rptTotal.
        If ckbGenelBilgiler.Checked Then r1 = True Else r1 = False
        If ckbOzgulIsıKaybı.Checked Then r2 = True Else r2 = False
        If ckbYillikIsıtmaIhtiyaci.Checked Then r3 = True Else r3 = False
        If ckbIsıKimlikBelgesi.Checked Then r4 = True Else r4 = False
        If ckbPencereKapi.Checked Then r5 = True Else r5 = False
        If ckbKesitli.Checked Then r6 = True Else r6 = False
        If CkbHavalandirma.Checked Then r7 = True Else r7 = False
        If ckbYogCizelge.Checked Then r8 = True Else r8 = False
        If ckbBasinc.Checked Then r9 = True Else r9 = False
        If ckbYogusma.Checked Then r10 = True Else r10 = False
        If ckbYogGraph.Checked Then r11 = True Else r11 = False


        ' With no box ticked only the message shows, and no thread or timer starts.
        If Not r1 And Not r2 And Not r3 And Not r4 And Not r5 And Not r6 And Not r7 And Not r8 And _
          Not r9 And Not r10 And Not r11 Then
            MsgBox("En az bir adet rapor seçimi yapmanız gerekmektedir!")
        Else
            ' OK stays disabled for the whole run so a second worker can't start; bitir enables it
            ' again.
            btnOK.Enabled = False
            ' Each tick moves the bar at most one step, so the bar trails AppMgr.ValueAlt instead
            ' of jumping to it.
            Timer1.Interval = 1
            Timer1.Enabled = True
            myThread = New Threading.Thread(AddressOf calistir)
            ' Number and date formatting on the worker follow AppMgr.ci rather than the thread's
            ' default culture.
            myThread.CurrentCulture = AppMgr.ci
            myThread.Name = "calistir"
            ' Apartment state must be set before Start; the chart form that rptTotal shows on this
            ' thread needs a single-threaded apartment.
            myThread.SetApartmentState(Threading.ApartmentState.STA)
            myThread.Start()
        End If
    End Sub

    Private Sub calistir()
        ' The worker hands each change of this form's controls to the UI thread.
        Me.Invoke(New MethodInvoker(AddressOf ProgressBar1.Show))
        ' False means Excel, since chkPdf and chkExcel are kept opposite.
        Dim pdf As Boolean = False
        If chkPdf.Checked = True Then
            pdf = True
        End If
        Try
            ' The flags go in order r1 to r11, matching the box order in btnOK_Click, so a swap
            ' here selects the wrong reports.
            TALNORIXUtils.rptTotal(r1, r2, r3, r4, r5, r6, r7, r8, r9, r10, r11, pdf)
        Catch ex As Exception
            ' An error left on the worker thread would end the program.
            MsgBox(ex.Message)
        End Try
        ' With ValueAlt back at 0, Timer_Tick stops advancing the bar, and the next run starts
        ' from a clean value.
        AppMgr.ValueAlt_yazi = ""
        AppMgr.ValueAlt = 0
        ' A form the user closed during the run has no window left to hand the end to.
        If IsHandleCreated Then Me.Invoke(New MethodInvoker(AddressOf bitir))
        ' Invoke waits until bitir has finished, so the form is already closing before the thread
        ' ends here.
        myThread.Abort()
    End Sub

    ''' <summary>
    ''' The end of a run, on the UI thread.
    ''' </summary>
    Private Sub bitir()
        btnOK.Enabled = True
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Click is used instead of CheckedChanged because ChekKontrol sets ChkHepsi.Checked in code,
    ''' which raises no Click, so a recount never ticks or clears every box.
    ''' </summary>
    Private Sub ChkHepsi_Click(sender As Object, e As EventArgs) Handles ChkHepsi.Click
        If ChkHepsi.Checked Then
            Chekisaretle()
        Else : ChekisaretKaldir()
        End If
    End Sub
    'Seçilenleri getiriyorz.....
    Private Function ChekKontrol() As Boolean
        ' Every CheckBox in Panel2 except ChkHepsi counts; with none ticked ChkHepsi ends enabled
        ' and unchecked, with 1 to 10 ticked it ends disabled, and at 11 it ends enabled and
        ' checked.
        chekSayi = 0
        Dim chk As New CheckBox
        ChkHepsi.Enabled = True
        ChkHepsi.Checked = False
        For Each item As Control In Panel2.Controls
            ' GetType Is matches the exact CheckBox type only; chk is made just to supply that
            ' type.
            If item.GetType Is chk.GetType And item.Name <> "ChkHepsi" Then
                If CType(item, CheckBox).Checked Then
                    ChkHepsi.Enabled = False
                    chekSayi += 1
                    If chekSayi = 11 Then
                        ChkHepsi.Enabled = True
                        ChkHepsi.Checked = True
                    End If
                End If
            End If
        Next
        ' The result is always False and no caller reads it.
        Return False
    End Function

    Private Function Chekisaretle() As Boolean
        Dim chk As New CheckBox
        For Each item As Control In Panel2.Controls
            If item.GetType Is chk.GetType And item.Name <> "ChkHepsi" Then
                ' Each change raises that box's CheckedChanged, so ChekKontrol runs again after
                ' every box.
                CType(item, CheckBox).Checked = True
            End If
        Next
        Return False
    End Function

    Private Function ChekisaretKaldir() As Boolean
        Dim chk As New CheckBox
        For Each item As Control In Panel2.Controls
            If item.GetType Is chk.GetType And item.Name <> "ChkHepsi" Then
                CType(item, CheckBox).Checked = False
            End If
        Next
        Return False
    End Function

    Private Sub ckbOzgulIsıKaybı_CheckedChanged(sender As Object, e As EventArgs) Handles ckbOzgulIsıKaybı.CheckedChanged
        ChekKontrol()
    End Sub

    Private Sub ckbGenelBilgiler_CheckedChanged(sender As Object, e As EventArgs) Handles ckbGenelBilgiler.CheckedChanged
        ChekKontrol()
    End Sub

    Private Sub ckbYillikIsıtmaIhtiyaci_CheckedChanged(sender As Object, e As EventArgs) Handles ckbYillikIsıtmaIhtiyaci.CheckedChanged
        ChekKontrol()
    End Sub

    Private Sub ckbIsıKimlikBelgesi_CheckedChanged(sender As Object, e As EventArgs) Handles ckbIsıKimlikBelgesi.CheckedChanged
        ChekKontrol()
    End Sub

    Private Sub ckbPencereKapi_CheckedChanged(sender As Object, e As EventArgs) Handles ckbPencereKapi.CheckedChanged
        ChekKontrol()
    End Sub

    Private Sub ckbKesitli_CheckedChanged(sender As Object, e As EventArgs) Handles ckbKesitli.CheckedChanged
        ChekKontrol()
    End Sub

    Private Sub CkbHavalandirma_CheckedChanged(sender As Object, e As EventArgs) Handles CkbHavalandirma.CheckedChanged
        ChekKontrol()
    End Sub

    Private Sub ckbYogCizelge_CheckedChanged(sender As Object, e As EventArgs) Handles ckbYogCizelge.CheckedChanged
        ChekKontrol()
    End Sub

    Private Sub ckbYogGraph_CheckedChanged(sender As Object, e As EventArgs) Handles ckbYogGraph.CheckedChanged
        ChekKontrol()
    End Sub

    Private Sub ckbBasinc_CheckedChanged(sender As Object, e As EventArgs) Handles ckbBasinc.CheckedChanged
        ChekKontrol()
    End Sub

    Private Sub ckbYogusma_CheckedChanged(sender As Object, e As EventArgs) Handles ckbYogusma.CheckedChanged
        ChekKontrol()
    End Sub

    Private Sub frmRaporListesi_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        If Me.Disposing And AppMgr.frmRaporListesi IsNot Nothing Then
            AppMgr.frmRaporListesi.Dispose()
        End If
        MyBase.Dispose(Me.Disposing)
        ' Clearing the shared reference tells other code that no dialog instance is live.
        AppMgr.frmRaporListesi = Nothing
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' The bar never moves down and stops at 100; for example, with ValueAlt 40 and the bar at
        ' 37 it takes three ticks to catch up.
        If ProgressBar1.Value < AppMgr.ValueAlt And ProgressBar1.Value < 100 Then
            ProgressBar1.Value += 1
        End If
    End Sub

    Private Sub chkPdf_CheckedChanged(sender As Object, e As EventArgs) Handles chkPdf.CheckedChanged
        If chkPdf.Checked = True Then
            ' Setting chkExcel fires its handler, which sets chkPdf to the value it already has,
            ' so the pair settles after one round.
            chkExcel.Checked = False
        Else
            chkExcel.Checked = True
        End If

    End Sub

    Private Sub chkExcel_CheckedChanged(sender As Object, e As EventArgs) Handles chkExcel.CheckedChanged
        If chkExcel.Checked = True Then
            chkPdf.Checked = False
        Else
            chkPdf.Checked = True
        End If

    End Sub
End Class
