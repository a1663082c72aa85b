' Lists the event log names of a computer, shows the newest entries of a chosen log in a grid, and
' can keep watching that log on a background thread. LoglariBul fills the log list, LogGoster does
' a one-off read, and Baslat starts T_Takip, which polls the newest entry. Both paths hand each
' entry to Ekle, which moves the work onto the UI thread. The watcher reads the Cls_ fields, and
' Cls_Aktif is its stop flag: unchecking the box or closing the form ends the loop after the
' current pause.
Imports System.Threading
Public Class Frm_WEvents

    ''' <summary>
    ''' The current watcher thread. An older thread ends its loop once this points to a newer one.
    ''' </summary>
    Dim Takip As Thread
    Dim Cls_Aktif As Boolean = False
    Dim Cls_ServerIsmi As String = String.Empty
    Dim Cls_Logismi As String = String.Empty
    Dim Cls_Bekleme As Integer = 0

    Private Sub Frm_WEvents_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The watcher sees this on its next loop check and stops. Entries still on their way are
        ' handled by the catch in Ekle.
        Cls_Aktif = False
    End Sub

    Private Sub Frm_WEvents_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        LoglariBul(Txt_Comp.Text)
   
        ' Every column sizes to its cells, and then the Bilgi column takes whatever width is left.
        For i As Int16 = 0 To Grd_Log.Columns.Count - 1
            Grd_Log.Columns.Item(i).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Next
        Grd_Log.Columns.Item("Bilgi").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
    End Sub

    Private Sub Btn_Yenile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Yenile.Click
        LoglariBul()
    End Sub

    Private Sub Chk_Izle_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Chk_Izle.CheckedChanged
        ' Clearing the box only lowers the flag. The running thread exits after its current pause.
        Cls_Aktif = Chk_Izle.Checked
        Txt_Ts.Enabled = Not (Chk_Izle.Checked)
        Cmb_ELog.Enabled = Not (Chk_Izle.Checked)
        Txt_Comp.Enabled = Not (Chk_Izle.Checked)
        ' Inputs are locked first, so the values Baslat copies match what the user sees while
        ' watching.
        If Cls_Aktif = True Then Baslat()
    End Sub

    Private Sub Btn_Goster_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Goster.Click
        LogGoster(Txt_Comp.Text, Cmb_ELog.Text)

    End Sub

    Sub T_Takip()
        Dim logr As New WindowsEventLogReader

        ' Starts with whatever values a new C_EventLog holds, so the first entry read is normally
        ' added.
        Dim Onceki As New C_EventLog
        Dim SonKayit As C_EventLog
        Do
            SonKayit = logr.SonLogBilgisi(Cls_Logismi, Cls_ServerIsmi)
            If SonKayit Is Nothing = False Then
                ' An entry is added when its time, message or source differs from the last one
                ' added; only a repeat of all three is skipped.
                If SonKayit.Zaman <> Onceki.Zaman Or SonKayit.Mesaj <> Onceki.Mesaj Or SonKayit.Kaynak <> Onceki.Kaynak Then
                    Onceki.Zaman = SonKayit.Zaman
                    Onceki.Kaynak = SonKayit.Kaynak
                    Onceki.Tipi = SonKayit.Tipi
                    Onceki.Mesaj = SonKayit.Mesaj
                    Ekle(SonKayit)


                End If
            End If
            ' Pause in milliseconds, read from Txt_Ts by Baslat.
            Threading.Thread.Sleep(Cls_Bekleme)
        Loop Until Cls_Aktif = False Or Takip IsNot Thread.CurrentThread
    End Sub
    Sub Baslat()
        ' A pause that is not a number of milliseconds leaves watching off.
        If Not Integer.TryParse(Txt_Ts.Text, Cls_Bekleme) OrElse Cls_Bekleme < 0 Then
            ' This raises CheckedChanged again, which clears Cls_Aktif and unlocks the inputs.
            Chk_Izle.Checked = False
            Exit Sub
        End If
        ' The field is set before the thread starts. Any thread from an earlier start sees that it
        ' is no longer Takip and ends.
        Takip = New System.Threading.Thread(AddressOf T_Takip)
        Cls_Aktif = True
        ' The watcher reads server, log and pause from these fields; the controls stay disabled
        ' while watching.
        Cls_ServerIsmi = Txt_Comp.Text
        Cls_Logismi = Cmb_ELog.Text
        Takip.Start()
    End Sub
    Sub LoglariBul(Optional ByVal serverismi As String = "")
        Try
            Cmb_ELog.Items.Clear()
            Dim LogIsmiList As List(Of C_LogIsimleri)


            Dim logr As New WindowsEventLogReader

            ' The text "local" is passed on as an empty name, not as a computer name.
            If Txt_Comp.Text <> "local" Then
                LogIsmiList = logr.LogKayitIsimleriniBul(Txt_Comp.Text)
            Else
                LogIsmiList = logr.LogKayitIsimleriniBul("")
            End If

            For Each logn As C_LogIsimleri In LogIsmiList
                Cmb_ELog.Items.Add(logn.Logismi)
            Next
        Catch ex As Exception
            MsgBox("Event Log Isimlerine UIasilamiyor.Hata : " & ex.ToString, MsgBoxStyle.Critical)
        End Try
    End Sub

    Sub LogGoster(ByVal _server As String, ByVal _Logname As String)
        Dim Log As List(Of C_EventLog)
        Dim logr As New WindowsEventLogReader

        Log = logr.ListEventLog(_Logname, _server)

        ' Walks from the newest entry back over at most 100 of them. With 30 entries, indices 29
        ' down to 0 are added. Indices -1 to -70 throw, and the empty catch skips them.
        For i As Long = Log.Count - 1 To Log.Count - 100 Step -1
            Try
                Ekle(Log.Item(i))
            Catch ex As Exception

            End Try
        Next
    End Sub
    Public Delegate Sub Ekle1(ByRef a As C_EventLog)
    Sub Ekle(ByRef a As C_EventLog)
        ' Calls from the watcher thread are sent back through Invoke, so the grid is only changed
        ' on its own thread.
        If Me.Grd_Log.InvokeRequired Then
            Dim d As New Ekle1(AddressOf Ekle)
            Try
                Me.Grd_Log.Invoke(d, New Object() {a})
            Catch ex As InvalidOperationException
                ' The form was closed while this entry was on its way (ObjectDisposedException is one
                ' of these).
            End Try
        ElseIf Not IsDisposed Then
            Dim Satir As DataGridViewRow
            Dim Hucre1, Hucre3, Hucre4, Hucre5 As DataGridViewTextBoxCell
            Dim Hucre2 As DataGridViewImageCell

            Satir = New DataGridViewRow
            Hucre1 = New DataGridViewTextBoxCell
            Hucre2 = New DataGridViewImageCell
            Hucre3 = New DataGridViewTextBoxCell
            Hucre4 = New DataGridViewTextBoxCell
            Hucre5 = New DataGridViewTextBoxCell
            Call SatirIslem.CellStil(Hucre1, New Cls_SatirOZellik("", Color.Black, Color.White, Nothing))
            Call SatirIslem.CellStil(Hucre3, New Cls_SatirOZellik("", Color.Black, Color.White, Nothing))
            Call SatirIslem.CellStil(Hucre4, New Cls_SatirOZellik("", Color.Black, Color.White, Nothing))

            ' The icon comes from the main form's shared image list and is chosen by entry type.
            ' Any type other than Information or Error gets the third choice.
            If a.Tipi = EventLogEntryType.Information Then
                Hucre2.Value = Start.MainF.img1.Images.Item(31)
            ElseIf a.Tipi = EventLogEntryType.Error Then
                Hucre2.Value = Start.MainF.img1.Images.Item(4)
            Else
                Hucre2.Value = Start.MainF.img1.Images.Item(3)
            End If
            Satir.Cells.Add(Hucre1)
            Satir.Cells.Add(Hucre2)
            Satir.Cells.Add(Hucre3)
            Satir.Cells.Add(Hucre4)
            Satir.Cells.Add(Hucre5)
            Try
                ' Numbers rows on from the last row's number, so after row 7 comes 8. When there
                ' is no row to read, the exception sets the number to 1.
                Satir.Cells(0).Value = Grd_Log.Rows(Grd_Log.Rows.Count - 1).Cells(0).Value + 1
            Catch ex As Exception
                Satir.Cells(0).Value = 1
            End Try
            Satir.Cells(2).Value = a.Kaynak
            Satir.Cells(3).Value = a.Zaman
            Satir.Cells(4).Value = a.Mesaj
            Grd_Log.Rows.Add(Satir)
        End If
    End Sub

    Private Sub Grd_Log_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grd_Log.CellContentClick

    End Sub

    Private Sub Grd_Log_RowsAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles Grd_Log.RowsAdded
        On Error Resume Next
       
            ' Keeps the grid at 300 rows by dropping the oldest one on each add.
            If Grd_Log.Rows.Count > 300 Then
                Grd_Log.Rows.RemoveAt(0)
            End If

            ' On Error Resume Next covers the first row, where index Count - 2 is out of range.
            ' The newest row is then selected and scrolled into view.
            Grd_Log.Rows(Grd_Log.Rows.Count - 2).Selected = False
            Grd_Log.Rows(Grd_Log.Rows.Count - 1).Selected = True
            Grd_Log.FirstDisplayedScrollingRowIndex = Grd_Log.RowCount - 1

    End Sub
End Class
