' Stand-in for VS2005Theme of the DockPanelSuite.ThemeVS2005 package, which is not served:
' DockPanel Suite shows no DockContent until DockPanel.Theme is a real theme. It takes the
' library's own plain parts and adds document tabs that show each document's TabText, activate it
' on click, and close the active document with the "x" at the right.
Namespace Global.WeifenLuo.WinFormsUI.Docking

    Public Class VS2005Theme
        Inherits ThemeBase

        Public Sub New()
            Dim yalin As ThemeBase = CType(Activator.CreateInstance(GetType(ThemeBase).Assembly.GetType("WeifenLuo.WinFormsUI.Docking.DefaultTheme"), True), ThemeBase)
            With yalin.Extender
                Extender.AutoHideStripFactory = .AutoHideStripFactory
                Extender.AutoHideWindowFactory = .AutoHideWindowFactory
                Extender.DockIndicatorFactory = .DockIndicatorFactory
                Extender.DockOutlineFactory = .DockOutlineFactory
                Extender.DockPaneCaptionFactory = .DockPaneCaptionFactory
                Extender.DockPaneFactory = .DockPaneFactory
                Extender.DockPaneSplitterControlFactory = .DockPaneSplitterControlFactory
                Extender.DockWindowFactory = .DockWindowFactory
                Extender.FloatWindowFactory = .FloatWindowFactory
                Extender.PaneIndicatorFactory = .PaneIndicatorFactory
                Extender.PanelIndicatorFactory = .PanelIndicatorFactory
                Extender.WindowSplitterControlFactory = .WindowSplitterControlFactory
            End With
            Extender.DockPaneStripFactory = New SekmeSeridiFabrikasi
        End Sub

        Private Class SekmeSeridiFabrikasi
            Implements DockPanelExtender.IDockPaneStripFactory

            Public Function CreateDockPaneStrip(ByVal pane As DockPane) As DockPaneStripBase Implements DockPanelExtender.IDockPaneStripFactory.CreateDockPaneStrip
                Return New SekmeSeridi(pane)
            End Function
        End Class

        Private Class SekmeSeridi
            Inherits DockPaneStripBase

            Public Sub New(ByVal pane As DockPane)
                MyBase.New(pane)
                SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer, True)
            End Sub

            Private ReadOnly Property KapatAlani() As Rectangle
                Get
                    Return New Rectangle(Width - Height, 0, Height, Height)
                End Get
            End Property

            ''' <summary>
            ''' Fixed here at the font height plus 8, instead of the size the library's VS2005 theme
            ''' works out for its tabs.
            ''' </summary>
            Protected Overrides Function MeasureHeight() As Integer
                Return Font.Height + 8
            End Function

            ''' <summary>
            ''' Empty in this stub: a tab that does not fit is not scrolled into view, unlike the
            ''' library's VS2005 strip, which shifts its tab row until that document's tab shows.
            ''' </summary>
            Protected Overrides Sub EnsureTabVisible(ByVal content As IDockContent)
            End Sub

            Protected Overrides Function GetTabBounds(ByVal tab As Tab) As Rectangle
                Dim x As Integer = 0
                For Each sekme As Tab In Tabs
                    Dim genislik As Integer = TextRenderer.MeasureText(sekme.Content.DockHandler.TabText, Font).Width + 16
                    If sekme Is tab Then Return New Rectangle(x, 0, genislik, Height)
                    x += genislik
                Next
                Return Rectangle.Empty
            End Function

            Protected Overrides Function HitTest(ByVal point As Point) As Integer
                For i As Integer = 0 To Tabs.Count - 1
                    If GetTabBounds(Tabs(i)).Contains(point) Then Return i
                Next
                Return -1
            End Function

            Public Overrides Function GetOutline(ByVal index As Integer) As Drawing2D.GraphicsPath
                Dim yol As New Drawing2D.GraphicsPath
                yol.AddRectangle(RectangleToScreen(GetTabBounds(Tabs(index))))
                Return yol
            End Function

            Protected Overrides Sub OnRefreshChanges()
                Invalidate()
            End Sub

            Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
                MyBase.OnPaint(e)
                For Each sekme As Tab In Tabs
                    Dim alan As Rectangle = GetTabBounds(sekme)
                    If sekme.Content Is DockPane.ActiveContent Then e.Graphics.FillRectangle(SystemBrushes.Window, alan)
                    e.Graphics.DrawRectangle(SystemPens.ControlDark, alan.X, alan.Y, alan.Width - 1, alan.Height - 1)
                    TextRenderer.DrawText(e.Graphics, sekme.Content.DockHandler.TabText, Font, alan, ForeColor)
                Next
                TextRenderer.DrawText(e.Graphics, "x", Font, KapatAlani, ForeColor)
            End Sub

            Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
                MyBase.OnMouseUp(e)
                If e.Button = MouseButtons.Left AndAlso KapatAlani.Contains(e.Location) Then DockPane.CloseActiveContent()
            End Sub
        End Class

    End Class

End Namespace
