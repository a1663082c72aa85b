Imports System.Diagnostics

''' <summary>
''' The event log viewer (Frm_WEvents) and WindowsEventLogReader on Mono's own event log store,
''' which the test run points at a folder of its own.
''' </summary>
Public Class OlayGunluguTests

    <OneTimeSetUp>
    Public Sub Yaz()
        ' Both sources write to the one Deneme log in the local store that Ortak set through
        ' MONO_EVENTLOG_TYPE. The three entries are shared by every test in this fixture.
        EventLog.CreateEventSource("KaynakA", "Deneme")
        EventLog.CreateEventSource("KaynakB", "Deneme")
        EventLog.WriteEntry("KaynakA", "ilk kayit", EventLogEntryType.Information)
        EventLog.WriteEntry("KaynakA", "bir hata", EventLogEntryType.Error)
        EventLog.WriteEntry("KaynakB", "son kayit", EventLogEntryType.Warning)
    End Sub

    <TearDown>
    Public Sub Kapat()
        Ortak.BelgeleriKapat()
    End Sub

    Private Function GoruntuleyiciAc() As Frm_WEvents
        Start.MainF.OlayGunlukleriToolStripMenuItem.PerformClick()
        Dim frm As Frm_WEvents = CType(Start.MainF.Dck_1.ActiveDocument, Frm_WEvents)
        ' The viewer lists nothing until a log is chosen here and Show or watching is used.
        frm.Cmb_ELog.SelectedItem = "Deneme"
        Return frm
    End Function

    <Test>
    Public Sub ShowListsTheNewestEntriesFirst()
        Dim frm As Frm_WEvents = GoruntuleyiciAc()
        frm.Btn_Goster.PerformClick()
        ' Newest first: row 0 is the last entry written, and the oldest, "ilk kayit", sits in row
        ' 2 with 3 in its first cell.
        Assert.AreEqual(3, frm.Grd_Log.RowCount)
        Assert.AreEqual("son kayit", frm.Grd_Log.Rows(0).Cells(4).Value)
        Assert.AreEqual("KaynakB", frm.Grd_Log.Rows(0).Cells(2).Value)
        Assert.AreEqual("ilk kayit", frm.Grd_Log.Rows(2).Cells(4).Value)
        Assert.AreEqual(3, frm.Grd_Log.Rows(2).Cells(0).Value)
    End Sub

    <Test>
    Public Sub ReaderFindsTheLogsTheirEntriesAndTheLastOne()
        Dim okuyucu As New WindowsEventLogReader
        Assert.IsTrue(okuyucu.LogKayitIsimleriniBul().Exists(Function(l) l.Logismi = "Deneme"))

        Dim kayitlar As List(Of C_EventLog) = okuyucu.ListEventLog("Deneme", "local")
        Assert.AreEqual(3, kayitlar.Count)
        Assert.AreEqual("bir hata", kayitlar(1).Mesaj)
        ' Tipi holds the entry type's numeric value as text.
        Assert.AreEqual(CStr(CInt(EventLogEntryType.Error)), kayitlar(1).Tipi)

        Dim son As C_EventLog = okuyucu.SonLogBilgisi("Deneme")
        Assert.AreEqual("son kayit", son.Mesaj)
        Assert.AreEqual("KaynakB", son.Kaynak)
        ' An unknown log gives Nothing from SonLogBilgisi and an empty list from ListEventLog, not
        ' an error.
        Assert.IsNull(okuyucu.SonLogBilgisi("BoyleBirLogYok"))
        Assert.AreEqual(0, okuyucu.ListEventLog("BoyleBirLogYok").Count)
    End Sub

    <Test>
    Public Sub WatchingAddsEntriesWrittenWhileItWatches()
        Dim frm As Frm_WEvents = GoruntuleyiciAc()
        ' An empty interval refuses watching: the box unticks itself and the interval box stays
        ' editable.
        frm.Txt_Ts.Text = ""
        frm.Chk_Izle.Checked = True
        Assert.IsFalse(frm.Chk_Izle.Checked)
        Assert.IsTrue(frm.Txt_Ts.Enabled)

        frm.Txt_Ts.Text = "100"
        frm.Chk_Izle.Checked = True
        ' Once watching starts, a single row shows before anything new is written.
        Assert.IsTrue(Ortak.Bekle(Function() frm.Grd_Log.RowCount = 1))
        EventLog.WriteEntry("KaynakA", "izlenirken yazildi", EventLogEntryType.Information)
        Assert.IsTrue(Ortak.Bekle(Function() frm.Grd_Log.RowCount = 2))
        Assert.AreEqual("izlenirken yazildi", frm.Grd_Log.Rows(1).Cells(4).Value)
        ' A second entry from the same source must be picked up as well.
        EventLog.WriteEntry("KaynakA", "ayni kaynaktan", EventLogEntryType.Information)
        Assert.IsTrue(Ortak.Bekle(Function() frm.Grd_Log.RowCount = 3))
        Assert.AreEqual("ayni kaynaktan", frm.Grd_Log.Rows(2).Cells(4).Value)
        ' Watching is switched off before TearDown closes the window.
        frm.Chk_Izle.Checked = False
    End Sub
End Class
