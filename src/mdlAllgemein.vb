Imports System.IO
Imports System.Net
Imports System.Text

''' <summary>
''' Allgemeine Hilfsfunktionen, die von allen Programmteilen verwendet werden: Meldungstext,
''' Datenordner, Protokoll, DBNull-Umwandlungen, INI-Zugriff, Versions- und Updateabfrage.
''' </summary>
Module mdlAllgemein

    Public Meldung As String = ""                   'Text der letzten Meldung - wird für MessageBox und Protokoll verwendet.
    Public CommonAppDataFolder As String = ""       'Datenordner des Programms (Datenbank, Lizenz, Protokoll, Auswertungen) - wird beim Start gesetzt.
    Public Protokoll As Protokolldatei              'Das Protokoll dieses Programmlaufs - wird beim Start geöffnet.
    Public Protokollfunktion As Boolean = False     'True, solange das Protokoll geöffnet ist.

    Public Enum ProtokollEbene
        Oberste = 999
    End Enum

    ''' <summary>
    ''' Eine Textdatei je Programmlauf im Protokollordner. Jeder Eintrag beginnt mit Datum und Uhrzeit,
    ''' Fehlereinträge sind mit "!!!" markiert (FrmFeedback färbt solche Protokolle rot). Die Datei bleibt
    ''' bis Close() zum Schreiben geöffnet; andere dürfen sie nur mit FileShare.ReadWrite lesen.
    ''' </summary>
    Public Class Protokolldatei
        Private Schreiber As StreamWriter
        Private ReadOnly Sperre As New Object

        Public Sub New(ByVal Protokollordner As String)
            Directory.CreateDirectory(Protokollordner)
            Dim Datei As String = Protokollordner & "\Sahne_" & Format(Now, "yyyy-MM-dd_HH-mm-ss-fff") & ".txt"
            Schreiber = New StreamWriter(New FileStream(Datei, FileMode.Append, FileAccess.Write, FileShare.Read), Encoding.UTF8)
            Schreiber.AutoFlush = True
            Protokollfunktion = True
        End Sub

        Public Sub WriteEntry(ByVal Text As String, ByVal Ebene As Integer)
            Schreiben(Ebene.ToString & "  " & Text)
        End Sub

        ''' <summary>
        ''' Wie WriteEntry, zusätzlich mit dem Namen der aufrufenden Prozedur.
        ''' </summary>
        <Runtime.CompilerServices.MethodImpl(Runtime.CompilerServices.MethodImplOptions.NoInlining)>
        Public Sub WriteEntryProcedure(ByVal Text As String, ByVal Ebene As Integer)
            Dim Aufrufer As Reflection.MethodBase = New StackFrame(1, False).GetMethod()
            Dim Prozedur As String = ""
            If Not IsNothing(Aufrufer) Then Prozedur = Aufrufer.DeclaringType.Name & "." & Aufrufer.Name & ": "
            Schreiben(Ebene.ToString & "  " & Prozedur & Text)
        End Sub

        Public Sub WriteErrorEntry(ByVal Text As String)
            Schreiben("!!! FEHLER: " & Text)
        End Sub

        Public Sub Close()
            SyncLock Sperre
                If IsNothing(Schreiber) Then Exit Sub
                Schreiber.Dispose()
                Schreiber = Nothing
                Protokollfunktion = False
            End SyncLock
        End Sub

        Private Sub Schreiben(ByVal Zeile As String)
            ' Nach Close() wird nichts mehr geschrieben; der Hintergrundprozess der Auswertung schreibt
            ' gleichzeitig mit der Oberfläche, daher die Sperre.
            SyncLock Sperre
                If IsNothing(Schreiber) Then Exit Sub
                Schreiber.WriteLine(Format(Now, "dd.MM.yyyy HH:mm:ss.fff") & "  " & Zeile)
            End SyncLock
        End Sub
    End Class

    Public Function StringNOTDBNull(ByVal Wert As Object, Optional ByVal Vorgabe As String = "") As String
        If IsNothing(Wert) OrElse IsDBNull(Wert) Then Return Vorgabe
        Try
            Return CStr(Wert)
        Catch ex As Exception
            Return Vorgabe
        End Try
    End Function

    Public Function IntegerNotDBNull(ByVal Wert As Object, Optional ByVal Vorgabe As Integer = 0) As Integer
        If IsNothing(Wert) OrElse IsDBNull(Wert) Then Return Vorgabe
        Try
            Return CInt(Wert)
        Catch ex As Exception
            Return Vorgabe
        End Try
    End Function

    Public Function DoubleNOTDBNull(ByVal Wert As Object, Optional ByVal Vorgabe As Double = 0) As Double
        If IsNothing(Wert) OrElse IsDBNull(Wert) Then Return Vorgabe
        Try
            Return CDbl(Wert)
        Catch ex As Exception
            Return Vorgabe
        End Try
    End Function

    Public Function BooleanNotDBnull(ByVal Wert As Object, Optional ByVal Vorgabe As Boolean = False) As Boolean
        If IsNothing(Wert) OrElse IsDBNull(Wert) Then Return Vorgabe
        Try
            Return CBool(Wert)
        Catch ex As Exception
            Return Vorgabe
        End Try
    End Function

    Public Function DateNOTDBNull(ByVal Wert As Object, Optional ByVal Vorgabe As Date = Nothing) As Date
        If IsNothing(Wert) OrElse IsDBNull(Wert) Then Return Vorgabe
        Try
            Return CDate(Wert)
        Catch ex As Exception
            Return Vorgabe
        End Try
    End Function

    ''' <summary>
    ''' True, wenn das Programm unter dem Debugger der Entwicklungsumgebung läuft.
    ''' </summary>
    Public Function IsIde() As Boolean
        Return Debugger.IsAttached
    End Function

    ''' <summary>
    ''' "Version 2026.1.0" - mit MitRevision zusätzlich die vierte Stelle der Assemblyversion.
    ''' </summary>
    Public Function GetProgrammversion(ByVal MitRevision As Boolean) As String
        Dim Version As Version = GetType(mdlAllgemein).Assembly.GetName().Version
        If MitRevision Then Return "Version " & Version.ToString(4)
        Return "Version " & Version.ToString(3)
    End Function

    ''' <summary>
    ''' Liest INI-Dateien wie GetPrivateProfileString: Abschnitt und Schlüssel ohne Beachtung der
    ''' Groß-/Kleinschreibung, Kommentarzeilen mit ";", Anführungszeichen um den Wert werden entfernt.
    ''' </summary>
    Public Class INIAccess
        Public Function INIRead(ByVal INIDatei As String, ByVal Abschnitt As String, ByVal Schluessel As String, ByVal Vorgabe As String) As String
            If Not File.Exists(INIDatei) Then Return Vorgabe
            Dim ImAbschnitt As Boolean = False
            For Each Zeile As String In File.ReadAllLines(INIDatei)
                Zeile = Zeile.Trim
                If Zeile.StartsWith("[") AndAlso Zeile.EndsWith("]") Then
                    ImAbschnitt = String.Equals(Zeile.Substring(1, Zeile.Length - 2).Trim, Abschnitt, StringComparison.OrdinalIgnoreCase)
                ElseIf ImAbschnitt AndAlso Not Zeile.StartsWith(";") AndAlso Zeile.IndexOf("="c) > 0 Then
                    If String.Equals(Zeile.Substring(0, Zeile.IndexOf("="c)).Trim, Schluessel, StringComparison.OrdinalIgnoreCase) Then
                        Dim Wert As String = Zeile.Substring(Zeile.IndexOf("="c) + 1).Trim
                        If Wert.Length >= 2 AndAlso Wert.StartsWith("""") AndAlso Wert.EndsWith("""") Then Wert = Wert.Substring(1, Wert.Length - 2)
                        Return Wert
                    End If
                End If
            Next
            Return Vorgabe
        End Function
    End Class

    ''' <summary>
    ''' Das Programm rechnet mit dem deutschen Dezimalkomma (CDbl, Format, CSV). Ist im System ein
    ''' anderes Trennzeichen eingestellt, wird der Anwender darauf hingewiesen.
    ''' </summary>
    Public Sub Dezimaltrennerzeichen_Pruefen()
        Dim Trennzeichen As String = Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator
        If Trennzeichen = "," Then Exit Sub
        Meldung = "Als Dezimaltrennzeichen ist im System '" & Trennzeichen & "' eingestellt." & vbNewLine
        Meldung &= "Das Programm erwartet ein Komma (,) - Zahlen und Beträge können sonst falsch gelesen werden." & vbNewLine
        Meldung &= "Bitte stellen Sie in den Regionseinstellungen das Komma als Dezimaltrennzeichen ein."
        Protokoll.WriteErrorEntry("Dezimaltrennerzeichen_Pruefen: " & Meldung)
        MessageBox.Show(Meldung, "Dezimaltrennzeichen", MessageBoxButtons.OK, MessageBoxIcon.Warning)
    End Sub

    ''' <summary>
    ''' Der Lizenztext wird in diesem Build nicht entschlüsselt: die Funktion protokolliert das und gibt
    ''' einen leeren Text zurück, so dass jede Lizenzdatei zur DEMOVERSION führt.
    ''' </summary>
    Public Function Text_Entschluesseln(ByVal Schluessel As String, ByVal Text As String, ByVal IstBase64 As Boolean) As String
        Protokoll.WriteEntry("Text_Entschluesseln: Der Lizenztext wird in diesem Build nicht entschlüsselt.", ProtokollEbene.Oberste)
        Return ""
    End Function

    ''' <summary>
    ''' True, wenn die Adresse eine höhere Versionsnummer als Version meldet. Ohne Antwort False.
    ''' </summary>
    Public Function CheckForUpdate(ByVal URL As String, ByVal Version As Integer) As Boolean
        Dim NeuesteVersion As Integer = Versionsnummer_Abfragen(URL)
        If NeuesteVersion = -1 Then
            Protokoll.WriteEntry("CheckForUpdate: keine Antwort von " & URL, ProtokollEbene.Oberste)
            Return False
        End If
        Protokoll.WriteEntry("CheckForUpdate: neueste Version " & NeuesteVersion & ", diese Version " & Version, ProtokollEbene.Oberste)
        Return NeuesteVersion > Version
    End Function

    ''' <summary>
    ''' Fragt die Adresse per HTTP GET ab; die Antwort ist die neueste Versionsnummer. Ohne Antwort
    ''' innerhalb von 5 Sekunden, bei einem Fehler oder einer Antwort, die keine Zahl ist: -1.
    ''' </summary>
    Public Function Versionsnummer_Abfragen(ByVal URL As String) As Integer
        ' Die Abfrage läuft in einer eigenen Task, damit auch eine hängende Namensauflösung nach der
        ' Wartezeit aufgegeben wird.
        Dim Abfrage As Threading.Tasks.Task(Of String) = Threading.Tasks.Task.Run(
            Function()
                Dim Anfrage As HttpWebRequest = CType(WebRequest.Create(URL), HttpWebRequest)
                Anfrage.Timeout = 5000
                Anfrage.ReadWriteTimeout = 5000
                Using Antwort As WebResponse = Anfrage.GetResponse(), Leser As New StreamReader(Antwort.GetResponseStream())
                    Return Leser.ReadToEnd()
                End Using
            End Function)
        Dim Versionsnummer As Integer
        Try
            If Abfrage.Wait(5000) AndAlso Integer.TryParse(Abfrage.Result.Trim, Versionsnummer) Then Return Versionsnummer
        Catch ex As Exception
        End Try
        Return -1
    End Function

    Public Function Replacestr(ByVal Text As String, ByVal Suchen As String, ByVal Ersetzen As String) As String
        If IsNothing(Text) Then Return ""
        If String.IsNullOrEmpty(Suchen) Then Return Text
        Return Text.Replace(Suchen, Ersetzen)
    End Function

    ''' <summary>
    ''' Das Steuerelement selbst und alle darin (auch verschachtelt) enthaltenen Steuerelemente.
    ''' </summary>
    Public Function AllControls(ByVal Steuerelement As Control) As List(Of Control)
        Dim Liste As New List(Of Control) From {Steuerelement}
        For Each Unterelement As Control In Steuerelement.Controls
            Liste.AddRange(AllControls(Unterelement))
        Next
        Return Liste
    End Function

    ''' <summary>
    ''' Schreibt eine Tabelle des DataSets als CSV (Windows-1252). Felder mit Trennzeichen,
    ''' Anführungszeichen oder Zeilenumbruch werden in Anführungszeichen gesetzt.
    ''' </summary>
    Public Function ExportDataSet2CSV(ByVal Daten As DataSet, ByVal Tabellenname As String, ByVal Trennzeichen As String, ByVal Datei As String, ByVal MitUeberschrift As Boolean) As Boolean
        Dim CSVFeld As Func(Of Object, String) =
            Function(Wert)
                Dim Feld As String = StringNOTDBNull(Wert, "")
                If Feld.Contains(Trennzeichen) OrElse Feld.Contains("""") OrElse Feld.Contains(vbCr) OrElse Feld.Contains(vbLf) Then
                    Feld = """" & Feld.Replace("""", """""") & """"
                End If
                Return Feld
            End Function
        Try
            Dim Tabelle As DataTable = Daten.Tables(Tabellenname)
            Using Schreiber As New StreamWriter(Datei, False, Encoding.GetEncoding(1252))
                If MitUeberschrift Then
                    Schreiber.WriteLine(String.Join(Trennzeichen, Tabelle.Columns.Cast(Of DataColumn).Select(Function(Spalte) CSVFeld(Spalte.ColumnName))))
                End If
                For Each Zeile As DataRow In Tabelle.Rows
                    If Zeile.RowState <> DataRowState.Deleted Then
                        Schreiber.WriteLine(String.Join(Trennzeichen, Zeile.ItemArray.Select(CSVFeld)))
                    End If
                Next
            End Using
            Return True
        Catch ex As Exception
            Protokoll.WriteErrorEntry("ExportDataSet2CSV: " & Tabellenname & " -> " & Datei & ": " & ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Der Inhalt der Textdatei; leer, wenn sie nicht gelesen werden kann - auch das gerade
    ''' geöffnete Protokoll dieses Laufs (FrmFeedback zeigt es deshalb gelb).
    ''' </summary>
    Public Function ReadTextFiletoString(ByVal Pfad As String) As String
        Try
            ' Mit Schreibzugriff geöffnet, damit eine Datei, die gerade ein anderer schreibt (sie ist
            ' nur mit FileShare.Read freigegeben), auch unter Mono als nicht lesbar gilt; Mono prüft die
            ' Freigabe des neuen Lesers nicht gegen den offenen Schreiber.
            Using Datei As New FileStream(Pfad, FileMode.Open, FileAccess.ReadWrite, FileShare.ReadWrite), Leser As New StreamReader(Datei)
                Return Leser.ReadToEnd()
            End Using
        Catch ex As Exception
            Return ""
        End Try
    End Function

    Public Function BytesToMegabytes(ByVal Bytes As Long) As Double
        Return Bytes / 1024.0 / 1024.0
    End Function

End Module
