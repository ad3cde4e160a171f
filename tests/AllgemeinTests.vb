Imports System.Collections.ObjectModel
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports Microsoft.VisualBasic.ApplicationServices

''' <summary>
''' Start, Protokoll, INI, Updateabfrage, Anmeldung (mdlAllgemein, ApplicationEvents, frmLogin). Jeder Test bekommt einen
''' eigenen Datenordner und ein eigenes Protokoll.
''' </summary>
Public Class AllgemeinTests
    Implements IDisposable
    ''' <summary>
    ''' Each message window the timer answers is recorded here as "title: text", in the order it was
    ''' seen, so tests can check how many messages came and what they said.
    ''' </summary>
    Private ReadOnly Meldungen As New List(Of String)
    ''' <summary>
    ''' The timer gives this result to every message window. Tests that must decline a message, such
    ''' as the invalid-licence prompt, set Cancel before calling the code under test.
    ''' </summary>
    Private Antwort As DialogResult = DialogResult.OK
    ''' <summary>
    ''' A Windows Forms timer ticks on the UI thread and keeps firing while a modal dialog runs its
    ''' own message loop. That lets a message the tested code shows modally be answered without a
    ''' user.
    ''' </summary>
    Private WithEvents Uhr As New Timer With {.Interval = 50, .Enabled = True}

    ''' <summary>
    ''' The data folder and the log are shared module state. Giving each test instance a fresh GUID
    ''' folder and its own log under it keeps files, INI and licence from leaking between tests.
    ''' </summary>
    Public Sub New()
        CommonAppDataFolder = Path.Combine(Path.GetTempPath(), "SahneTest_" & Guid.NewGuid.ToString("N"))
        Protokoll = New Protokolldatei(CommonAppDataFolder & "\Protokoll")
    End Sub

    ''' <summary>
    ''' The timer stops first so it cannot answer forms during cleanup. The database connection is
    ''' closed only if a test opened it, and the log is closed last so cleanup steps can still write
    ''' to it.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Uhr.Dispose()
        BPAPP_ComObject_loeschen(True)
        If FB_Tabellen IsNot Nothing Then FB_Tabellen.Close()
        Protokoll.Close()
    End Sub

    ''' <summary>Beantwortet Monos Meldungsfenster mit Antwort und merkt sich "Titel: Text".</summary>
    Private Sub Uhr_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Uhr.Tick
        ' Setting DialogResult closes a modal form. The loop therefore runs over a snapshot
        ' instead of the live OpenForms collection, which that close would change while it is
        ' being enumerated.
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            ' Only forms for which Meldungstext gives text count as messages. The DialogResult
            ' None check makes sure each window is recorded and answered once, even if it stays
            ' open across several ticks.
            If Meldungstext(f) IsNot Nothing AndAlso f.DialogResult = DialogResult.None Then
                Meldungen.Add(f.Text & ": " & Meldungstext(f))
                f.DialogResult = Antwort
            End If
        Next
    End Sub

    ''' <summary>
    ''' Die Anmeldemaske für den Beispielmandanten, vorbereitet wie frmLogin_Load (ohne dessen
    ''' Updateabfrage ins Internet), dann OK geklickt.
    ''' </summary>
    Private Function Anmelden() As frmLogin
        Beispiel_registrieren()
        BPKundendaten = Nothing
        FB_Database_Connectionstring()
        ' FBcsb is filled by the preceding FB_Database_Connectionstring call, so that call must
        ' come first.
        Assert.True(FBConnectToDatabase(FBcsb.ToString()))
        BPParameter_ID = FBGetDataSQLInteger("ID", "BPParameter", 0, Nothing)
        Dim Maske As New frmLogin
        ' The login form is never shown here. Its table fields are prepared directly, and then the
        ' OK handler is run by name through Klicken.
        Maske.NeueTabellenFelder()
        Maske.txtBPAnmeldename.Text = "Admin"
        Maske.txtBPKennwort.Text = "geheim"
        Maske.txtBPMandant.Text = "MUSTER"
        Maske.txtBPFirmenname.Text = "Muster Handel GmbH"
        Klicken(Maske, "cmdOK_Click")
        Return Maske
    End Function

    Private Shared Sub Beispiel_registrieren()
        ' Registration of the example folder must return 0; any other exit code fails the test
        ' before login starts.
        Assert.Equal(0, Registrieren.Registrierung.Main({Beispielordner()}))
    End Sub

    <Fact>
    Public Sub Anmeldung_ohne_und_mit_unlesbarer_Lizenzdatei_im_Demomodus()
        ' There are two passes. In the first, no licence file exists and one message is expected.
        ' In the second, the file names the right company but has unreadable content, so a
        ' mismatch message comes first and two are expected. In both passes the last message is
        ' the invalid-licence one.
        For Each Lizenzdatei As String In {Nothing, "FIRMENNAME:Muster Handel GmbH" & vbCr & "kein verschlüsselter Text"}
            Meldungen.Clear()
            Directory.CreateDirectory(CommonAppDataFolder & "/Lizenz")
            If Lizenzdatei IsNot Nothing Then File.WriteAllText(CommonAppDataFolder & "/Lizenz/Sahne.CS", Lizenzdatei)
            Anmelden()
            ' The default instance from My.Forms is the one the login opened. It is hidden so the
            ' next pass and later tests do not find a visible main form.
            Dim Hauptform As frmHauptform = Global.Sahne.My.MyProject.Forms.frmHauptform
            Hauptform.Hide()
            Assert.Equal(If(Lizenzdatei Is Nothing, 1, 2), Meldungen.Count)
            If Lizenzdatei IsNot Nothing Then Assert.StartsWith("Falsche Lizenz: Die Lizenzdatei passt nicht zu den Kundendaten", Meldungen(0))
            Assert.StartsWith("Ungültige Lizenz: ", Meldungen.Last)
            Assert.False(Lizenz)
            Assert.True(SAHNELizenz.Demoversion)
            Assert.Equal("Keine Lizenz gefunden - DEMOVERSION", Hauptform.lblToolStripStatusLizenzende.Text)
            Assert.Equal("Sahne - Mandant: MUSTER", Hauptform.Text)
        Next
        ' The demo confirmation is checked once after both passes, because Protokolltext closes
        ' the log.
        Assert.Contains("Das Programm startet im DEMO Modus - das wurde bestätigt.", Protokolltext())
    End Sub

    <Fact>
    Public Sub Abbruch_bei_ungueltiger_Lizenz_beendet_ohne_Anmeldung()
        ' Cancelling the licence message must end the program. The login form is disposed, no
        ' table is initialised, no main form is visible, logging is off, and the log ends with the
        ' termination line.
        Antwort = DialogResult.Cancel
        Dim Maske As frmLogin = Anmelden()
        Assert.True(Maske.IsDisposed)
        Assert.Empty(BPTabelleInitialisiert)
        Assert.DoesNotContain(Application.OpenForms.Cast(Of Form), Function(f) TypeOf f Is frmHauptform AndAlso f.Visible)
        Assert.False(Protokollfunktion)
        Dim Text As String = Protokolltext()
        Assert.EndsWith("Das Programm wurde beendet.", Text.TrimEnd())
        Assert.DoesNotContain("BPInitialisieren", Text)
    End Sub

    <Fact>
    Public Sub Datenbank_embedded_ohne_INI_und_Server_aus_der_INI()
        ' Without an INI file, the connection is embedded and the database file lies under the
        ' test's data folder. Once Sahne.INI names FBServer, the server type becomes Default, with
        ' that host as DataSource and "Sahne" as the database.
        FB_Database_Connectionstring()
        Assert.Equal(FirebirdSql.Data.FirebirdClient.FbServerType.Embedded, FBcsb.ServerType)
        Assert.Equal(CommonAppDataFolder & "\Datenbank\Sahne.FDB", FBcsb.Database)
        Directory.CreateDirectory(CommonAppDataFolder & "/Datenbank")
        File.WriteAllLines(CommonAppDataFolder & "/Datenbank/Sahne.INI", {"[Database]", "FBServer=127.0.0.1"})
        FB_Database_Connectionstring()
        Assert.Equal(FirebirdSql.Data.FirebirdClient.FbServerType.Default, FBcsb.ServerType)
        Assert.Equal("127.0.0.1", FBcsb.DataSource)
        Assert.Equal("Sahne", FBcsb.Database)
    End Sub

    ''' <summary>
    ''' Closing the log first makes the file complete. Of several log files, the one whose name
    ''' sorts last is read.
    ''' </summary>
    Private Shared Function Protokolltext() As String
        Protokoll.Close()
        Return File.ReadAllText(Directory.GetFiles(CommonAppDataFolder & "/Protokoll", "*.txt").OrderBy(Function(d) d).Last)
    End Function

    <Fact>
    Public Sub Start_legt_Ordner_an_und_laedt_die_Anmeldung_auf_frischer_Datenbank()
        ' The constructor's log is closed, so the Protokollfunktion check below shows that startup
        ' turned logging on again itself.
        Protokoll.Close()
        Dim Anwendung As New Global.Sahne.My.MyApplication()
        ' The startup arguments are joined with a space, so {"/a", "b"} becomes "/a b".
        Anwendung.MyApplication_Startup(Anwendung, New StartupEventArgs(New ReadOnlyCollection(Of String)({"/a", "b"})))
        Assert.Equal("/a b", ProgrammStartParameter)
        For Each Unterordner As String In {"Datenbank", "Lizenz", "Protokoll", "Auswertungen"}
            Assert.True(Directory.Exists(Path.Combine(CommonAppDataFolder, Unterordner)), Unterordner)
        Next
        Assert.True(Protokollfunktion)
        ' Dann lädt frmLogin auf der noch nicht vorhandenen Datenbank; seine Updateabfrage geht an
        ' einen geschlossenen Port dieses Rechners statt ins Internet.
        Beispiel_registrieren()
        ' Port 0 gives a free loopback port. Stopping the listener leaves it closed, so the update
        ' request through this proxy fails locally. The Finally block restores the proxy for other
        ' tests.
        Dim Frei As New TcpListener(IPAddress.Loopback, 0)
        Frei.Start()
        Dim Proxy As IWebProxy = WebRequest.DefaultWebProxy
        WebRequest.DefaultWebProxy = New WebProxy("127.0.0.1", CType(Frei.LocalEndpoint, IPEndPoint).Port)
        Frei.Stop()
        Try
            Dim Maske As New frmLogin
            Maske.Show()
            Assert.True(Maske.Visible And Maske.cmdOK.Enabled)
            Assert.Equal(GetProgrammversion(False), Maske.lblVersion.Text)
            ' On a fresh database, the output folder in BPPARAMETER is set to the Auswertungen
            ' folder under the data folder.
            Assert.Equal(CommonAppDataFolder & "\Auswertungen", FBGetDataSQLString("AUSGABEORDNER", "BPPARAMETER", 0, Nothing))
            Maske.Close()
        Finally
            WebRequest.DefaultWebProxy = Proxy
        End Try
        Assert.Contains("Programmstart: Sahne " & GetProgrammversion(True), Protokolltext())
    End Sub

    <Fact>
    Public Sub Protokoll_hat_Zeit_und_markiert_nur_Fehler_mit_Ausrufezeichen()
        ' Each entry kind is written once. Only the error entry may carry "!!!", and the procedure
        ' entry is prefixed with the calling class and method.
        Protokoll.WriteEntry("Eintrag", ProtokollEbene.Oberste)
        Protokoll.WriteEntryProcedure("Schritt", 999)
        Protokoll.WriteErrorEntry("Fehler")
        Dim Datei As String = Directory.GetFiles(CommonAppDataFolder & "/Protokoll", "*.txt").Single
        ' Das laufende Protokoll liest FrmFeedback als leer (gelb).
        Assert.Equal("", ReadTextFiletoString(Datei))
        Protokoll.Close()
        Assert.False(Protokollfunktion)
        ' After Close, logging is off and this entry is dropped, so the file keeps exactly three
        ' lines.
        Protokoll.WriteEntry("nach dem Schließen", 999)
        Dim Zeilen() As String = File.ReadAllLines(Datei)
        Assert.Equal(3, Zeilen.Length)
        ' Each line holds a timestamp in dd.MM.yyyy HH:mm:ss.fff, two spaces, the level, two
        ' spaces, then the text.
        Assert.Matches("^\d\d\.\d\d\.\d{4} \d\d:\d\d:\d\d\.\d{3}  999  Eintrag$", Zeilen(0))
        Assert.EndsWith("999  AllgemeinTests.Protokoll_hat_Zeit_und_markiert_nur_Fehler_mit_Ausrufezeichen: Schritt", Zeilen(1))
        Assert.Equal({False, False, True}, Zeilen.Select(Function(z) z.Contains("!!!")).ToArray)
        Assert.EndsWith("Fehler", Zeilen(2))
        Assert.Equal(Zeilen.Length, ReadTextFiletoString(Datei).Split({vbCrLf, vbLf}, StringSplitOptions.RemoveEmptyEntries).Length)
    End Sub

    <Fact>
    Public Sub INIRead_liest_den_Schluessel_sonst_die_Vorgabe()
        Dim Datei As String = CommonAppDataFolder & "/Sahne.INI"
        ' The INI has the key in a wrong section, a ';' comment line, a lower-case section, and a
        ' spaced, quoted key. The reader must match section and key regardless of case and trim
        ' spaces and quotes. A missing key gives the default, and a missing file gives "".
        File.WriteAllLines(Datei, {"[Andere]", "FBServer=falsch", "; FBServer=Kommentar", "[database]", " fbserver = ""fbhost"" ", "DATABASEALIAS=Sahne2"})
        Dim INI As New INIAccess
        Assert.Equal("fbhost", INI.INIRead(Datei, "Database", "FBServer", ""))
        Assert.Equal("Sahne2", INI.INIRead(Datei, "Database", "DATABASEALIAS", ""))
        Assert.Equal("x", INI.INIRead(Datei, "Database", "Fehlt", "x"))
        Assert.Equal("", INI.INIRead(Datei & ".fehlt", "Database", "FBServer", ""))
    End Sub

    <Fact>
    Public Sub Abbruch_schliesst_Anmeldung_und_Begruessung_ohne_Anmeldung()
        ' Cancelling the login must also dispose the splash screen, leave BPapp unset and
        ' initialise no tables.
        Dim Begruessung As frmSplashScreen = Global.Sahne.My.MyProject.Forms.frmSplashScreen
        Begruessung.Show()
        Dim Maske As New frmLogin
        Klicken(Maske, "cmdAbbruch_Click")
        Assert.True(Maske.IsDisposed)
        Assert.True(Begruessung.IsDisposed)
        Assert.Null(BPapp)
        Assert.Empty(BPTabelleInitialisiert)
    End Sub

    <Fact>
    Public Sub Info_zeigt_Version_und_Lizenzstand()
        ' The info form shows the long version from GetProgrammversion(True), unlike the login
        ' label, which uses False, together with the demo licence text.
        Anmelden()
        Global.Sahne.My.MyProject.Forms.frmHauptform.Hide()
        Klicken(Global.Sahne.My.MyProject.Forms.frmHauptform, "ToolStripMenuItemInfo_Click")
        Dim Info As frmInfo = Global.Sahne.My.MyProject.Forms.frmInfo
        Assert.True(Info.Visible)
        Assert.Equal(GetProgrammversion(True), Info.lblVersion.Text)
        Assert.Equal("Keine Lizenz gefunden - DEMOVERSION", Info.lblLizenz.Text)
        Info.Close()
    End Sub

End Class
