''' <summary>
''' The main window's start, which loads the colour rules, and GenelCikis, which ends the program.
''' </summary>
Public Class BaslangicCikisTests

    <Test>
    Public Sub MainWindowLoadsTheColourRulesWhenItStarts()
        File.WriteAllText(SatirIslem.Mdl_AyarDosyasi, "<config><Renk><item0><tanim>HATA</tanim><yazi>-1</yazi><arkaalan>-65536</arkaalan><icon>4</icon></item0></Renk></config>")
        ' The collection is cleared first, so a count of 1 shows that the rules came from the file
        ' when the new window loaded, not from the earlier start.
        SatirIslem.CLs_Kriterler.Clear()
        Dim frm As New Frm_Main
        frm.Show()
        ' The window is hidden rather than closed, because closing it would run GenelCikis.
        frm.Visible = False
        Assert.AreEqual(1, SatirIslem.CLs_Kriterler.Count)
        Assert.AreEqual("HATA", SatirIslem.CLs_Kriterler(0).Tanim)
        Assert.AreEqual(Color.Red.ToArgb, SatirIslem.CLs_Kriterler(0).Renk_ArkaAlan.ToArgb)
        Assert.AreEqual(4, SatirIslem.CLs_Kriterler(0).ImgIndex)
    End Sub

    <Test>
    Public Sub GenelCikisEndsTheProgramWhileAFileIsFollowed()
        ' Runs this test program again with one file's path, so Calistir.Main follows that file
        ' and then calls GenelCikis. An exit code of 0 instead of Main's 3 shows that GenelCikis
        ' ended the process itself.
        Dim bilgi As New ProcessStartInfo("mono", """" & GetType(Calistir).Assembly.Location & """ """ & Ortak.DosyaYaz("cikis.log", "bir") & """")
        bilgi.UseShellExecute = False
        Using islem As Process = Process.Start(bilgi)
            Assert.IsTrue(islem.WaitForExit(60000))
            Assert.AreEqual(0, islem.ExitCode)
        End Using
    End Sub
End Class
