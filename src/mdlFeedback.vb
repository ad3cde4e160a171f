Module mdlFeedback
    ''' <summary>
    ''' Program-wide value; a copied FeedbackStruct is separate, so edit these fields directly.
    ''' </summary>
    Public FeedbackReceiver As FeedbackStruct
    Public Structure FeedbackStruct
        Public SMTPAbsender As String
        Public SMTPServer As String
        Public SMTPPort As Integer
        Public SMTPEnableSSL As Boolean
        Public SMTPAuthUser As String
        Public SMTPAuthPassword As String
        Public SMTPEmpfaenger As String
    End Structure

    ''' <summary>
    ''' Packs the file Quelldatei into the zip file Zipdatei (replaced if present), encrypted with Kennwort.
    ''' The file is read with shared access, so the log of the running program can be packed too.
    ''' </summary>
    Public Sub ZipFile(ByVal Quelldatei As String, ByVal Zipdatei As String, ByVal Kennwort As String)
        Using Quelle As New System.IO.FileStream(Quelldatei, System.IO.FileMode.Open, System.IO.FileAccess.Read, System.IO.FileShare.ReadWrite Or System.IO.FileShare.Delete)
            Using Zip As New Ionic.Zip.ZipFile(), Ziel As New System.IO.FileStream(Zipdatei, System.IO.FileMode.Create)
                Zip.Password = Kennwort
                ' Nur der Dateiname (Pfade werden hier mit \ gebildet, auch unter Mono).
                Zip.AddEntry(Quelldatei.Substring(Quelldatei.LastIndexOfAny({"\"c, "/"c}) + 1), Quelle)
                Zip.Save(Ziel)
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Sends a mail. Versandart 1 = SMTP (the only one there is); Kopie: CC address or Nothing;
    ''' Anhaenge: file paths joined by "|". Without SMTPUser the server is used without login.
    ''' Returns the text for the user: that the mail was sent, or why not (the server's error).
    ''' </summary>
    Public Function SendSMTPeMail(ByVal Empfaenger As String, ByVal Absender As String, ByVal Betreff As String, ByVal Text As String, _
                                  ByVal SMTPServer As String, ByVal Versandart As Integer, ByVal Kopie As String, _
                                  ByVal SMTPUser As String, ByVal SMTPPasswort As String, ByVal SMTPPort As Integer, _
                                  ByVal Anhaenge As String, ByVal EnableSSL As Boolean) As String
        If Versandart <> 1 Then
            Meldung = "Versandart " & Versandart & " wird nicht unterstützt (1 = SMTP)."
            Protokoll.WriteErrorEntry("SendSMTPeMail: " & Meldung)
            Return Meldung
        End If
        Try
            Using Mail As New System.Net.Mail.MailMessage(Absender, Empfaenger, Betreff, Text)
                If Not String.IsNullOrEmpty(Kopie) Then Mail.CC.Add(Kopie)
                If Not String.IsNullOrEmpty(Anhaenge) Then
                    For Each Datei As String In Anhaenge.Split("|"c)
                        Mail.Attachments.Add(New System.Net.Mail.Attachment(Datei))
                    Next
                End If
                Using SMTP As New System.Net.Mail.SmtpClient(SMTPServer, SMTPPort)
                    SMTP.EnableSsl = EnableSSL
                    If Not String.IsNullOrEmpty(SMTPUser) Then
                        SMTP.Credentials = New System.Net.NetworkCredential(SMTPUser, SMTPPasswort)
                    End If
                    SMTP.Send(Mail)
                End Using
            End Using
            Meldung = "Die Mail wurde an " & Empfaenger & " versendet."
            Protokoll.WriteEntry("SendSMTPeMail: " & Meldung, ProtokollEbene.Oberste)
        Catch ex As Exception
            Meldung = "Die Mail konnte nicht versendet werden: " & ex.Message
            If ex.InnerException IsNot Nothing Then Meldung &= " (" & ex.InnerException.Message & ")"
            Protokoll.WriteErrorEntry("SendSMTPeMail: " & Meldung)
        End Try
        Return Meldung
    End Function

    ''' <summary>
    ''' Opens CommonAppDataFolder\Protokoll in the desktop's file manager (Windows: Explorer, else xdg-open).
    ''' Where none can be started (or it gives up at once with an error), the user is told the folder's path.
    ''' </summary>
    Public Sub Protokollordneröffnen()
        Dim Ordner As String = (CommonAppDataFolder & "\Protokoll").Replace("\"c, System.IO.Path.DirectorySeparatorChar)
        Try
            If Not System.IO.Directory.Exists(Ordner) Then Throw New System.IO.DirectoryNotFoundException("Der Ordner existiert nicht.")
            If Environment.OSVersion.Platform = PlatformID.Unix Then
                ' Mono übergibt Ordner nicht an den Desktop (Process.Start(Ordner) meldet "Datei nicht gefunden"),
                ' daher direkt xdg-open, das den Dateimanager des Desktops startet.
                Dim Dateimanager As Process
                Try
                    Dateimanager = Process.Start(New ProcessStartInfo("xdg-open", """" & Ordner & """") With {.UseShellExecute = False})
                Catch ex As System.ComponentModel.Win32Exception
                    Throw New ApplicationException("xdg-open (startet den Dateimanager des Desktops) ist nicht vorhanden.")
                End Try
                If Dateimanager.WaitForExit(2000) AndAlso Dateimanager.ExitCode <> 0 Then
                    Throw New ApplicationException("xdg-open endete mit Fehler " & Dateimanager.ExitCode & ".")
                End If
            Else
                Process.Start(New ProcessStartInfo(Ordner) With {.UseShellExecute = True})
            End If
            Protokoll.WriteEntry("Protokollordneröffnen: " & Ordner, ProtokollEbene.Oberste)
        Catch ex As Exception
            Meldung = "Der Protokollordner kann nicht geöffnet werden: " & ex.Message & vbNewLine & "Die Protokolle liegen im Ordner:" & vbNewLine & Ordner
            Protokoll.WriteErrorEntry("Protokollordneröffnen: " & Meldung)
            MsgBox(Meldung, MsgBoxStyle.Information, "Protokollordner")
        End Try
    End Sub
End Module
