''' <summary>
''' Dialog that defines colour rules. Each rule pairs a text with a fore colour, a back colour and
''' an icon index into the main window's img1 list. The sample label Lbl_Ornek carries the chosen
''' colours and Nud_Icon the icon. Adding or deleting a rule changes SatirIslem.CLs_Kriterler, saves
''' it at once through KriterKaydet, then redraws the list from that collection.
''' </summary>
Public Class Frm_RenkSecimi

    Private Sub Frm_RenkSecimi_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Maximum is Count - 1, so the spinner's values are exactly the valid image indexes; with
        ' 10 images it runs from 0 to 9.
        Nud_Icon.Maximum = Start.MainF.img1.Images.Count - 1
        Pb_Icon.Image = Start.MainF.img1.Images(0)
        KriterleriListele()
    End Sub

    Private Sub Btn_Yazi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Yazi.Click
        ' The colour dialog opens on the sample's current colour, and Cancel leaves the sample
        ' unchanged.
        Cd_1.Color = Lbl_Ornek.ForeColor
        If Cd_1.ShowDialog = DialogResult.OK Then Lbl_Ornek.ForeColor = Cd_1.Color
    End Sub

    Private Sub Btn_ArkaAlan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_ArkaAlan.Click
        Cd_1.Color = Lbl_Ornek.BackColor
        If Cd_1.ShowDialog = DialogResult.OK Then Lbl_Ornek.BackColor = Cd_1.Color
    End Sub

    Private Sub Nud_Icon_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Nud_Icon.ValueChanged
        Pb_Icon.Image = Start.MainF.img1.Images(CInt(Nud_Icon.Value))
    End Sub

    ''' <summary>
    ''' The new rule goes last, so the rules before it keep their priority in KriterBul.
    ''' </summary>
    Private Sub Btn_Ekle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Ekle.Click
        ' The spinner's Decimal value is narrowed to Short for the rule's icon index. Both colours
        ' come from the sample label, not from the dialog.
        SatirIslem.CLs_Kriterler.Add(New Cls_SatirOZellik(Txt_Kriter.Text, Lbl_Ornek.ForeColor, Lbl_Ornek.BackColor, CShort(Nud_Icon.Value)))
        SatirIslem.KriterKaydet()
        KriterleriListele()
    End Sub

    Private Sub Btn_Sil_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Sil.Click
        ' With no row selected, SelectedIndex is -1 and nothing is removed or saved.
        If Lst_Kriterler.SelectedIndex <> -1 Then
            SatirIslem.CLs_Kriterler.RemoveAt(Lst_Kriterler.SelectedIndex)
            SatirIslem.KriterKaydet()
            KriterleriListele()
        End If
    End Sub

    ''' <summary>
    ''' Lists the rules in their order; the list index is the rule's index in CLs_Kriterler.
    ''' </summary>
    Private Sub KriterleriListele()
        Lst_Kriterler.Items.Clear()
        For Each kriter As Cls_SatirOZellik In SatirIslem.CLs_Kriterler
            Lst_Kriterler.Items.Add(kriter.Tanim)
        Next
    End Sub
End Class
