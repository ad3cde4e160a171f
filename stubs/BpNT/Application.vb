' Stand-in for the ERP's COM library BpNT (büro+): the application object that CreateObject("BpNT.Application")
' makes. It reads what the ERP's installation leaves in the registry (HKEY_CURRENT_USER\Software\BpNT, written by
' Registrieren/Registrieren.vb), logs in to a firm and mandant and opens the mandant's tables (one DataSet XML per
' table in the mandant folder).
Imports System.IO
Imports System.Runtime.InteropServices
Imports Microsoft.Win32

<ComVisible(True), ProgId("BpNT.Application")>
Public Class Application
    Friend Const Registrierschluessel As String = "Software\BpNT"

    Private Firma As String = ""
    Private Mandantordner As String = ""
    Private ReadOnly Infos As DataSetInfos

    Public Sub New()
        Infos = New DataSetInfos(Me)
    End Sub

    ''' <summary>Opens a key below the installation's registry key; an ERP that is not installed is an error.</summary>
    Friend Shared Function Schluessel(ByVal Unterschluessel As String) As RegistryKey
        Dim Basis As RegistryKey = Registry.CurrentUser.OpenSubKey(Registrierschluessel)
        If Basis Is Nothing OrElse CInt(Basis.GetValue("Installiert", 0)) = 0 Then
            Throw New COMException("büro+ ist auf diesem Rechner nicht installiert.")
        End If
        If Unterschluessel = "" Then Return Basis
        Return Basis.OpenSubKey(Unterschluessel)
    End Function

    ''' <summary>
    ''' Logs in: the firm must be registered, the user must exist in it with this password, and the mandant must
    ''' be a folder of the firm. Each refusal raises an error that names its reason.
    ''' </summary>
    Public Sub Init(ByVal Firmenname As String, ByVal Mandant As String, ByVal Benutzer As String, ByVal Kennwort As String)
        Firma = ""
        Mandantordner = ""
        Dim FirmaSchluessel As RegistryKey = Schluessel("Firmen\" & Firmenname)
        If Firmenname = "" OrElse FirmaSchluessel Is Nothing Then
            Throw New COMException("Die Firma '" & Firmenname & "' ist nicht vorhanden.")
        End If
        Dim BenutzerSchluessel As RegistryKey = FirmaSchluessel.OpenSubKey("Benutzer\" & Benutzer)
        If Benutzer = "" OrElse BenutzerSchluessel Is Nothing OrElse CStr(BenutzerSchluessel.GetValue("Kennwort", "")) <> Kennwort Then
            Throw New COMException("Anmeldung verweigert: Benutzername oder Kennwort ist falsch.")
        End If
        Dim Firmenordner As String = CStr(FirmaSchluessel.GetValue("Pfad", ""))
        Dim Ordner As String = ""
        If Mandant <> "" AndAlso Directory.Exists(Firmenordner) Then
            Ordner = Directory.GetDirectories(Firmenordner).FirstOrDefault(Function(d) String.Equals(Path.GetFileName(d), Mandant, StringComparison.OrdinalIgnoreCase))
        End If
        If String.IsNullOrEmpty(Ordner) Then
            Throw New COMException("Der Mandant '" & Mandant & "' ist in der Firma '" & Firmenname & "' nicht vorhanden.")
        End If
        Firma = Firmenname
        Mandantordner = Ordner
    End Sub

    ''' <summary>The tables of the logged-in mandant, by name.</summary>
    Public ReadOnly Property DataSetInfos As DataSetInfos
        Get
            Return Infos
        End Get
    End Property

    Friend Function Tabellendatei(ByVal Tabelle As String) As String
        If Mandantordner = "" Then Throw New COMException("Es ist kein Mandant angemeldet.")
        Dim Datei As String = Directory.GetFiles(Mandantordner, "*.xml").FirstOrDefault(Function(d) String.Equals(Path.GetFileNameWithoutExtension(d), Tabelle, StringComparison.OrdinalIgnoreCase))
        If Datei Is Nothing Then Throw New COMException("Die Tabelle '" & Tabelle & "' ist im Mandanten nicht vorhanden.")
        Return Datei
    End Function

    ''' <summary>The installed version as text with its number, e.g. "6.3.1 (6301)".</summary>
    Public Function GetVersionEx() As String
        Dim Basis As RegistryKey = Schluessel("")
        Return CStr(Basis.GetValue("Version", "")) & " (" & CStr(Basis.GetValue("VersionNr", "")) & ")"
    End Function

    ''' <summary>The licensee's data; readable before any login.</summary>
    Public ReadOnly Property Kundendaten As Kundendaten
        Get
            Return New Kundendaten(Schluessel("Kunde"), CStr(Schluessel("").GetValue("Version", "")))
        End Get
    End Property

    ''' <summary>The permission label of a user of the logged-in firm; "" for an unknown user.</summary>
    Public Function GetBerechtigung(ByVal Benutzer As String) As String
        If Firma = "" Then Throw New COMException("Es ist keine Firma angemeldet.")
        Dim BenutzerSchluessel As RegistryKey = Schluessel("Firmen\" & Firma & "\Benutzer\" & Benutzer)
        If BenutzerSchluessel Is Nothing Then Return ""
        Return CStr(BenutzerSchluessel.GetValue("Berechtigung", ""))
    End Function
End Class

''' <summary>The licensee of the installation (registry key Kunde).</summary>
Public Class Kundendaten
    Public ReadOnly Firmenname As String
    Public ReadOnly Postleitzahl As String
    Public ReadOnly Version As String
    ''' <summary>Number of article variants the licence unlocks.</summary>
    Public ReadOnly Artikelvarianten As Integer

    Friend Sub New(ByVal Kunde As RegistryKey, ByVal InstallierteVersion As String)
        If Kunde Is Nothing Then Throw New COMException("Zur Installation sind keine Kundendaten hinterlegt.")
        Firmenname = CStr(Kunde.GetValue("Firmenname", ""))
        Postleitzahl = CStr(Kunde.GetValue("Postleitzahl", ""))
        Artikelvarianten = CInt(Kunde.GetValue("Artikelvarianten", 0))
        Version = InstallierteVersion
    End Sub
End Class

''' <summary>DataSetInfos(name): the description of one table of the mandant.</summary>
Public Class DataSetInfos
    Private ReadOnly App As Application

    Friend Sub New(ByVal Anwendung As Application)
        App = Anwendung
    End Sub

    Default Public ReadOnly Property Item(ByVal Name As String) As DataSetInfo
        Get
            Return New DataSetInfo(App.Tabellendatei(Name), Name)
        End Get
    End Property
End Class

Public Class DataSetInfo
    Private ReadOnly Datei As String
    Private ReadOnly Name As String

    Friend Sub New(ByVal Tabellendatei As String, ByVal Tabellenname As String)
        Datei = Tabellendatei
        Name = Tabellenname
    End Sub

    ''' <summary>Reads the table's file (data with its schema) and returns a data set positioned on its first record.</summary>
    Public Function CreateDataSet() As AutoDataSet
        Dim Daten As New DataSet
        Daten.ReadXml(Datei, XmlReadMode.ReadSchema)
        If Not Daten.Tables.Contains(Name) Then Throw New COMException("Die Datei '" & Datei & "' enthält die Tabelle '" & Name & "' nicht.")
        Return New AutoDataSet(Daten.Tables(Name), Nothing, Nothing)
    End Function
End Class
