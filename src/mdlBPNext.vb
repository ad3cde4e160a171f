Option Explicit On
Imports BpNT
Imports System.Runtime.InteropServices
''' <summary>
''' Holds a single shared büro+ application object for the whole program. BPgetKundendaten and
''' BPInitialisieren create it on demand. BPBenutzer_Berechtigungsbezeichnung and
''' BPAnzahl_freigeschalteter_Artikelvarianten only use it, so one of the first two must run before
''' them.
''' </summary>
Module mdlBPNext

    ' Kundendaten des Lizenznehmers im büro+: BPgetKundendaten()
    Public Structure BPKundendatenStruktur
        Dim Firmenname As String
        Dim Postleitzahl As String
        Dim Version As String
    End Structure

    ' Selektionsfeld der Artikeltabelle: BPSelFeldArtikel
    Public Structure BPSelFeldStruktur
        Dim SelNumber As Integer
        Dim Fieldinfo As String
        Dim Fieldtype As String
    End Structure

    ' Registrierung vom büro+: Installiert, Version (Text) und VersionNr (Zahl).
    Public Const BPRegistrySchluessel As String = "HKEY_CURRENT_USER\Software\BpNT"

    ''' <summary>
    ''' Stays Nothing until BPApp_erstellen runs, and BPAPP_ComObject_loeschen sets it back to
    ''' Nothing.
    ''' </summary>
    Public BPapp As BpNT.Application = Nothing
    ''' <summary>
    ''' BPInitialisieren changes this name and it is never reset, so every later message and log
    ''' entry uses the name set by the last login.
    ''' </summary>
    Public BPProgrammversion As String = "büro+"
    ' Schlüssel der initialisierten Tabellen (z.B. "ARTIKEL", "ARTIKEL_INIT").
    Public BPTabelleInitialisiert As New List(Of String)
    ''' <summary>
    ''' Filled field by field in BPgetKundendaten, so if reading fails partway it can hold a mix of
    ''' old and new values.
    ''' </summary>
    Public BPKundendaten As BPKundendatenStruktur
    ' Schlüssel: SEL-Nummer, Wert: BPSelFeldStruktur - nach Nummern sortiert.
    Public BPSelFeldArtikel As New SortedList
    Public BPSelFeld As BPSelFeldStruktur

    ' BPApp_erstellen: das Anwendungsobjekt wird wie ein COM-Objekt über seine ProgId erzeugt.
    '***********************************************************************************************************************
    Private Sub BPApp_erstellen()
        ' Reuses an existing instance, so repeated logins and reads all go through one COM object
        ' until it is released.
        If BPapp Is Nothing Then
            BPapp = CType(CreateObject("BpNT.Application"), BpNT.Application)
        End If
    End Sub

    ' BPVersion_Registry: "Versionstext|Versionsnummer" - ohne Installation nur "|".
    '***********************************************************************************************************************
    Public Function BPVersion_Registry() As String
        Dim Versionstext As String = ""
        Dim Versionsnummer As String = ""
        Try
            ' Registry.GetValue returns Nothing when the key is missing and the default "" when
            ' only the value is missing; CStr turns both into "". If reading throws, the error is
            ' logged and the values read so far are kept.
            Versionstext = CStr(Microsoft.Win32.Registry.GetValue(BPRegistrySchluessel, "Version", ""))
            Versionsnummer = CStr(Microsoft.Win32.Registry.GetValue(BPRegistrySchluessel, "VersionNr", ""))
        Catch ex As Exception
            Meldung = "Die Version vom " & BPProgrammversion & " kann nicht aus der Registry gelesen werden." & vbNewLine & ex.Message
            Protokoll.WriteErrorEntry("BPVersion_Registry: " & Meldung)
        End Try
        ' With no installation both parts are empty and the result is just "|".
        Return Versionstext & "|" & Versionsnummer
    End Function

    ' BPCheckIfClientisInstalled
    '***********************************************************************************************************************
    Public Function BPCheckIfClientisInstalled() As Boolean
        Dim Installiert As Object = Nothing
        Try
            ' Gives Nothing if the key does not exist and 0 if the key exists but the value does
            ' not.
            Installiert = Microsoft.Win32.Registry.GetValue(BPRegistrySchluessel, "Installiert", 0)
        Catch ex As Exception
            Protokoll.WriteErrorEntry("BPCheckIfClientisInstalled: " & ex.Message)
        End Try
        ' Val treats non-numeric text as 0, so only a value that reads as a non-zero number counts
        ' as installed.
        If IsNothing(Installiert) OrElse Val(Installiert) = 0 Then
            Protokoll.WriteErrorEntry("BPCheckIfClientisInstalled: " & BPProgrammversion & " ist nicht installiert.")
            Return False
        End If
        Return True
    End Function

    ' BPgetKundendaten: Firmenname, Postleitzahl und Version des Lizenznehmers
    '***********************************************************************************************************************
    Public Function BPgetKundendaten() As Boolean
        Try
            BPApp_erstellen()
            Dim Kunde As BpNT.Kundendaten = BPapp.Kundendaten
            BPKundendaten.Firmenname = Kunde.Firmenname
            BPKundendaten.Postleitzahl = Kunde.Postleitzahl
            BPKundendaten.Version = Kunde.Version
        Catch ex As Exception
            Meldung = "Die Kundendaten können nicht aus dem " & BPProgrammversion & " gelesen werden." & vbNewLine & ex.Message
            Protokoll.WriteErrorEntry("BPgetKundendaten: " & Meldung)
            ' The message box blocks until the user closes it, and the function then returns False
            ' without logging a success entry.
            MsgBox(Meldung, MsgBoxStyle.Critical, "Fehler beim Zugriff auf " & BPProgrammversion)
            Return False
        End Try
        Protokoll.WriteEntry("BPgetKundendaten: " & BPKundendaten.Firmenname & " - " & BPKundendaten.Postleitzahl & " - Version: " & BPKundendaten.Version, ProtokollEbene.Oberste)
        Return True
    End Function

    ' BPInitialisieren: Anmeldung am büro+ (Programm: z.B. "NEXT" - wird in den Meldungen genannt)
    '***********************************************************************************************************************
    Public Function BPInitialisieren(ByVal Benutzer As String, ByVal Kennwort As String, ByVal Mandant As String, ByVal Firma As String, ByVal Programm As String) As Boolean
        ' An empty Programm keeps whatever name was set before.
        If Programm <> "" Then BPProgrammversion = "büro+ " & Programm
        Try
            BPApp_erstellen()
            ' Init takes its arguments in a different order from this function's parameters: firm,
            ' client, user, then password.
            BPapp.Init(Firma, Mandant, Benutzer, Kennwort)
        Catch ex As Exception
            ' The message names the firm, client and user but not the password.
            Meldung = "Die Anmeldung am " & BPProgrammversion & " ist fehlgeschlagen (Firma: " & Firma & " - Mandant: " & Mandant & " - Benutzer: " & Benutzer & ")." & vbNewLine
            Meldung += ex.Message
            Protokoll.WriteErrorEntry("BPInitialisieren: " & Meldung)
            MsgBox(Meldung, MsgBoxStyle.Critical, "Anmeldung am " & BPProgrammversion)
            Return False
        End Try
        Protokoll.WriteEntry("BPInitialisieren: Angemeldet am " & BPProgrammversion & " - Firma: " & Firma & " - Mandant: " & Mandant & " - Benutzer: " & Benutzer, ProtokollEbene.Oberste)
        Return True
    End Function

    ' BPAPP_ComObject_loeschen: gibt das Anwendungsobjekt frei und vergisst die initialisierten Tabellen.
    ' Sofort: der Speicher wird gleich aufgeräumt (sonst erst bei der nächsten Garbage Collection).
    '***********************************************************************************************************************
    Public Sub BPAPP_ComObject_loeschen(Optional ByVal Sofort As Boolean = True)
        ' FinalReleaseComObject throws for objects that are not COM objects, which is why the type
        ' is checked first. After the release the wrapper can no longer be used, so the next
        ' caller has to create a new instance through BPApp_erstellen.
        If Not IsNothing(BPapp) AndAlso Marshal.IsComObject(BPapp) Then
            Marshal.FinalReleaseComObject(BPapp)
        End If
        BPapp = Nothing
        ' The initialized tables and selection fields belonged to the released session and must be
        ' set up again after the next login.
        BPTabelleInitialisiert.Clear()
        BPSelFeldArtikel.Clear()
        If Sofort Then
            ' WaitForPendingFinalizers after Collect lets the finalizers of released wrappers run
            ' before this method returns. With Sofort False, that cleanup is left to a later
            ' garbage collection.
            GC.Collect()
            GC.WaitForPendingFinalizers()
        End If
    End Sub

    ' BPBenutzer_Berechtigungsbezeichnung
    '***********************************************************************************************************************
    Public Function BPBenutzer_Berechtigungsbezeichnung(ByVal Benutzer As String) As String
        Try
            ' BPapp is not created here. If there is no login yet, the NullReferenceException is
            ' caught and the result is "".
            Return BPapp.GetBerechtigung(Benutzer)
        Catch ex As Exception
            Protokoll.WriteErrorEntry("BPBenutzer_Berechtigungsbezeichnung: " & ex.Message)
            Return ""
        End Try
    End Function

    ' BPAnzahl_freigeschalteter_Artikelvarianten: laut Lizenz des büro+
    '***********************************************************************************************************************
    Public Function BPAnzahl_freigeschalteter_Artikelvarianten() As Integer
        Try
            ' A failure also returns 0, so callers cannot tell a failed read apart from a license
            ' that allows no variants.
            Return BPapp.Kundendaten.Artikelvarianten
        Catch ex As Exception
            Protokoll.WriteErrorEntry("BPAnzahl_freigeschalteter_Artikelvarianten: " & ex.Message)
            Return 0
        End Try
    End Function
End Module
