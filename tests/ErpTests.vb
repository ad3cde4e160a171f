' Tests the login to the ERP client through the sample installation registered in the current
' user's registry, with a temp data folder, embedded database and log per test. The constructor
' registers the sample and clears the shared application object and customer data, so no session
' carries over. Dispose releases the session, removes the test company key and closes database and
' log. As in the other test classes, a 50 ms timer answers each message box with Yes and records
' its text. Protokolltext closes the log before reading it, so it must come after every call whose
' log entries are checked.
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
        ' Cleared so a test can see whether the login fetched the customer data.
        BPKundendaten = Nothing
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Uhr.Dispose()
        BPAPP_ComObject_loeschen(True)
        Registry.CurrentUser.DeleteSubKeyTree("Software\BpNT\Firmen\" & Testfirma, False)
        ' Only tests that call Anmeldemaske connect the database, so the connection may be unset
        ' here.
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
        ' Closing flushes the log and frees the file; Single throws unless the folder holds
        ' exactly one text file.
        Protokoll.Close()
        Return File.ReadAllText(Directory.GetFiles(CommonAppDataFolder & "/Protokoll", "*.txt").Single)
    End Function

    ''' <summary>Die Anmeldemaske mit Datenbank, wie frmLogin_Load sie vorbereitet (ohne die Updateabfrage ins Internet).</summary>
    Private Shared Function Anmeldemaske(ByVal Kennwort As String, ByVal Mandant As String) As frmLogin
        FB_Database_Connectionstring()
        Assert.True(FBConnectToDatabase(FBcsb.ToString()))
        ' Stores the ID of the first BPParameter row in the shared BPParameter_ID, as the load
        ' step does.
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

        ' Reset again so the postal code checked below can only come from the login.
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
        ' A successful login keeps the password in the form; a failed one clears it.
        Assert.Equal("geheim", Maske.txtBPKennwort.Text)
        Assert.Contains("ARTIKEL_INIT", BPTabelleInitialisiert)
        ' Nach der Anmeldung: das Sicherungsskript (gbak) sichert genau diese Datenbank.
        Assert.Contains("gbak -b -user SYSDBA -password masterkey """ & Path.Combine(CommonAppDataFolder, "Datenbank", "Sahne.FDB") & """ """ &
                        Path.Combine(CommonAppDataFolder, "Datensicherung", "SAHNE.FBK") & """", File.ReadAllText(Path.Combine(CommonAppDataFolder, "SAHNE_Datensicherung.sh")))
        Assert.Contains("BPInitialisieren: Angemeldet am büro+ NEXT - Firma: Muster Handel GmbH - Mandant: MUSTER", Protokolltext())
    End Sub

    <Fact>
    Public Sub Falsches_Kennwort_wird_mit_Grund_abgewiesen()
        Dim Maske As frmLogin = Anmeldemaske("falsch", "MUSTER")
        Klicken(Maske, "cmdFirmenname_Click")
        ' Drops the messages of the company-name lookup so only those of the login remain.
        Meldungen.Clear()
        Klicken(Maske, "cmdOK_Click")
        Assert.Contains(Meldungen, Function(m) m.Contains("Benutzername oder Kennwort ist falsch"))
        Assert.Equal("", Maske.txtBPKennwort.Text)
        Assert.True(Maske.cmdOK.Enabled)
        ' After a failed login no application object is left and no table is marked as
        ' initialised.
        Assert.Null(BPapp)
        Assert.Empty(BPTabelleInitialisiert)
        Dim Text As String = Protokolltext()
        ' Error lines in the log start with "!!!"; the plus is escaped because Matches takes a
        ' regular expression.
        Assert.Matches("!!!.*BPInitialisieren: Die Anmeldung am büro\+ NEXT ist fehlgeschlagen", Text)
        Assert.Contains("Login: OK: Fehler.", Text)
    End Sub

    <Fact>
    Public Sub Ohne_Installation_Version_mit_Strich_und_keine_Kundendaten()
        ' Deleting the whole key stands for no installation; the version then is only the
        ' separator between version and build, compared with "6.3.1|6301" when registered. The
        ' Finally block registers again for later tests.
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
    Public Sub Fehlende_Tabelle_des_Mandanten_bricht_die_Initialisierung_ab()
        ' Fehlt dem Mandanten eine Tabelle, scheitert die Initialisierung mit Meldung, und das büro+ wird freigegeben.
        Dim Ordner As String = Path.Combine(CommonAppDataFolder, "Firma")
        Directory.CreateDirectory(Path.Combine(Ordner, "OHNEHISTORY"))
        ' Copies every sample file except History.xml into a client folder of its own.
        For Each Datei As String In Directory.GetFiles(Path.Combine(Beispielordner(), "MUSTER")).Where(Function(d) Not d.EndsWith("History.xml"))
            File.Copy(Datei, Path.Combine(Ordner, "OHNEHISTORY", Path.GetFileName(Datei)))
        Next
        Using Firma As RegistryKey = Registry.CurrentUser.CreateSubKey("Software\BpNT\Firmen\" & Testfirma)
            Firma.SetValue("Pfad", Ordner)
            Firma.CreateSubKey("Benutzer\Admin").SetValue("Kennwort", "geheim")
        End Using
        ' The login itself succeeds; only the table setup fails, and it releases the application
        ' object.
        Assert.True(BPInitialisieren("Admin", "geheim", "OHNEHISTORY", Testfirma, "NEXT"))
        Assert.False(NexT_Tabellen_Initialisieren())
        Assert.Contains(Meldungen, Function(m) m.Contains("Fehler beim Versuch die Tabelle History zu initialisieren."))
        Assert.Null(BPapp)
        Assert.Empty(BPTabelleInitialisiert)
    End Sub
End Class
