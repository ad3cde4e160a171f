Imports System.IO
Imports PureComponents.EntrySet
Imports System.Windows.Forms
Imports System.ComponentModel

Public Class FrmFeedback
    Public DGVProtokolleDS As New System.Data.DataSet
    Public DGVProtokolleTable As New System.Data.DataTable

    Private Sub FrmFeedback_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' Chr(13) & Chr(10) ends each line with CRLF; the last line is the legend for the row
        ' colours that Load applies further down.
        Me.lblProbleme.Text = "Feedback / Anregungen / Wünsche / Probleme" & Chr(13) & Chr(10)
        Me.lblProbleme.Text += "Senden Sie hier direkt die Mail mit Ihren Wünschen zum Programm." & Chr(13) & Chr(10)
        Me.lblProbleme.Text += "Auf Wunsch fügen Sie automatisch Protokolle hinzu." & Chr(13) & Chr(10)
        Me.lblProbleme.Text += "Protokolle werden vor dem Versand gezippt und mit einem Kennwort versehen." & Chr(13) & Chr(10)
        Me.lblProbleme.Text += "gelb = aktuelles Protokoll, grün = keine Fehler im Protokoll, rot = Fehler im Protokoll" & Chr(13) & Chr(10)

        ' Each setting below falls back to a default when it is Nothing or empty; the port also
        ' falls back to 25 when it is 0, and SSL stays off when unset.
        If IsNothing(Sahne.FeedbackReceiver.SMTPEmpfaenger) Then
            Me.txtSmtpEmpfaenger.Text = "info@feedback.example"
        ElseIf Sahne.FeedbackReceiver.SMTPEmpfaenger = "" Then
            Me.txtSmtpEmpfaenger.Text = "info@feedback.example"
        Else
            Me.txtSmtpEmpfaenger.Text = Sahne.FeedbackReceiver.SMTPEmpfaenger
        End If

        If IsNothing(Sahne.FeedbackReceiver.SMTPAbsender) Then
            Me.txtsmtpAbsender.Text = "<Ihre Email Adresse>"
        ElseIf Sahne.FeedbackReceiver.SMTPAbsender = "" Then
            Me.txtsmtpAbsender.Text = "<Ihre Email Adresse>"
        Else
            Me.txtsmtpAbsender.Text = Sahne.FeedbackReceiver.SMTPAbsender
        End If

        If IsNothing(Sahne.FeedbackReceiver.SMTPPort) Then
            Me.txtsmtpport.Text = "25" ' Standardport
        ElseIf Sahne.FeedbackReceiver.SMTPPort = 0 Then
            Me.txtsmtpport.Text = "25" ' Standardport
        Else
            Me.txtsmtpport.Text = Sahne.FeedbackReceiver.SMTPPort.ToString
        End If

        If IsNothing(Sahne.FeedbackReceiver.SMTPAuthUser) Then
            Me.txtsmtpauthuser.Text = "SMTP Benutzer"
        ElseIf Sahne.FeedbackReceiver.SMTPAuthUser = "" Then
            Me.txtsmtpauthuser.Text = "SMTP Benutzer"
        Else
            Me.txtsmtpauthuser.Text = Sahne.FeedbackReceiver.SMTPAuthUser
        End If

        If IsNothing(Sahne.FeedbackReceiver.SMTPAuthPassword) Then
            Me.txtsmtpauthpassword.Text = ""
        ElseIf Sahne.FeedbackReceiver.SMTPAuthPassword = "" Then
            Me.txtsmtpauthpassword.Text = ""
        Else
            Me.txtsmtpauthpassword.Text = Sahne.FeedbackReceiver.SMTPAuthPassword
        End If

        If IsNothing(Sahne.FeedbackReceiver.SMTPServer) Then
            Me.txtsmtpserver.Text = "<smtp.1und1.de>"
        ElseIf Sahne.FeedbackReceiver.SMTPServer = "" Then
            Me.txtsmtpserver.Text = "<smtp.1und1.de>"
        Else
            Me.txtsmtpserver.Text = Sahne.FeedbackReceiver.SMTPServer
        End If

        If IsNothing(Sahne.FeedbackReceiver.SMTPEnableSSL) Then
            Me.chkSMTPEnableSSL.Checked = False
        Else
            Me.chkSMTPEnableSSL.Checked = Sahne.FeedbackReceiver.SMTPEnableSSL
        End If

        ' Must run before the colouring loop, which walks the rows this call creates.
        DGVFuellen(CommonAppDataFolder + "\Protokoll")

        'Protokolle mit Fehlern in grün/rot markieren
        Cursor.Current = Cursors.WaitCursor

        Dim fileprotokoll As String
        Dim path As String

        If DGVProtokolle.Rows.Count > 0 Then
            For Each row As DataGridViewRow In DGVProtokolle.Rows
                ' Any failure while reading or tinting a row is swallowed, so that row keeps the
                ' default colour and the loop goes on with the next one.
                Try
                    fileprotokoll = ""
                    ' Cell 1 holds the name without extension, so a row named Protokoll_1 maps to
                    ' ...\Protokoll\Protokoll_1.txt.
                    path = CommonAppDataFolder + "\Protokoll\" + row.Cells(1).Value.ToString + ".txt"
                    fileprotokoll = ReadTextFiletoString(path)

                    ' An empty read is tinted yellow, which the legend calls the current log;
                    ' otherwise a log is red if "!!!" occurs anywhere in it, else green. Only
                    ' cells 1 to 3 are tinted, leaving the check box column plain.
                    If fileprotokoll = "" Then
                        'gelb
                        row.Cells(1).Style.BackColor = Color.LightYellow
                        row.Cells(2).Style.BackColor = Color.LightYellow
                        row.Cells(3).Style.BackColor = Color.LightYellow
                    Else
                        If InStr(fileprotokoll, "!!!") > 0 Then
                            'rot
                            row.Cells(1).Style.BackColor = Color.LightPink
                            row.Cells(2).Style.BackColor = Color.LightPink
                            row.Cells(3).Style.BackColor = Color.LightPink
                        Else
                            'grün
                            row.Cells(1).Style.BackColor = Color.LightGreen
                            row.Cells(2).Style.BackColor = Color.LightGreen
                            row.Cells(3).Style.BackColor = Color.LightGreen
                        End If
                    End If
                Catch ex As Exception

                End Try
            Next
        End If
        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Adds the four columns on every call, so it must run only once per form instance; the
    ''' directory must exist, since GetFiles throws otherwise.
    ''' </summary>
    Private Sub DGVFuellen(ByVal dirpath As String)
        Dim checkColumn As New DataGridViewCheckBoxColumn
        Dim cols As DataGridViewTextBoxColumn
        Dim dt As Date
        Dim files() As String

        checkColumn.Name = "X"
        checkColumn.HeaderText = "X"
        checkColumn.AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
        checkColumn.DisplayIndex = 0
        checkColumn.ReadOnly = False
        ' Rows are added with 0, i.e. unticked; the send handler reads the ticked state through
        ' EditedFormattedValue rather than these values.
        checkColumn.TrueValue = 1
        checkColumn.FalseValue = 0
        Me.DGVProtokolle.Columns.Add(checkColumn)

        cols = New DataGridViewTextBoxColumn
        cols.Name = "Dateiname"
        cols.HeaderText = "Dateiname"
        cols.DisplayIndex = 1
        cols.ReadOnly = True
        Me.DGVProtokolle.Columns.Add(cols)

        cols = New DataGridViewTextBoxColumn
        cols.Name = "Größe"
        cols.HeaderText = "Größe"
        cols.DisplayIndex = 2
        cols.ReadOnly = True
        Me.DGVProtokolle.Columns.Add(cols)

        cols = New DataGridViewTextBoxColumn
        cols.Name = "Datum"
        cols.HeaderText = "Datum"
        cols.DisplayIndex = 3
        cols.ReadOnly = True
        Me.DGVProtokolle.Columns.Add(cols)

        Me.DGVProtokolle.RowHeadersVisible = False
        Me.DGVProtokolle.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
        Me.DGVProtokolle.Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.DGVProtokolle.Columns(2).AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.DGVProtokolle.Columns(3).AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells

        files = System.IO.Directory.GetFiles(dirpath, "*.txt")
        Dim file As String


        For Each file In files
            ' Creation time, not last write time, is what the grid shows and sorts by.
            dt = System.IO.File.GetCreationTime(file)
            Dim filebez As String
            filebez = System.IO.Path.GetFileNameWithoutExtension(file)
            ' Size is stored as a string of bytes, e.g. "2048", while the date stays a Date value.
            Me.DGVProtokolle.Rows.Add(0, filebez, CStr(FileLen(file)), dt)
        Next
        ' Descending on Datum puts the newest log first.
        Me.DGVProtokolle.Sort(Me.DGVProtokolle.Columns("Datum"), System.ComponentModel.ListSortDirection.Descending)
    End Sub

    ''' <summary>
    ''' Checks run in a fixed order: description present, then the zero-log prompt, then the
    ''' three-log limit, then zipping, then the size prompt, then sending, then cleanup.
    ''' </summary>
    Private Sub Cmdsenden_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdsenden.Click
        'Mail inkl. Protokoll/e versenden
        Dim i As Integer = 0
        Dim pfadprotokoll As String
        Dim zipprotokoll As String
        Dim protokollList As New Hashtable
        Dim message As String = ""

        'ziplänge
        Dim zipFileSize As Long = 0

        Dim mailsubject As String
        Dim mailerror As String
        Dim result As DialogResult

        'Fehlerbeschreibung muss existieren
        If Me.txtFehlerbeschreibung.Text.Length = 0 Then
            MessageBox.Show("Bitte eine kleine Fehlerbeschreibung hinzufügen.")
            Me.txtFehlerbeschreibung.Focus()
            Exit Sub
        End If

        protokollList.Clear()

        If DGVProtokolle.Rows.Count > 0 Then
            For Each row As DataGridViewRow In DGVProtokolle.Rows
                ' The ticked state as shown, also for a box just clicked and not yet committed (Mono stores True, not TrueValue 1).
                If CBool(row.Cells(0).EditedFormattedValue) Then
                    ' i counts the ticked rows and drives both the zero check and the
                    ' more-than-three check below.
                    i += 1
                    'Key kann nicht 2x vorhanden sein - arbeitet wie eine DICTIONARY -
                    protokollList.Add(row.Cells(1).Value, 1)
                End If
            Next
        End If

        'Kein Protokoll markiert
        If i = 0 Then
            Meldung = "Es ist kein Protokoll markiert - sicher, dass ohne Protokoll die Mail verschickt werden soll? Das kann die Bearbeitungszeit Ihrer Anfrage verzögern!"
            ' No is the default button, so pressing Enter cancels the send.
            result = MessageBox.Show(Meldung, "Keine Protokolldatei markiert!", _
                                     MessageBoxButtons.YesNo, _
                                     MessageBoxIcon.Question, _
                                     MessageBoxDefaultButton.Button2)
            If result = DialogResult.No Then
                Exit Sub
            End If
        End If

        'Mehr als 3 Dateien? -AGB beachten
        If i > 3 Then
            ' This check runs before any zipping, so ticking four rows is rejected without
            ' touching the files.
            Meldung = "Mehr als 3 Protokolle dürfen nicht markiert sein."
            MessageBox.Show(Meldung, "max. 3 Protokolle!", _
                                     MessageBoxButtons.OK, _
                                     MessageBoxIcon.Error, _
                                     MessageBoxDefaultButton.Button1)
            Exit Sub
        End If

        For Each de As DictionaryEntry In protokollList
            pfadprotokoll = CommonAppDataFolder + "\Protokoll\" + de.Key.ToString + ".txt"
            zipprotokoll = CommonAppDataFolder + "\Protokoll\" + de.Key.ToString + ".zip"
            ' Each .zip is written next to its .txt with a fixed password; its length is added to
            ' zipFileSize and its path appended to message with a trailing pipe.
            ZipFile(pfadprotokoll, zipprotokoll, "ZIP_PASSWORD")

            zipFileSize += FileLen(zipprotokoll)

            message += zipprotokoll + "|"
        Next
        'letztes Trennzeichen entfernen
        If Strings.Right(message, 1) = "|" Then
            ' For example "A.zip|B.zip|" becomes "A.zip|B.zip"; with nothing ticked, message stays
            ' empty and this step is skipped.
            message = Strings.Left(message, message.Length - 1)
        End If

        'Ist das Attachment größer als 20 MB? -AGB Vorgabe-
        If BytesToMegabytes(zipFileSize) > 20 Then
            ' Asked only when the summed zip size, converted by BytesToMegabytes, exceeds 20; with
            ' no logs the sum is 0 and this prompt never appears.
            result = MessageBox.Show("Die gesamte Mail wäre größer als 20MB - wirklich verschicken?", "Mail zu groß...", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
        End If

        ' result is still its default when no prompt was shown, or Yes from the zero-log prompt,
        ' so only a No to the size prompt skips sending; the zips are deleted below either way.
        If result <> DialogResult.No Then
            Cursor.Current = Cursors.WaitCursor

            mailsubject = Application.ProductName & " - Fehler..."
            Me.lblWirdGesendet.Visible = True
            ' Refresh paints the label before the send, which runs on the UI thread and blocks
            ' until it returns.
            Me.Refresh()

            ' A port that is not a whole number stays 0, which SendSMTPeMail reports as its error.
            Dim SMTPPort As Integer = 0
            Integer.TryParse(Me.txtsmtpport.Text, SMTPPort)
            'Empfänger,Absender, Betreff, Body, smtpserver, "SMTP", , smtpuser, smtppassword
            mailerror = SendSMTPeMail(Me.txtSmtpEmpfaenger.Text, Me.txtsmtpAbsender.Text, mailsubject, Me.txtFehlerbeschreibung.Text, _
                                     Me.txtsmtpserver.Text, 1, Nothing, Me.txtsmtpauthuser.Text, Me.txtsmtpauthpassword.Text, SMTPPort, message, Me.chkSMTPEnableSSL.Checked)
            Cursor.Current = Cursors.Default
            Me.lblWirdGesendet.Visible = False
            Me.Refresh()
            ' The text returned by SendSMTPeMail is shown as is, always with the information icon.
            MessageBox.Show(mailerror, "Mailversand...", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        End If

        'Protokolle löschen
        For Each de As DictionaryEntry In protokollList
            ' Only the temporary zips are removed; a failed delete is ignored, and the .txt logs
            ' stay in place.
            zipprotokoll = CommonAppDataFolder + "\Protokoll\" + de.Key.ToString + ".zip"
            Try
                File.Delete(zipprotokoll)
            Catch ex As Exception

            End Try
        Next
    End Sub

    Private Sub DGVProtokolle_CellContentDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DGVProtokolle.CellContentDoubleClick
        'Protokolldatei in Notepad anzeigen lassen
        Dim pfad As String
        Dim dateiname As String = ""

        Try
            ' RowIndex -1 is the header row; a read failure such as an empty cell is swallowed and
            ' leaves dateiname empty, so nothing is opened.
            If e.RowIndex <> -1 Then
                dateiname = DGVProtokolle.Rows(e.RowIndex).Cells(1).Value.ToString
            End If
        Catch ex As Exception
        End Try

        If dateiname <> "" Then
            pfad = CommonAppDataFolder + "\Protokoll\" + dateiname + ".txt"

            Try
                ' Notepad is started with the .txt path; a failure to start it is ignored without
                ' a message.
                Process.Start("notepad.exe", pfad)
            Catch ex As Exception
            End Try
        End If
    End Sub
End Class
