' Follows a text log file while it grows and shows each new line as a styled row in a grid. Basla
' records the path from Okunacak_Dosya and starts a worker thread (T_Takip) that polls the file
' size. When the size changes, the worker reads the new text through SatirIslem and hands it to
' SatirEkle, which sends each row to the UI thread through ItemEkle. If the file disappears,
' DosyaBulunamadi unchecks Chk_Dosya and starts TMr_Kontrol. DosyaKontrolEt then polls for the
' file and re-checks Chk_Dosya, which restarts following through Basla. Cls_Aktif and the current
' Takip thread together decide how long a worker keeps looping.
Imports System.IO
Imports System.threading

Public Class Frm_Log
    ''' <summary>
    ''' Tracking state for the followed file. This form reads and writes only DosyaTamYol and
    ''' DosyaSonboyut.
    ''' </summary>
    Public Class DosyaBilgileri
        Private Cls_DosyaAdi As String
        Public Property DosyaAdi As String
            Get
                Return Cls_DosyaAdi
            End Get
            Set(value As String)
                Cls_DosyaAdi = value
            End Set
        End Property
        Private Cls_DosyaDizin As String
        Public Property DosyaDizin() As String
            Get
                Return Cls_DosyaDizin
            End Get
            Set(ByVal value As String)
                Cls_DosyaDizin = value
            End Set
        End Property

        Private Cls_DosyaSonDegisim As TimeSpan
        Public Property DosyaSonDegisim() As TimeSpan
            Get
                Return Cls_DosyaSonDegisim
            End Get
            Set(ByVal value As TimeSpan)
                Cls_DosyaSonDegisim = value
            End Set
        End Property

        ''' <summary>
        ''' Read position, compared each pass with the file length in bytes. It is reset to 0 when
        ''' the file has shrunk, so the file is read again from the start.
        ''' </summary>
        Private Cls_DosyaSonboyut As Double
        Public Property DosyaSonboyut() As Double
            Get
                Return Cls_DosyaSonboyut
            End Get
            Set(ByVal value As Double)
                Cls_DosyaSonboyut = value
            End Set
        End Property

        Private Cls_DosyaTamYol As String
        Public Property DosyaTamYol() As String
            Get
                Return Cls_DosyaTamYol
            End Get
            Set(ByVal value As String)
                Cls_DosyaTamYol = value
            End Set
        End Property
        Private Cls_DosyaSonIslemZamani As TimeSpan
        Public Property SonIslemZamani() As TimeSpan
            Get
                Return Cls_DosyaSonIslemZamani
            End Get
            Set(ByVal value As TimeSpan)
                Cls_DosyaSonIslemZamani = value
            End Set
        End Property
    End Class
    Dim Cls_OkunacakDosya As String
    ''' <summary>
    ''' Path of the file to follow. Basla reads it only on its first call, because it keeps the same
    ''' Dosya object after that.
    ''' </summary>
    Public Property Okunacak_Dosya() As String
        Get
            Return Cls_OkunacakDosya
        End Get
        Set(ByVal value As String)
            Cls_OkunacakDosya = value
        End Set
    End Property

#Region " Win. & Obje.ayarları"

    ''' <summary>
    ''' Resets the title to the plain path with trailing padding, which drops the " * " unread
    ''' marker that ItemEkle adds. Errors are ignored, for example when Tf is still Nothing before
    ''' Basla.
    ''' </summary>
    Private Sub Frm_Log_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Enter
        On Error Resume Next
        Me.Text = Tf.FullName + "                                                          "
        TabText = Text
    End Sub

    ''' <summary>
    ''' Clearing the flag ends the worker loop after its current pass.
    ''' </summary>
    Private Sub Frm_Log_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Cls_Aktif = False
    End Sub

    Dim Cls_Aktif As Boolean = False
    ''' <summary>
    ''' Clearing Cls_Start here is what lets later Chk_Dosya changes start or stop following. Every
    ''' column is sized to its content except Bilgi, which takes the remaining width.
    ''' </summary>
    Private Sub Frm_Log_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Cls_Start = False
        For i As Int16 = 0 To Grd_Log.Columns.Count - 1
            Grd_Log.Columns(i).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Next
        Grd_Log.Columns.Item("Bilgi").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

    End Sub

#End Region

    Private Sub DegisimZamaniniGosterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DegisimZamaniniGosterToolStripMenuItem.Click
        DegisimZamaniniGosterToolStripMenuItem.Checked = Not DegisimZamaniniGosterToolStripMenuItem.Checked
        If DegisimZamaniniGosterToolStripMenuItem.Checked Then
            Grd_Log.Columns.Item("Zaman").Visible = True
        Else
            Grd_Log.Columns.Item("Zaman").Visible = False
        End If
    End Sub

    Private Sub LL_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LL.LinkClicked
        Fnt_1.ShowColor = True
        Fnt_1.ShowEffects = True
        Fnt_1.ShowDialog()
        LL.Font = Fnt_1.Font
        Grd_Log.Font = Fnt_1.Font
    End Sub

    ''' <summary>
    ''' Stays True until Load, so a CheckedChanged raised while the form is being set up does not
    ''' call Basla.
    ''' </summary>
    Dim Cls_Start As Boolean = True
    ''' <summary>
    ''' Any toggle first cancels the missing-file retry. Unchecking only clears Cls_Aktif, which
    ''' stops the worker. Checking starts a new worker.
    ''' </summary>
    Private Sub Chk_Dosya_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_Dosya.CheckedChanged
        TMr_Kontrol.Enabled = False
        Pnl_DB.Visible = False
        If Not Cls_Start Then
            Cls_Aktif = Chk_Dosya.Checked
            If Cls_Aktif Then Basla()
        End If
    End Sub

    ''' <summary>
    ''' A second row cap of 300, separate from the Max limit in ItemEkle. Selection moves to the
    ''' last row and the grid scrolls to it. With only one row the Count - 2 index is -1, and the
    ''' error is skipped.
    ''' </summary>
    Private Sub Grd_Log_RowsAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles Grd_Log.RowsAdded
        On Error Resume Next
        If Grd_Log.Rows.Count > 300 Then
            Grd_Log.Rows.RemoveAt(0)
        End If
        Grd_Log.Rows(Grd_Log.Rows.Count - 2).Selected = False
        Grd_Log.Rows(Grd_Log.Rows.Count - 1).Selected = True
        Grd_Log.FirstDisplayedScrollingRowIndex = (Grd_Log.RowCount - 1)
    End Sub


    Private Sub RenkKriteriEkleToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RenkKriteriEkleToolStripMenuItem.Click
        Dim Cd As New Frm_RenkSecimi
        ' Cells(3) is the Bilgi column, which holds the log text. With no selected row the
        ' criterion starts empty.
        If Grd_Log.SelectedRows.Count > 0 Then Cd.Txt_Kriter.Text = CStr(Grd_Log.SelectedRows(0).Cells(3).Value)
        Cd.ShowDialog()
        Cd.Dispose()
    End Sub

    Private Sub Chk_Dosya_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_Dosya.MouseEnter
        SonErisimBilgileri()
    End Sub

    Private Sub DeğeriPanoyaKopyalaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeğeriPanoyaKopyalaToolStripMenuItem.Click
        If Grd_Log.SelectedRows.Count > 0 Then Clipboard.SetText(CStr(Grd_Log.SelectedRows(0).Cells(3).Value))
    End Sub

    Private Sub TümSatırıPanoyaKopyalaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TümSatırıPanoyaKopyalaToolStripMenuItem.Click
        tumsatirikopyala()

    End Sub

    ''' <summary>
    ''' Runs only while the file is missing; DosyaBulunamadi enables the timer.
    ''' </summary>
    Private Sub TMr_Kontrol_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TMr_Kontrol.Tick
        DosyaKontrolEt()
    End Sub

    Private Sub ArkaAlanRengiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ArkaAlanRengiToolStripMenuItem.Click
        Cd_1.ShowDialog()
        Grd_Log.BackgroundColor = Cd_1.Color
    End Sub

    Private Sub TümünüTemizleToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TümünüTemizleToolStripMenuItem.Click
        Grd_Log.Rows.Clear()
    End Sub

    Dim Dosya As DosyaBilgileri
    Dim Tf As FileInfo


    ''' <summary>
    ''' Worker thread for T_Takip; a new one is created on each Basla call, and an older one ends
    ''' after its current pass.
    ''' </summary>
    Dim Takip As Thread

    ''' <summary>
    ''' The timer is stopped, and Takip is replaced before Start. Any older worker then fails its
    ''' Takip Is Thread.CurrentThread test and ends after its current pass.
    ''' </summary>
    Public Sub Basla()
        TMr_Kontrol.Enabled = False
        If Dosya Is Nothing Then
            Dosya = New DosyaBilgileri
            Dosya.DosyaTamYol = Cls_OkunacakDosya
            Tf = New FileInfo(Dosya.DosyaTamYol)
        End If
        SonErisimBilgileri()
        Text = Tf.FullName + " "
        TabText = Text
        Takip = New Thread(AddressOf T_Takip)
        Cls_Aktif = True
        Takip.Start()
    End Sub

    ''' <summary>
    ''' Refreshes the cached FileInfo and shows its name, length, times and attributes as the
    ''' Chk_Dosya tooltip. Any exception, such as Tf still being Nothing, leaves the tooltip
    ''' unchanged.
    ''' </summary>
    Public Sub SonErisimBilgileri()
        Try
            Tf.Refresh()
            Dim bilgi As String
            bilgi = "File Name : " + Tf.FullName
            bilgi = bilgi + vbCr & "Name :" + Tf.Name
            bilgi = bilgi + vbNewLine & "File Lenght :" & CStr(Tf.Length)
            bilgi = bilgi + vbCr & "Last Change :" & CStr(Tf.LastWriteTime)
            bilgi = bilgi + vbCr & "Created Date :" & CStr(Tf.CreationTime)
            bilgi = bilgi + vbCr & "Status : " & Tf.Attributes.ToString
            TT.SetToolTip(Chk_Dosya, bilgi)
        Catch ex As Exception

        End Try
       
    End Sub
    ''' <summary>
    ''' Runs on the worker thread and polls the file every 200 ms until Cls_Aktif is cleared.
    ''' Closing the form, unchecking Chk_Dosya or a newer worker from Basla ends it after the current
    ''' pass.
    ''' </summary>
    Public Sub T_Takip()
        Do
            Dim NFile As New FileInfo(Dosya.DosyaTamYol)
            If Not NFile.Exists Then
                DosyaBulunamadi()
                Exit Do
            End If
            ' Any change in length triggers a read, whether the file grew or shrank. An unchanged
            ' length skips reading, even if the content was rewritten.
            If Dosya.DosyaSonboyut <> NFile.Length Then
                If Dosya.DosyaSonboyut > NFile.Length Then
                    Dosya.DosyaSonboyut = 0
                End If
                SatirIslem.SonIslenenDosya(Dosya.DosyaTamYol)
                ' DosyaOku moves the offset to where its read ended, so the next pass starts there;
                ' a file that cannot be read now keeps its offset and is tried again.
                Dim Sn As String() = SatirIslem.DosyaOku(Dosya.DosyaTamYol, Dosya.DosyaSonboyut)
                SatirEkle(Sn)
            End If
            Thread.Sleep(200)
        Loop While Cls_Aktif And Takip Is Thread.CurrentThread
    End Sub
    Public Delegate Sub DosyaBulunamadi1()
    ''' <summary>
    ''' Runs itself again on the UI thread through Invoke. The retry count shown is the one kept by
    ''' DosyaKontrolEt.
    ''' </summary>
    Public Sub DosyaBulunamadi()
        If Chk_Dosya.InvokeRequired Then
            Dim d As New DosyaBulunamadi1(AddressOf DosyaBulunamadi)
            Chk_Dosya.Invoke(d)
        Else
            Lbl_BDosya.Text = Now() + "  Waiting File  " + CStr(Cls_DosyaDeneme) + vbCrLf + Tf.FullName
            Cls_Aktif = False
            Chk_Dosya.Checked = False
            ' The panel and the timer come last because unchecking Chk_Dosya raises
            ' CheckedChanged, which hides the panel and turns the timer off.
            Pnl_DB.Visible = True
            TMr_Kontrol.Enabled = True
        End If
    End Sub
    Public Sub SatirEkle(ByVal veri() As String)
        If Not veri Is Nothing Then
            Dim ilkSatirNo As Long = 0
            ' The text box contents are converted to a number for this comparison and for the
            ' subtraction.
            If veri.Length > Txt_MAxLog.Text Then
                ilkSatirNo = CLng(veri.Length - Txt_MAxLog.Text)
            End If
            For satirNo = ilkSatirNo To veri.Length - 1
                Dim yazistil As Cls_SatirOZellik
                If veri(satirNo) <> "" Then
                    yazistil = SatirIslem.KriterBul(veri(satirNo))
                    ItemEkle(veri(satirNo), yazistil, veri.Length)
                End If
            Next
        End If
    End Sub
    Public Delegate Sub ItemEkle1(ByVal str As String, ByVal yazistil As Cls_SatirOZellik, ByVal _ssayisi As Long)
    ''' <summary>
    ''' Worker threads reach here through Invoke. On the UI thread the row is built only while the
    ''' form is not disposed.
    ''' </summary>
    Public Sub ItemEkle(ByVal str As String, ByVal yazistil As Cls_SatirOZellik, ByVal _ssayisi As Long)
        If Grd_Log.InvokeRequired Then
            Dim d As New ItemEkle1(AddressOf ItemEkle)
            Try
                Grd_Log.Invoke(d, New Object() {str, yazistil, _ssayisi})
            Catch ex As InvalidOperationException
                ' The form was closed while this row was on its way (ObjectDisposedException is one
                ' of these).
            End Try
        ElseIf Not IsDisposed Then
            Dim Satir As DataGridViewRow = New DataGridViewRow
            Dim Cell_Sira = New DataGridViewTextBoxCell()
            Dim Cell_Img = New DataGridViewImageCell()
            Dim Cell_Zaman = New DataGridViewTextBoxCell()
            Dim Cell_Bilgi = New DataGridViewTextBoxCell()
            SatirIslem.CellStil(Cell_Sira, yazistil)
            SatirIslem.CellStil(Cell_Zaman, yazistil)
            SatirIslem.CellStil(Cell_Bilgi, yazistil)
            ' An ImgIndex of -1 means the row has no icon, so the image cell stays empty.
            If yazistil.ImgIndex <> -1 Then
                Cell_Img.Value = Start.MainF.img1.Images(yazistil.ImgIndex)
            End If
            Satir.Cells.Add(Cell_Sira)
            Satir.Cells.Add(Cell_Img)
            Satir.Cells.Add(Cell_Zaman)
            Satir.Cells.Add(Cell_Bilgi)
            Try
                ' Numbers continue from the last row. An empty grid has no row at Count - 1, so
                ' the code falls through to the Catch branch.
                Satir.Cells(0).Value = Grd_Log.Rows(Grd_Log.Rows.Count - 1).Cells(0).Value + 1
            Catch ex As Exception
                ' Matches the numbering that SatirEkle skips. A batch of 1000 lines with Max 300
                ' starts at 1000 - 300 + 1 = 701, the original position of the first line shown.
                Dim ilkSira As Long = _ssayisi - Txt_MAxLog.Text + 1
                ' A batch smaller than Max gives zero or less, which becomes 1.
                If ilkSira < 1 Then
                    ilkSira = 1
                End If
                Satir.Cells(0).Value = ilkSira
            End Try
            Satir.Cells(2).Value = Now()
            Satir.Cells(3).Value = str
            Grd_Log.Rows.Add(Satir)
            ' Keeps the grid at Max rows by dropping the oldest row.
            If Grd_Log.RowCount > Txt_MAxLog.Text Then
                Grd_Log.Rows.RemoveAt(0)
            End If
            ' Marks the title with " * " so unseen output is visible; Frm_Log_Enter removes the
            ' marker.
            If Not Focused Then
                Text = Tf.FullName + "  * "
                TabText = Text
            End If
        End If
    End Sub
    ''' <summary>
    ''' Copies the first selected row to the clipboard. Each visible column's value is written in
    ''' column order, followed by " - ". Errors are skipped.
    ''' </summary>
    Public Sub tumsatirikopyala()
        Dim satir As String = ""
        Dim i As Int16 = 0
        On Error Resume Next
        For i = 0 To Grd_Log.ColumnCount - 1
            If Grd_Log.Columns(i).Visible = True Then
                satir = (satir & Grd_Log.Rows(Grd_Log.SelectedRows(0).Index).Cells(i).Value & " - ")
            End If
        Next
       
        Clipboard.SetText(satir)
    End Sub
    ''' <summary>
    ''' Loads captions from dil.xml in the application folder for the language in
    ''' SatirIslem.MDL_Dil. The form title comes from the MForm section, keyed by the form name
    ''' without underscores. Top-level controls and their direct children use the FLog section,
    ''' keyed the same way.
    ''' </summary>
    Public Sub DilYukle()
        Dim dil As New XmlPlus.XmlConfig
        dil.LoadXmlFromFile(Application.StartupPath + "\dil.xml")

       

        Text = dil.Settings(SatirIslem.MDL_Dil)("MForm")(Name.Replace("_", "")).Value

        ' Controls are late-bound as Object, so Text and Controls are resolved at run time.
        For Each ctr As Object In Me.Controls
            ctr.text = dil.Settings(SatirIslem.MDL_Dil)("FLog")(ctr.Name.Replace("_", "")).Value
            For Each item As Object In ctr.controls
                item.text = dil.Settings(SatirIslem.MDL_Dil)("FLog")(item.Name.Replace("_", "")).Value
            Next
        Next
    End Sub
    ''' <summary>
    ''' Number of timer checks made while the file was missing. DosyaBulunamadi shows it in its
    ''' message.
    ''' </summary>
    Dim Cls_DosyaDeneme As Integer = 0
    ''' <summary>
    ''' One retry per timer tick. When the file exists again, checking Chk_Dosya raises
    ''' CheckedChanged, which calls Basla.
    ''' </summary>
    Public Sub DosyaKontrolEt()
        Dim Nf As New FileInfo(Dosya.DosyaTamYol)
        Cls_DosyaDeneme += 1
        Lbl_BDosya.Text = Now() + "      Unable to find file. Re# " + CStr(Cls_DosyaDeneme) + vbCrLf + Nf.FullName
        If (Nf.Exists) Then
            TMr_Kontrol.Enabled = False
            Chk_Dosya.Checked = True
        End If
    End Sub

    Private Sub Grd_Log_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grd_Log.CellContentClick

    End Sub
End Class
