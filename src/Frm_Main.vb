''' <summary>
''' Main window of the log viewer. On load it has SatirIslem read the colour rules from the settings
''' file. Its menu either opens a log file through SatirIslem.DosyaAc, opens the directory watcher
''' or the event log viewer as documents docked in Dck_1, or ends the program through
''' SatirIslem.GenelCikis. The opened windows are not kept in fields here; Dck_1 holds them, and the
''' tests find them as its active document.
''' </summary>
Public Class Frm_Main

    Private Sub Frm_Main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SatirIslem.SatirTanimYukle()
    End Sub

    ''' <summary>
    ''' Closing the window goes through GenelCikis, so every follower stops.
    ''' </summary>
    Private Sub Frm_Main_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        SatirIslem.GenelCikis()
    End Sub

    Private Sub DosyaAcToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DosyaAcToolStripMenuItem.Click
        ' The dialog starts from the last opened file.
        Ofd_1.FileName = GetSetting(Application.ProductName, "SonDosya", "SonDosya", "")
        If Ofd_1.ShowDialog = DialogResult.OK Then
            ' A cancelled dialog opens nothing. DosyaAc also stores the path as the SonDosya
            ' setting read above, as the follower tests check.
            SatirIslem.DosyaAc(Ofd_1.FileName)
        End If
    End Sub

    Private Sub DizinIzleToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DizinIzleToolStripMenuItem.Click
        Dim frm As New Frm_DizinIncele
        ' DilYukle runs before Show, so the watcher's texts are set before it appears.
        frm.DilYukle()
        ' Show(Dck_1) docks the form as a new document of the panel, so each click opens a further
        ' watcher.
        frm.Show(Dck_1)
    End Sub

    Private Sub OlayGunlukleriToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OlayGunlukleriToolStripMenuItem.Click
        Dim frm As New Frm_WEvents
        frm.Show(Dck_1)
    End Sub

    Private Sub CikisToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CikisToolStripMenuItem.Click
        SatirIslem.GenelCikis()
    End Sub
End Class
