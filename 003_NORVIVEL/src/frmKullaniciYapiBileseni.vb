''' <summary>
''' A dialog that collects a user-defined building component: a name, thickness, density, lambda and
''' mu values, and a condensation category from a combo box. On OK, errorValidating1 checks the
''' inputs first. If they pass, the values are copied into the shared KullaniciBilesen array at
''' fixed slots and blnKullaniciBilesen is set. The owner form is then reactivated and its Activated
''' handler is called directly. The numeric fields filter keystrokes through NumbersOnly, and Cancel
''' closes the dialog without touching any shared state.
''' </summary>
Public Class frmKullaniciYapiBileseni

    Private Sub frmKullaniciYapiBileseni_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        pnlFooter.BackColor = colorFooter
        setLabels()
        ' The combo starts on index 0, which errorValidating1 rejects, so the user must actively
        ' choose a category before OK can succeed.
        cmbYogusma.SelectedIndex = 0
    End Sub

    Private Sub setLabels()

        ' Builds the label piece by piece: each SelectedText insert takes the font, colour and
        ' offset set just before it.
        rtbkgm3.Clear()
        rtbkgm3.SelectionFont = New Font("Tahoma", 12)
        rtbkgm3.SelectionColor = Color.Black
        rtbkgm3.SelectedText = "kg/m"

        ' Raising the baseline by 10 pixels and using a smaller font draws the 3 as a superscript,
        ' so the label reads as kg/m³.
        rtbkgm3.SelectionCharOffset = 10
        rtbkgm3.SelectionFont = New Font("Tahoma", 11)
        rtbkgm3.SelectedText = "3"


        rtbMuDegeri.Clear()
        ' In the Symbol font the letter m is drawn as the Greek mu, so the label shows the mu
        ' symbol followed by the Tahoma text.
        rtbMuDegeri.SelectionFont = New Font("Symbol", 15.5)
        rtbMuDegeri.SelectionColor = Color.Black
        rtbMuDegeri.SelectedText = "m"

        rtbMuDegeri.SelectionFont = New Font("Tahoma", 13.5)
        rtbMuDegeri.SelectedText = "-Değeri"

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ErrorProvider1.Dispose()
        If errorValidating1() = True Then
            ' The slot order is fixed: 0 is the name, 1 thickness, 2 density, 3 lambda and 4 mu,
            ' all stored as the raw textbox text.
            KullaniciBilesen(0) = tbAdi.Text
            KullaniciBilesen(1) = tbKalinlik.Text
            KullaniciBilesen(2) = tbYogunluk.Text
            KullaniciBilesen(3) = tbLambda.Text
            KullaniciBilesen(4) = tbMu.Text
            KullaniciBilesen(5) = "0" '"Cp (J/m3K)" 
            KullaniciBilesen(6) = "0" '"D_(m)" 
            KullaniciBilesen(7) = defaultpix
            ' Maps the combo index to a category code. For example, index 3 stores e1, while index
            ' 0 or any unlisted index stores 0.
            Select Case cmbYogusma.SelectedIndex
                Case 0
                    KullaniciBilesen(8) = "0"
                Case 1
                    KullaniciBilesen(8) = "c"
                Case 2
                    KullaniciBilesen(8) = "d"
                Case 3
                    KullaniciBilesen(8) = "e1"
                Case 4
                    KullaniciBilesen(8) = "e2"
                Case Else
                    KullaniciBilesen(8) = "0"
            End Select
            ' Raised only after every slot of KullaniciBilesen has been filled.
            blnKullaniciBilesen = True
            Call KayitDegisti()
            Call frmMain.mesajVer("10", False, False, "")
            ' The form must have been shown with an owner of type frmYapiElemanlari, because the
            ' cast below throws on any other owner.
            Me.Owner.Activate()
            ' Mono raises no Activated on the owner here, so its handler takes the layer over at once.
            CType(Me.Owner, frmYapiElemanlari).frmYapiElemanlari_Activated(Me.Owner, EventArgs.Empty)
            Me.Owner.Focus()
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' When NumbersOnly returns True, the key is marked handled and the character is not inserted;
    ''' the same filter guards all four numeric fields.
    ''' </summary>
    Private Sub tbKalinlik_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbKalinlik.KeyPress
        e.Handled = NumbersOnly(e.KeyChar, tbKalinlik)
    End Sub

    Private Sub tbLambda_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbLambda.KeyPress
        e.Handled = NumbersOnly(e.KeyChar, tbLambda)
    End Sub

    Private Sub tbMu_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbMu.KeyPress
        e.Handled = NumbersOnly(e.KeyChar, tbMu)
    End Sub

    Private Sub tbYogunluk_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbYogunluk.KeyPress
        e.Handled = NumbersOnly(e.KeyChar, tbYogunluk)
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Checks every control in Panel2 without stopping at the first failure, so each empty field
    ''' gets its own error icon. Returns False if any check fails. Only spaces are trimmed, so other
    ''' whitespace counts as content.
    ''' </summary>
    Private Function errorValidating1() As Boolean
        Dim blnErrorValidating As Boolean = True
        For Each ctl As Control In Panel2.Controls
            If ctl.Name Is tbAdi.Name Then
                If ctl.Text.Trim(" "c) = "" Then
                    ErrorProvider1.SetError(tbAdi, "Boş Bırakılamaz")
                    ErrorProvider1.SetIconAlignment(tbAdi, ErrorIconAlignment.MiddleLeft)
                    blnErrorValidating = False
                End If
            End If
            If ctl.Name Is tbKalinlik.Name Then
                If ctl.Text.Trim(" "c) = "" Then
                    ErrorProvider1.SetError(tbKalinlik, "Boş Bırakılamaz")
                    ErrorProvider1.SetIconAlignment(tbKalinlik, ErrorIconAlignment.MiddleLeft)
                    blnErrorValidating = False
                End If
            End If
            If ctl.Name Is tbLambda.Name Then
                If ctl.Text.Trim(" "c) = "" Then
                    ErrorProvider1.SetError(tbLambda, "Boş Bırakılamaz")
                    ErrorProvider1.SetIconAlignment(tbLambda, ErrorIconAlignment.MiddleLeft)
                    blnErrorValidating = False
                End If
            End If
            If ctl.Name Is tbMu.Name Then
                If ctl.Text.Trim(" "c) = "" Then
                    ErrorProvider1.SetError(tbMu, "Boş Bırakılamaz")
                    ErrorProvider1.SetIconAlignment(tbMu, ErrorIconAlignment.MiddleLeft)
                    blnErrorValidating = False
                End If
            End If
            If ctl.Name Is tbYogunluk.Name Then
                If ctl.Text.Trim(" "c) = "" Then
                    ErrorProvider1.SetError(tbYogunluk, "Boş Bırakılamaz")
                    ErrorProvider1.SetIconAlignment(tbYogunluk, ErrorIconAlignment.MiddleLeft)
                    blnErrorValidating = False
                End If
            End If
            If ctl.Name Is cmbYogusma.Name Then
                ' Index 0 counts as no selection.
                If cmbYogusma.SelectedIndex = 0 Then
                    ErrorProvider1.SetError(cmbYogusma, "Seçim Yapınız!")
                    ErrorProvider1.SetIconAlignment(cmbYogusma, ErrorIconAlignment.MiddleLeft)
                    blnErrorValidating = False
                End If
            End If
        Next
        Return blnErrorValidating
    End Function
End Class
