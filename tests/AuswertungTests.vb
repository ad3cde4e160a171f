Imports System.IO
Imports System.Text
Imports FirebirdSql.Data.FirebirdClient
Imports Microsoft.Win32

''' <summary>
''' Die Auswertung (frmStatus) über ihre eigenen Handler: eine Kopie des Beispielmandanten des BpNT-Stand-ins
''' (März 2026, je Test angepasst), eine neue Embedded Datenbank mit Warennummern in STAMMDATEN und den Optionen,
''' Ausgabe in einen eigenen Ordner. Die Meldungsfenster werden beantwortet (Nein/OK) und ihre Texte gemerkt.
''' </summary>
Public Class AuswertungTests
    Implements IDisposable
    Private Const Testfirma As String = "Testfirma Auswertung"
    Private Const Rest As String = ";""2"";""4711"";"""";"""";"""";"""";"""";"
    Private ReadOnly Meldungen As New List(Of String)
    Private WithEvents Uhr As New Timer With {.Interval = 50, .Enabled = True}
    Private ReadOnly Mandant As String
    Private ReadOnly Ausgabe As String
    Private Maske As frmStatus
    Private Abbrechen As Boolean

    Public Sub New()
        If FB_Tabellen IsNot Nothing Then FB_Tabellen.Close()
        CommonAppDataFolder = Path.Combine(Path.GetTempPath(), "SahneAusw_" & Guid.NewGuid.ToString("N"))
        Protokoll = New Protokolldatei(CommonAppDataFolder & "\Protokoll")
        FB_Database_Connectionstring()
        Assert.True(FBConnectToDatabase(FBcsb.ToString()))
        SQL("INSERT INTO STAMMDATEN (ID, WARENNR, TEXT1) VALUES (1, @W, @T)", "84713000", "Tragbare Datenverarbeitungsmaschinen; bis 10 kg")
        SQL("INSERT INTO STAMMDATEN (ID, WARENNR, TEXT1) VALUES (2, @W, @T)", "94013000", "Drehstühle, höhenverstellbar")
        Optionen("ARTSELSTATWARNR", "SEL1", "ARTSELULAND", "SEL2", "ARTSELUREGION", "SEL3", "ARTGEWSTEHTIN", "GEWICHTINARTIKEL",
                 "ARTGEWICHTIN", "kg", "ARTBESMASS", "Mge der jew. Pos. in Stk", "MELDEVERFAHRENEXPORT", "RECHLAND",
                 "INFOBLATTBEZEICHNUNG", "LAND - Bestimmungsland (ISO-Kennzeichen)", "I_BUNDESLAND", "09 Bayern", "I_KENNNUMMER", "4711",
                 "VORGANGCHECK2", 1, "VORGANGART2", 5, "GESCHAEFTSART2", "11 Endgültiger Kauf/Verkauf",
                 "VORGANGCHECK3", 1, "VORGANGART3", 7, "GESCHAEFTSART3", "12 Ansichts- oder Probesendungen")
        ' Der Mandant als Kopie des Beispiels in einer eigenen Firma; dieselbe Installation wie das Register-Skript.
        Dim Beispiel As String = Beispielordner()
        Assert.Equal(0, Registrieren.Registrierung.Main({Beispiel}))
        Mandant = Path.Combine(CommonAppDataFolder, "Firma", "MUSTER")
        Directory.CreateDirectory(Mandant)
        For Each Datei As String In Directory.GetFiles(Path.Combine(Beispiel, "MUSTER"))
            File.Copy(Datei, Path.Combine(Mandant, Path.GetFileName(Datei)))
        Next
        Using Firma As RegistryKey = Registry.CurrentUser.CreateSubKey("Software\BpNT\Firmen\" & Testfirma)
            Firma.SetValue("Pfad", Path.GetDirectoryName(Mandant))
            Firma.CreateSubKey("Benutzer\Admin").SetValue("Kennwort", "geheim")
        End Using
        Ausgabe = Path.Combine(CommonAppDataFolder, "Auswertungen")
        Directory.CreateDirectory(Ausgabe)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Uhr.Dispose()
        If Maske IsNot Nothing Then Maske.Dispose()
        BPAPP_ComObject_loeschen(True)
        Registry.CurrentUser.DeleteSubKeyTree("Software\BpNT\Firmen\" & Testfirma, False)
        FB_Tabellen.Close()
        Protokoll.Close()
        Directory.Delete(CommonAppDataFolder, True)
    End Sub

    Private Sub Uhr_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Uhr.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If Meldungstext(f) IsNot Nothing Then
                Meldungen.Add(Meldungstext(f))
                f.DialogResult = If(f.Text = "Fertig", DialogResult.No, DialogResult.OK)
            End If
        Next
    End Sub

    Private Shared Sub SQL(ByVal Befehl As String, ParamArray Werte As Object())
        Using c As New FbCommand(Befehl, FB_Tabellen)
            For i As Integer = 0 To Werte.Length - 1
                c.Parameters.AddWithValue("@" & "WT"(i), Werte(i))
            Next
            c.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>Die Optionen (sonst in frmOptionen gesetzt) als Paare Spalte, Wert in BPPARAMETER.</summary>
    Private Shared Sub Optionen(ParamArray Paare As Object())
        For i As Integer = 0 To Paare.Length - 1 Step 2
            SQL("UPDATE BPPARAMETER SET " & CStr(Paare(i)) & " = @W WHERE ID = 1", Paare(i + 1))
        Next
    End Sub

    ''' <summary>Ändert eine Tabelle des Mandanten (DataSet-XML mit Schema) vor der Anmeldung.</summary>
    Private Sub Tabelle(ByVal Name As String, ByVal Aenderung As Action(Of DataTable))
        Dim Datei As String = Path.Combine(Mandant, Name & ".xml")
        Dim Daten As New DataSet
        Daten.ReadXml(Datei, XmlReadMode.ReadSchema)
        Aenderung(Daten.Tables(Name))
        Daten.WriteXml(Datei, XmlWriteMode.WriteSchema)
    End Sub

    ''' <summary>Anmeldung, frmStatus laden, März 2026 wählen und Start klicken.</summary>
    Private Sub Auswerten(ByVal Export As Boolean, ByVal Import As Boolean, Optional ByVal Filter As String = "")
        BPAPP_ComObject_loeschen(True)
        Assert.True(BPInitialisieren("Admin", "geheim", "MUSTER", Testfirma, "NEXT"))
        Assert.True(NexT_Tabellen_Initialisieren())
        If Maske IsNot Nothing Then Maske.Dispose()
        Maske = New frmStatus
        Maske.Show()
        ' Wie unter Application.Run: die Ereignisse des BackgroundWorkers kommen im Oberflächen-Thread an.
        Threading.SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
        Maske.ComboAuswertJahr.Text = "2026"
        Maske.ComboAuswertMonat.Text = "März"
        Maske.chkAuswertungExport.Checked = Export
        Maske.chkAuswertungImport.Checked = Import
        Maske.txtAusgabeOrdner.Text = Ausgabe
        Maske.txtVorgangfilter.Text = Filter
        ' Abbruch beim ersten Fortschritt, über den Knopf (nur klickbar, solange die Auswertung läuft).
        If Abbrechen Then AddHandler Maske.BGWAuswertung.ProgressChanged, Sub(s, e) Maske.cmdAbbruch.PerformClick()
        Maske.cmdStart.PerformClick()
    End Sub

    Private Function Datei(ByVal Name As String) As String()
        Return File.ReadAllLines(Path.Combine(Ausgabe, Name), If(Name.EndsWith(".csv"), Encoding.GetEncoding(1252), Encoding.UTF8))
    End Function

    ''' <summary>Zeile in Artikelfehler.txt: Artikelnummer auf 30 Stellen, dann die vier X-Spalten und der Vorgang.</summary>
    Private Shared Function Fehlerzeile(ByVal ArtNr As String, ByVal X As String, ByVal Rest As String) As String
        Return ArtNr.PadRight(30) & X(0) & Space(15) & X(1) & Space(15) & X(2) & Space(11) & X(3) & Space(6) & Rest
    End Function

    <Fact>
    Public Sub Auswertung_des_Monats_schreibt_CSV_Vorgaenge_und_Artikelfehler()
        Tabelle("VorgangPositionArchiv", Sub(t) t.Select("ArtNr = 'X-999'")(0)("Preis") = 0.4)
        Auswerten(True, True)
        Assert.Equal("93/93", Maske.lblFortschritt.Text)
        Assert.Equal(100, Maske.pBarFortschritt.Value)
        Assert.True(Maske.cmdStart.Enabled)
        ' Beim Laden: Vormonat vorgewählt, Import und Export nicht angehakt (Maske frisch geladen).
        Using Neu As New frmStatus
            Neu.Show()
            Assert.Equal(If(Month(Now) = 1, 12, Month(Now) - 1), Neu.ComboAuswertMonat.SelectedIndex)
            Assert.Equal(12, Neu.ComboAuswertJahr.Items.Count)
            Assert.False(Neu.chkAuswertungExport.Checked Or Neu.chkAuswertungImport.Checked)
        End Using

        ' Rechnung RE-1001 nach AT (Vorgangart 5, Geschäftsart 11): Frachtartikel und Stücklistenteil fehlen; A-2000 mit zu
        ' kurzer Warennummer und ohne Gewicht, X-999 gibt es nicht - beide werden trotzdem gemeldet. RE-1002 (DE), RE-1003 (CH)
        ' und RE-1004 (Infoblatt NICHT) fehlen. RE-1005 (Vorgangart 7 im 3. Platz, Geschäftsart 12, Kurs 1,1): der
        ' Variantenkopf fehlt. Import WE-2001 vom EU-Lieferanten aus IT (Empfänger auf 50 Zeichen gekürzt); WE-2002 (kein
        ' Kreditor) fehlt. Ohne Lizenz (DEMOVERSION) kommen von den 7 Positionen nur 6 in die CSV.
        Assert.Equal({"""2"";""03"";""2026"";""AT"";""09"";"""";""3"";""11"";"""";""84713000"";""Tragbare Datenverarbeitungsmaschinen- bis 10 kg"";10;4;400;400" & Rest,
                      """2"";""03"";""2026"";""AT"";""05"";"""";""3"";""11"";"""";""94013000"";""Drehstühle, höhenverstellbar"";12;1;900;900" & Rest,
                      """2"";""03"";""2026"";""AT"";""99"";"""";""3"";""11"";"""";""00008471"";""FEHLERFEHLERFEHLER"";0;2;150;150" & Rest,
                      """2"";""03"";""2026"";""AT"";""99"";"""";""3"";""11"";"""";""00000000"";""FEHLERFEHLERFEHLER"";0;1;1;1" & Rest,
                      """2"";""03"";""2026"";""FR"";""09"";"""";""3"";""12"";"""";""84713000"";""Tragbare Datenverarbeitungsmaschinen- bis 10 kg"";5;2;200;200" & Rest,
                      """1"";""03"";""2026"";""IT"";""09"";""DE"";""3"";""11"";"""";""84713000"";""Tragbare Datenverarbeitungsmaschinen- bis 10 kg"";25;10;250;250" & Rest},
                     Datei("2026_03.csv"))
        Assert.Equal({"EXPORT - RE-1001 - Alpen Handel GmbH - Einkauf - Wien - Alpen Handel GmbH - Lager Süd - Graz",
                      "EXPORT - RE-1005 - Lyon Import SARL -  - Lyon - Lyon Import SARL - Entrepôt - Villeurbanne",
                      "IMPORT - WE-2001 -  - Milano Forniture S.p.A. - Ufficio acquisti - Milan"}, Datei("Vorgang.txt").Skip(5))
        ' WE-2003: A-2000 ohne Ursprungsland und mit unbekannter Warennummer - nur als Fehler.
        Assert.Equal({Fehlerzeile("A-2000", "X  X", "RE-1001 Artikel gesperrt"),
                      Fehlerzeile("A-2000", "X X ", "WE-2003 Artikel gesperrt"),
                      Fehlerzeile("X-999", "XXXX", "RE-1001 Artikel nicht gefunden.")}, Datei("Artikelfehler.txt").Skip(6))
        Assert.Contains(Meldungen, Function(m) m.StartsWith("Es wurden insgesamt 6 zu meldende Positionen im büro+ NEXT gefunden!"))
        Assert.Contains("Es gab Fehler bei einigen Artikeln / Vorgängen." & vbCrLf & "Bitte prüfen Sie das Fehlerprotokoll.", Meldungen)
        ' Eine Meldung ohne Warennummer (NULL) wird wie eine leere exportiert.
        Dim Csv As String() = Datei("2026_03.csv")
        SQL("UPDATE MELDUNG SET WARENNUMMER = NULL WHERE WARENNUMMER = ''")
        Assert.Equal(1, FBGetRecordcount("MELDUNG", "WARENNUMMER IS NULL"))
        Maske.Deutschland_Export()
        Assert.Equal(Csv, Datei("2026_03.csv"))
    End Sub

    <Fact>
    Public Sub Nur_Export_nur_mit_UStId_in_Tonnen_Masseinheit_Gewicht()
        Tabelle("VorgangArchiv", Sub(t) t.Select("BelegNr = 'RE-1005'")(0)("UStId") = "")
        Optionen("EXPORTNURMITUSTDID", 1, "ARTGEWICHTIN", "t", "ARTBESMASS", "Mge der jew. Pos. in Stk * Gewicht")
        Auswerten(True, False)
        Dim Zeilen As String() = Datei("2026_03.csv")
        ' Eigenmasse und besondere Maßeinheit (Menge mal Gewicht): RE-1005 ohne UStId fehlt.
        Assert.Equal({"10000;10000", "12000;12000", "0;0", "0;0"}, Zeilen.Select(Function(z) z.Split(";"c)(11) & ";" & z.Split(";"c)(12)))
        Assert.All(Zeilen, Sub(z) Assert.StartsWith("""2"";", z))
        Assert.Equal({"EXPORT - RE-1001 - Alpen Handel GmbH - Einkauf - Wien - Alpen Handel GmbH - Lager Süd - Graz"}, Datei("Vorgang.txt").Skip(5))
    End Sub

    <Fact>
    Public Sub Nur_Import_mit_Vorgangfilter_Gewicht_aus_Selektionsfeld_in_Gramm()
        Tabelle("Artikel", Sub(t)
                               t.Select("ArtNr = 'A-1000'")(0)("SEL4") = 2500
                               t.Select("ArtNr = 'A-1000'")(0)("SEL1") = "8471 30 00"
                               t.Select("ArtNr = 'S-100'")(0)("SEL4") = 12000
                           End Sub)
        Optionen("ARTGEWSTEHTIN", "SEL4", "ARTGEWICHTIN", "g")
        Auswerten(False, True, "we-2001")
        Assert.Equal({"1;25;10", "1;24;2"}, Datei("2026_03.csv").Select(Function(z) z.Split(";"c)(0).Trim(""""c) & ";" & z.Split(";"c)(11) & ";" & z.Split(";"c)(12)))
        Assert.Equal({"IMPORT - WE-2001 -  - Milano Forniture S.p.A. - Ufficio acquisti - Milan"}, Datei("Vorgang.txt").Skip(5))
        ' Fehler bleiben für beide Richtungen stehen; WE-2003 liegt außerhalb des Filters.
        Assert.DoesNotContain(Datei("Artikelfehler.txt"), Function(z) z.Contains("WE-2003"))
        Assert.Contains(Datei("Artikelfehler.txt"), Function(z) z.Contains("RE-1001"))
    End Sub

    <Fact>
    Public Sub Demoversion_uebernimmt_nur_wenige_Positionen()
        Tabelle("VorgangPositionArchiv", Sub(t)
                                             For Zeile As Integer = 3 To 12
                                                 t.Rows.Add(New Object() {"RE-1005", Zeile, "A-1000", False, 1, 110})
                                             Next
                                         End Sub)
        Auswerten(True, True)
        ' 15 Exportpositionen, davon 10 übernommen, dazu 2 Importpositionen; in die CSV kommen davon 5 (+1).
        Assert.Equal(12, FBDataset.Tables("Meldung").Rows.Count)
        Assert.Equal(10, FBDataset.Tables("Meldung").Select("VERKEHRSRICHTUNG = 'EX'").Length)
        Assert.Equal(6, Datei("2026_03.csv").Length)
        Assert.Contains(Meldungen, Function(m) m.Contains("Da Sie eine DEMOVERSION einsetzen wurden nur wenige Positionen übernommen."))
    End Sub

    <Fact>
    Public Sub Ohne_Richtung_ohne_Vorgangart_oder_mit_Abbruch_keine_Dateien()
        Auswerten(False, False)
        Optionen("VORGANGCHECK2", 0, "VORGANGCHECK3", 0)
        Auswerten(True, False)
        Assert.Equal({"Weder Export noch Import soll geprüft werden.", "Keine Vorgangart für die Auswertung ausgewählt!"}, Meldungen)
        Optionen("VORGANGCHECK2", 1)
        Abbrechen = True
        Auswerten(True, True)
        Assert.Equal(2, Meldungen.Count)
        Assert.False(Maske.cmdAbbruch.Enabled)
        Assert.True(Maske.cmdStart.Enabled)
        Assert.Empty(Directory.GetFiles(Ausgabe))
    End Sub
End Class
