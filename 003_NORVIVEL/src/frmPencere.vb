''' <summary>
''' A new window of the open project, or the one frmYapiElemanlariList chose (blnPencereListesindenSec): its data in
''' TMP_PENCERE, the area and shading of each facing in TMP_PENCERE_YON.
''' </summary>
Public Class frmPencere

    ''' <summary>
    ''' The facings by YON_ID - 1: Güney, Kuzey, Doğu, Batı.
    ''' </summary>
    Friend tbYonAlan(3) As TextBox
    ''' <summary>
    ''' The shading choice of each facing, indexed like tbYonAlan, so index i is stored with YON_ID
    ''' i + 1.
    ''' </summary>
    Friend cmbGolge(3) As ComboBox
    ''' <summary>
    ''' The PENCERE_ID being edited; "" for a new window.
    ''' </summary>
    Private pencereId As String = ""

    ''' <summary>
    ''' The arrays are filled only after InitializeComponent has created the controls, and before
    ''' Load and Activated run, because both of those index them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()

        ' The facings' boxes in YON_ID order; each shading starts at its first item.
        tbYonAlan(0) = tbGuneyAlan
        tbYonAlan(1) = tbKuzeyAlan
        tbYonAlan(2) = tbDoguAlan
        tbYonAlan(3) = tbBatiAlan
        cmbGolge(0) = cmbGuneyGolge
        cmbGolge(1) = cmbKuzeyGolge
        cmbGolge(2) = cmbDoguGolge
        cmbGolge(3) = cmbBatiGolge
        For i As Integer = 0 To 3
            ' Setting index 0 needs at least one item in each shading list; an empty list would
            ' throw here.
            cmbGolge(i).SelectedIndex = 0
        Next
    End Sub

    Private Sub frmPencere_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        pnlFooter.BackColor = AppMgr.colorFooter
        tbTipi.Text = "Pencere"
        ' The next sequence number is the row count plus one: three stored windows give 4. A
        ' window loaded from the list overwrites it.
        tbSiraNo.Text = CStr(TALNORIXUtils.TabloGetirInt("TMP_PENCERE", "", "", "").Rows.Count + 1)
        ' Load runs before the first Activated, and listedenYukle clears the flag, so the later
        ' Activated call loads nothing a second time.
        listedenYukle()
    End Sub

    Private Sub frmPencere_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        ' A form that is already open picks up a new choice from the list when it is brought
        ' forward.
        listedenYukle()
    End Sub

    ''' <summary>
    ''' Loads the window chosen in frmYapiElemanlariList, once per choice.
    ''' </summary>
    Friend Sub listedenYukle()
        If Not AppMgr.blnPencereListesindenSec Then Exit Sub
        ' The flag is cleared before the lookup, so a choice whose row is missing is used up and
        ' not tried again.
        AppMgr.blnPencereListesindenSec = False
        Dim dt As DataTable = TALNORIXUtils.TabloGetirInt("TMP_PENCERE", "PENCERE_ID", AppMgr.yapiElemaniListSecili, "")
        ' With no row, the form stays a new window and pencereId keeps its earlier value.
        If dt.Rows.Count = 0 Then Exit Sub
        pencereId = AppMgr.yapiElemaniListSecili
        Me.Text = "Pencere - " & AppMgr.pencereAdi
        With dt.Rows(0)
            tbTipi.Text = .Item("TIPI").ToString : tbSiraNo.Text = .Item("SIRA_NO").ToString
            ' A stored 0,85 selects the item ending in "(0,85)"; a value matching no item is
            ' written into the box as it is.
            tbUDegeri.Text = .Item("U_DEGERI").ToString : frmProje.degerYaz(cmbGecirme, .Item("GECIRME_FAKTORU").ToString)
            tbCamTipi.Text = .Item("CAM_TIPI").ToString : tbUg.Text = .Item("UG").ToString : tbCerceve.Text = .Item("CERCEVE").ToString
        End With
        ' The areas are cleared first, so a facing without a row stays empty instead of showing an
        ' area from a previous window.
        For i As Integer = 0 To 3
            tbYonAlan(i).Text = ""
        Next
        For Each yon As DataRow In TALNORIXUtils.TabloGetirInt("TMP_PENCERE_YON", "PENCERE_ID", pencereId, "").Rows
            ' YON_ID 1 to 4 maps to indexes 0 to 3; any other value would throw.
            tbYonAlan(CInt(yon("YON_ID")) - 1).Text = yon("ALAN").ToString
            frmProje.degerYaz(cmbGolge(CInt(yon("YON_ID")) - 1), yon("GOLGE_FAKTORU").ToString)
        Next
    End Sub

    ''' <summary>
    ''' The total area is the sum of the facings' areas; empty while one of them holds no number.
    ''' </summary>
    Private Sub yonAlan_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbGuneyAlan.TextChanged, tbKuzeyAlan.TextChanged, tbDoguAlan.TextChanged, tbBatiAlan.TextChanged
        ' Güney "2,5" and Doğu "1,5", with the other boxes empty, give 4. Empty boxes count as
        ' zero.
        Dim toplam As Double = 0
        For Each tb As TextBox In tbYonAlan
            If tb.Text.Trim <> "" Then
                If Not IsNumeric(TALNORIXUtils.virgulToNokta(tb.Text)) Then toplam = 0 : Exit For
                toplam += CDbl(TALNORIXUtils.virgulToNokta(tb.Text))
            End If
        Next
        ' A total of zero, for example when every box is empty, also leaves the box empty, so
        ' btnOK marks it.
        tbToplamAlan.Text = If(toplam > 0, TALNORIXUtils.noktaToVirgul(CStr(toplam)), "")
    End Sub

    Private Sub btnTavsiye_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnTavsiye.Click
        Dim frm As New frmTavsiyePencereU
        frm.ShowDialog(Me)
        ' ShowDialog blocks until the dialog closes. A value of zero or less leaves the U value
        ' unchanged.
        If AppMgr.PencereUdegeri > 0 Then tbUDegeri.Text = TALNORIXUtils.noktaToVirgul(CStr(AppMgr.PencereUdegeri))
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ErrorProvider1.Clear()
        ' And, rather than AndAlso, runs both checks, so every faulty box is marked at once.
        Dim tamam As Boolean = frmProje.doluMu(ErrorProvider1, False, tbTipi, tbSiraNo) And frmProje.doluMu(ErrorProvider1, True, tbUDegeri, cmbGecirme, tbToplamAlan)
        For Each tb As TextBox In tbYonAlan
            ' doluMu is called first, so each filled facing is checked even after an earlier check
            ' has failed. Empty facings are allowed.
            If tb.Text.Trim <> "" Then tamam = frmProje.doluMu(ErrorProvider1, True, tb) And tamam
        Next
        If Not tamam Then Exit Sub

        ' An edit replaces the window and its facings under the same id.
        If pencereId = "" Then
            pencereId = TALNORIXUtils.getSequence("TMP_PENCERE")
        Else
            ' The facings are deleted before the window row they belong to.
            TALNORIXUtils.KayitSil("TMP_PENCERE_YON", "PENCERE_ID", pencereId)
            TALNORIXUtils.KayitSil("TMP_PENCERE", "PENCERE_ID", pencereId)
        End If
        Dim ds As New dsPencere
        Dim r As dsPencere.PENCERERow = CType(ds.Tables(0).NewRow(), dsPencere.PENCERERow)
        ' CInt requires a numeric id. The open project is always PROJE_ID 1 in the TMP tables.
        r.PENCERE_ID = CInt(pencereId) : r.PROJE_ID = 1
        r.TIPI = tbTipi.Text.Trim : r.SIRA_NO = tbSiraNo.Text.Trim : r.U_DEGERI = frmProje.deger(tbUDegeri)
        r.GECIRME_FAKTORU = frmProje.deger(cmbGecirme) : r.TOPLAM_ALAN = frmProje.deger(tbToplamAlan)
        r.CAM_TIPI = tbCamTipi.Text : r.UG = frmProje.deger(tbUg) : r.CERCEVE = tbCerceve.Text
        ds.Tables(0).Rows.Add(r)
        TALNORIXUtils.insertPencere(r, "TMP_PENCERE")
        Dim dsYon As New dsPencereYon
        For i As Integer = 0 To 3
            ' Only filled facings get a TMP_PENCERE_YON row.
            If tbYonAlan(i).Text.Trim <> "" Then
                Dim yon As dsPencereYon.PENCERE_YONRow = CType(dsYon.Tables(0).NewRow(), dsPencereYon.PENCERE_YONRow)
                yon.PENCERE_ID = r.PENCERE_ID : yon("PROJE_ID") = 1 : yon.YON_ID = i + 1
                yon.ALAN = frmProje.deger(tbYonAlan(i)) : yon.GOLGE_FAKTORU = frmProje.deger(cmbGolge(i))
                dsYon.Tables(0).Rows.Add(yon)
                TALNORIXUtils.insertPencereYon(yon, "TMP_PENCERE_YON")
            End If
        Next
        ' Flags unsaved changes, so leaving the project or closing the program asks whether to
        ' save.
        TALNORIXUtils.KayitDegisti()
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub frmPencere_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' Clears the shared reference, so the menu creates a fresh form next time.
        AppMgr.frmPencere = Nothing
    End Sub

End Class
