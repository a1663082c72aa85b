<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_RenkSecimi
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.Txt_Kriter = New System.Windows.Forms.TextBox
        Me.Btn_Yazi = New System.Windows.Forms.Button
        Me.Btn_ArkaAlan = New System.Windows.Forms.Button
        Me.Lbl_Ornek = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Nud_Icon = New System.Windows.Forms.NumericUpDown
        Me.Pb_Icon = New System.Windows.Forms.PictureBox
        Me.Btn_Ekle = New System.Windows.Forms.Button
        Me.Lst_Kriterler = New System.Windows.Forms.ListBox
        Me.Btn_Sil = New System.Windows.Forms.Button
        Me.Cd_1 = New System.Windows.Forms.ColorDialog
        CType(Me.Nud_Icon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pb_Icon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(91, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Criteria (Regex) :"
        '
        'Txt_Kriter
        '
        Me.Txt_Kriter.Location = New System.Drawing.Point(109, 12)
        Me.Txt_Kriter.Name = "Txt_Kriter"
        Me.Txt_Kriter.Size = New System.Drawing.Size(363, 20)
        Me.Txt_Kriter.TabIndex = 1
        '
        'Btn_Yazi
        '
        Me.Btn_Yazi.Location = New System.Drawing.Point(12, 41)
        Me.Btn_Yazi.Name = "Btn_Yazi"
        Me.Btn_Yazi.Size = New System.Drawing.Size(91, 23)
        Me.Btn_Yazi.TabIndex = 2
        Me.Btn_Yazi.Text = "Text Color..."
        Me.Btn_Yazi.UseVisualStyleBackColor = True
        '
        'Btn_ArkaAlan
        '
        Me.Btn_ArkaAlan.Location = New System.Drawing.Point(109, 41)
        Me.Btn_ArkaAlan.Name = "Btn_ArkaAlan"
        Me.Btn_ArkaAlan.Size = New System.Drawing.Size(91, 23)
        Me.Btn_ArkaAlan.TabIndex = 3
        Me.Btn_ArkaAlan.Text = "Back Color..."
        Me.Btn_ArkaAlan.UseVisualStyleBackColor = True
        '
        'Lbl_Ornek
        '
        Me.Lbl_Ornek.BackColor = System.Drawing.Color.White
        Me.Lbl_Ornek.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_Ornek.ForeColor = System.Drawing.Color.Black
        Me.Lbl_Ornek.Location = New System.Drawing.Point(206, 41)
        Me.Lbl_Ornek.Name = "Lbl_Ornek"
        Me.Lbl_Ornek.Size = New System.Drawing.Size(266, 23)
        Me.Lbl_Ornek.TabIndex = 4
        Me.Lbl_Ornek.Text = "Preview"
        Me.Lbl_Ornek.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 75)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(34, 13)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Icon :"
        '
        'Nud_Icon
        '
        Me.Nud_Icon.Location = New System.Drawing.Point(109, 73)
        Me.Nud_Icon.Name = "Nud_Icon"
        Me.Nud_Icon.Size = New System.Drawing.Size(50, 20)
        Me.Nud_Icon.TabIndex = 6
        '
        'Pb_Icon
        '
        Me.Pb_Icon.Location = New System.Drawing.Point(165, 75)
        Me.Pb_Icon.Name = "Pb_Icon"
        Me.Pb_Icon.Size = New System.Drawing.Size(16, 16)
        Me.Pb_Icon.TabIndex = 7
        Me.Pb_Icon.TabStop = False
        '
        'Btn_Ekle
        '
        Me.Btn_Ekle.Location = New System.Drawing.Point(397, 70)
        Me.Btn_Ekle.Name = "Btn_Ekle"
        Me.Btn_Ekle.Size = New System.Drawing.Size(75, 23)
        Me.Btn_Ekle.TabIndex = 8
        Me.Btn_Ekle.Text = "Add"
        Me.Btn_Ekle.UseVisualStyleBackColor = True
        '
        'Lst_Kriterler
        '
        Me.Lst_Kriterler.FormattingEnabled = True
        Me.Lst_Kriterler.Location = New System.Drawing.Point(12, 104)
        Me.Lst_Kriterler.Name = "Lst_Kriterler"
        Me.Lst_Kriterler.Size = New System.Drawing.Size(379, 147)
        Me.Lst_Kriterler.TabIndex = 9
        '
        'Btn_Sil
        '
        Me.Btn_Sil.Location = New System.Drawing.Point(397, 104)
        Me.Btn_Sil.Name = "Btn_Sil"
        Me.Btn_Sil.Size = New System.Drawing.Size(75, 23)
        Me.Btn_Sil.TabIndex = 10
        Me.Btn_Sil.Text = "Delete"
        Me.Btn_Sil.UseVisualStyleBackColor = True
        '
        'Frm_RenkSecimi
        '
        Me.ClientSize = New System.Drawing.Size(484, 263)
        Me.Controls.Add(Me.Btn_Sil)
        Me.Controls.Add(Me.Lst_Kriterler)
        Me.Controls.Add(Me.Btn_Ekle)
        Me.Controls.Add(Me.Pb_Icon)
        Me.Controls.Add(Me.Nud_Icon)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Lbl_Ornek)
        Me.Controls.Add(Me.Btn_ArkaAlan)
        Me.Controls.Add(Me.Btn_Yazi)
        Me.Controls.Add(Me.Txt_Kriter)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_RenkSecimi"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Color Criteria"
        CType(Me.Nud_Icon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pb_Icon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Txt_Kriter As System.Windows.Forms.TextBox
    Friend WithEvents Btn_Yazi As System.Windows.Forms.Button
    Friend WithEvents Btn_ArkaAlan As System.Windows.Forms.Button
    Friend WithEvents Lbl_Ornek As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Nud_Icon As System.Windows.Forms.NumericUpDown
    Friend WithEvents Pb_Icon As System.Windows.Forms.PictureBox
    Friend WithEvents Btn_Ekle As System.Windows.Forms.Button
    Friend WithEvents Lst_Kriterler As System.Windows.Forms.ListBox
    Friend WithEvents Btn_Sil As System.Windows.Forms.Button
    Friend WithEvents Cd_1 As System.Windows.Forms.ColorDialog
End Class
