''' <summary>
''' Keeps a shared list of row-styling rules, each pairing a regex pattern with text color,
''' background color and icon index, loaded from and saved to the "Renk" section of ayarlar.xml.
''' KriterBul tests a line of text against the rules in list order and returns the first match's
''' style, which CellStil applies to a grid cell. DosyaOku reads a file from a byte offset and hands
''' back the new offset, so repeated calls pick up only new text. DosyaAc opens a file in a new
''' docked Frm_Log window after checking open tabs for the same name. SatirTanimYukle must run
''' first, or KriterBul only ever returns the default style.
''' </summary>
Module SatirIslem
    Public CLs_Kriterler As New List(Of Cls_SatirOZellik)
    Public Mdl_AyarDosyasi As String = Application.StartupPath & "\ayarlar.xml"
    Public MDL_Dil As String = "TR"



    Public Sub SatirTanimYukle()
        ' Errors are skipped one statement at a time, so an item that fails to convert is not
        ' added and the loop moves on to the next item.
        On Error Resume Next

        Dim xml As New XmlPlus.XmlConfig

        xml.LoadXmlFromFile(Mdl_AyarDosyasi)

        ' Clearing first makes a reload replace the rules instead of appending to them.
        CLs_Kriterler.Clear()
        Dim cfg As XmlPlus.ConfigSetting

        For Each cfg In xml.Settings("Renk").Children

            ' Colors are stored as signed ARGB integers, the form KriterKaydet writes with ToArgb,
            ' and are rebuilt here with FromArgb.
            CLs_Kriterler.Add(New Cls_SatirOZellik(cfg("tanim").Value, Color.FromArgb(CType(cfg("yazi").Value, Integer)), Color.FromArgb(CType(cfg("arkaalan").Value, Integer)), CShort(cfg("icon").Value)))
        Next


    End Sub

    Public Function KriterBul(ByVal str As String) As Cls_SatirOZellik

        ' A new object is returned on each call, carrying only the colors and icon, never Tanim.
        Dim CL_SatirOzellik As New Cls_SatirOZellik

        For Each renk As Cls_SatirOZellik In CLs_Kriterler

            ' Tanim is treated as a regex pattern, not as literal text: for example, "ERR|FAIL"
            ' matches "12:00 FAIL disk".
            If System.Text.RegularExpressions.Regex.Matches(str, renk.Tanim).Count > 0 Then
                CL_SatirOzellik.Renk_ArkaAlan = renk.Renk_ArkaAlan
                CL_SatirOzellik.Renk_Yazi = renk.Renk_Yazi
                CL_SatirOzellik.ImgIndex = renk.ImgIndex
                Return CL_SatirOzellik
            End If

        Next

        ' This is reached when no rule matches or the list is empty: black text on white with icon
        ' 0.
        CL_SatirOzellik.Renk_ArkaAlan = Color.White
        CL_SatirOzellik.Renk_Yazi = Color.Black
        CL_SatirOzellik.ImgIndex = 0

        Return CL_SatirOzellik
    End Function


    Public Function DosyaOku(ByVal Dosya As String, ByRef nerden As Double) As String()
        Try
            ' A missing file or any IO error returns Nothing and leaves nerden unchanged.
            Dim sr As New System.IO.StreamReader(New System.IO.FileStream(Dosya, IO.FileMode.Open, IO.FileAccess.Read))

            ' nerden is a byte offset into the file.
            sr.BaseStream.Seek(CLng(nerden), IO.SeekOrigin.Begin)
            ' Splitting on CR+LF keeps lines that end in a bare LF joined, and text ending in
            ' CR+LF produces an empty last element.
            DosyaOku = Split(sr.ReadToEnd, vbNewLine)
            ' nerden comes back as the offset where this read ended.
            nerden = sr.BaseStream.Position

            sr.Close()
            sr = Nothing
        Catch ex As Exception
            DosyaOku = Nothing
        End Try
    End Function

    Public Sub KriterKaydet()

        Dim xml As XmlPlus.XmlConfig
        xml = New XmlPlus.XmlConfig

        xml.LoadXmlFromFile(Mdl_AyarDosyasi, True)

        ' Old items are removed and committed first, so rules deleted from the list do not survive
        ' in the file.
        xml.Settings("Renk").RemoveChildren()

        xml.Commit()

        ' An empty list gives a range of 0 To -1, so nothing is written.
        For i As Short = 0 To CShort(CLs_Kriterler.Count - 1)
            xml.Settings("Renk")("item" & CStr(i))("tanim").Value = CLs_Kriterler(i).Tanim
            xml.Settings("Renk")("item" & CStr(i))("yazi").Value = CStr(CLs_Kriterler(i).Renk_Yazi.ToArgb)
            xml.Settings("Renk")("item" & CStr(i))("arkaalan").Value = CStr(CLs_Kriterler(i).Renk_ArkaAlan.ToArgb)
            xml.Settings("Renk")("item" & CStr(i))("icon").Value = CStr(CLs_Kriterler(i).ImgIndex)

        Next


        xml.Commit()

    End Sub

    Public Sub DosyaAc(ByVal dosya As String)

        For Each frm As WeifenLuo.WinFormsUI.Docking.DockContent In Start.MainF.Dck_1.Documents

            Dim k As String
            k = frm.Text

            ' Asterisks and surrounding spaces are ignored, and case is ignored, when tab titles
            ' are compared with the path.
            k = k.Replace("*", "")


            If Trim(LCase(k)) = Trim(LCase(dosya)) Then

                Dim Mesaj As MsgBoxResult = MsgBox(dosya & vbNewLine & " Zaten Açık.İkinci Bir Kopya Açmak İstiyormusunuz ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question)
                ' Answering Yes keeps scanning, so each further matching tab asks again before a
                ' new window opens.
                If Mesaj = MsgBoxResult.No Then
                    frm.Activate()
                    frm.Select()
                    Exit Sub
                End If

            End If
        Next

        Dim sfrm As New Frm_Log
        sfrm.DilYukle()


        sfrm.DockPanel = Start.MainF.Dck_1
        sfrm.DockState = WeifenLuo.WinFormsUI.Docking.DockState.Unknown
        sfrm.Show()

        sfrm.Okunacak_Dosya = dosya

        sfrm.Basla()

        ' The path is stored in the per-user VB settings store under SonDosya.
        SaveSetting(Application.ProductName, "SonDosya", "SonDosya", dosya)
    End Sub

    Public Sub SonIslenenDosya(ByVal dosya As String)
        If Not dosya Is Nothing Then
            Start.MainF.TsM.Visible = True
            Start.MainF.TsM.Text = "    Last File : " & dosya
        End If

    End Sub

    Public Sub CellStil(ByVal c As Windows.Forms.DataGridViewTextBoxCell, ByVal yazistil As Cls_SatirOZellik)
        c.Style.BackColor = yazistil.Renk_ArkaAlan
        c.Style.ForeColor = yazistil.Renk_Yazi
    End Sub

    Public Sub GenelCikis()

        Do

            Try
                ' Closing forms while enumerating can throw; the error is swallowed and the loop
                ' restarts until no documents remain, then End stops the process.
                For Each frm As WeifenLuo.WinFormsUI.Docking.DockContent In Start.MainF.Dck_1.Documents
                    frm.Close()
                Next
            Catch ex As Exception

            End Try

        Loop While Start.MainF.Dck_1.DocumentsCount <> 0
        End
    End Sub
End Module
