Imports NUnit.Framework.Api
Imports NUnit.Framework.Interfaces
Imports NUnit.Framework.Internal

''' <summary>
''' Runs the tests in this program's own process, so that Application.StartupPath is the folder
''' that holds the program's dil.xml, as it is for LogViewer.exe. Run with a file's path, it is the
''' process that the exit test ends: it follows the file until its lines show, then calls GenelCikis.
''' </summary>
Module Calistir
    Function Main(ByVal args As String()) As Integer
        If args.Length = 1 Then
            Start.MainF = New Frm_Main
            Start.MainF.Show()
            Dim frm As Frm_Log = Ortak.AcikLog(args(0))
            Ortak.Bekle(Function() frm.Grd_Log.RowCount > 0)
            SatirIslem.GenelCikis()
            Return 3
        End If
        Dim kosucu As New NUnitTestAssemblyRunner(New DefaultTestAssemblyBuilder())
        kosucu.Load(GetType(Calistir).Assembly, New Dictionary(Of String, Object) From {{NUnit.FrameworkPackageSettings.NumberOfTestWorkers, 0}})
        Dim sonuc As ITestResult = kosucu.Run(New Dinleyici, TestFilter.Empty)
        Console.WriteLine("{0} passed, {1} failed", sonuc.PassCount, sonuc.FailCount)
        Return If(sonuc.FailCount = 0 AndAlso sonuc.PassCount > 0, 0, 1)
    End Function

    Private Class Dinleyici
        Implements ITestListener
        ' NUnit captures Console.Out while a test runs, so results go to the writer from before.
        Private ReadOnly Cikti As IO.TextWriter = Console.Out

        Public Sub TestFinished(ByVal result As ITestResult) Implements ITestListener.TestFinished
            If result.HasChildren Then Return
            Cikti.WriteLine("{0}: {1}", result.ResultState, result.FullName)
            If result.ResultState.Status = TestStatus.Failed Then Cikti.WriteLine(result.Message & vbLf & result.StackTrace)
        End Sub

        Public Sub TestStarted(ByVal test As ITest) Implements ITestListener.TestStarted
        End Sub

        Public Sub TestOutput(ByVal output As TestOutput) Implements ITestListener.TestOutput
        End Sub

        Public Sub SendMessage(ByVal message As TestMessage) Implements ITestListener.SendMessage
        End Sub
    End Class
End Module
