<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_WEvents
    Inherits WeifenLuo.WinFormsUI.Docking.DockContent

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_WEvents))
        Me.Grd_Log = New System.Windows.Forms.DataGridView
        Me.Btn_Yenile = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Btn_Goster = New System.Windows.Forms.Button
        Me.Txt_Comp = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Txt_Ts = New System.Windows.Forms.TextBox
        Me.Chk_Izle = New System.Windows.Forms.CheckBox
        Me.Cmb_ELog = New System.Windows.Forms.ComboBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Sira = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Img = New System.Windows.Forms.DataGridViewImageColumn
        Me.Kaynak = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Zaman = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Bilgi = New System.Windows.Forms.DataGridViewTextBoxColumn
        CType(Me.Grd_Log, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Grd_Log
        '
        Me.Grd_Log.AllowUserToAddRows = False
        Me.Grd_Log.AllowUserToDeleteRows = False
        Me.Grd_Log.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.DisplayedCells
        Me.Grd_Log.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.Grd_Log.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Grd_Log.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Sira, Me.Img, Me.Kaynak, Me.Zaman, Me.Bilgi})
        Me.Grd_Log.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grd_Log.Location = New System.Drawing.Point(3, 16)
        Me.Grd_Log.MultiSelect = False
        Me.Grd_Log.Name = "Grd_Log"
        Me.Grd_Log.RowHeadersVisible = False
        Me.Grd_Log.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Grd_Log.Size = New System.Drawing.Size(832, 411)
        Me.Grd_Log.TabIndex = 1
        '
        'Btn_Yenile
        '
        Me.Btn_Yenile.Location = New System.Drawing.Point(284, 16)
        Me.Btn_Yenile.Name = "Btn_Yenile"
        Me.Btn_Yenile.Size = New System.Drawing.Size(68, 23)
        Me.Btn_Yenile.TabIndex = 2
        Me.Btn_Yenile.Text = "Refresh"
        Me.Btn_Yenile.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Btn_Goster)
        Me.GroupBox1.Controls.Add(Me.Txt_Comp)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Btn_Yenile)
        Me.GroupBox1.Controls.Add(Me.Txt_Ts)
        Me.GroupBox1.Controls.Add(Me.Chk_Izle)
        Me.GroupBox1.Controls.Add(Me.Cmb_ELog)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(838, 49)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Widows Event Log"
        '
        'Btn_Goster
        '
        Me.Btn_Goster.Location = New System.Drawing.Point(358, 16)
        Me.Btn_Goster.Name = "Btn_Goster"
        Me.Btn_Goster.Size = New System.Drawing.Size(68, 23)
        Me.Btn_Goster.TabIndex = 5
        Me.Btn_Goster.Text = "Show"
        Me.Btn_Goster.UseVisualStyleBackColor = True
        '
        'Txt_Comp
        '
        Me.Txt_Comp.Location = New System.Drawing.Point(70, 19)
        Me.Txt_Comp.Name = "Txt_Comp"
        Me.Txt_Comp.Size = New System.Drawing.Size(50, 20)
        Me.Txt_Comp.TabIndex = 2
        Me.Txt_Comp.Text = "local"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 21)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(58, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Computer :"
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(812, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(20, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "ms"
        '
        'Txt_Ts
        '
        Me.Txt_Ts.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Ts.Location = New System.Drawing.Point(765, 19)
        Me.Txt_Ts.Name = "Txt_Ts"
        Me.Txt_Ts.Size = New System.Drawing.Size(41, 20)
        Me.Txt_Ts.TabIndex = 2
        Me.Txt_Ts.Text = "1000"
        '
        'Chk_Izle
        '
        Me.Chk_Izle.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Chk_Izle.AutoSize = True
        Me.Chk_Izle.Location = New System.Drawing.Point(653, 21)
        Me.Chk_Izle.Name = "Chk_Izle"
        Me.Chk_Izle.Size = New System.Drawing.Size(106, 17)
        Me.Chk_Izle.TabIndex = 1
        Me.Chk_Izle.Text = "Watch The Logs"
        Me.Chk_Izle.UseVisualStyleBackColor = True
        '
        'Cmb_ELog
        '
        Me.Cmb_ELog.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_ELog.FormattingEnabled = True
        Me.Cmb_ELog.Location = New System.Drawing.Point(126, 18)
        Me.Cmb_ELog.Name = "Cmb_ELog"
        Me.Cmb_ELog.Size = New System.Drawing.Size(152, 21)
        Me.Cmb_ELog.TabIndex = 0
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Grd_Log)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox2.Location = New System.Drawing.Point(0, 49)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(838, 430)
        Me.GroupBox2.TabIndex = 4
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Log"
        '
        'Sira
        '
        Me.Sira.HeaderText = "#"
        Me.Sira.Name = "Sira"
        '
        'Img
        '
        Me.Img.HeaderText = "Img"
        Me.Img.Name = "Img"
        '
        'Kaynak
        '
        Me.Kaynak.HeaderText = "Source"
        Me.Kaynak.Name = "Kaynak"
        '
        'Zaman
        '
        Me.Zaman.HeaderText = "Time"
        Me.Zaman.Name = "Zaman"
        '
        'Bilgi
        '
        Me.Bilgi.HeaderText = "Info"
        Me.Bilgi.Name = "Bilgi"
        '
        'Frm_WEvents
        '
        Me.ClientSize = New System.Drawing.Size(838, 479)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Frm_WEvents"
        Me.TabText = "Windows Event Log Viewer"
        Me.Text = "Windows Event Log Viewer"
        CType(Me.Grd_Log, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Grd_Log As System.Windows.Forms.DataGridView
    Friend WithEvents Btn_Yenile As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Cmb_ELog As System.Windows.Forms.ComboBox
    Friend WithEvents Txt_Ts As System.Windows.Forms.TextBox
    Friend WithEvents Chk_Izle As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Txt_Comp As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Btn_Goster As System.Windows.Forms.Button
    Friend WithEvents Sira As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Img As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents Kaynak As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Zaman As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Bilgi As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
