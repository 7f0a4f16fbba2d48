Public Class frmYogusmaOzellikleri
    Dim myThread As Threading.Thread
    Dim r1 As Boolean = False
    Dim r2 As Boolean = False
    Dim r3 As Boolean = False
    Dim r4 As Boolean = False
    Dim r5 As Boolean = False

    Private Sub frmYogusmaOzellikleri_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' calistir hands ProgressBar1 and the closing of the form to the UI thread, but the
        ' rptTotal it runs shows the chart form on the worker thread, owned by the main window, and
        ' disposes it there, which this setting allows without a cross-thread exception.
        CheckForIllegalCrossThreadCalls = False

    End Sub

    Private Sub btnTamam_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnTamam.Click


        If Chkfiziksel.Checked = True Then
            r1 = True
        Else
            r1 = False
        End If

        If ChckBasinc.Checked = True Then
            r2 = True
        Else
            r2 = False
        End If

        If ChckYogusma.Checked = True Then
            r3 = True
        Else
            r3 = False

        End If
        If ChckEylul.Checked = True Then
            r4 = True
        Else
            r4 = False
        End If

        If ChckOcak.Checked = True Then
            r5 = True
        Else
            r5 = False
        End If


        ' With no report ticked, nothing starts.
        If r1 = False And r2 = False And r3 = False And r4 = False And r5 = False Then
            MsgBox("En az bir adet rapor seçimi yapmanız gerekmektedir!")
        Else
            ' Disabled so a second click cannot start another worker thread.
            btnTamam.Enabled = False
            Timer1.Interval = 1
            Timer1.Enabled = True

            myThread = New Threading.Thread(AddressOf calistir)
            ' Reports are generated under AppMgr.ci, not the machine culture.
            myThread.CurrentCulture = AppMgr.ci
            myThread.Name = "calistir"
            myThread.Start()
        End If
    End Sub



    Private Sub calistir()
        Me.Invoke(New MethodInvoker(AddressOf ProgressBar1.Show))
        Try
            TALNORIXUtils.rptTotal(r1, r2, r3, r4, r5)
        Catch ex As Exception
            ' An error left on the worker thread would end the program.
            MsgBox(ex.Message)
        End Try
        ' Clears the shared progress so the next run starts from zero.
        AppMgr.ValueAlt_yazi = ""
        AppMgr.ValueAlt = 0
        ' A form the user closed during the run has no window left to hand the closing to.
        If IsHandleCreated Then Me.Invoke(New MethodInvoker(AddressOf Close))
        myThread.Abort()

    End Sub
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        Me.Close()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The bar advances one step per tick and never passes AppMgr.ValueAlt or 100, so it
        ' catches up gradually; with ValueAlt 40 and the bar at 37, the next tick shows 38.
        If ProgressBar1.Value < AppMgr.ValueAlt And ProgressBar1.Value < 100 Then
            lblrapor.Text = AppMgr.ValueAlt_yazi
            ProgressBar1.Value += 1
        End If
    End Sub
End Class
