''' <summary>
''' Runs once before the tests: the program's main window, with its settings and the event log
''' store in a folder of the test run's own.
''' </summary>
<SetUpFixture>
Public Class Ortak
    Public Shared Klasor As String

    <OneTimeSetUp>
    Public Sub Hazirla()
        Klasor = Path.Combine(Path.GetTempPath(), "logviewer-tests-" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(Klasor)
        Environment.SetEnvironmentVariable("MONO_EVENTLOG_TYPE", "local:" & Path.Combine(Klasor, "eventlog"))
        SatirIslem.Mdl_AyarDosyasi = Path.Combine(Klasor, "ayarlar.xml")
        Start.MainF = New Frm_Main
        Start.MainF.Show()
    End Sub

    <OneTimeTearDown>
    Public Sub Bitir()
        BelgeleriKapat()
        Directory.Delete(Klasor, True)
    End Sub

    ''' <summary>
    ''' Pumps the message loop until the condition holds or the time runs out.
    ''' </summary>
    Public Shared Function Bekle(ByVal kosul As Func(Of Boolean), Optional ByVal saniye As Double = 10) As Boolean
        Dim son As Date = Now.AddSeconds(saniye)
        Do Until kosul()
            If Now > son Then Return False
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        Return True
    End Function

    ''' <summary>
    ''' Closes every document, which stops their followers, without ending the test run as
    ''' GenelCikis does.
    ''' </summary>
    Public Shared Sub BelgeleriKapat()
        For Each belge As WeifenLuo.WinFormsUI.Docking.IDockContent In New List(Of WeifenLuo.WinFormsUI.Docking.IDockContent)(Start.MainF.Dck_1.Documents)
            belge.DockHandler.Close()
        Next
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Runs the step and closes the window that it opens over the others (a message box or a
    ''' dialog), which is handed back; Nothing when none opened.
    ''' </summary>
    Public Shared Function AcilanKapat(ByVal adim As Action) As Form
        Dim acilan As Form = Nothing
        Dim sayi As Integer = Application.OpenForms.Count
        Dim zamanlayici As New Timer With {.Interval = 100}
        AddHandler zamanlayici.Tick, Sub()
                                         If Application.OpenForms.Count > sayi Then
                                             acilan = Application.OpenForms(Application.OpenForms.Count - 1)
                                             acilan.Close()
                                         End If
                                     End Sub
        zamanlayici.Start()
        adim()
        zamanlayici.Dispose()
        Return acilan
    End Function

    Public Shared Function DosyaYaz(ByVal ad As String, ByVal ParamArray satirlar() As String) As String
        Dim yol As String = Path.Combine(Klasor, ad)
        File.WriteAllText(yol, String.Join(vbCrLf, satirlar) & vbCrLf)
        Return yol
    End Function

    Public Shared Function AcikLog(ByVal yol As String) As Frm_Log
        SatirIslem.DosyaAc(yol)
        Return SonLog()
    End Function

    ''' <summary>
    ''' The follower that DosyaAc opened last.
    ''' </summary>
    Public Shared Function SonLog() As Frm_Log
        Return Start.MainF.Dck_1.Documents.OfType(Of Frm_Log)().Last()
    End Function
End Class
