''' <summary>
''' Colour rules: the Frm_RenkSecimi dialog, KriterKaydet and SatirTanimYukle through ayarlar.xml,
''' and KriterBul.
''' </summary>
Public Class RenkKuraliTests

    ''' <summary>
    ''' Each test starts with no rules in the shared list and no settings file on disk, so saved
    ''' rules from one test cannot leak into another.
    ''' </summary>
    <SetUp>
    Public Sub Temizle()
        SatirIslem.CLs_Kriterler.Clear()
        File.Delete(SatirIslem.Mdl_AyarDosyasi)
    End Sub

    <TearDown>
    Public Sub Kapat()
        ' The rule list is shared state, so it is emptied again after the test, and any log
        ' windows the test opened are closed.
        SatirIslem.CLs_Kriterler.Clear()
        Ortak.BelgeleriKapat()
    End Sub

    <Test>
    Public Sub RuleAddedInTheDialogColoursMatchingLinesAndDeletingItStopsThat()
        Dim dlg As New Frm_RenkSecimi
        dlg.Show()
        ' The pattern "ERR.R" is expected to match "an ERROR here" but not "all fine".
        dlg.Txt_Kriter.Text = "ERR.R"
        dlg.Lbl_Ornek.ForeColor = Color.White
        dlg.Lbl_Ornek.BackColor = Color.Red
        dlg.Nud_Icon.Value = 4
        ' Adding the rule also writes it to the settings file, which the next assertion reads
        ' directly.
        dlg.Btn_Ekle.PerformClick()
        StringAssert.Contains("<tanim>ERR.R</tanim>", File.ReadAllText(SatirIslem.Mdl_AyarDosyasi))

        Dim yol As String = Ortak.DosyaYaz("renk.log", "an ERROR here", "all fine")
        Dim frm As Frm_Log = Ortak.AcikLog(yol)
        ' The test waits until the log grid holds both lines before it checks any colours.
        Assert.IsTrue(Ortak.Bekle(Function() frm.Grd_Log.RowCount = 2))
        ' Column 3 carries the rule's colours, and column 1 receives a value for the matched row.
        Assert.AreEqual(Color.Red.ToArgb, frm.Grd_Log.Rows(0).Cells(3).Style.BackColor.ToArgb)
        Assert.AreEqual(Color.White.ToArgb, frm.Grd_Log.Rows(0).Cells(3).Style.ForeColor.ToArgb)
        Assert.IsNotNull(frm.Grd_Log.Rows(0).Cells(1).Value)
        ' The unmatched second line keeps a white background.
        Assert.AreEqual(Color.White.ToArgb, frm.Grd_Log.Rows(1).Cells(3).Style.BackColor.ToArgb)

        dlg.Lst_Kriterler.SelectedIndex = 0
        dlg.Btn_Sil.PerformClick()
        dlg.Close()
        StringAssert.DoesNotContain("ERR.R", File.ReadAllText(SatirIslem.Mdl_AyarDosyasi))
        ' A matching line appended after the rule was deleted must come in uncoloured, at row
        ' index 2.
        File.AppendAllText(yol, "another ERROR" & vbCrLf)
        Assert.IsTrue(Ortak.Bekle(Function() frm.Grd_Log.RowCount = 3))
        Assert.AreEqual(Color.White.ToArgb, frm.Grd_Log.Rows(2).Cells(3).Style.BackColor.ToArgb)
    End Sub

    <Test>
    Public Sub SavedRulesLoadBackInTheirOrderAndDeletedOnesStayDeleted()
        SatirIslem.CLs_Kriterler.Add(New Cls_SatirOZellik("birinci", Color.Blue, Color.Yellow, 2))
        SatirIslem.CLs_Kriterler.Add(New Cls_SatirOZellik("ikinci", Color.Green, Color.White, 7))
        SatirIslem.CLs_Kriterler.Add(New Cls_SatirOZellik("ucuncu", Color.Black, Color.Pink, 1))
        SatirIslem.KriterKaydet()
        ' This drops "ucuncu", and the second save must replace the file's contents so it is not
        ' reloaded.
        SatirIslem.CLs_Kriterler.RemoveAt(2)
        SatirIslem.KriterKaydet()

        ' Clearing memory first means the reloaded entries can come only from the file.
        SatirIslem.CLs_Kriterler.Clear()
        SatirIslem.SatirTanimYukle()
        Assert.AreEqual(2, SatirIslem.CLs_Kriterler.Count)
        Assert.AreEqual("birinci", SatirIslem.CLs_Kriterler(0).Tanim)
        Assert.AreEqual(Color.Blue.ToArgb, SatirIslem.CLs_Kriterler(0).Renk_Yazi.ToArgb)
        Assert.AreEqual(Color.Yellow.ToArgb, SatirIslem.CLs_Kriterler(0).Renk_ArkaAlan.ToArgb)
        Assert.AreEqual("ikinci", SatirIslem.CLs_Kriterler(1).Tanim)
        Assert.AreEqual(7, SatirIslem.CLs_Kriterler(1).ImgIndex)
    End Sub

    <Test>
    Public Sub FirstMatchingRuleWinsAndNoMatchIsBlackOnWhiteWithIconZero()
        SatirIslem.CLs_Kriterler.Add(New Cls_SatirOZellik("ERR", Color.White, Color.Red, 4))
        SatirIslem.CLs_Kriterler.Add(New Cls_SatirOZellik("^ERROR \d+$", Color.Black, Color.Orange, 5))

        ' "ERROR 42" matches both rules; the earlier "ERR" rule wins, giving red with icon 4
        ' instead of orange with icon 5.
        Dim bulunan As Cls_SatirOZellik = SatirIslem.KriterBul("ERROR 42")
        Assert.AreEqual(Color.Red.ToArgb, bulunan.Renk_ArkaAlan.ToArgb)
        Assert.AreEqual(4, bulunan.ImgIndex)

        ' With no match, a default black-on-white result with icon 0 is returned rather than
        ' Nothing.
        Dim yok As Cls_SatirOZellik = SatirIslem.KriterBul("all fine")
        Assert.AreEqual(Color.Black.ToArgb, yok.Renk_Yazi.ToArgb)
        Assert.AreEqual(Color.White.ToArgb, yok.Renk_ArkaAlan.ToArgb)
        Assert.AreEqual(0, yok.ImgIndex)
    End Sub
End Class
