Imports System.IO
Imports System.Net

''' <summary>
''' Settings of the update check. The menu sets them before it opens FrmCheckforUpdates, which
''' reads them.
''' </summary>
Module Updatecheck
    Public CheckforBeta As Boolean              'Adresse der Betaversion abfragen
    Public CheckforFull As Boolean              'Adresse der Vollversion abfragen
    Public URL_PHP_BETA As String = ""          'liefert die Nummer der neuesten Betaversion
    Public URL_PHP_FULL As String = ""          'liefert die Nummer der neuesten Vollversion
    Public CurrentFullVersion As Integer        'Versionsnummer des laufenden Programms
    Public ChangeURLPath As String = ""         'Adresse der Änderungsliste (ChangeLog)
    Public Silent As Boolean                    'True: der Dialog erscheint nur, wenn es eine neuere Version gibt

    ''' <summary>
    ''' Reads the text file at URL (UTF-8, else Windows-1252). Where it can't be read, the result is
    ''' the message that says why, and the error is logged.
    ''' </summary>
    Public Function Changelog_Lesen(ByVal URL As String) As String
        Try
            Dim Anfrage As WebRequest = WebRequest.Create(URL)
            Anfrage.Timeout = 10000
            Dim Daten As New MemoryStream
            Using Antwort As WebResponse = Anfrage.GetResponse()
                Antwort.GetResponseStream().CopyTo(Daten)
            End Using
            Try
                Return New System.Text.UTF8Encoding(False, True).GetString(Daten.ToArray()).TrimStart(ChrW(&HFEFF))
            Catch ex As System.Text.DecoderFallbackException
                Return System.Text.Encoding.GetEncoding(1252).GetString(Daten.ToArray())
            End Try
        Catch ex As Exception
            Meldung = "Die Änderungsliste kann nicht gelesen werden - die Adresse " & URL & " ist nicht erreichbar oder liefert keine Datei." & vbNewLine & ex.Message
            Protokoll.WriteErrorEntry("Changelog_Lesen: " & Meldung)
            Return Meldung
        End Try
    End Function
End Module
