''' <summary>
''' Lets the user rename one item from a table picked by the source value given to the constructor.
''' Load reads the item's current name by its id into the text box. OK writes the new name back and
''' flags the change. Cancel only shows a message and closes.
''' </summary>
Public Class frmYapiElemaniDuzelt
    Dim _ItemNo As String = ""
    Dim _nereden As String = ""

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Sub New(ByVal ItemNo As String, nereden As String)

        ' This call is required by the designer.
        _ItemNo = ItemNo
        _nereden = nereden
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub


    Private Sub frmYapiElemaniDuzelt_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' With the parameterless constructor both fields stay empty, so no branch matches and the
        ' text box keeps its designer text.
        If _nereden = "TMP_YAPI_ELEMANLARI" Then
            tbYapiElemani.Text = TALNORIXUtils.Tekdeger("TMP_YAPI_ELEMANLARI", "YAPI_ELEMANI_ID", _ItemNo, "TIPI_ADI")
        ElseIf _nereden = "TMP_PENCERE" Then
            tbYapiElemani.Text = TALNORIXUtils.Tekdeger("TMP_PENCERE", "PENCERE_ID", _ItemNo, "TIPI")
        ElseIf _nereden = "TMP_KAPI" Then
            tbYapiElemani.Text = TALNORIXUtils.Tekdeger("TMP_KAPI", "KAPI_ID", _ItemNo, "TIPI")
        End If
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        ' An empty name is refused and the form stays open for another try.
        If tbYapiElemani.Text.Length > 0 Then

            ' The same source value Load used is passed along with the id.
            Call TALNORIXUtils.yapiElemaniAdDegistir(tbYapiElemani.Text, _ItemNo, _nereden)
            Call TALNORIXUtils.KayitDegisti()
            Call frmMain.mesajVer("14", False, False, "")
            Me.Close()
        Else
            MessageBox.Show("Geçersiz Metin.Lütfen Geçerli Bir İsim Girin", "Kaydedilemedi", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub btnVazgec_Click(sender As Object, e As EventArgs) Handles btnVazgec.Click
        Call frmMain.mesajVer("15", False, False, "")
        Me.Close()
    End Sub
End Class
