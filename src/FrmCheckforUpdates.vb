''' <summary>
''' Update check dialog: asks the addresses set in Updatecheck for the newest version number and
''' compares it with Updatecheck.CurrentFullVersion. A newer version is shown with the change log
''' from ChangeURLPath; otherwise the dialog says that the program is up to date, or that no
''' address answered. With Updatecheck.Silent only a newer version is shown.
''' </summary>
Public Class FrmCheckforUpdates

    Private Sub FrmCheckforUpdates_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Dim NeuesteVersion As Integer = -1
        Dim Art As String = "Vollversion"
        Dim NeuereVersion As Boolean = False

        Cursor.Current = Cursors.WaitCursor
        ' Versionsnummer_Abfragen liefert -1, wenn die Adresse nicht antwortet.
        If Updatecheck.CheckforFull Then NeuesteVersion = Versionsnummer_Abfragen(Updatecheck.URL_PHP_FULL)
        If Updatecheck.CheckforBeta Then
            Dim BetaVersion As Integer = Versionsnummer_Abfragen(Updatecheck.URL_PHP_BETA)
            If BetaVersion > NeuesteVersion Then
                NeuesteVersion = BetaVersion
                Art = "Betaversion"
            End If
        End If
        Cursor.Current = Cursors.Default

        If Not Updatecheck.CheckforFull And Not Updatecheck.CheckforBeta Then
            Meldung = "Es ist keine Adresse für die Versionsabfrage eingestellt."
        ElseIf NeuesteVersion = -1 Then
            Meldung = "Die Adresse für die Versionsabfrage ist nicht erreichbar - es kann nicht geprüft werden, ob eine neuere Version vorliegt." & vbNewLine & "Abgefragt:"
            If Updatecheck.CheckforFull Then Meldung &= " " & Updatecheck.URL_PHP_FULL
            If Updatecheck.CheckforBeta Then Meldung &= " " & Updatecheck.URL_PHP_BETA
        ElseIf NeuesteVersion > Updatecheck.CurrentFullVersion Then
            NeuereVersion = True
            Meldung = "Eine neuere Version ist verfügbar: " & Art & " " & NeuesteVersion & " (installiert: " & Updatecheck.CurrentFullVersion & ")."
        Else
            Meldung = "Das Programm ist auf dem neuesten Stand (Version " & Updatecheck.CurrentFullVersion & ")."
        End If
        Protokoll.WriteEntry("FrmCheckforUpdates: " & Meldung, ProtokollEbene.Oberste)
        lblErgebnis.Text = Meldung

        If NeuereVersion Then
            txtChangelog.Text = Changelog_Lesen(Updatecheck.ChangeURLPath)
        Else
            txtChangelog.Visible = False
            Me.Height -= txtChangelog.Height
            ' Ohne neue Version bleibt ein stiller Aufruf unsichtbar.
            If Updatecheck.Silent Then Me.BeginInvoke(New MethodInvoker(AddressOf Me.Close))
        End If
    End Sub
End Class
