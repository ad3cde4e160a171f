' Holds shared program state and start-up routines: the license record and flag, the data adapter
' numbers, and routines that build the Firebird connection settings, initialise the application
' tables, check the license and end the program. FB_Database_Connectionstring fills the shared
' FBcsb builder, either for a server named in an INI file or for an embedded database file. When
' the server does not answer, it ends the program through Programm_Abbruch. Lizenzcheck sets the
' public Lizenz flag, which the export reads to limit its output. Programm_Abbruch and
' Programm_beenden close the log, release the COM object and stop the process.
Option Explicit On

Imports PureComponents.EntrySet
Imports PureComponents.EntrySet.Controls
Imports FirebirdSql
Imports FirebirdSql.Data.FirebirdClient
Module mdlSahne

    ''' <summary>
    ''' Holds license data as read from the license file. Lizenzcheck fills Endedatum,
    ''' Mindestversion and Demoversion, and switches to demo mode with yesterday's date when the
    ''' check fails.
    ''' </summary>
    Public Structure Lizenzdaten
        Dim KdNr As String
        Dim KdName As String
        Dim KDOrt As String
        Dim Programmversion As String
        Dim Endedatum As Date
        Dim Programmname As String
        Dim Demoversion As Boolean
        Dim Mindestversion As Integer
    End Structure

    Public Const InterneProgrammVersionNummer_Lang As Integer = 2026001 'Vom Progammupdatecheck verwendet
    Public Const InterneProgrammVersionNummerKurz As Integer = 2026 'Vom Programmupdatecheck verwendet.
    Public Const MindestDatum As String = "10.09.2019"

    Public BPParameter_ID As Integer                'Beziehung zwischen der User Datenbank und der BPARAMETER Datenbank.
    Public BPParameter2_ID As Integer                'Beziehung zwischen der User Datenbank und der BPARAMETER2 Datenbank.
    Public ProgrammStartParameter As String         'Aufrufparameter - Wird in der Mainsub bzw. am Programmanfang verwendet.
    Public SAHNELizenz As Lizenzdaten              'Lizenzdaten so wie sie aus der Datei gelesen wurden.
    'Achtung - die Daten der SAHNELizenz müssen unbedingt mit den Daten aus der Lizenzverwaltung übereinstimmen, damit die Lizenzabfrage funktioniert.
    Public Lizenz As Boolean



    'DataAdapter 1 ist als BPParameadapter bekannt und ist deswegen mit der Konstante FBDataAdapter_BPParameter versehen.
    Public Const FBDataAdapter_BPParameter As Integer = 1
    ' DataAdapter 100 ist als LAENDER bekannt und ist deswegen mit der Konstante FBDataadapter_LAENDER versehen.
    Public Const FBDataadapter_LAENDER As Integer = 100
    ' DataAdapter 110 ist als STAMMDATEN bekannt und ist deswegen mit der Konstante FBDataadapter_STAMMDATEN versehen.
    Public Const FBDataadapter_STAMMDATEN As Integer = 110
    ' DataAdapter 120 ist als MELDUNG bekannt und ist deswegen mit der Konstante FBDataadapter_MELDUNG versehen.
    Public Const FBDataadapter_MELDUNG As Integer = 120

    ' DataAdapter 130 ist als Vorgang (analog bpvorgangsdaten) bekannt und ist deswegen mit der Konstante FBDataadapter_Vorgang versehen.
    Public Const FBDataadapter_Vorgang As Integer = 130

    ' DataAdapter 140 ist als ARTIKELFEHLER bekannt und ist deswegen mit der Konstante FBDataadapter_Artikelfehler versehen.
    Public Const FBDataadapter_Artikelfehler As Integer = 140

    Public Einstform As Form
    Public Const FBDataAdapter_ShowTables As Integer = 12
    Public AuswertungImport As Boolean = True
    Public AuswertungExport As Boolean = True

    Public FBDataBaseConnection_for_Reorg As FbConnection = Nothing

    ''' <summary>
    ''' Chooses between server and embedded access from the INI file. A missing file or an empty
    ''' FBServer entry both select embedded mode; only a named server selects server mode, after a
    ''' ping check. Each call replaces FBcsb with a new builder, so settings from an earlier call do
    ''' not carry over.
    ''' </summary>
    Public Sub FB_Database_Connectionstring()
        FBcsb = New FbConnectionStringBuilder
        Dim INIDatei As String = CommonAppDataFolder & "\Datenbank\Sahne.INI"
        Dim Servervariante As String = ""
        Dim DatenbankAlias As String = ""
        If IO.File.Exists(INIDatei) = False Then
            Servervariante = "EMBEDDED"
            Protokoll.WriteEntry("FB_Database_Connectionstring: Datenbankzugriff erfolgt über Embedded Database", ProtokollEbene.Oberste)
        Else
            Dim INIAccess As New INIAccess
            ' FBserver is shared, so the value read here also appears in later messages and
            ' becomes the DataSource.
            FBserver = INIAccess.INIRead(INIDatei, "Database", "FBServer", "")
            DatenbankAlias = INIAccess.INIRead(INIDatei, "Database", "DATABASEALIAS", "")
            If FBserver = "" Then
                Servervariante = "EMBEDDED"
                Protokoll.WriteEntry("FB_Database_Connectionstring: Ini Datei gefunden - aber kein Datenbankserver hinterlegt. " & _
                                     "Datenbankzugriff erfolgt über Embedded Database", ProtokollEbene.Oberste)
            Else
                'Server ist hinterlegt:
                Try
                    ' Ping waits at most 250 milliseconds. A failed ping and an exception from the
                    ' ping, such as for an unresolvable name, both show a box whose only button is
                    ' OK. Closing it therefore ends the program through Programm_Abbruch.
                    If My.Computer.Network.Ping(FBserver, 250) = False Then
                        Meldung = "Der FBSERVER: " & FBserver & " kann nicht angepingt werden - evtl. besteht kein Zugriff auf den Rechner." & vbNewLine & "Prüfen Sie die INI Datei."
                        Protokoll.WriteErrorEntry("FB_Database_Connectionstring: " & Meldung)
                        Dim Antwort As DialogResult = MessageBox.Show(Meldung, "FBSERVER nicht erreichbar.", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
                        If Antwort = DialogResult.OK Then
                            Programm_Abbruch()
                        End If
                    End If
                Catch ex As Exception
                    Meldung = "Der FBSERVER: " & FBserver & " kann nicht angepingt werden - evtl. besteht kein Zugriff auf den Rechner." & vbNewLine & "Prüfen Sie die INI Datei."
                    Protokoll.WriteErrorEntry("FB_Database_Connectionstring: " & Meldung)
                    Dim Antwort As DialogResult = MessageBox.Show(Meldung, "FBSERVER evtl. nicht erreichbar.", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
                    If Antwort = DialogResult.OK Then
                        Programm_Abbruch()
                    End If
                End Try
                ' This line is reached with a working server only, since both failure paths stop
                ' the process.
                Servervariante = "SERVER"
            End If
        End If

        If Servervariante = "SERVER" Then
            'Datenbank am Server:
            If DatenbankAlias = "" Then DatenbankAlias = "Sahne"
            ' An empty alias falls back to a fixed default name. Port 3050 is the Firebird default
            ' port, and pooled connections are recycled after a lifetime of 30 seconds.
            FBcsb.Database = DatenbankAlias
            FBcsb.ServerType = FbServerType.Default
            FBcsb.DataSource = FBserver
            FBcsb.Port = 3050
            FBcsb.Charset = "NONE"
            FBcsb.ConnectionLifeTime = 30
            FBcsb.Pooling = True
            Meldung = "Datenbankserver: " & FBserver & " - Alias: " & DatenbankAlias
            Protokoll.WriteEntry("FB_Database_Connectionstring: " & Meldung, ProtokollEbene.Oberste)
        Else
            'Embedded Datenbank - Datenbankverzeichnis wird immer unter commmon Appdataverzeichnis verwaltet:
            FBcsb.Database = CommonAppDataFolder & "\Datenbank\Sahne.FDB"
            ' Embedded mode always opens the database file under the common application data
            ' folder, with pooling off.
            FBcsb.ServerType = FbServerType.Embedded
            FBcsb.Pooling = False
            Meldung = "Embedded Datenbank wird verwendet."
            Protokoll.WriteEntry("FB_Database_Connectionstring: " & Meldung, ProtokollEbene.Oberste)
        End If

        ' The credentials and dialect are set after the branch, so they apply to both server
        ' types. The password is the setting FBPasswort in Sahne.exe.config.
        FBcsb.UserID = "SYSDBA"
        FBcsb.Password = Configuration.ConfigurationManager.AppSettings("FBPasswort")
        FBcsb.Dialect = 3
    End Sub

    ''' <summary>
    ''' Runs the table initialisers in a fixed order and stops at the first that returns False,
    ''' leaving the later tables uninitialised. The label is written in lower case but still matches
    ''' the GoTo targets, because Visual Basic names are case-insensitive. On failure, the message
    ''' is logged only when Protokoll exists, the COM object is released and False is returned.
    ''' </summary>
    Public Function NexT_Tabellen_Initialisieren() As Boolean
        If BPArtikel_Initialisieren(True) = False Then GoTo Fehler_NEXT_Tabelleninit
        If BPVorgangarten_Initialisieren(True) = False Then GoTo Fehler_NEXT_Tabelleninit
        If BPHistory_initialisieren(True) = False Then GoTo Fehler_NEXT_Tabelleninit
        If BPVorgangArchiv_Initialisieren(True) = False Then GoTo Fehler_NEXT_Tabelleninit
        If BPVorgangArchiv_VIBL_Initialisieren(True) = False Then GoTo Fehler_NEXT_Tabelleninit
        If BPVorgangpositionArchiv_Initialisieren(True) = False Then GoTo Fehler_NEXT_Tabelleninit
        If BPAdressen_Initialisieren(True, True) = False Then GoTo Fehler_NEXT_Tabelleninit
        If BPGlobalData_Initialisieren() = False Then GoTo Fehler_NEXT_Tabelleninit
        If BPGlobalData_Lae_Initialisieren() = False Then GoTo Fehler_NEXT_Tabelleninit
        If BPMandant_Initialisieren(True) = False Then GoTo Fehler_NEXT_Tabelleninit
        If BPMandant_STS_Initialisieren(True) = False Then GoTo Fehler_NEXT_Tabelleninit
        If BPAnschriften_Initialisieren(True, False) = False Then GoTo Fehler_NEXT_Tabelleninit
        If BPMandant_VIBL_Initialisieren() = False Then GoTo Fehler_NEXT_Tabelleninit

        Return True
fehler_NEXT_Tabelleninit:
        Meldung = "Fehler beim Initialisieren von Tabellen..."
        If Not IsNothing(Protokoll) Then
            Protokoll.WriteEntry("Tabellen initialisieren: " & Meldung, ProtokollEbene.Oberste)
        End If
        BPAPP_ComObject_loeschen(True)
        Return False
    End Function

    ''' <summary>
    ''' Control passes to Programm_beenden, which ends the process and does not return.
    ''' </summary>
    Public Sub Programm_Abbruch()
        Programm_beenden()
    End Sub
    ''' <summary>
    ''' Returns False only when the customer data cannot be loaded; otherwise it returns True,
    ''' because MindestAbOversionscheck is never set to False. The check's real outcome is left in
    ''' Lizenz and SAHNELizenz. A missing file, a mismatch or an expired or missing date all lead to
    ''' demo mode.
    ''' </summary>
    Public Function Lizenzcheck() As Boolean
        Dim MindestAbOversionscheck As Boolean = True
        Dim Datum_oder_Lizenzfehler As Boolean = False

        Dim LizenzDatei As String = CommonAppDataFolder & "\Lizenz\Sahne.CS"
        Dim LizenzString As String = ""
        Dim Startpos As Integer
        Dim EndedatumText As String = ""

        Dim LizenzFileErrorOccured As Boolean = False
        Dim KundentabelleFileErrorOccured As Boolean = False
        Dim LizenzEndeFileErrorOccured As Boolean = False
        Dim Kontrollfehler As Boolean = False

        Dim MindestVersionOK As Boolean = False
        Dim Versionsstring As String = ""

        Dim Comp As Integer
        Dim Lizenz_Firma As String = ""
        Dim Lizenz_PLZ As String = ""


        ' Customer data is loaded only when it is not yet present, which an empty Version field
        ' shows.
        If BPKundendaten.Version = "" Then
            If Not BPgetKundendaten() Then
                Lizenz = False
                Return False
            End If
        End If

        MindestAbOversionscheck = True

        KundentabelleFileErrorOccured = False
        LizenzEndeFileErrorOccured = False
        LizenzFileErrorOccured = False

        If IO.File.Exists(LizenzDatei) Then
            LizenzString = My.Computer.FileSystem.ReadAllText(LizenzDatei)
            ' The file text is decrypted before it is searched for label lines, each value ending
            ' at a carriage return.
            LizenzString = Text_Entschluesseln("<LIZENZSCHLUESSEL>", LizenzString, True)
            ' Schauen ob die Firmendaten übereinstimmen:
            Startpos = InStr(LizenzString, "FIRMENNAME:")
            If Startpos > 0 Then
                ' Mid starts just after the 11-character label FIRMENNAME:. A missing label or a
                ' different company name sets KundentabelleFileErrorOccured.
                Lizenz_Firma = Mid(LizenzString, Startpos + 11)
                Startpos = InStr(Lizenz_Firma, vbCr)
                Lizenz_Firma = Left(Lizenz_Firma, Startpos - 1)

                If Lizenz_Firma <> CType(BPKundendaten.Firmenname, String) Then
                    KundentabelleFileErrorOccured = True
                End If
            Else
                KundentabelleFileErrorOccured = True
            End If

            Startpos = InStr(LizenzString, "POSTLEITZAHL:")
            If Startpos > 0 Then
                ' The label POSTLEITZAHL: is 13 characters long. A missing label or a different
                ' postal code sets LizenzEndeFileErrorOccured.
                Lizenz_PLZ =  Mid(LizenzString, Startpos + 13)
                Startpos = InStr(Lizenz_PLZ, vbCr)
                Lizenz_PLZ =  Left(Lizenz_PLZ, Startpos - 1)

                If Lizenz_PLZ <> CType(BPKundendaten.Postleitzahl, String) Then
                    LizenzEndeFileErrorOccured = True
                End If
            Else
                LizenzEndeFileErrorOccured = True
            End If


            ' Schauen ob die Lizenz noch nicht abgelaufen ist.
            Startpos = InStr(LizenzString, "ENDEDATUM:")
            If Startpos > 0 Then
                ' The label ENDEDATUM: is 10 characters long. DateValue reads the text in the
                ' current culture's date format as midnight, and one day is added. An end date D
                ' therefore stays valid until Now passes the start of the next day. An empty value
                ' counts as an error.
                EndedatumText = Mid(LizenzString, Startpos + 10)
                Startpos = InStr(EndedatumText, vbCr)
                EndedatumText = Left(EndedatumText, Startpos - 1)
                If Len(EndedatumText) = 0 Then
                    LizenzFileErrorOccured = True
                Else

                    If DateAdd(DateInterval.Day, 1, DateValue(EndedatumText)) < Date.Now Then
                        MessageBox.Show("Ihre Sahne Lizenz ist abgelaufen.")
                        Lizenz = False
                        LizenzFileErrorOccured = True
                    End If
                    ' Endedatum is stored even when the date has already passed.
                    SAHNELizenz.Endedatum = EndedatumText
                End If
            Else
                LizenzFileErrorOccured = True
            End If
            ' Nun muss noch die Mindestversion überprüft werden:
            Startpos = InStr(LizenzString, "MINDESTVERSION:")

            Versionsstring = ""
            If Startpos > 0 Then
                ' The label MINDESTVERSION: is 15 characters long. Without a following carriage
                ' return the rest of the text is kept, and Val reads its leading digits, so
                ' 2026abc gives 2026. Without the label, the minimum version is 1000.
                Versionsstring = Mid(LizenzString, Startpos + 15)
                Startpos = InStr(Versionsstring, vbCr)
                If Startpos > 0 Then
                    Versionsstring = Left(Versionsstring, Startpos - 1)
                End If
                SAHNELizenz.Mindestversion = Val(Versionsstring)

            Else
                SAHNELizenz.Mindestversion = 1000
            End If
            ' Lizenz becomes True only with a found file, a matching company, a matching postal
            ' code and a present, unexpired end date.
            If KundentabelleFileErrorOccured = False Then
                If LizenzEndeFileErrorOccured = False Then
                    If LizenzFileErrorOccured = False Then
                        Lizenz = True
                        Return MindestAbOversionscheck
                    End If
                End If
            End If
        End If

        ' The comparison box appears only for a company or postal code mismatch. An expired or
        ' missing date, or a missing file, goes to demo mode without it.
        If LizenzEndeFileErrorOccured Or KundentabelleFileErrorOccured Then

            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            ' 30.01.2019 - Fehlermeldung weiter ausschmücken -  Anzeigen welche Positionen nicht übereinstimmen:
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

            Meldung = "Die Lizenzdatei passt nicht zu den Kundendaten im " & BPProgrammversion & "!" & vbCr
            Meldung = Meldung & "Folgende Informationen sind hinterlegt:" & vbCr
            Meldung = Meldung & "Die zusätzlichen * Zeichen dienen nur der Abgrenzung um eventuell Leerzeichen zu finden." & vbCr
            Meldung = Meldung & "Lizenzdatei" & Space(40) & "NexT-Kundenndaten" & vbCr
            Meldung = Meldung & "-------------" & Space(40) & "-------------------------" & vbCr

            ' Each value is padded with fixed runs of spaces so the license column and the
            ' customer data column roughly line up in the box.
            Meldung = Meldung & "*" & Lizenz_PLZ & "*" & space(47) & "*" & CType(BPKundendaten.Postleitzahl, String) & "*" &  vbCr
            Meldung = Meldung & "*" & Lizenz_Firma & "*" & space(10) & "*" & CType(BPKundendaten.Firmenname, String) & "*" &  vbCr
            Protokoll.WriteEntry("Lizenzcheck: " & Meldung, ProtokollEbene.Oberste)

            MessageBox.Show(Meldung, "Falsche Lizenz", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)

            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

        End If
        ' Demo fallback: Lizenz is cleared, the demo flag is set and the end date is moved one day
        ' before now, so it reads as already expired.
        Lizenz = False
        SAHNELizenz.Demoversion = True
        SAHNELizenz.Endedatum = DateAdd(DateInterval.Day, -1, Now)


        Return MindestAbOversionscheck
    End Function

    ''' <summary>
    ''' Logging, closing the log, releasing the COM object and closing the splash screen all happen
    ''' before End. End stops the process at once without running further Visual Basic code such as
    ''' Dispose or Finalize.
    ''' </summary>
    Public Sub Programm_beenden()
        If Protokollfunktion Then
            Protokoll.WriteEntry("Das Programm wurde beendet.", ProtokollEbene.Oberste)
            Protokoll.Close()

        End If
        BPAPP_ComObject_loeschen(True)
        frmSplashScreen.Close()
        End
    End Sub
End Module
