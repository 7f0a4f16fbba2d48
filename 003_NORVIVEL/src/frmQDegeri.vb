' Shows the results of a yearly heating-energy calculation and whether they pass the TS 825 limit.
' On load, calcQDegeri("0") returns four values, which are written into labels, and the calculated
' Q is compared with the limited Q to pick the verdict sentence. setBirimLabel builds the
' rich-text captions with subscript and superscript runs. The report button calls calcQDegeri("1")
' and then opens the .doc from the temp folder in a Word viewer. The Disposed handler clears the
' shared AppMgr reference.
Imports Microsoft.Office.Interop 'Ofis kütüphaneleri eklendi


Public Class frmQDegeri

    Private Sub frmQDegeri_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        pnlFooter.BackColor = colorFooter

        setBirimLabel()

        Dim array As Double() ' [hesaplanan_Q, sinirlandirilan_Q, oran, toplam_isi_kaybi]
        Try
            array = calcQDegeri("0")
        Catch ex As Exception
            ' calcQDegeri has shown why Q cannot be had: the window closes without values.
            Close()
            ' Close does not end this handler, so Exit Sub is needed; without it the code below
            ' would index an unassigned array.
            Exit Sub
        End Try

        lblQDegeri.Text = noktaToVirgul(array(0))
        lblQPrime.Text = noktaToVirgul(array(1))
        lblOran.Text = noktaToVirgul(array(2))
        ' The value is rounded before formatting, for example 12345.6 becomes 12346. When
        ' FormatNumber inserts commas as group separators, the Replace turns them into dots, so
        ' 12,346 is shown as 12.346.
        lblToplamIsiKaybi.Text = noktaToVirgul(Math.Round(array(3)))
        lblToplamIsiKaybi.Text = FormatNumber(lblToplamIsiKaybi.Text, 0, TriState.False, TriState.True)
        lblToplamIsiKaybi.Text = lblToplamIsiKaybi.Text.Replace(",", ".")

        ' Equality also counts as compliant. If either value is NaN, no branch matches and
        ' lblMesaj keeps its earlier text.
        If (array(0) < array(1)) Then
            lblMesaj.Text = noktaToVirgul(array(0)) & " < " & noktaToVirgul(array(1)) & " olduğundan bu bina için yapılan ısı yalıtım projesi TS 825'e uygundur."
        ElseIf (array(0) = array(1)) Then
            lblMesaj.Text = noktaToVirgul(array(0)) & " = " & noktaToVirgul(array(1)) & " olduğundan bu bina için yapılan ısı yalıtım projesi TS 825'e uygundur."
        ElseIf (array(0) > array(1)) Then
            lblMesaj.Text = noktaToVirgul(array(0)) & " > " & noktaToVirgul(array(1)) & " olduğundan bu bina için yapılan ısı yalıtım projesi TS 825'e uygun DEĞİLDİR!"
        End If

        'ödev 232'den dolayı eklendi
        If Not CBool(Tekdeger("TMP_PROJE", "PROJE_ID", "1", "CAMLAMA_KUCUKMU")) Then
            ' This is set only when the project's CAMLAMA_KUCUKMU value converts to False;
            ' otherwise the label keeps its designer text.
            lbl60uygunluk.Text = "TS 825 Özel durum 2'ye uygundur."
        End If
    End Sub

    ''' <summary>
    ''' Each SelectedText append takes the font, colour and char offset set just before it. A
    ''' negative offset lowers the run as a subscript, and a positive one raises it as a
    ''' superscript.
    ''' </summary>
    Private Sub setBirimLabel()
        ' "Toplam Isı Kaybı, Qyıl            ="
        rtbOran.Clear()

        rtbOran.SelectionFont = New Font("Arial", 10, FontStyle.Bold)
        rtbOran.SelectionColor = Color.Black
        rtbOran.SelectedText = "A"

        rtbOran.SelectionCharOffset = -10
        rtbOran.SelectionFont = New Font("Arial", 8, FontStyle.Bold)
        rtbOran.SelectedText = "Toplam"

        ' The offset must return to 0 after each subscript run, or the following text would stay
        ' lowered.
        rtbOran.SelectionCharOffset = 0
        rtbOran.SelectionFont = New Font("Arial", 10, FontStyle.Bold)
        rtbOran.SelectedText = "/V"

        rtbOran.SelectionCharOffset = -10
        rtbOran.SelectionFont = New Font("Arial", 8, FontStyle.Bold)
        rtbOran.SelectedText = "b"

        rtbOran.SelectionCharOffset = 0
        rtbOran.SelectionFont = New Font("Arial", 10, FontStyle.Bold)
        rtbOran.SelectedText = " Oranı                        ="

        rtbQYil.Clear()
        rtbQYil.SelectionFont = New Font("Arial", 10, FontStyle.Bold)
        rtbQYil.SelectionColor = Color.Black
        rtbQYil.SelectedText = "Toplam Isı Kaybı, Q"

        rtbQYil.SelectionCharOffset = -10
        rtbQYil.SelectionFont = New Font("Arial", 8, FontStyle.Bold)
        rtbQYil.SelectedText = "yıl"

        rtbQYil.SelectionCharOffset = 0
        rtbQYil.SelectionFont = New Font("Arial", 10, FontStyle.Bold)
        rtbQYil.SelectedText = "            ="

        rtbBirim1.Clear()
        rtbBirim1.SelectionFont = New Font("Arial", 10, FontStyle.Bold)
        rtbBirim1.SelectionColor = Color.Black
        rtbBirim1.SelectedText = "kWh/m"

        rtbBirim1.SelectionCharOffset = 10
        rtbBirim1.SelectionFont = New Font("Arial", 8, FontStyle.Bold)
        ' The exponent is 3 when tavan is "B" and 2 when it is "K". Any other value leaves the
        ' unit as a bare kWh/m.
        If tavan = "B" Then
            rtbBirim1.SelectedText = "3"
        ElseIf tavan = "K" Then
            rtbBirim1.SelectedText = "2"
        End If

        rtbBirim2.Clear()
        rtbBirim2.SelectionFont = New Font("Arial", 10, FontStyle.Bold)
        rtbBirim2.SelectionColor = Color.Black
        rtbBirim2.SelectedText = "kWh/m"

        rtbBirim2.SelectionCharOffset = 10
        rtbBirim2.SelectionFont = New Font("Arial", 8, FontStyle.Bold)
        If tavan = "B" Then
            rtbBirim2.SelectedText = "3"
        ElseIf tavan = "K" Then
            rtbBirim2.SelectedText = "2"
        End If
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The report uses the same results as the form, since calcQDegeri("1") runs before the
    ''' document is opened.
    ''' </summary>
    Private Sub btnRapor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRapor.Click
        Try
            ' Any exception here or in calcQDegeri("1") ends in the outer handler's open-document
            ' message, with the error's own text.
            Dim wWord As New Word.Application
            ' Nothing uses the Word instance: it is quit at once, so no hidden Word stays behind.
            wWord.Quit()
            calcQDegeri("1") 'Raporu doldurmak içinde aynı sonucları kullanıyor.
            Dim Belge_Adi As String = "YillikIsitmaEnerjisiIhtiyaci.doc"
            Dim Yol As String = App_Path() & "temp\" & Belge_Adi
            Dim komutsatiri As Object = Yol
            ' Quoting keeps a path that contains spaces as a single command-line argument.
            komutsatiri = ControlChars.Quote & komutsatiri & ControlChars.Quote
            Try
                ' The Wordview viewer is tried first. If it cannot start, WINWORD.EXE is tried,
                ' and only when both fail does the user see the install message.
                Process.Start("Wordview.exe", CStr(komutsatiri))
            Catch exp As Exception
                Try
                    Dim yeniBilgi As New ProcessStartInfo("WINWORD.EXE", komutsatiri.ToString)
                    Process.Start(yeniBilgi)
                Catch ex As Exception
                    MsgBox("Sisteminizde Word uygulamasının yüklü olması gerekmektedir!")
                End Try
            End Try
        Catch ex As Exception
            MsgBox("Bu rapora ait açık bir Word Belgesi var!" & ex.Message)

        End Try
    End Sub

    Private Sub frmQDegeri_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        If Disposing Then
            ' This disposes whatever instance AppMgr currently holds before the base disposal
            ' runs.
            If AppMgr.frmQDegeri IsNot Nothing Then AppMgr.frmQDegeri.Dispose()
        End If
        MyBase.Dispose(Disposing)
        ' Clearing the shared reference stops later code from reaching this disposed form through
        ' AppMgr.
        AppMgr.frmQDegeri = Nothing
    End Sub
End Class
