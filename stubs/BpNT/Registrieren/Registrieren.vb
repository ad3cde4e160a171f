' Register script of the BpNT stand-in (stand-in for the ERP's installer): writes into the registry (Mono's registry
' under ~/.mono/registry) what an installed büro+ leaves there for the program and the stand-in to read: installed,
' version as text and number, the licensee, the sample firm with its folder of mandants, and its user.
' Run: mono Registrieren.exe <folder of the firm's mandants, e.g. stubs/BpNT/Beispiel>
Imports Microsoft.Win32

Public Module Registrierung
    Public Const Firma As String = "Muster Handel GmbH"

    Public Function Main(ByVal Argumente As String()) As Integer
        If Argumente.Length <> 1 OrElse Not IO.Directory.Exists(Argumente(0)) Then
            Console.Error.WriteLine("Aufruf: mono Registrieren.exe <Ordner der Mandanten der Firma>")
            Return 1
        End If
        Dim Ordner As String = IO.Path.GetFullPath(Argumente(0))
        Using Basis As RegistryKey = Registry.CurrentUser.CreateSubKey("Software\BpNT")
            Basis.SetValue("Installiert", 1, RegistryValueKind.DWord)
            Basis.SetValue("Version", "6.3.1")
            Basis.SetValue("VersionNr", 6301, RegistryValueKind.DWord)
            Using Kunde As RegistryKey = Basis.CreateSubKey("Kunde")
                Kunde.SetValue("Firmenname", Firma)
                Kunde.SetValue("Postleitzahl", "12345")
                Kunde.SetValue("Artikelvarianten", 10, RegistryValueKind.DWord)
            End Using
            Using Firmenschluessel As RegistryKey = Basis.CreateSubKey("Firmen\" & Firma)
                Firmenschluessel.SetValue("Pfad", Ordner)
                Using Benutzer As RegistryKey = Firmenschluessel.CreateSubKey("Benutzer\Admin")
                    Benutzer.SetValue("Kennwort", "geheim")
                    Benutzer.SetValue("Berechtigung", "Administrator")
                End Using
            End Using
        End Using
        Console.WriteLine("BpNT-Stand-in registriert: Firma '" & Firma & "' mit den Mandanten in " & Ordner)
        Return 0
    End Function
End Module
