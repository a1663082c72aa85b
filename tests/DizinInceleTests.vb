''' <summary>
''' The directory watcher (Frm_DizinIncele) as the main window's menu opens it.
''' </summary>
Public Class DizinInceleTests

    <TearDown>
    Public Sub Kapat()
        Ortak.BelgeleriKapat()
    End Sub

    Private Function IzleyiciAc(ByVal dizin As String) As Frm_DizinIncele
        ' CreateDirectory also makes the watched folder above "alt", so the sub-folder test has a
        ' place to write.
        Directory.CreateDirectory(Path.Combine(dizin, "alt"))
        ' The menu click docks a new watcher, which becomes the panel's active document; the cast
        ' below relies on that.
        Start.MainF.DizinIzleToolStripMenuItem.PerformClick()
        Dim frm As Frm_DizinIncele = CType(Start.MainF.Dck_1.ActiveDocument, Frm_DizinIncele)
        frm.Txt_Dizin.Text = dizin
        Return frm
    End Function

    Private Sub Degistir(ByVal yol As String)
        File.WriteAllText(yol, "bir")
        ' A condition that never holds just pumps messages for 0.3 seconds, so the append reaches
        ' the watcher as a separate change after a pause.
        Ortak.Bekle(Function() False, 0.3)
        File.AppendAllText(yol, "iki")
    End Sub

    <Test>
    Public Sub ChangedFileBecomesARowThatOpensInTheFollower()
        Dim dizin As String = Path.Combine(Ortak.Klasor, "izlenen")
        Dim frm As Frm_DizinIncele = IzleyiciAc(dizin)
        Assert.AreEqual("Dizin İzleyici", frm.Text)
        Assert.AreEqual("Dizin İzlemeyi Etkinleştir", frm.Chk_Aktif.Text)
        frm.Chk_Aktif.Checked = True
        ' Turning watching on stores the folder as the SonDizin setting.
        Assert.AreEqual(dizin, GetSetting(Application.ProductName, "Dizin", "SonDizin", ""))

        Dim yol As String = Path.Combine(dizin, "degisen.log")
        Degistir(yol)
        Assert.IsTrue(Ortak.Bekle(Function() frm.Grd_Dizin.RowCount > 0))
        Assert.AreEqual("Changed", frm.Grd_Dizin.Rows(0).Cells(3).Value)
        Assert.AreEqual(yol, frm.Grd_Dizin.Rows(0).Cells(4).Value)
        ' The newest row is also shown in the property grid as the changed file's FileInfo.
        Assert.AreEqual(yol, CType(frm.Pg1.SelectedObject, FileInfo).FullName)

        frm.Grd_Dizin.ClearSelection()
        frm.Grd_Dizin.Rows(0).Selected = True
        frm.SeçiliÖğeyiLogIzlemedeAçToolStripMenuItem.PerformClick()
        Dim takip As Frm_Log = Ortak.SonLog()
        Assert.IsTrue(Ortak.Bekle(Function() takip.Grd_Log.RowCount = 1))
        Assert.AreEqual("biriki", takip.Grd_Log.Rows(0).Cells(3).Value)
    End Sub

    <Test>
    Public Sub AFolderThatIsNotThereIsRefusedAndAnEmptyTableCopiesNothing()
        Dim frm As Frm_DizinIncele = IzleyiciAc(Path.Combine(Ortak.Klasor, "bos"))
        frm.Txt_Dizin.Text = Path.Combine(Ortak.Klasor, "yok")
        ' Enabling on a folder that does not exist shows a message box, which AcilanKapat closes,
        ' and the box is unticked again.
        Dim mesaj As Form = Ortak.AcilanKapat(Sub() frm.Chk_Aktif.Checked = True)
        Assert.IsNotNull(mesaj)
        Assert.IsFalse(frm.Chk_Aktif.Checked)

        ' A known clipboard text shows that copying an empty table leaves the clipboard as it was.
        Clipboard.SetText("onceki")
        frm.TünümüPanoyaKopyalaToolStripMenuItem.PerformClick()
        Assert.AreEqual("onceki", Clipboard.GetText())
    End Sub

    <Test>
    Public Sub PatternSubFoldersAndTheRowLimitDecideWhatIsListed()
        Dim dizin As String = Path.Combine(Ortak.Klasor, "suzulen")
        Dim frm As Frm_DizinIncele = IzleyiciAc(dizin)
        frm.Txt_Pat.Text = "*.log"
        frm.Chk_AltDizin.Checked = False
        ' Only .log files directly in the folder count. With this row limit, the table is expected
        ' to end with the 2 rows checked below even though four matching files change.
        frm.Txt_EfLog.Text = "1"
        frm.Chk_Aktif.Checked = True

        Degistir(Path.Combine(dizin, "yok.txt"))
        Degistir(Path.Combine(dizin, "alt", "yok.log"))
        For i As Integer = 1 To 4
            Degistir(Path.Combine(dizin, "var" & i & ".log"))
        Next
        Assert.IsTrue(Ortak.Bekle(Function() frm.Grd_Dizin.RowCount > 0 AndAlso CStr(frm.Grd_Dizin.Rows(frm.Grd_Dizin.RowCount - 1).Cells(4).Value).EndsWith("var4.log")))
        ' The extra pause lets late change events arrive before the rows are counted.
        Ortak.Bekle(Function() False, 0.5)
        Assert.AreEqual(2, frm.Grd_Dizin.RowCount)
        For Each satir As DataGridViewRow In frm.Grd_Dizin.Rows
            StringAssert.Contains(Path.Combine(dizin, "var"), CStr(satir.Cells(4).Value))
        Next
    End Sub
End Class
