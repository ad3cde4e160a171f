''' <summary>
''' Begrüßungsbildschirm beim Programmstart mit Programmname, Version und Logo. Er wird vom
''' Anwendungsframework vor frmLogin gezeigt und danach vom Programm selbst verschoben, ausgeblendet
''' und geschlossen (frmLogin, Programm_beenden).
''' </summary>
Public NotInheritable Class frmSplashScreen

    Private Sub frmSplashScreen_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Das Protokoll ist hier noch nicht geöffnet - der Begrüßungsbildschirm erscheint vor dem
        ' Startup-Ereignis.
        lblVersion.Text = GetProgrammversion(True)
    End Sub

End Class
