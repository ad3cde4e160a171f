Imports System.IO
Imports System.Net
Imports System.ComponentModel

''' <summary>
''' Downloads the remote-maintenance program from Fernwartung_URL into the temporary folder,
''' showing the progress, and then starts it. A failed download or start is reported to the user.
''' </summary>
Public Class FrmDownload
    ''' <summary>
    ''' Download address of the maker's remote-maintenance program.
    ''' </summary>
    Public Shared Fernwartung_URL As String = "https://www.vendor.example/Dateien/Fernwartung/SahneFernwartung.exe"

    Private WithEvents Download As WebClient
    Private Zieldatei As String

    ''' <summary>
    ''' Shows the form and starts the download; the rest happens in Download_DownloadFileCompleted.
    ''' </summary>
    Public Sub Fernwartung_starten()
        ' Ein laufender Download wird nicht ein zweites Mal gestartet.
        If Download IsNot Nothing Then
            Me.BringToFront()
            Exit Sub
        End If
        Try
            Dim Adresse As New Uri(Fernwartung_URL)
            Zieldatei = Path.Combine(Path.GetTempPath(), Path.GetFileName(Adresse.LocalPath))
            lblDownload.Text = "Das Fernwartungsprogramm wird heruntergeladen:" & vbNewLine & Fernwartung_URL
            pbDownload.Value = 0
            Me.Show()
            Protokoll.WriteEntry("Fernwartung_starten: Download von " & Fernwartung_URL & " nach " & Zieldatei, ProtokollEbene.Oberste)
            Download = New WebClient
            Download.DownloadFileAsync(Adresse, Zieldatei)
        Catch ex As Exception
            Download = Nothing
            Fernwartung_Fehler("Das Fernwartungsprogramm kann nicht von " & Fernwartung_URL & " heruntergeladen werden: " & ex.Message)
        End Try
    End Sub

    Private Sub Download_DownloadProgressChanged(ByVal sender As Object, ByVal e As DownloadProgressChangedEventArgs) Handles Download.DownloadProgressChanged
        pbDownload.Value = Math.Max(0, Math.Min(100, e.ProgressPercentage))
    End Sub

    Private Sub Download_DownloadFileCompleted(ByVal sender As Object, ByVal e As AsyncCompletedEventArgs) Handles Download.DownloadFileCompleted
        Download.Dispose()
        Download = Nothing
        ' Abgebrochen (Fenster geschlossen): nichts starten.
        If e.Cancelled Then Exit Sub
        If e.Error IsNot Nothing Then
            Dim Grund As Exception = If(e.Error.InnerException, e.Error)
            Fernwartung_Fehler("Das Fernwartungsprogramm kann nicht von " & Fernwartung_URL & " heruntergeladen werden - die Adresse ist nicht erreichbar." & vbNewLine & Grund.Message)
            Exit Sub
        End If
        pbDownload.Value = 100
        Try
            Process.Start(Zieldatei)
            Protokoll.WriteEntry("Fernwartung_starten: " & Zieldatei & " gestartet.", ProtokollEbene.Oberste)
            Me.Close()
        Catch ex As Exception
            Fernwartung_Fehler("Das Fernwartungsprogramm " & Zieldatei & " kann nicht gestartet werden: " & ex.Message)
        End Try
    End Sub

    Private Sub FrmDownload_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        If Download IsNot Nothing Then Download.CancelAsync()
    End Sub

    ''' <summary>
    ''' Logs the message, closes the form and tells the user.
    ''' </summary>
    Private Sub Fernwartung_Fehler(ByVal Text As String)
        Meldung = Text
        Protokoll.WriteErrorEntry("Fernwartung_starten: " & Meldung)
        Me.Close()
        MessageBox.Show(Meldung, "Fernwartung starten", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub
End Class
