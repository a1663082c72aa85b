<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_DizinIncele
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_DizinIncele))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Txt_EfLog = New System.Windows.Forms.TextBox
        Me.Chk_EnfazlaKayit = New System.Windows.Forms.CheckBox
        Me.Chk_AltDizin = New System.Windows.Forms.CheckBox
        Me.Chk_Aktif = New System.Windows.Forms.CheckBox
        Me.Txt_Pat = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Btn_Dizin = New System.Windows.Forms.Button
        Me.Txt_Dizin = New System.Windows.Forms.TextBox
        Me.FBD = New System.Windows.Forms.FolderBrowserDialog
        Me.FSW = New System.IO.FileSystemWatcher
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.Grd_Dizin = New System.Windows.Forms.DataGridView
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TabloyuTemizleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator
        Me.TünümüPanoyaKopyalaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator
        Me.SeçiliÖğeyiLogIzlemedeAçToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Grp_Ozellik = New System.Windows.Forms.GroupBox
        Me.Pg1 = New System.Windows.Forms.PropertyGrid
        Me.Sira = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Img = New System.Windows.Forms.DataGridViewImageColumn
        Me.IslemZamani = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.İşlem = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Öğe = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GroupBox1.SuspendLayout()
        CType(Me.FSW, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.Grd_Dizin, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.Grp_Ozellik.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Txt_EfLog)
        Me.GroupBox1.Controls.Add(Me.Chk_EnfazlaKayit)
        Me.GroupBox1.Controls.Add(Me.Chk_AltDizin)
        Me.GroupBox1.Controls.Add(Me.Chk_Aktif)
        Me.GroupBox1.Controls.Add(Me.Txt_Pat)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Btn_Dizin)
        Me.GroupBox1.Controls.Add(Me.Txt_Dizin)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(839, 76)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Directory :"
        '
        'Txt_EfLog
        '
        Me.Txt_EfLog.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_EfLog.Location = New System.Drawing.Point(789, 44)
        Me.Txt_EfLog.Name = "Txt_EfLog"
        Me.Txt_EfLog.Size = New System.Drawing.Size(38, 20)
        Me.Txt_EfLog.TabIndex = 7
        Me.Txt_EfLog.Text = "100"
        '
        'Chk_EnfazlaKayit
        '
        Me.Chk_EnfazlaKayit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Chk_EnfazlaKayit.AutoSize = True
        Me.Chk_EnfazlaKayit.Checked = True
        Me.Chk_EnfazlaKayit.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Chk_EnfazlaKayit.Location = New System.Drawing.Point(698, 46)
        Me.Chk_EnfazlaKayit.Name = "Chk_EnfazlaKayit"
        Me.Chk_EnfazlaKayit.Size = New System.Drawing.Size(90, 17)
        Me.Chk_EnfazlaKayit.TabIndex = 6
        Me.Chk_EnfazlaKayit.Text = "Max Record :"
        Me.Chk_EnfazlaKayit.UseVisualStyleBackColor = True
        '
        'Chk_AltDizin
        '
        Me.Chk_AltDizin.AutoSize = True
        Me.Chk_AltDizin.Checked = True
        Me.Chk_AltDizin.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Chk_AltDizin.Location = New System.Drawing.Point(188, 45)
        Me.Chk_AltDizin.Name = "Chk_AltDizin"
        Me.Chk_AltDizin.Size = New System.Drawing.Size(123, 17)
        Me.Chk_AltDizin.TabIndex = 5
        Me.Chk_AltDizin.Text = "With Sub-Directories"
        Me.Chk_AltDizin.UseVisualStyleBackColor = True
        '
        'Chk_Aktif
        '
        Me.Chk_Aktif.AutoSize = True
        Me.Chk_Aktif.Location = New System.Drawing.Point(320, 46)
        Me.Chk_Aktif.Name = "Chk_Aktif"
        Me.Chk_Aktif.Size = New System.Drawing.Size(153, 17)
        Me.Chk_Aktif.TabIndex = 4
        Me.Chk_Aktif.Text = "Activate Directory Wathing"
        Me.Chk_Aktif.UseVisualStyleBackColor = True
        '
        'Txt_Pat
        '
        Me.Txt_Pat.Location = New System.Drawing.Point(101, 43)
        Me.Txt_Pat.Name = "Txt_Pat"
        Me.Txt_Pat.Size = New System.Drawing.Size(68, 20)
        Me.Txt_Pat.TabIndex = 1
        Me.Txt_Pat.Text = "*.*"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 46)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(66, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "File Pattern :"
        '
        'Btn_Dizin
        '
        Me.Btn_Dizin.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Btn_Dizin.Location = New System.Drawing.Point(799, 17)
        Me.Btn_Dizin.Name = "Btn_Dizin"
        Me.Btn_Dizin.Size = New System.Drawing.Size(28, 23)
        Me.Btn_Dizin.TabIndex = 2
        Me.Btn_Dizin.Text = "..."
        Me.Btn_Dizin.UseVisualStyleBackColor = True
        '
        'Txt_Dizin
        '
        Me.Txt_Dizin.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Dizin.Location = New System.Drawing.Point(12, 19)
        Me.Txt_Dizin.Name = "Txt_Dizin"
        Me.Txt_Dizin.Size = New System.Drawing.Size(781, 20)
        Me.Txt_Dizin.TabIndex = 1
        '
        'FSW
        '
        Me.FSW.EnableRaisingEvents = True
        Me.FSW.SynchronizingObject = Me
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.SplitContainer1)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox2.Location = New System.Drawing.Point(0, 76)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(839, 447)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "View"
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(3, 16)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.Grd_Dizin)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.Grp_Ozellik)
        Me.SplitContainer1.Size = New System.Drawing.Size(833, 428)
        Me.SplitContainer1.SplitterDistance = 566
        Me.SplitContainer1.TabIndex = 1
        '
        'Grd_Dizin
        '
        Me.Grd_Dizin.AllowUserToAddRows = False
        Me.Grd_Dizin.AllowUserToDeleteRows = False
        Me.Grd_Dizin.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.Grd_Dizin.BackgroundColor = System.Drawing.Color.Gainsboro
        Me.Grd_Dizin.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Grd_Dizin.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Sira, Me.Img, Me.IslemZamani, Me.İşlem, Me.Öğe})
        Me.Grd_Dizin.ContextMenuStrip = Me.ContextMenuStrip1
        Me.Grd_Dizin.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grd_Dizin.Location = New System.Drawing.Point(0, 0)
        Me.Grd_Dizin.Name = "Grd_Dizin"
        Me.Grd_Dizin.RowHeadersVisible = False
        Me.Grd_Dizin.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Grd_Dizin.Size = New System.Drawing.Size(566, 428)
        Me.Grd_Dizin.TabIndex = 1
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TabloyuTemizleToolStripMenuItem, Me.ToolStripMenuItem1, Me.TünümüPanoyaKopyalaToolStripMenuItem, Me.ToolStripMenuItem2, Me.SeçiliÖğeyiLogIzlemedeAçToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(221, 82)
        '
        'TabloyuTemizleToolStripMenuItem
        '
        Me.TabloyuTemizleToolStripMenuItem.Name = "TabloyuTemizleToolStripMenuItem"
        Me.TabloyuTemizleToolStripMenuItem.Size = New System.Drawing.Size(220, 22)
        Me.TabloyuTemizleToolStripMenuItem.Text = "Tabloyu Temizle"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(217, 6)
        '
        'TünümüPanoyaKopyalaToolStripMenuItem
        '
        Me.TünümüPanoyaKopyalaToolStripMenuItem.Name = "TünümüPanoyaKopyalaToolStripMenuItem"
        Me.TünümüPanoyaKopyalaToolStripMenuItem.Size = New System.Drawing.Size(220, 22)
        Me.TünümüPanoyaKopyalaToolStripMenuItem.Text = "Tünümü Panoya Kopyala"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(217, 6)
        '
        'SeçiliÖğeyiLogIzlemedeAçToolStripMenuItem
        '
        Me.SeçiliÖğeyiLogIzlemedeAçToolStripMenuItem.Name = "SeçiliÖğeyiLogIzlemedeAçToolStripMenuItem"
        Me.SeçiliÖğeyiLogIzlemedeAçToolStripMenuItem.Size = New System.Drawing.Size(220, 22)
        Me.SeçiliÖğeyiLogIzlemedeAçToolStripMenuItem.Text = "Seçili Öğeyi Log Izlemede Aç"
        '
        'Grp_Ozellik
        '
        Me.Grp_Ozellik.Controls.Add(Me.Pg1)
        Me.Grp_Ozellik.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grp_Ozellik.Location = New System.Drawing.Point(0, 0)
        Me.Grp_Ozellik.Name = "Grp_Ozellik"
        Me.Grp_Ozellik.Size = New System.Drawing.Size(263, 428)
        Me.Grp_Ozellik.TabIndex = 0
        Me.Grp_Ozellik.TabStop = False
        Me.Grp_Ozellik.Text = "File Properties"
        '
        'Pg1
        '
        Me.Pg1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Pg1.Location = New System.Drawing.Point(3, 16)
        Me.Pg1.Name = "Pg1"
        Me.Pg1.Size = New System.Drawing.Size(257, 409)
        Me.Pg1.TabIndex = 3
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
        Me.Img.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Img.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Img.Visible = False
        '
        'IslemZamani
        '
        Me.IslemZamani.HeaderText = "Time"
        Me.IslemZamani.Name = "IslemZamani"
        '
        'İşlem
        '
        Me.İşlem.HeaderText = "Process"
        Me.İşlem.Name = "İşlem"
        '
        'Öğe
        '
        Me.Öğe.HeaderText = "Item"
        Me.Öğe.Name = "Öğe"
        '
        'Frm_DizinIncele
        '
        Me.ClientSize = New System.Drawing.Size(839, 523)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Frm_DizinIncele"
        Me.TabText = "Directory Watcher"
        Me.Text = "Directory Watcher"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.FSW, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.Grd_Dizin, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.Grp_Ozellik.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Btn_Dizin As System.Windows.Forms.Button
    Friend WithEvents Txt_Dizin As System.Windows.Forms.TextBox
    Friend WithEvents FBD As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents Txt_Pat As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents FSW As System.IO.FileSystemWatcher
    Friend WithEvents Chk_Aktif As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_AltDizin As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Chk_EnfazlaKayit As System.Windows.Forms.CheckBox
    Friend WithEvents Txt_EfLog As System.Windows.Forms.TextBox
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents TabloyuTemizleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TünümüPanoyaKopyalaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents Grd_Dizin As System.Windows.Forms.DataGridView
    Friend WithEvents Grp_Ozellik As System.Windows.Forms.GroupBox
    Friend WithEvents Pg1 As System.Windows.Forms.PropertyGrid
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SeçiliÖğeyiLogIzlemedeAçToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Sira As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Img As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents IslemZamani As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents İşlem As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Öğe As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
