' Creates the shared main window MainF and runs its message loop.
Imports WeifenLuo.WinFormsUI.Docking

Module Start
    Public MainF As Frm_Main

    <STAThread()> _
    Sub Main(ByVal args As String())

        MainF = New Frm_Main

        Application.Run(MainF)
    End Sub

End Module
