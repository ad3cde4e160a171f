' Drives the settings forms through their own controls and handlers against a fresh embedded
' database and the sample client, which is registered and logged in by the constructor before any
' test runs. Dispose then releases the session and closes the database and the log file. A 50 ms
' timer answers every dialog the forms open. Message boxes get Yes and their text is recorded in
' Meldungen. The password prompt gets the field Kennwort, and the input box titled "Land?" gets
' the field Eingabe. A test therefore sets Eingabe or Kennwort before clicking the button that
' opens the prompt, because the timer reads them only when the prompt is already visible.
Imports System.IO

''' <summary>
''' Einstellungen (frmEinstAllgemein und seine Seiten frmOptionen, frmLaenderliste, FrmEinstReorgFBSql)
''' über die Handler der Formulare, mit neuer Embedded Datenbank und dem Beispielmandanten des büro+.
''' </summary>
Public Class EinstellungenTests
    Implements IDisposable
    Private ReadOnly Meldungen As New List(Of String)
    Private Eingabe As String = ""          ' Antwort auf die InputBox ("" = Abbrechen)
    Private Kennwort As String = ""         ' Antwort auf die Kennwortabfrage
    ''' <summary>
    ''' A Windows Forms timer ticks only while messages are pumped, for example inside the loop of a
    ''' modal dialog; that is how ShowDialog calls made by the forms get answered instead of
    ''' blocking the test.
    ''' </summary>
    Private WithEvents Uhr As New Timer With {.Interval = 50, .Enabled = True}

    Public Sub New()
        ' A unique temp folder per instance keeps database, log and exports of different test runs
        ' apart; the log and the connection string are built after it, from this folder.
        CommonAppDataFolder = Path.Combine(Path.GetTempPath(), "SahneEinst_" & Guid.NewGuid.ToString("N"))
        Protokoll = New Protokolldatei(CommonAppDataFolder & "\Protokoll")
        FB_Database_Connectionstring()
        Assert.True(FBConnectToDatabase(FBcsb.ToString()))
        ' Resets the shared reorganisation connection, global state like the other fields set
        ' here, so the database view starts without one from another test.
        FBDataBaseConnection_for_Reorg = Nothing
        ' Registration returns 0 on success; the login below needs the sample client registered
        ' first.
        Assert.Equal(0, Registrieren.Registrierung.Main({Beispielordner()}))
        BPAPP_ComObject_loeschen(True)
        Assert.True(BPInitialisieren("Admin", "geheim", "MUSTER", "Muster Handel GmbH", "NEXT"))
        Assert.True(NexT_Tabellen_Initialisieren())
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Uhr.Dispose()
        BPAPP_ComObject_loeschen(True)
        FB_Tabellen.Close()
        Protokoll.Close()
    End Sub

    ''' <summary>Beantwortet Meldungen mit Ja/OK (Text gemerkt), die InputBox mit Eingabe, die Kennwortabfrage mit Kennwort.</summary>
    Private Sub Uhr_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Uhr.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            ' The DialogResult check skips a box already answered on an earlier tick but not yet
            ' closed, so each text is recorded once.
            If Meldungstext(f) IsNot Nothing AndAlso f.DialogResult = DialogResult.None Then
                Meldungen.Add(Meldungstext(f))
                f.DialogResult = DialogResult.Yes
            ElseIf TypeOf f Is frmPasswordInputBox AndAlso f.Visible Then
                CType(f, frmPasswordInputBox).txtKennwort.Text = Kennwort
                CType(f, frmPasswordInputBox).cmdOK.PerformClick()
                ' If OK did not close the prompt, Cancel ends it so the call waiting on the dialog
                ' returns.
                If f.DialogResult = DialogResult.None Then CType(f, frmPasswordInputBox).cmdAbbrechen.PerformClick()
            ElseIf f.Text = "Land?" AndAlso f.Visible Then
                ' The input box has exactly one text box; Single throws otherwise. An empty
                ' Eingabe clicks Cancel, anything else OK.
                AllControls(f).OfType(Of TextBox).Single.Text = Eingabe
                AllControls(f).OfType(Of Button).Single(Function(b) b.Text = If(Eingabe = "", "Cancel", "OK")).PerformClick()
            End If
        Next
    End Sub

    <Fact>
    Public Sub Auswahl_in_einer_Liste_schreibt_ihren_Code()
        Dim Optionen As New frmOptionen
        Optionen.Show()
        Optionen.ComboArtSelStatWarNr.SelectedIndex = 1
        Assert.Equal("SEL1", Optionen.txtArtSelStatWarNr.Text)
        Optionen.ComboArtSelStatWarNr.SelectedIndex = 0     ' "-----": kein Feld
        Assert.Equal("", Optionen.txtArtSelStatWarNr.Text)
        Optionen.ComboArtGewStehtIn.SelectedIndex = 0
        Assert.Equal("GEWICHTINARTIKEL", Optionen.txtArtGewStehtIn.Text)
        ' The list entry carries number and label; the text box receives only the number before
        ' the dash, here 5.
        Optionen.ComboVorgangart1.SelectedItem = "5 - Rechnung"
        Assert.Equal("5", Optionen.txtVorgangart1.Text)
        ' Each export radio button writes its own code into the hidden text box.
        Optionen.RadExportLiefland.PerformClick()
        Assert.Equal("LIEFLAND", Optionen.txtMeldeverfahrenExport.Text)
        Optionen.Close()
    End Sub

    <Fact>
    Public Sub Optionen_werden_beim_Schliessen_gesichert_und_wieder_geladen()
        Dim Optionen As New frmOptionen
        Optionen.Show()
        Optionen.txtI_Kennnummer.Text = "DE123"
        Optionen.ComboI_Bundesland.SelectedItem = "06 Hessen"
        Optionen.ComboArtSelULand.SelectedIndex = 2
        Optionen.ComboGeschaeftsart1.SelectedIndex = 0
        Optionen.ComboInfoblattbezeichnung.SelectedIndex = 1
        Optionen.chkVorgangCheck1.Checked = True
        Optionen.RadExportRechLand.PerformClick()
        ' Closing saves the values to BPPARAMETER row 1; index 2 of the field list is stored as
        ' the code SEL2.
        Optionen.Close()
        Assert.Equal("SEL2", FBGetDataSQLString("ARTSELULAND", "BPPARAMETER", 1))

        ' A new instance reads the saved values back; the combos show the code followed by a space
        ' and its label, hence the StartsWith checks.
        Dim Wieder As New frmOptionen
        Wieder.Show()
        Assert.Equal("DE123", Wieder.txtI_Kennnummer.Text)
        Assert.Equal("06 Hessen", Wieder.ComboI_Bundesland.Text)
        Assert.StartsWith("SEL2 ", Wieder.ComboArtSelULand.Text)
        Assert.StartsWith("11 ", Wieder.ComboGeschaeftsart1.Text)
        Assert.StartsWith("LAND ", Wieder.ComboInfoblattbezeichnung.Text)
        Assert.True(Wieder.chkVorgangCheck1.Checked)
        Assert.True(Wieder.RadExportRechLand.Checked)
        Wieder.Close()
    End Sub

    <Fact>
    Public Sub Land_hinzufuegen_bearbeiten_und_loeschen()
        Dim Liste As New frmLaenderliste
        Liste.Show()
        Eingabe = "Frankreich"
        Liste.cmdNeu.PerformClick()
        Eingabe = "Polen"
        Liste.cmdNeu.PerformClick()
        Eingabe = ""                                         ' Abbrechen fügt nichts hinzu
        Liste.cmdNeu.PerformClick()
        ' Two rows, since the cancelled prompt added nothing.
        Assert.Equal(2, Liste.dgvLaender.Rows.Count)
        Assert.False(Liste.dgvLaender.Columns("ID").Visible)
        Assert.IsType(Of DataGridViewCheckBoxColumn)(Liste.dgvLaender.Columns("ISTMELDELAND"))

        ' Eine Zelle geändert, eine Zeile gelöscht: gespeichert mit Exit.
        Dim Zeilen = Liste.dgvLaender.Rows.Cast(Of DataGridViewRow).ToList
        ' Edits go through the bound rows only; the database changes when cmdExit saves, after
        ' which only Frankreich with FR remains.
        Zeilen.Single(Function(z) z.Cells("BEZ").Value.ToString = "Frankreich").Cells("ISOKENNZ").Value = "FR"
        CType(Zeilen.Single(Function(z) z.Cells("BEZ").Value.ToString = "Polen").DataBoundItem, DataRowView).Delete()
        Liste.cmdExit.PerformClick()
        Assert.Equal(1, FBGetRecordcount("LAENDER"))
        Assert.Equal("FR", FBGetDataSQLString("ISOKENNZ", "LAENDER", 0))
    End Sub

    <Fact>
    Public Sub Datenbankansicht_nur_mit_richtigem_Kennwort()
        Dim Einstellungen As New frmEinstAllgemein
        Einstellungen.Show()
        ' The settings window opens with the options page as Einstform.
        Assert.IsType(Of frmOptionen)(Einstform)
        Kennwort = "falsch"
        ' The double-click asks for a password, which the timer answers with Kennwort; with a
        ' wrong one the database view stays locked and the unlock message appears.
        Klicken(Einstellungen, "PBoxCS_DoubleClick")
        Einstellungen.cmdFBDBView.PerformClick()
        Assert.IsType(Of frmOptionen)(Einstform)
        Assert.Contains(Meldungen, Function(m) m.Contains("Freischaltung notwendig"))

        Kennwort = "****"
        Klicken(Einstellungen, "PBoxCS_DoubleClick")
        Einstellungen.cmdFBDBView.PerformClick()
        ' With the accepted password the button swaps Einstform for the database view; the next
        ' button swaps it again.
        Assert.IsType(Of FrmEinstReorgFBSql)(Einstform)
        Einstellungen.cmdStammdaten.PerformClick()
        Assert.IsType(Of frmLaenderliste)(Einstform)
        Einstellungen.Close()
        ' Über das Menü geöffnet reichen die Einstellungen vom Menü bis zum unteren Rand des Fensters.
        Dim Hauptform As New frmHauptform
        Hauptform.Show()
        Klicken(Hauptform, "ToolStripMenuItemKonfigurationEinstellungen_Click")
        Hauptform.Hide()
        Assert.Equal(Hauptform.ClientSize.Height, Hauptform.anzeigeformular.Bottom)
    End Sub

    <Fact>
    Public Sub Tabelle_exportieren_und_Anweisungen_zeilenweise_ausfuehren()
        Dim Ansicht As New FrmEinstReorgFBSql
        Ansicht.Show()
        Assert.Contains("LAENDER", Ansicht.LBox_FBsqltabellen.Items.Cast(Of String))
        ' "alle" und das Limit ohne gewählte Tabelle melden das.
        For Each Knopf As String In {"CmdNoLimit_MouseDown", "CmdLimiter_MouseDown"}
            ' These handlers react to MouseDown and are private, so reflection calls them with a
            ' left click; without a selected table each one reports it.
            Ansicht.GetType().GetMethod(Knopf, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Ansicht, {Ansicht, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)})
        Next
        Assert.Equal({"Keine Tabelle ausgewählt.", "Keine Tabelle ausgewählt."}, Meldungen)

        ' Zwei Anweisungen, getrennt wie unter Mono getippt (nur LF) und mit leerer Zeile.
        Ansicht.txtSQLStatement.Text = "INSERT INTO LAENDER (BEZ) VALUES (""Polen"")" & vbLf & vbLf &
                                       "UPDATE LAENDER SET ISOKENNZ = 'PL' WHERE BEZ = 'Polen'"
        Ansicht.TC_FBSQL.SelectedTab = Ansicht.TP_SQLStatement
        ' Reported as 3 queries for two statements and a blank line, yet both the INSERT and the
        ' UPDATE run, so Polen gets PL.
        Ansicht.cmdSQLStatement.PerformClick()
        Assert.Contains(Meldungen, Function(m) m.StartsWith("Es wurden insgesamt: 3 SQL Abfragen gefunden."))
        Assert.Equal("PL", FBGetDataSQLString("ISOKENNZ", "LAENDER", 0))

        Ansicht.TC_FBSQL.SelectedTab = Ansicht.TP_FBSQLTabellen
        ' A missing folder is reported and nothing is written.
        Ansicht.txtSQL_FBCSVExportOrdner.Text = Path.Combine(CommonAppDataFolder, "fehlt")
        Ansicht.LBox_FBsqltabellen.SelectedItem = "LAENDER"
        Ansicht.cmdExportieren.PerformClick()
        Assert.Contains(Meldungen, Function(m) m.EndsWith(" gibt es nicht."))
        Ansicht.txtSQL_FBCSVExportOrdner.Text = CommonAppDataFolder
        Ansicht.cmdExportieren.PerformClick()
        ' The second export finds the file and asks; the timer answers Yes, so it is overwritten.
        Ansicht.cmdExportieren.PerformClick()                 ' fragt vor dem Überschreiben (Ja)
        Assert.Contains(Meldungen, Function(m) m.StartsWith("Die CSV Datei gibt es bereits"))
        Dim Zeilen As String() = File.ReadAllLines(Path.Combine(CommonAppDataFolder, "LAENDER.csv"))
        ' The header holds the column names, separated by semicolons like the rows.
        Assert.Equal("ID;BEZ;ISOKENNZ;ISTMELDELAND", Zeilen(0))
        Assert.StartsWith("1;Polen;PL;", Zeilen(1))
        Ansicht.Close()
        ' Ordner und Limit sind beim nächsten Öffnen wieder da.
        Dim Wieder As New FrmEinstReorgFBSql
        Wieder.Show()
        ' The folder comes back with a trailing backslash, and the limit shows 10 although this
        ' test never set it.
        Assert.Equal(CommonAppDataFolder & "\", Wieder.txtSQL_FBCSVExportOrdner.Text)
        Assert.Equal("10", Wieder.txtSQL_FBExportLimiter.Text)
        Wieder.Close()
    End Sub

End Class
