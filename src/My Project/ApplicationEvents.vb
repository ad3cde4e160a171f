Imports Microsoft.VisualBasic.ApplicationServices

Namespace My

    ' Ereignisse des Anwendungsframeworks.
    ' Startup: läuft, bevor frmLogin erstellt wird. Der Begrüßungsbildschirm ist zu diesem Zeitpunkt
    ' schon zu sehen (das Framework zeigt ihn in OnInitialize).
    Partial Friend Class MyApplication

        Friend Sub MyApplication_Startup(ByVal sender As Object, ByVal e As StartupEventArgs) Handles Me.Startup
            ProgrammStartParameter = String.Join(" ", e.CommandLine)
            ' Ein schon gesetzter Datenordner bleibt (so setzen ihn die Tests auf einen eigenen Ordner).
            If CommonAppDataFolder = "" Then
                CommonAppDataFolder = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\Sahne"
            End If
            For Each Unterordner As String In {"Datenbank", "Lizenz", "Protokoll", "Auswertungen"}
                IO.Directory.CreateDirectory(CommonAppDataFolder & "\" & Unterordner)
            Next
            Protokoll = New Protokolldatei(CommonAppDataFolder & "\Protokoll")
            Protokoll.WriteEntry("Programmstart: Sahne " & GetProgrammversion(True) & " - Datenordner: " & CommonAppDataFolder & " - Parameter: " & ProgrammStartParameter, ProtokollEbene.Oberste)

            ' Das Programm führt den Begrüßungsbildschirm selbst: frmLogin_Load schiebt ihn an den linken
            ' Rand, die Anmeldung blendet ihn aus, Programm_beenden schließt ihn. Ohne diese Zeile würde
            ' das Framework ihn nach dem Laden von frmLogin schließen und die Aufrufe träfen eine neue,
            ' nie gezeigte Instanz von frmSplashScreen.
            Me.SplashScreen = Nothing
        End Sub

    End Class

End Namespace
