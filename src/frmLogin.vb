''' <summary>
''' Drives program start-up and sign-in to the BP client. On load the form opens the database, stops
''' if the version number stored in the registry is below 6001, binds its fields to the BPPARAMETER
''' row and adds any missing table columns. The OK handler saves those fields, checks installation
''' and licence, initialises the BP session and the NEXT tables, then shows the main form and hides
''' itself and the splash screen. All failures in that chain jump to one label that releases the COM
''' object and closes both forms. The shared message text and log live in module-level state.
''' </summary>
Public Class frmLogin
    Private Sub cmdFirmenname_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFirmenname.Click
        ' Customer data must be fetched before the company name can be shown; if the fetch fails,
        ' only the cursor is restored and the field keeps its old text.
        Cursor = Cursors.WaitCursor
        If (BPgetKundendaten() = False) Then
            Cursor = Cursors.Default
            Exit Sub
        End If
        txtBPFirmenname.Enabled = True
        txtBPFirmenname.Text = StringNOTDBNull(BPKundendaten.Firmenname, "")
        ' The field is left disabled so the company name is shown but cannot be typed over.
        txtBPFirmenname.Enabled = False
        Cursor = Cursors.Default

    End Sub

    Private Sub frmLogin_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Closing the login form also hides the splash screen; any error from that call is
            ' swallowed so closing never fails.
            frmSplashScreen.Hide()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub frmLogin_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim BPVersionRegistry As String = ""
        Dim BPVersionAsValue As String = ""
        ' The diagnostics button is shown only when running inside the IDE.
        cmdDiag.Visible = IsIde()
        FB_Database_Connectionstring()
        ' The connection string built on the previous line is used here; on failure the message
        ' collects data source, port and database file, each read guarded separately so one bad
        ' property does not lose the rest.
        If (FBConnectToDatabase(FBcsb.ToString()) = False) Then
            Meldung = "Fehler beim Versuch die Datenbank zu initialisieren."
            Try
                Meldung &= FBcsb.DataSource & vbNewLine
            Catch ex As Exception

            End Try

            Try
                Meldung &= FBcsb.Port & vbNewLine
            Catch ex As Exception

            End Try


            Meldung &= FBcsb.Database & vbNewLine
            Protokoll.WriteEntry("frmHauptform_Load: " & Meldung, ProtokollEbene.Oberste)
            MsgBox(Meldung, vbInformation, "FEHLER!")
            Me.Close()
            Programm_beenden()
        End If
        BPVersionRegistry = BPVersion_Registry()
        ' The registry value holds the display version and the version number, split by a bar; the
        ' number after it is checked. For "x|6010", this gives "6010".
        BPVersionAsValue = Mid(BPVersionRegistry, InStr(BPVersionRegistry, "|") + 1)
        ' Val turns the text into a number and the literal is compared as a number, so "6000"
        ' stops the program while "6001" passes. If the registry value has no bar, InStr gives 0
        ' and Mid returns the whole string; non-numeric text gives Val 0 and counts as too old.
        If (Val(BPVersionAsValue) < "6001") Then
            Meldung = "ACHTUNG - Ihre Version vom büro+ ist zu alt." & vbNewLine
            Meldung &= "Ihr Versionsstand: " & BPVersionAsValue & vbNewLine
            Meldung &= "Mindestversionsstand: 6001" & vbNewLine
            Meldung &= "Das Programm kann nicht fortgesetzt werden."
            MessageBox.Show(Meldung, "Programmversion zu alt!", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, 0, False)
            Programm_beenden()
        End If
        ' The row ID is kept for the save in cmdOK_Click, while the binding below always uses row
        ' 1.
        BPParameter_ID = FBGetDataSQLInteger("ID", "BPParameter", 0, Nothing)
        Me.ShowInTaskbar = True
        lblVersion.Text = GetProgrammversion(False)
        Datenbindung_Herstellen_Pure(Me, "BPPARAMETER", 1, Nothing)
        Me.Refresh()
        ' Columns are added before the size checks below, so later reads of BPPARAMETER fields
        ' find them.
        NeueTabellenFelder()
        ' Only columns shorter than 51 are widened to 255, so repeated start-ups leave already
        ' widened columns untouched.
        If (FBFeldgroesse("VORGANG", "LIEMPFAENGER", Nothing) < 51) Then
            FBFeldgroesse_Aendern("VORGANG", "LIEMPFAENGER", 255)
        End If
        If (FBFeldgroesse("VORGANG", "REEMPFAENGER", Nothing) < 51) Then
            FBFeldgroesse_Aendern("VORGANG", "REEMPFAENGER", 255)
        End If

        FBCreateTableField("PRUEFUNG", "WARENNUMMER", FBFeldtypen.TEXT, True, 50, False, Nothing)
        FBCreateTableField("PRUEFUNG", "ARTIKELART", FBFeldtypen.TEXT, True, 50, False, Nothing)
        Dezimaltrennerzeichen_Pruefen()
        frmSplashScreen.Left = 2
        ' The short internal version number is sent to the update service; a True result only
        ' shows a notice and start-up continues.
        If (CheckForUpdate("https://www.softwarehaus.example/Dateien/V5/Sahne/Sahne.php", InterneProgrammVersionNummerKurz) = True) Then
            Meldung = "Eine neue Programmversion ist verfügbar." & vbNewLine & "https://www.softwarehaus.example"
            MessageBox.Show(Meldung, "Neue Version verfügbar", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, 0, False)
        End If
    End Sub

    Private Sub cmdOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Dim BenutzerBerechtigungsbezeichnung As String = ""
        Dim BPDasiScriptStruct As FBDasiScriptStruct

        Dim DialogResult As System.Windows.Forms.DialogResult
        Dim BPProcessInfo As New ProcessStartInfo
        ' The bound settings are written back before any check, so they are kept even when the
        ' login then fails.
        FBFormulardatenSavePure_Tabname(Me, "BPPARAMETER", BPParameter_ID, Nothing)
        Cursor = Cursors.WaitCursor
        If (BPCheckIfClientisInstalled() = False) Then
            Cursor = Cursors.Default
            Meldung = "Büro+ scheint nicht installiert zu sein. Das Programm wird beendet."
            MessageBox.Show(Meldung, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, 0, False)
            Me.Close()
            End
        End If
        ' A failed licence check aborts the login, whereas a check that runs but finds no valid
        ' licence leads to the demo prompt below.
        If (Lizenzcheck() = False) Then
            GoTo fehler
        End If
        If (Lizenz = False) Then
            Meldung = "Entweder ist das Lizenzdatum überschritten oder es wurde keine gültige Lizenzdatei gefunden." & vbNewLine
            Meldung &= vbNewLine
            Meldung &= vbNewLine & "Bitte setzen Sie sich mit der Firma Musterfirma GmbH in Verbindung." & vbNewLine
            Meldung &= vbNewLine & "Die Lizenzdatei muss in folgenden Ordner kopiert werden: "
            Meldung &= vbNewLine & CommonAppDataFolder & "\Lizenz"
            Meldung &= vbNewLine & vbNewLine
            Meldung &= "Das Programm startet als DEMO VERSION - es funktionieren nur wenige Exporte." & vbNewLine
            Meldung &= "Bitte bestätigen oder abbrechen."

            BPProcessInfo.FileName = CommonAppDataFolder & "\Lizenz"
            BPProcessInfo.WindowStyle = ProcessWindowStyle.Normal
            Try
                ' The licence folder is opened for the user before the dialog; if it cannot be
                ' opened the error is ignored.
                Process.Start(BPProcessInfo)
            Catch ex As Exception

            End Try
            Protokoll.WriteEntry("frmlogin_cmdOK: " & Meldung, ProtokollEbene.Oberste)
            DialogResult = MessageBox.Show(Meldung, "Ungültige Lizenz", MessageBoxButtons.OKCancel, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, 0, False)
            ' Cancel closes the log and the form and ends the login; OK continues in demo mode.
            If (DialogResult = Windows.Forms.DialogResult.Cancel) Then
                Protokoll.WriteEntry("Das Programm wurde beendet.", ProtokollEbene.Oberste)
                Protokoll.Close()
                Me.Close()
                Exit Sub
            Else
                Protokoll.WriteEntry("Das Programm startet im DEMO Modus - das wurde bestätigt.", ProtokollEbene.Oberste)
            End If
        End If
        ' The session is opened with the typed user name, password, client and company name, plus
        ' the fixed "NEXT" argument.
        If (BPInitialisieren(txtBPAnmeldename.Text, txtBPKennwort.Text, txtBPMandant.Text, txtBPFirmenname.Text, "NEXT") = False) Then
            GoTo fehler
        End If

        If (NexT_Tabellen_Initialisieren() = False) Then
            GoTo fehler
        End If

        If (Lizenz = True) Then
            ' The warning appears when the end date is less than 15 days away. Example: an end
            ' date ten whole days ahead gives DateDiff 10, plus one, so the message says 11 days.
            If (DateAdd(DateInterval.Day, +15, Now) > SAHNELizenz.Endedatum) Then
                Dim LizenzTage As Long = DateDiff(DateInterval.Day, Now, SAHNELizenz.Endedatum) + 1
                Meldung = "Die Lizenz von Sahne läuft in " & LizenzTage & " Tagen ab - bitte setzen Sie sich rechtzeitig mit der Firma Musterfirma GmbH in Verbindung." & vbNewLine & "Das Programm wird sonst nicht starten."
                Protokoll.WriteEntry("frmlogin_cmdOK: " & Meldung, ProtokollEbene.Oberste)
                MessageBox.Show(Meldung, "Lizenzablauf...", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, 0, False)
            End If
        End If
        ' The backup script is generated for the fixed database and program name on every
        ' successful login.
        BPDasiScriptStruct.Datenbankdateiname = "SAHNE"
        BPDasiScriptStruct.ProgrammName = "SAHNE"
        FBDaSiScript_erstellen(BPDasiScriptStruct)
        frmHauptform.Show()
        frmHauptform.Text = "Sahne - Mandant: " & txtBPMandant.Text

        BenutzerBerechtigungsbezeichnung = BPBenutzer_Berechtigungsbezeichnung(txtBPAnmeldename.Text)
        ' The user's permission name, when present, is appended after a comma to the status text.
        If (BenutzerBerechtigungsbezeichnung.Length > 0) Then
            frmHauptform.lblToolStripStatusAnmeldestatus.Text = "ANGEMELDET," & BenutzerBerechtigungsbezeichnung
        Else
            frmHauptform.lblToolStripStatusAnmeldestatus.Text = "ANGEMELDET"
        End If

        ' Only the green status light stays visible once the login has succeeded.
        frmHauptform.ToolStripStatusAmpelGelb.Visible = False
        frmHauptform.ToolStripStatusAmpelGrün.Visible = True
        frmHauptform.ToolStripStatusAmpelRot.Visible = False
        frmHauptform.lblToolStripStatusBPversion.Text = BPapp.GetVersionEx

        frmHauptform.StatusStrip.Refresh()
        frmHauptform.StatusStrip.Update()
        Cursor = Cursors.Default
        Me.Hide()
        frmSplashScreen.Hide()
        Exit Sub
' Every failure after the installation check lands here. The COM object is released, the password
' is cleared and both buttons are enabled again before the login form and splash screen are
' closed.
fehler:
        Meldung = "Fehler."

        If (IsNothing(Protokoll) = False) Then
            Protokoll.WriteEntry("Login: OK: " & Meldung, ProtokollEbene.Oberste)
        End If
        BPAPP_ComObject_loeschen(True)

        Cursor = Cursors.Default
        txtBPKennwort.Text = ""
        cmdOK.Enabled = True
        cmdAbbruch.Enabled = True

        Try
            Me.Close()
        Catch ex As Exception

        End Try
        frmSplashScreen.Close()

    End Sub

    Private Sub cmdAbbruch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdAbbruch.Click
        Try
            Me.Close()
        Catch ex As Exception

        End Try
        Try
            frmSplashScreen.Close()
        Catch ex As Exception

        End Try
    End Sub
    Public Sub New()
        MyBase.New()
        ' The control library's runtime key is set before InitializeComponent, which creates the
        ' form's controls.
        PureComponents.EntrySet.Licensing.RunTimeLicenseKey = "YOUR-ENTRYSET-RUNTIME-LICENSE-KEY"
        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Each column is created if needed and then given its default value. If creating a column
    ''' fails, the OK button is disabled so no login is tried against an incomplete table; the
    ''' result of the value initialisation is not checked.
    ''' </summary>
    Public Sub NeueTabellenFelder()
        If (FBCreateTableField("BPPARAMETER", "AUSGABEORDNER", FBFeldtypen.TEXT, True, 255, False, Nothing) = False) Then GoTo fehler
        FBInitField("BPPARAMETER", "AUSGABEORDNER", FBFeldtypen.TEXT, CommonAppDataFolder & "\Auswertungen", Nothing)
        If (FBCreateTableField("BPPARAMETER", "VORGANGFILTER", FBFeldtypen.TEXT, True, 255, False, Nothing) = False) Then GoTo fehler
        FBInitField("BPPARAMETER", "VORGANGFILTER", FBFeldtypen.TEXT, "", Nothing)

        If (FBCreateTableField("BPPARAMETER", "EXPORTNURMITUSTDID", FBFeldtypen.BOOLEAN, True, 255, False, Nothing) = False) Then GoTo fehler
        ' The Boolean column starts as "0", so exporting is not limited to records with a VAT ID
        ' until the user changes it.
        FBInitField("BPPARAMETER", "EXPORTNURMITUSTDID", FBFeldtypen.BOOLEAN, "0", Nothing)

        Exit Sub
fehler:
        cmdOK.Enabled = False
    End Sub


    Private Sub lblLizenzordnerOeffnen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblLizenzordnerOeffnen.Click

        Dim LizenzProcessInfo As New ProcessStartInfo
        LizenzProcessInfo.FileName = CommonAppDataFolder & "\Lizenz"
        LizenzProcessInfo.WindowStyle = ProcessWindowStyle.Normal
        Try
            ' When the licence folder cannot be opened, the user is told and the parent
            ' application-data folder is opened instead; a second failure is ignored.
            Process.Start(LizenzProcessInfo)
        Catch ex As Exception
            Meldung = "Der Ordner 'LIZENZ' existiert nicht."
            MessageBox.Show(Meldung, "Ordner fehlt", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, 0, False)
            LizenzProcessInfo.FileName = CommonAppDataFolder
            LizenzProcessInfo.WindowStyle = ProcessWindowStyle.Normal
            Try
                Process.Start(LizenzProcessInfo)
            Catch ex1 As Exception

            End Try
        End Try

    End Sub

    Private Sub cmdDiag_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdDiag.Click

    End Sub
End Class
