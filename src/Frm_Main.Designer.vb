<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Main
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
        Me.components = New System.ComponentModel.Container
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.DosyaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DosyaAcToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DizinIzleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OlayGunlukleriToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator
        Me.CikisToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.TsM = New System.Windows.Forms.ToolStripStatusLabel
        Me.Dck_1 = New WeifenLuo.WinFormsUI.Docking.DockPanel
        Me.VS2005Theme1 = New WeifenLuo.WinFormsUI.Docking.VS2005Theme
        Me.img1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Ofd_1 = New System.Windows.Forms.OpenFileDialog
        Me.MenuStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DosyaToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(900, 24)
        Me.MenuStrip1.TabIndex = 0
        '
        'DosyaToolStripMenuItem
        '
        Me.DosyaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DosyaAcToolStripMenuItem, Me.DizinIzleToolStripMenuItem, Me.OlayGunlukleriToolStripMenuItem, Me.ToolStripMenuItem1, Me.CikisToolStripMenuItem})
        Me.DosyaToolStripMenuItem.Name = "DosyaToolStripMenuItem"
        Me.DosyaToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.DosyaToolStripMenuItem.Text = "File"
        '
        'DosyaAcToolStripMenuItem
        '
        Me.DosyaAcToolStripMenuItem.Name = "DosyaAcToolStripMenuItem"
        Me.DosyaAcToolStripMenuItem.Size = New System.Drawing.Size(220, 22)
        Me.DosyaAcToolStripMenuItem.Text = "Open Log File..."
        '
        'DizinIzleToolStripMenuItem
        '
        Me.DizinIzleToolStripMenuItem.Name = "DizinIzleToolStripMenuItem"
        Me.DizinIzleToolStripMenuItem.Size = New System.Drawing.Size(220, 22)
        Me.DizinIzleToolStripMenuItem.Text = "Directory Watcher"
        '
        'OlayGunlukleriToolStripMenuItem
        '
        Me.OlayGunlukleriToolStripMenuItem.Name = "OlayGunlukleriToolStripMenuItem"
        Me.OlayGunlukleriToolStripMenuItem.Size = New System.Drawing.Size(220, 22)
        Me.OlayGunlukleriToolStripMenuItem.Text = "Windows Event Log Viewer"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(217, 6)
        '
        'CikisToolStripMenuItem
        '
        Me.CikisToolStripMenuItem.Name = "CikisToolStripMenuItem"
        Me.CikisToolStripMenuItem.Size = New System.Drawing.Size(220, 22)
        Me.CikisToolStripMenuItem.Text = "Exit"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TsM})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 578)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(900, 22)
        Me.StatusStrip1.TabIndex = 2
        '
        'TsM
        '
        Me.TsM.Name = "TsM"
        Me.TsM.Size = New System.Drawing.Size(0, 17)
        Me.TsM.Visible = False
        '
        'Dck_1
        '
        Me.Dck_1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Dck_1.Location = New System.Drawing.Point(0, 24)
        Me.Dck_1.Name = "Dck_1"
        Me.Dck_1.Size = New System.Drawing.Size(900, 554)
        Me.Dck_1.TabIndex = 1
        Me.Dck_1.Theme = Me.VS2005Theme1
        '
        'img1
        '
        Me.img1.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.img1.ImageSize = New System.Drawing.Size(16, 16)
        Me.img1.TransparentColor = System.Drawing.Color.Transparent
        ' The icon art is missing: blank placeholders keep the indexes (up to 31) that rows use.
        For i As Integer = 0 To 31
            Me.img1.Images.Add(New System.Drawing.Bitmap(16, 16))
        Next
        '
        'Frm_Main
        '
        Me.ClientSize = New System.Drawing.Size(900, 600)
        Me.Controls.Add(Me.Dck_1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Frm_Main"
        Me.Text = "Log Viewer"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents DosyaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DosyaAcToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DizinIzleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OlayGunlukleriToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CikisToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents TsM As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Dck_1 As WeifenLuo.WinFormsUI.Docking.DockPanel
    Friend WithEvents VS2005Theme1 As WeifenLuo.WinFormsUI.Docking.VS2005Theme
    Friend WithEvents img1 As System.Windows.Forms.ImageList
    Friend WithEvents Ofd_1 As System.Windows.Forms.OpenFileDialog
End Class
