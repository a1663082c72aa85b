''' <summary>
''' Watches a user-chosen folder and logs each file change as a row in a grid, showing the changed
''' file's properties in a property grid. Load restores the last folder from saved settings.
''' Checking the activation box applies the path, filter and subfolder option to the watcher and
''' switches its events on or off. Each Changed event adds a row, and RowsAdded then trims, selects
''' and scrolls the grid. The grid can be cleared, copied, or used to show or open a logged file.
''' </summary>
Public Class Frm_DizinIncele
    Private Sub Btn_Dizin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Dizin.Click
        FBD.ShowNewFolderButton = False
        FBD.RootFolder = Environment.SpecialFolder.MyComputer
        ' The dialog result is not checked, so the text box receives whatever SelectedPath already
        ' holds when the user cancels.
        FBD.ShowDialog()
        Txt_Dizin.Text = FBD.SelectedPath
    End Sub

    Private Sub Chk_Aktif_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_Aktif.CheckedChanged
        Try
            If Txt_Dizin.Text = "" Then
                FBD.ShowDialog()
                Txt_Dizin.Text = FBD.SelectedPath
            End If
            ' If the user still gives no folder, the watcher is left untouched.
            If Txt_Dizin.Text = "" Then Exit Sub

            ' Setting a path that does not exist throws, and the Catch then unchecks the box. That
            ' uncheck raises this handler again, which fails the same way but shows no message
            ' because the box is now unchecked.
            FSW.Path = Txt_Dizin.Text
            FSW.Filter = Txt_Pat.Text
            FSW.IncludeSubdirectories = Chk_AltDizin.Checked
            ' The checkbox state both starts and stops watching, so this one handler serves both
            ' directions.
            FSW.EnableRaisingEvents = Chk_Aktif.Checked

            ' The folder is saved only after the watcher accepted it, and Load reads it back.
            SaveSetting(Application.ProductName, "Dizin", "SonDizin", Txt_Dizin.Text)

        Catch ex As Exception
            ' A folder that cannot be watched unchecks the box and says why.
            If Chk_Aktif.Checked Then
                Chk_Aktif.Checked = False
                MsgBox("Dizin izlenemiyor. Hata : " & ex.Message, MsgBoxStyle.Critical)
            End If
        End Try
    End Sub


    Private Sub FSW_Changed(ByVal sender As System.Object, ByVal e As System.IO.FileSystemEventArgs) Handles FSW.Changed
        On Error Resume Next
        Dim FI As New System.IO.FileInfo(e.FullPath)
        Pg1.SelectedObject = FI

        Dim GRow As New DataGridViewRow
        Dim Cell_Sira, Cell_Zaman, Cell_Islem, Cell_Oge As DataGridViewTextBoxCell
        Dim Cell_Img As DataGridViewImageCell

        Cell_Sira = New DataGridViewTextBoxCell
        Cell_Img = New DataGridViewImageCell
        Cell_Zaman = New DataGridViewTextBoxCell
        Cell_Islem = New DataGridViewTextBoxCell
        Cell_Oge = New DataGridViewTextBoxCell

        GRow.Cells.Add(Cell_Sira)
        GRow.Cells.Add(Cell_Img)
        GRow.Cells.Add(Cell_Zaman)
        GRow.Cells.Add(Cell_Islem)
        GRow.Cells.Add(Cell_Oge)


        ' Uses the row count before the add, so with 5 rows present the new row is numbered 5.
        GRow.Cells(0).Value = Grd_Dizin.RowCount
        GRow.Cells(2).Value = Now
        GRow.Cells(3).Value = e.ChangeType.ToString
        GRow.Cells(4).Value = e.FullPath

        Grd_Dizin.Rows.Add(GRow)

        If Chk_EnfazlaKayit.Checked Then
            ' The text is converted to a number for the comparison. With a limit of 100, a count
            ' of 102 gives 101 > 100, so the oldest row is dropped.
            If Grd_Dizin.RowCount - 1 > Txt_EfLog.Text Then
                Grd_Dizin.Rows.RemoveAt(0)
            End If
        End If
    End Sub

    Private Sub Frm_DizinIncele_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        For i As Int16 = 0 To Grd_Dizin.Columns.Count - 1
            Grd_Dizin.Columns(i).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Next
        ' Only the path column stretches; the others size to their contents.
        Grd_Dizin.Columns("Öğe").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Txt_Dizin.Text = GetSetting(Application.ProductName, "Dizin", "SonDizin", "")
    End Sub

    Private Sub TabloyuTemizleToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabloyuTemizleToolStripMenuItem.Click
        Grd_Dizin.Rows.Clear()
    End Sub

    Private Sub TünümüPanoyaKopyalaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TünümüPanoyaKopyalaToolStripMenuItem.Click
        ' Selecting all rows first makes the copy cover the whole table.
        Grd_Dizin.SelectAll()
        Dim Content As DataObject = Grd_Dizin.GetClipboardContent()
        ' An empty table has nothing to copy.
        If Not Content Is Nothing Then Clipboard.SetDataObject(Content)
    End Sub

    Private Sub Grd_Dizin_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grd_Dizin.CellClick
        Try
            ' Column 4 holds the path; a header click gives row index -1, and the Catch swallows
            ' that error.
            Dim Yol As String = Grd_Dizin.Rows(e.RowIndex).Cells(4).Value
            Dim FI As New System.IO.FileInfo(Yol)
            Pg1.SelectedObject = FI
        Catch ex As Exception

        End Try

    End Sub

    Private Sub Grd_Dizin_RowsAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles Grd_Dizin.RowsAdded
        On Error Resume Next

        ' The 300-row cap applies whether or not the user limit is enabled.
        If Grd_Dizin.Rows.Count > 300 Then
            Grd_Dizin.Rows.RemoveAt(0)
        End If

        ' Moves the selection from the previous last row to the newest one; an index error on a
        ' near-empty grid is skipped.
        Grd_Dizin.Rows(Grd_Dizin.Rows.Count - 2).Selected = False
        Grd_Dizin.Rows(Grd_Dizin.Rows.Count - 1).Selected = True


        Grd_Dizin.FirstDisplayedScrollingRowIndex = Grd_Dizin.RowCount - 1
    End Sub

    ''' <summary>
    ''' Loads dil.xml and picks the language section SatirIslem.MDL_Dil. It sets the title from
    ''' "MForm" and the text of each control and its direct children from "FDizin", keyed by the
    ''' name without underscores.
    ''' </summary>
    Sub DilYukle()
        Dim Dil As New XmlPlus.XmlConfig
        Dil.LoadXmlFromFile(Application.StartupPath & "\dil.xml")
        Me.Text = Dil.Settings(SatirIslem.MDL_Dil).Item("MForm").Item(Me.Name.Replace("_", "")).Value

        For Each ctr In Me.Controls
            ctr.text = Dil.Settings(SatirIslem.MDL_Dil).Item("FDizin").Item(ctr.Name.Replace("_", "")).Value
            For Each alt In ctr.controls
                alt.text = Dil.Settings(SatirIslem.MDL_Dil).Item("FDizin").Item(alt.Name.Replace("_", "")).Value
            Next
        Next
    End Sub

    Private Sub Grd_Dizin_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grd_Dizin.CellContentClick

    End Sub

    Private Sub SeçiliÖğeyiLogIzlemedeAçToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SeçiliÖğeyiLogIzlemedeAçToolStripMenuItem.Click
        If Grd_Dizin.SelectedRows.Count > 0 Then
            Dim Dosya As String = Grd_Dizin.SelectedRows(0).Cells(4).Value
            ' Opens the file only if it still exists, since a logged file may since have been
            ' deleted or renamed.
            If IO.File.Exists(Dosya) Then
                SatirIslem.DosyaAc(Dosya)
            End If
        End If
    End Sub
End Class
