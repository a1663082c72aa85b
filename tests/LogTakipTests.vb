''' <summary>
''' The log follower (Frm_Log) as SatirIslem.DosyaAc opens it from the main window.
''' </summary>
Public Class LogTakipTests

    <TearDown>
    Public Sub Kapat()
        Ortak.BelgeleriKapat()
    End Sub

    <Test>
    Public Sub OpenedFileShowsNumberedLinesAndFollowsAppendedOnes()
        ' DosyaYaz joins the lines with CRLF and ends them with one more, so the file holds three
        ' complete lines.
        Dim yol As String = Ortak.DosyaYaz("takip.log", "bir", "iki", "uc")
        Dim frm As Frm_Log = Ortak.AcikLog(yol)
        Assert.IsTrue(Ortak.Bekle(Function() frm.Grd_Log.RowCount = 3))
        ' Cell 0 holds the line number and cell 3 the line's text.
        Assert.AreEqual(1, frm.Grd_Log.Rows(0).Cells(0).Value)
        Assert.AreEqual("uc", frm.Grd_Log.Rows(2).Cells(3).Value)

        File.AppendAllText(yol, "dort" & vbCrLf)
        Assert.IsTrue(Ortak.Bekle(Function() frm.Grd_Log.RowCount = 4))
        Assert.AreEqual(4, frm.Grd_Log.Rows(3).Cells(0).Value)
        Assert.AreEqual("dort", frm.Grd_Log.Rows(3).Cells(3).Value)
        ' The main window's status text names the last opened file.
        StringAssert.EndsWith("Last File : " & yol, Start.MainF.TsM.Text)
        Assert.AreEqual(yol, GetSetting(Application.ProductName, "SonDosya", "SonDosya", ""))
    End Sub

    <Test>
    Public Sub FollowerOpensWithTheTextsOfDilXml()
        Dim frm As Frm_Log = Ortak.AcikLog(Ortak.DosyaYaz("dil.log", "bir"))
        Assert.IsTrue(Ortak.Bekle(Function() frm.Grd_Log.RowCount = 1))
        Assert.AreEqual("Sonu İzle", frm.Chk_Dosya.Text)
        Assert.AreEqual("Yazı Tipi Ayarları", frm.GroupBox1.Text)
        ' These texts, the 1911 default of Txt_MAxLog among them, are expected from the program's
        ' dil.xml.
        Assert.AreEqual("1911", frm.Txt_MAxLog.Text)
        StringAssert.StartsWith(Path.Combine(Ortak.Klasor, "dil.log"), frm.TabText)
    End Sub

    <Test>
    Public Sub EachLineShowsOnceWhenTheFileShrinksGrowsOrIsHeldByItsWriter()
        Dim yol As String = Ortak.DosyaYaz("kisalan.log", "uzun bir satir", "bir satir daha")
        Dim frm As Frm_Log = Ortak.AcikLog(yol)
        Assert.IsTrue(Ortak.Bekle(Function() frm.Grd_Log.RowCount = 2))
        ' Rewriting the file with shorter content shrinks it below what was already read; the new
        ' line must still show exactly once, as row 3.
        File.WriteAllText(yol, "yeni" & vbCrLf)
        Assert.IsTrue(Ortak.Bekle(Function() frm.Grd_Log.RowCount = 3))
        Assert.AreEqual("yeni", frm.Grd_Log.Rows(2).Cells(3).Value)

        ' 200 appends from another thread race the follower's reads. After a pause, a count of 2 +
        ' 1 + 200 = 203 shows that no line was lost or shown twice.
        Dim yazici As Threading.Tasks.Task = Threading.Tasks.Task.Run(Sub()
                                                                          For i As Integer = 1 To 200
                                                                              File.AppendAllText(yol, "satir" & i & vbCrLf)
                                                                          Next
                                                                      End Sub)
        Assert.IsTrue(Ortak.Bekle(Function() yazici.IsCompleted AndAlso CStr(frm.Grd_Log.Rows(frm.Grd_Log.RowCount - 1).Cells(3).Value) = "satir200"))
        Ortak.Bekle(Function() False, 0.5)
        Assert.AreEqual(203, frm.Grd_Log.RowCount)

        ' The file is held with no sharing for 0.6 s while the follower keeps polling; the line
        ' must show once after the handle is released.
        Using tutan As New FileStream(yol, FileMode.Append, FileAccess.Write, FileShare.None)
            Dim veri As Byte() = Text.Encoding.ASCII.GetBytes("tutulan" & vbCrLf)
            tutan.Write(veri, 0, veri.Length)
            tutan.Flush()
            Ortak.Bekle(Function() False, 0.6)
        End Using
        Assert.IsTrue(Ortak.Bekle(Function() frm.Grd_Log.RowCount = 204))
        Assert.AreEqual("tutulan", frm.Grd_Log.Rows(203).Cells(3).Value)
    End Sub

    <Test>
    Public Sub OnlyTheLastMaxLinesAreKeptAndAFirstBatchIsNumberedByItsPlace()
        ' With no lines, DosyaYaz still writes a line break, so the file is emptied before it is
        ' opened.
        Dim yol As String = Ortak.DosyaYaz("sinir.log")
        File.WriteAllText(yol, "")
        Dim frm As Frm_Log = Ortak.AcikLog(yol)
        frm.Txt_MAxLog.Text = "5"
        File.AppendAllText(yol, "s1" & vbCrLf & "s2" & vbCrLf & "s3" & vbCrLf)
        ' The table starts empty, so the first batch is numbered from 1.
        Assert.IsTrue(Ortak.Bekle(Function() frm.Grd_Log.RowCount = 3))
        Assert.AreEqual(1, frm.Grd_Log.Rows(0).Cells(0).Value)

        frm.TümünüTemizleToolStripMenuItem.PerformClick()
        ' After the clear, this is again a first batch. The 8 lines split into 9 pieces, the last
        ' one empty. With Max 5 the last five pieces are s8 to s11 and the empty one, which adds
        ' no row, so 4 rows stay and s8 keeps its place in the batch, 5.
        File.AppendAllText(yol, "s4" & vbCrLf & "s5" & vbCrLf & "s6" & vbCrLf & "s7" & vbCrLf & "s8" & vbCrLf & "s9" & vbCrLf & "s10" & vbCrLf & "s11" & vbCrLf)
        Assert.IsTrue(Ortak.Bekle(Function() frm.Grd_Log.RowCount = 4))
        Assert.AreEqual("s8", frm.Grd_Log.Rows(0).Cells(3).Value)
        Assert.AreEqual(5, frm.Grd_Log.Rows(0).Cells(0).Value)

        ' Three more rows with Max 5 push out the oldest rows, leaving s10 to s14.
        File.AppendAllText(yol, "s12" & vbCrLf & "s13" & vbCrLf & "s14" & vbCrLf)
        Assert.IsTrue(Ortak.Bekle(Function() CStr(frm.Grd_Log.Rows(frm.Grd_Log.RowCount - 1).Cells(3).Value) = "s14"))
        Assert.AreEqual(5, frm.Grd_Log.RowCount)
        Assert.AreEqual("s10", frm.Grd_Log.Rows(0).Cells(3).Value)
    End Sub

    <Test>
    Public Sub FollowTailStopsAndStartsAndAMissingFileIsWaitedFor()
        Dim yol As String = Ortak.DosyaYaz("kayip.log", "bir")
        Dim frm As Frm_Log = Ortak.AcikLog(yol)
        Assert.IsTrue(Ortak.Bekle(Function() frm.Grd_Log.RowCount = 1))
        frm.Chk_Dosya.Checked = False
        Ortak.Bekle(Function() False, 1)
        File.AppendAllText(yol, "iki" & vbCrLf)
        ' While Chk_Dosya is off, an append is not read within a second; ticking it again picks
        ' the line up.
        Assert.IsFalse(Ortak.Bekle(Function() frm.Grd_Log.RowCount = 2, 1))
        frm.Chk_Dosya.Checked = True
        Assert.IsTrue(Ortak.Bekle(Function() frm.Grd_Log.RowCount = 2))

        File.Move(yol, yol & ".bak")
        ' Moving the file away shows Pnl_DB and unticks following. When the file returns,
        ' following resumes by itself within 15 seconds.
        Assert.IsTrue(Ortak.Bekle(Function() frm.Pnl_DB.Visible))
        Assert.IsFalse(frm.Chk_Dosya.Checked)
        File.Move(yol & ".bak", yol)
        File.AppendAllText(yol, "geri geldi" & vbCrLf)
        Assert.IsTrue(Ortak.Bekle(Function() frm.Grd_Log.RowCount = 3, 15))
        Assert.AreEqual("geri geldi", frm.Grd_Log.Rows(2).Cells(3).Value)
        Assert.IsFalse(frm.Pnl_DB.Visible)
        Assert.IsTrue(frm.Chk_Dosya.Checked)

        frm.Txt_MAxLog.Text = "5"
        ' Toggling must leave one follower. Numbering continues from the 3 rows already shown, and
        ' each 3000-line batch adds 4 rows under Max 5, so the last number is 3 + 3 × 4 = 15.
        For i As Integer = 1 To 3
            frm.Chk_Dosya.Checked = False
            frm.Chk_Dosya.Checked = True
        Next
        For tur As Integer = 1 To 3
            Dim son As String = "tur" & tur & " satir 3000"
            File.AppendAllText(yol, String.Join(vbCrLf, Enumerable.Range(1, 3000).Select(Function(i) "tur" & tur & " satir " & i)) & vbCrLf)
            Assert.IsTrue(Ortak.Bekle(Function() CStr(frm.Grd_Log.Rows(frm.Grd_Log.RowCount - 1).Cells(3).Value) = son))
        Next
        Ortak.Bekle(Function() False, 0.5)
        ' One follower numbers 4 rows a batch (the empty piece after the last line counts in Max).
        Assert.AreEqual(15, frm.Grd_Log.Rows(frm.Grd_Log.RowCount - 1).Cells(0).Value)
    End Sub

    <Test>
    Public Sub ContextMenuHidesTheTimeCopiesTheSelectedLineAndClears()
        Dim frm As Frm_Log = Ortak.AcikLog(Ortak.DosyaYaz("menu.log", "ilk satir", "ikinci satir"))
        Assert.IsTrue(Ortak.Bekle(Function() frm.Grd_Log.RowCount = 2))
        frm.Grd_Log.Rows(0).Selected = True

        frm.DeğeriPanoyaKopyalaToolStripMenuItem.PerformClick()
        Assert.AreEqual("ilk satir", Clipboard.GetText())

        ' With the time column hidden, the full-row copy is expected to read "1 - ilk satir - ",
        ' its last field empty.
        frm.DegisimZamaniniGosterToolStripMenuItem.PerformClick()
        Assert.IsFalse(frm.Grd_Log.Columns("Zaman").Visible)
        frm.TümSatırıPanoyaKopyalaToolStripMenuItem.PerformClick()
        Assert.AreEqual("1 - ilk satir - ", Clipboard.GetText())

        frm.TümünüTemizleToolStripMenuItem.PerformClick()
        Assert.AreEqual(0, frm.Grd_Log.RowCount)
        Clipboard.SetText("onceki")
        ' With no rows left, copying a value leaves the clipboard as it was.
        frm.DeğeriPanoyaKopyalaToolStripMenuItem.PerformClick()
        Assert.AreEqual("onceki", Clipboard.GetText())
        ' Adding a colour rule with no row to take text from opens the dialog with an empty rule
        ' text.
        Dim dlg As Frm_RenkSecimi = CType(Ortak.AcilanKapat(Sub() frm.RenkKriteriEkleToolStripMenuItem.PerformClick()), Frm_RenkSecimi)
        Assert.AreEqual("", dlg.Txt_Kriter.Text)
    End Sub

    <Test>
    Public Sub ClosingAFollowerWhileItAddsRowsLeavesTheProgramRunning()
        ' 1900 lines make a first batch long enough for the timer to fire while rows are still
        ' being added.
        Dim satirlar As String() = Enumerable.Range(1, 1900).Select(Function(i) "satir" & i).ToArray()
        Dim frm As Frm_Log = Ortak.AcikLog(Ortak.DosyaYaz("kapanan.log", satirlar))
        ' The form is closed between two rows of the first batch, as a click on its tab would.
        Dim kapat As New Timer With {.Interval = 1}
        AddHandler kapat.Tick, Sub()
                                   If frm.Grd_Log.RowCount > 0 Then
                                       ' The timer is disposed first, so the form is closed only
                                       ' once.
                                       kapat.Dispose()
                                       frm.Close()
                                   End If
                               End Sub
        kapat.Start()
        Assert.IsTrue(Ortak.Bekle(Function() frm.IsDisposed))
        ' The extra second of pumping lets any work left from the closed follower run while the
        ' test still waits.
        Ortak.Bekle(Function() False, 1)
    End Sub
End Class
