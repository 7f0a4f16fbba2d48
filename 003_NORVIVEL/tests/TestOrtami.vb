' The program's module and AppMgr hold shared state and one database: the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Fresh databases beside the test assembly, made from the program's own SQL files, as the build makes them.
''' </summary>
Public Module TestOrtami

    Public Sub VeritabaniYenile()
        ' The test runner gives the folder without its closing separator, which the program's paths expect.
        If Not AppDomain.CurrentDomain.BaseDirectory.EndsWith("/") Then
            Dim kurulum = GetType(AppDomain).GetProperty("SetupInformationNoCopy", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            CType(kurulum.GetValue(AppDomain.CurrentDomain), AppDomainSetup).ApplicationBase = AppDomain.CurrentDomain.BaseDirectory & "/"
            AppMgr.mainDB = AppDomain.CurrentDomain.BaseDirectory & "NORVIVELMain.mdb"
            AppMgr.userDB = AppDomain.CurrentDomain.BaseDirectory & "NORVIVELData.mdb"

        End If
        Threading.Thread.CurrentThread.CurrentCulture = AppMgr.ci
        ' mesajVer reads the messages again from the new database.
        AppMgr.mesajlarYenilendimi = True
        For Each ad As String In New String() {"NORVIVELMain", "NORVIVELData"}
            Dim dosya As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, ad & ".mdb")
            File.Delete(dosya)
            Dim p As New Process()
            p.StartInfo = New ProcessStartInfo("sqlite3", """" & dosya & """") With {.UseShellExecute = False, .RedirectStandardInput = True}
            p.Start()
            p.StandardInput.Write(File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, ad & ".sql")))
            p.StandardInput.Close()
            p.WaitForExit()
        Next
    End Sub

    ''' <summary>
    ''' Runs islem and answers each message box it shows with cevap; returns the texts of the boxes shown.
    ''' </summary>
    Public Function KutulariYanitla(ByVal cevap As DialogResult, ByVal islem As Action) As List(Of String)
        Dim metinler As New List(Of String)
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms
                                   If f.Modal AndAlso f.GetType.Name = "MessageBoxForm" AndAlso f.DialogResult = DialogResult.None Then
                                       metinler.Add(MesajMetni(f))
                                       f.DialogResult = cevap
                                       Exit For
                                   End If
                               Next
                           End Sub
        t.Start()
        Try
            islem()
        Finally
            t.Stop()
        End Try
        Return metinler
    End Function

    ''' <summary>
    ''' Runs islem while a timer waits for a form of type T and runs cevap on it once.
    ''' </summary>
    Public Sub FormaYanit(Of T As Form)(ByVal cevap As Action(Of T), ByVal islem As Action)
        Dim zamanlayici As New Timer With {.Interval = 50}
        AddHandler zamanlayici.Tick, Sub()
                                         Dim bulunan As T = Nothing
                                         For Each f As Form In Application.OpenForms
                                             If TypeOf f Is T AndAlso f.Visible Then bulunan = DirectCast(f, T)
                                         Next
                                         If bulunan Is Nothing Then Return
                                         zamanlayici.Stop()
                                         cevap(bulunan)
                                     End Sub
        zamanlayici.Start()
        Try
            islem()
        Finally
            zamanlayici.Stop()
        End Try
    End Sub

    Private Function MesajMetni(ByVal f As Form) As String
        Dim alan = f.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Return If(alan Is Nothing, f.Text, CStr(alan.GetValue(f)))
    End Function

End Module
