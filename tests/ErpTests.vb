Imports System.IO
Imports Microsoft.Win32

''' <summary>
''' Anbindung an das büro+ (mdlBPNext, mdlbpkonst*) über den BpNT-Stand-in mit dem Beispielmandanten
''' (stubs/BpNT/Beispiel, registriert wie mit stubs/BpNT/Registrieren). Jeder Test hat einen eigenen
''' Datenordner mit neuer Embedded Datenbank und eigenem Protokoll.
''' </summary>
Public Class ErpTests
    Implements IDisposable
    Private Const Testfirma As String = "Testfirma ERP"
    Private ReadOnly Meldungen As New List(Of String)
    Private WithEvents Uhr As New Timer With {.Interval = 50, .Enabled = True}

    Public Sub New()
        CommonAppDataFolder = Path.Combine(Path.GetTempPath(), "SahneERP_" & Guid.NewGuid.ToString("N"))
        Protokoll = New Protokolldatei(CommonAppDataFolder & "\Protokoll")
        Assert.Equal(0, Registrieren.Registrierung.Main({Beispielordner()}))
        BPAPP_ComObject_loeschen(True)
        BPKundendaten = Nothing
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Uhr.Dispose()
        BPAPP_ComObject_loeschen(True)
        Registry.CurrentUser.DeleteSubKeyTree("Software\BpNT\Firmen\" & Testfirma, False)
        If FB_Tabellen IsNot Nothing Then FB_Tabellen.Close()
        Protokoll.Close()
    End Sub

    ''' <summary>Beantwortet die Meldungsfenster des Programms (Mono's MessageBoxForm) mit Ja/OK und merkt sich ihre Texte.</summary>
    Private Sub Uhr_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Uhr.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If Meldungstext(f) IsNot Nothing Then
                Meldungen.Add(Meldungstext(f))
                f.DialogResult = DialogResult.Yes
            End If
        Next
    End Sub

    Private Shared Function Protokolltext() As String
        Protokoll.Close()
        Return File.ReadAllText(Directory.GetFiles(CommonAppDataFolder & "/Protokoll", "*.txt").Single)
    End Function

    ''' <summary>Die Anmeldemaske mit Datenbank, wie frmLogin_Load sie vorbereitet (ohne die Updateabfrage ins Internet).</summary>
    Private Shared Function Anmeldemaske(ByVal Kennwort As String, ByVal Mandant As String) As frmLogin
        FB_Database_Connectionstring()
        Assert.True(FBConnectToDatabase(FBcsb.ToString()))
        BPParameter_ID = FBGetDataSQLInteger("ID", "BPParameter", 0, Nothing)
        Dim Maske As New frmLogin
        Maske.NeueTabellenFelder()
        Maske.txtBPAnmeldename.Text = "Admin"
        Maske.txtBPKennwort.Text = Kennwort
        Maske.txtBPMandant.Text = Mandant
        Return Maske
    End Function

    <Fact>
    Public Sub Firmenname_holen_und_Anmeldung_am_Beispielmandanten()
        Dim Maske As frmLogin = Anmeldemaske("geheim", "MUSTER")
        Klicken(Maske, "cmdFirmenname_Click")
        Assert.Equal("Muster Handel GmbH", Maske.txtBPFirmenname.Text)
        Assert.Equal("6.3.1|6301", BPVersion_Registry())

        BPKundendaten = Nothing
        Klicken(Maske, "cmdOK_Click")
        Dim Hauptform As frmHauptform = Global.Sahne.My.MyProject.Forms.frmHauptform
        Hauptform.Hide()
        Assert.Contains(Meldungen, Function(m) m.Contains("DEMO VERSION"))
        Assert.Equal("12345", BPKundendaten.Postleitzahl)
        Assert.Equal("Sahne - Mandant: MUSTER", Hauptform.Text)
        Assert.Equal("ANGEMELDET,Administrator", Hauptform.lblToolStripStatusAnmeldestatus.Text)
        Assert.Equal("6.3.1 (6301)", Hauptform.lblToolStripStatusBPversion.Text)
        Assert.Equal("Keine Lizenz gefunden - DEMOVERSION", Hauptform.lblToolStripStatusLizenzende.Text)
        Assert.Equal("geheim", Maske.txtBPKennwort.Text)
        Assert.Contains("ARTIKEL_INIT", BPTabelleInitialisiert)
        Assert.Contains("BPInitialisieren: Angemeldet am büro+ NEXT - Firma: Muster Handel GmbH - Mandant: MUSTER", Protokolltext())
    End Sub

    <Fact>
    Public Sub Falsches_Kennwort_und_unbekannter_Mandant_werden_mit_Grund_abgewiesen()
        For Each Fall As String() In {({"falsch", "MUSTER", "Benutzername oder Kennwort ist falsch"}), ({"geheim", "FEHLT", "Der Mandant 'FEHLT' ist in der Firma 'Muster Handel GmbH' nicht vorhanden"})}
            Dim Maske As frmLogin = Anmeldemaske(Fall(0), Fall(1))
            Klicken(Maske, "cmdFirmenname_Click")
            Meldungen.Clear()
            Klicken(Maske, "cmdOK_Click")
            Assert.Contains(Meldungen, Function(m) m.Contains(Fall(2)))
            Assert.Equal("", Maske.txtBPKennwort.Text)
            Assert.True(Maske.cmdOK.Enabled)
            Assert.Null(BPapp)
            Assert.Empty(BPTabelleInitialisiert)
        Next
        Dim Text As String = Protokolltext()
        Assert.Matches("!!!.*BPInitialisieren: Die Anmeldung am büro\+ NEXT ist fehlgeschlagen", Text)
        Assert.Contains("Login: OK: Fehler.", Text)
    End Sub

    <Fact>
    Public Sub Ohne_Installation_Version_mit_Strich_und_keine_Kundendaten()
        Registry.CurrentUser.DeleteSubKeyTree("Software\BpNT", False)
        Try
            Assert.Equal("|", BPVersion_Registry())
            Assert.False(BPCheckIfClientisInstalled())
            Assert.False(BPgetKundendaten())
            Assert.Contains(Meldungen, Function(m) m.Contains("nicht installiert"))
        Finally
            Registrieren.Registrierung.Main({Beispielordner()})
        End Try
    End Sub

    <Fact>
    Public Sub Tabellen_des_Mandanten_initialisieren()
        Assert.True(BPInitialisieren("Admin", "geheim", "muster", "Muster Handel GmbH", "NEXT"))
        Assert.True(NexT_Tabellen_Initialisieren())
        Assert.Equal(10, BPAnzahl_freigeschalteter_Artikelvarianten())
        ' Die Selektionsfelder so, wie frmOptionen sie auflistet.
        Dim Sel As List(Of Object) = BPSelFeldArtikel.Values.Cast(Of Object).Select(Function(s) "SEL" & s.SelNumber & " - " & s.Fieldinfo & " - " & s.Fieldtype).ToList
        Assert.Equal({"SEL1 - Statistische Warennummer - Text", "SEL2 - Ursprungsland - Text", "SEL3 - Ursprungsregion - Text", "SEL4 - Gewicht netto je Stück - Zahl"}, Sel)
        ' Die Untertabellen folgen ihrer Haupttabelle.
        BPVorgangarchiv.Indices("Nr").Select()
        BPVorgangarchiv.SetKey()
        BPVorgangarchiv_Belegnr.AsString = "re-1005"
        Assert.True(BPVorgangarchiv.GotoKey())
        BPVorgangArchiv_VIBL.First()
        Assert.Equal("HINWEIS", BPVorgangArchiv_VIBL_KUBEZ.Text)
        BPVorgangarchiv.Next()
        Assert.True(BPVorgangarchiv.Eof)
        BPVorgangarchiv.First()
        BPVorgangArchiv_VIBL.First()
        Assert.Equal("AT", BPVorgangArchiv_VIBL_Text.Text)
        BPMandant_Sts.First()
        Assert.Equal("Kunde", BPMandant_STS_Bez.Text)

        ' Fehlt dem Mandanten eine Tabelle, scheitert die Initialisierung mit Meldung, und das büro+ wird freigegeben.
        Dim Ordner As String = Path.Combine(CommonAppDataFolder, "Firma")
        Directory.CreateDirectory(Path.Combine(Ordner, "OHNEHISTORY"))
        For Each Datei As String In Directory.GetFiles(Path.Combine(Beispielordner(), "MUSTER")).Where(Function(d) Not d.EndsWith("History.xml"))
            File.Copy(Datei, Path.Combine(Ordner, "OHNEHISTORY", Path.GetFileName(Datei)))
        Next
        Using Firma As RegistryKey = Registry.CurrentUser.CreateSubKey("Software\BpNT\Firmen\" & Testfirma)
            Firma.SetValue("Pfad", Ordner)
            Firma.CreateSubKey("Benutzer\Admin").SetValue("Kennwort", "geheim")
        End Using
        BPAPP_ComObject_loeschen(True)
        Assert.True(BPInitialisieren("Admin", "geheim", "OHNEHISTORY", Testfirma, "NEXT"))
        Assert.Equal("", BPBenutzer_Berechtigungsbezeichnung("Admin"))
        Assert.False(NexT_Tabellen_Initialisieren())
        Assert.Contains(Meldungen, Function(m) m.Contains("Fehler beim Versuch die Tabelle History zu initialisieren."))
        Assert.Null(BPapp)
        Assert.Empty(BPTabelleInitialisiert)
    End Sub

    ''' <summary>
    ''' Die Schlüsselsuche, auf der die Auswertung aufbaut: Vorgangart und Datum (als Text ohne führende Nullen,
    ''' mit Nullen oder als Datum), das Lesen bis zum Tageswechsel, ein fehlender Artikel.
    ''' </summary>
    <Fact>
    Public Sub Schluesselsuche_der_Auswertung()
        Assert.True(BPInitialisieren("Admin", "geheim", "MUSTER", "Muster Handel GmbH", "NEXT"))
        Assert.True(NexT_Tabellen_Initialisieren())
        For Each Datum As Object In {"3.3.2026", "03.03.2026", #3/3/2026#}
            BPVorgangarchiv.Indices("ArtDat").Select()
            BPVorgangarchiv.SetKey()
            BPVorgangarchiv_Art.AsInteger = 5
            BPVorgangarchiv_Dat.Value = Datum
            BPVorgangarchiv.KeyFieldCount = 2
            Assert.True(BPVorgangarchiv.GotoKey())
            Assert.Equal("RE-1001", BPVorgangarchiv_Belegnr.Text)
        Next
        BPVorgangarchiv.SetKey()
        BPVorgangarchiv_Art.AsInteger = 7
        BPVorgangarchiv_Dat.AsString = "3.3.2026"
        Assert.False(BPVorgangarchiv.GotoKey())
        Assert.True(BPVorgangarchiv.Eof)

        ' Wie im Importlauf: lesen, solange das Datum als Text zum Tag passt - auch über das letzte Buchungsdatum hinaus.
        Dim Belege As New List(Of String)
        For Each Tag As Date In {#3/5/2026#, #3/18/2026#}
            BPHistory.Indices("Dat").Select()
            BPHistory.SetKey()
            BPHistory.KeyFieldCount = 1
            BPHistory_Dat.AsString = Tag
            Assert.True(BPHistory.GotoKey)
            Do While Not BPHistory.Eof And BPHistory_Dat.AsString = Tag
                Belege.Add(BPHistory_Belegnr.Text & " " & BPHistory_ArtNr.Text)
                BPHistory.Next()
            Loop
        Next
        Assert.Equal({"WE-2001 A-1000", "WE-2001 S-100", "WE-2003 A-2000"}, Belege)

        BPArtikel.Indices("Nr").Select()
        BPArtikel.SetKey()
        BPARTIKEL_ARTNR.AsString = "X-999"
        Assert.False(BPArtikel.GotoKey())
        Assert.Equal(0, IntegerNotDBNull(BPARTIKEL_ARTIKELART.Value, 0))
        Assert.Equal("", BPArtikel.Fields("SEL1").Text)
    End Sub
End Class
