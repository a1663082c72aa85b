<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Log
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Log))
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.RenkKriteriEkleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DegisimZamaniniGosterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator
        Me.DeğeriPanoyaKopyalaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TümSatırıPanoyaKopyalaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator
        Me.ArkaAlanRengiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator
        Me.TümünüTemizleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Txt_MAxLog = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Chk_Dosya = New System.Windows.Forms.CheckBox
        Me.LL = New System.Windows.Forms.LinkLabel
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Pnl_DB = New System.Windows.Forms.Panel
        Me.Lbl_BDosya = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Grd_Log = New System.Windows.Forms.DataGridView
        Me.Fnt_1 = New System.Windows.Forms.FontDialog
        Me.Cd_1 = New System.Windows.Forms.ColorDialog
        Me.TT = New System.Windows.Forms.ToolTip(Me.components)
        Me.TMr_Kontrol = New System.Windows.Forms.Timer(Me.components)
        Me.Sira = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Img = New System.Windows.Forms.DataGridViewImageColumn
        Me.Zaman = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Bilgi = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ContextMenuStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Pnl_DB.SuspendLayout()
        CType(Me.Grd_Log, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RenkKriteriEkleToolStripMenuItem, Me.DegisimZamaniniGosterToolStripMenuItem, Me.ToolStripMenuItem1, Me.DeğeriPanoyaKopyalaToolStripMenuItem, Me.TümSatırıPanoyaKopyalaToolStripMenuItem, Me.ToolStripMenuItem2, Me.ArkaAlanRengiToolStripMenuItem, Me.ToolStripMenuItem3, Me.TümünüTemizleToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(241, 154)
        '
        'RenkKriteriEkleToolStripMenuItem
        '
        Me.RenkKriteriEkleToolStripMenuItem.Name = "RenkKriteriEkleToolStripMenuItem"
        Me.RenkKriteriEkleToolStripMenuItem.Size = New System.Drawing.Size(240, 22)
        Me.RenkKriteriEkleToolStripMenuItem.Text = "Add Color Criteria"
        '
        'DegisimZamaniniGosterToolStripMenuItem
        '
        Me.DegisimZamaniniGosterToolStripMenuItem.Checked = True
        Me.DegisimZamaniniGosterToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.DegisimZamaniniGosterToolStripMenuItem.Name = "DegisimZamaniniGosterToolStripMenuItem"
        Me.DegisimZamaniniGosterToolStripMenuItem.Size = New System.Drawing.Size(240, 22)
        Me.DegisimZamaniniGosterToolStripMenuItem.Text = "Show File Changed Time"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(237, 6)
        '
        'DeğeriPanoyaKopyalaToolStripMenuItem
        '
        Me.DeğeriPanoyaKopyalaToolStripMenuItem.Name = "DeğeriPanoyaKopyalaToolStripMenuItem"
        Me.DeğeriPanoyaKopyalaToolStripMenuItem.Size = New System.Drawing.Size(240, 22)
        Me.DeğeriPanoyaKopyalaToolStripMenuItem.Text = "Copy Single Cell To Clipboard"
        '
        'TümSatırıPanoyaKopyalaToolStripMenuItem
        '
        Me.TümSatırıPanoyaKopyalaToolStripMenuItem.Name = "TümSatırıPanoyaKopyalaToolStripMenuItem"
        Me.TümSatırıPanoyaKopyalaToolStripMenuItem.Size = New System.Drawing.Size(240, 22)
        Me.TümSatırıPanoyaKopyalaToolStripMenuItem.Text = "Copy All Single Line To Clipboard"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(237, 6)
        '
        'ArkaAlanRengiToolStripMenuItem
        '
        Me.ArkaAlanRengiToolStripMenuItem.Name = "ArkaAlanRengiToolStripMenuItem"
        Me.ArkaAlanRengiToolStripMenuItem.Size = New System.Drawing.Size(240, 22)
        Me.ArkaAlanRengiToolStripMenuItem.Text = "BackColor"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(237, 6)
        '
        'TümünüTemizleToolStripMenuItem
        '
        Me.TümünüTemizleToolStripMenuItem.Name = "TümünüTemizleToolStripMenuItem"
        Me.TümünüTemizleToolStripMenuItem.Size = New System.Drawing.Size(240, 22)
        Me.TümünüTemizleToolStripMenuItem.Text = "Clear All Line(s)"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Txt_MAxLog)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Chk_Dosya)
        Me.GroupBox1.Controls.Add(Me.LL)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(746, 37)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Font Settings"
        '
        'Txt_MAxLog
        '
        Me.Txt_MAxLog.Location = New System.Drawing.Point(384, 11)
        Me.Txt_MAxLog.Name = "Txt_MAxLog"
        Me.Txt_MAxLog.Size = New System.Drawing.Size(39, 20)
        Me.Txt_MAxLog.TabIndex = 3
        Me.Txt_MAxLog.Text = "1911"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(240, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(123, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Maximum Line Number  :"
        '
        'Chk_Dosya
        '
        Me.Chk_Dosya.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Chk_Dosya.AutoSize = True
        Me.Chk_Dosya.Checked = True
        Me.Chk_Dosya.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Chk_Dosya.Location = New System.Drawing.Point(664, 17)
        Me.Chk_Dosya.Name = "Chk_Dosya"
        Me.Chk_Dosya.Size = New System.Drawing.Size(76, 17)
        Me.Chk_Dosya.TabIndex = 1
        Me.Chk_Dosya.Text = "Follow Tail"
        Me.Chk_Dosya.UseVisualStyleBackColor = True
        '
        'LL
        '
        Me.LL.AutoSize = True
        Me.LL.Location = New System.Drawing.Point(7, 16)
        Me.LL.Name = "LL"
        Me.LL.Size = New System.Drawing.Size(147, 13)
        Me.LL.TabIndex = 0
        Me.LL.TabStop = True
        Me.LL.Text = "Font Preview.Click to Change"
        Me.LL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Pnl_DB)
        Me.GroupBox2.Controls.Add(Me.Grd_Log)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox2.Location = New System.Drawing.Point(0, 37)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(746, 442)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Takip Edilen Dosya"
        '
        'Pnl_DB
        '
        Me.Pnl_DB.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Pnl_DB.BackColor = System.Drawing.Color.Bisque
        Me.Pnl_DB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl_DB.Controls.Add(Me.Lbl_BDosya)
        Me.Pnl_DB.Controls.Add(Me.Label2)
        Me.Pnl_DB.Location = New System.Drawing.Point(197, 131)
        Me.Pnl_DB.MinimumSize = New System.Drawing.Size(342, 169)
        Me.Pnl_DB.Name = "Pnl_DB"
        Me.Pnl_DB.Size = New System.Drawing.Size(342, 169)
        Me.Pnl_DB.TabIndex = 2
        Me.Pnl_DB.Visible = False
        '
        'Lbl_BDosya
        '
        Me.Lbl_BDosya.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lbl_BDosya.Location = New System.Drawing.Point(0, 23)
        Me.Lbl_BDosya.Name = "Lbl_BDosya"
        Me.Lbl_BDosya.Size = New System.Drawing.Size(340, 144)
        Me.Lbl_BDosya.TabIndex = 2
        Me.Lbl_BDosya.Text = "..."
        Me.Lbl_BDosya.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Navy
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(0, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(340, 23)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Unable To Find File"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Grd_Log
        '
        Me.Grd_Log.AllowUserToAddRows = False
        Me.Grd_Log.AllowUserToDeleteRows = False
        Me.Grd_Log.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.DisplayedCells
        Me.Grd_Log.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.Grd_Log.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Grd_Log.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Sira, Me.Img, Me.Zaman, Me.Bilgi})
        Me.Grd_Log.ContextMenuStrip = Me.ContextMenuStrip1
        Me.Grd_Log.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grd_Log.Location = New System.Drawing.Point(3, 16)
        Me.Grd_Log.MultiSelect = False
        Me.Grd_Log.Name = "Grd_Log"
        Me.Grd_Log.RowHeadersVisible = False
        Me.Grd_Log.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Grd_Log.Size = New System.Drawing.Size(740, 423)
        Me.Grd_Log.TabIndex = 0
        '
        'TMr_Kontrol
        '
        Me.TMr_Kontrol.Interval = 5000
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
        'Frm_Log
        '
        Me.ClientSize = New System.Drawing.Size(746, 479)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Frm_Log"
        Me.TabText = "File"
        Me.Tag = "File Viewer"
        Me.Text = "File"
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.Pnl_DB.ResumeLayout(False)
        CType(Me.Grd_Log, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents RenkKriteriEkleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DegisimZamaniniGosterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents LL As System.Windows.Forms.LinkLabel
    Friend WithEvents Fnt_1 As System.Windows.Forms.FontDialog
    Friend WithEvents Chk_Dosya As System.Windows.Forms.CheckBox
    Friend WithEvents Grd_Log As System.Windows.Forms.DataGridView
    Public WithEvents Cd_1 As System.Windows.Forms.ColorDialog
    Friend WithEvents TT As System.Windows.Forms.ToolTip
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Txt_MAxLog As System.Windows.Forms.TextBox
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DeğeriPanoyaKopyalaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TümSatırıPanoyaKopyalaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Pnl_DB As System.Windows.Forms.Panel
    Friend WithEvents Lbl_BDosya As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TMr_Kontrol As System.Windows.Forms.Timer
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ArkaAlanRengiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TümünüTemizleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Sira As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Img As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents Zaman As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Bilgi As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
