' Runs the status form's side of a background evaluation and writes the export file. A
' BackgroundWorker named BGWAuswertung reports progress as BGWProgress values whose Art field
' chooses between a counter display and a text message. Its completion handler checks error,
' cancellation and result in turn, then logs or reports the outcome. Deutschland_Export loads
' every Meldung row into the shared FBDataset, builds one semicolon-separated line per row in
' memory and writes the whole text at once in Windows-1252. The module-level Lizenz flag limits
' how many rows are taken. The button handlers cancel the worker, pick the output folder and close
' the form.
Partial Public Class frmStatus
    Inherits System.Windows.Forms.Form

    'Das ist die Prozedur, die entscheidet, was bei Fortschrittsmeldungen passiert: 
    Private Sub BGWAuswertung_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BGWAuswertung.ProgressChanged
        Dim Progr As BGWProgress
        Dim Percent As Integer


        Percent = 0
        'Übergebenen Wert aus e in die Strukutur Progress laden.
        'Nur wenn in   rptProgress.WorkerReportsProgress = True  gesetzt wurde, können e.Progress und 
        'e.UserState verwendet werden.
        'Mit Hilfe des Typs BGWProgress können verschiedene Art von Meldungen vom BGW an den Haupprozess übergeben werden.
        'Eine Eigenschaft der Struktur gibt an welche Art von Meldung gerade vorliegt. 
        Progr = CType(e.UserState, BGWProgress)

        If Progr.Art = BGWProgressArt.FORTSCHRITTSANZEIGE Then
            ' Label and bar are made visible only on the first counter report. Clearing the text
            ' and calling Refresh repaints the form at once, so the controls appear before the
            ' first value.
            If Not Me.lblFortschritt.Visible Then
                Me.lblFortschritt.Visible = True
                Me.lblFortschritt.Text = ""
                Me.pBarFortschritt.Visible = True
                Me.Refresh()
            End If


            ' Shows the record counter over the total, for example 40/250. Both numbers travel in
            ' the BGWProgress value, not in the percentage.
            Me.lblFortschritt.Text = Progr.Counter & "/" & Progr.Rekordanzahl

            'pBarfortschritt.Value leider nicht größer als Prograssbar. maximum
            If e.ProgressPercentage >= Me.pBarFortschritt.Maximum Then
                Percent = Me.pBarFortschritt.Maximum
            Else
                Percent = e.ProgressPercentage
            End If

            ' Only the upper bound is clamped, because ProgressBar.Value raises an exception
            ' beyond Maximum. With Maximum 100, a report of 105 shows 100.
            Me.pBarFortschritt.Value = Percent
        ElseIf Progr.Art = BGWProgressArt.FEHLER Then
            ' Error reports and plain messages are shown the same way: Progr.Meldung replaces the
            ' counter text. Any other Art leaves the display unchanged.
            Me.lblFortschritt.Text = Progr.Meldung
        ElseIf Progr.Art = BGWProgressArt.MELDUNG Then
            Me.lblFortschritt.Text = Progr.Meldung
        End If

    End Sub

    'Das löst der BGW nach Beendigung der Arbeit aus: 
    Private Sub BGWAuswertung_RunWorkerCompleted(ByVal sender As Object, _
                                                ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) _
                                                Handles BGWAuswertung.RunWorkerCompleted

        'Result von der DoWork Prozedur auswerten:
        If (e.Error IsNot Nothing) Then
            ' The checks must run in this order: reading e.Result after the worker threw or was
            ' cancelled raises an exception. The exception text is added so it reaches the log as
            ' well as the box.
            Meldung = "Ein Fehler ist bei der Auswertung aufgetreten. Bitte mailen Sie das Protokoll zur Überprüfung an Allerex." & vbNewLine
            Meldung = Meldung & e.Error.Message
            Protokoll.WriteErrorEntry("BGWAuswertung: " & Meldung)
            MessageBox.Show(Meldung, "FEHLER", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        ElseIf e.Cancelled Then
            ' Cancellation is only logged; no box is shown.
            Protokoll.WriteEntry("BGWAuswertung: ABBRUCH", ProtokollEbene.Oberste)
        ElseIf CType(e.Result, Integer) = 100 Then
            Protokoll.WriteEntry("BGWAuswertung: FERTIG", ProtokollEbene.Oberste)
        Else
            Meldung = "Ein Fehler ist bei der Auswertung aufgetreten. Bitte mailen Sie das Protokoll zur Überprüfung an Allerex." & vbNewLine
            Protokoll.WriteErrorEntry("BGWAuswertung: " & Meldung)
            MessageBox.Show(Meldung, "FEHLER", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Sets the shared Abbruch_Geklickt flag even when no worker is running. CancelAsync only
    ''' requests a stop, so the run ends once the work code notices the request, and
    ''' RunWorkerCompleted then sees Cancelled.
    ''' </summary>
    Private Sub cmdAbbruch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAbbruch.Click
        Abbruch_Geklickt = True
        If BGWAuswertung.IsBusy Then
            BGWAuswertung.CancelAsync()
        End If
    End Sub

    ''' <summary>
    ''' The file is built as one string and written in a single call after the loop, so an exception
    ''' in any row leaves no file written. Each row becomes one line of fields in a fixed column
    ''' order, and the empty reserve columns keep that order aligned.
    ''' </summary>
    Public Sub Deutschland_Export()
        Dim ExportString As String = ""

        Dim sqlString As String = ""
        Dim Counter As Integer = 0
        Dim Rekordanzahl As Integer = 0

        Rekordanzahl = FBGetRecordcount("Meldung", "", Nothing)
        Dim ExportAnzahl = Rekordanzahl
        Dim sTemp As String = ""
        Dim dWert As Double = 0

        Dim Check As Integer = 0


        Dim Kennnummer As String
        ' Read once; the same value goes into every line.
        Kennnummer = FBGetDataSQLString("I_KENNNUMMER", "BPPARAMETER", 0, Nothing)


        ' The demo limit is a tenth of the count, capped at 10 and raised to at least 5. For
        ' example, 250 rows give 25, capped to 10; 80 give 8; 30 give 3, raised to 5. Int
        ' truncates, so 99 gives 9.
        If Lizenz = False Then
            If Int(Rekordanzahl / 10) > 10 Then
                ExportAnzahl = 10
            Else
                ExportAnzahl = Int(Rekordanzahl / 10)
            End If
            If ExportAnzahl < 5 Then
                ExportAnzahl = 5
            End If

        End If

        FBFillDataset("Meldung", FBDataadapter_MELDUNG, "", "", "", Nothing, Nothing)
        Dim MyRow As DataRow
        Counter = 0
        For Each MyRow In FBDataset.Tables("Meldung").Rows
            ' IM writes 1; any other value, including an empty one, writes 2.
            If MyRow.Item("VERKEHRSRICHTUNG").ToString = "IM" Then
                ExportString = ExportString & """1"""
            Else
                ExportString = ExportString & """2"""
            End If
            ExportString = ExportString & ";"

            'Monat
            sTemp = Month(CType(MyRow.Item("Pruefdatum"), DateTime))
            ' The month is converted to text and padded to two digits, so March gives 03. The year
            ' is not padded.
            If Len(sTemp) = 1 Then
                sTemp = "0" & sTemp
            End If
            ExportString = ExportString & """" & sTemp & """"
            ExportString = ExportString & ";"

            'Jahr:
            sTemp = Year(CType(MyRow.Item("Pruefdatum"), DateTime))
            ExportString = ExportString & """" & sTemp & """"
            ExportString = ExportString & ";"


            'Versendungsland
            sTemp = CStr(MyRow.Item("Versendungsland"))
            ' CStr is applied directly, so this column must not be DBNull. Longer values keep only
            ' their first two characters.
            If Len(sTemp) > 2 Then
                sTemp = Strings.Left(sTemp, 2)
            End If
            ExportString = ExportString & """" & sTemp & """"
            ExportString = ExportString & ";"

            'Ursprungsregion:
            sTemp = StringNOTDBNull(MyRow.Item("Ursprungsregion"), "")
            ' An empty or null region writes the placeholder 99; otherwise the first two
            ' characters are used.
            If Len(sTemp) = 0 Then
                ExportString = ExportString & """99"""
            Else
                ExportString = ExportString & """" & Strings.Left(sTemp, 2) & """"
            End If
            ExportString = ExportString & ";"

            'Ursprungsland
            sTemp = StringNOTDBNull(MyRow.Item("Ursprungsland"), "")
            ExportString = ExportString & """" & sTemp & """"
            ExportString = ExportString & ";"

            'Art der Bestimmung :
            ExportString = ExportString & """3"""
            ExportString = ExportString & ";"
            ' IM maps to 11; every other transaction type is copied unchanged. CType fails on
            ' DBNull, so the column must hold a value.
            If CType(MyRow.Item("GESCHAEFTSART"), String) = "IM" Then
                ExportString = ExportString & """11"""
            Else
                'Geschäftsart:
                ExportString = ExportString & """" & CType(MyRow.Item("GESCHAEFTSART"), String) & """"
            End If
            ExportString = ExportString & ";"


            'Eine Spalte Reserve
            ExportString = ExportString & """"";"

            'Warennummer - Warennummer muss immer 8-stellig sein.
            sTemp = StringNOTDBNull(MyRow.Item("Warennummer"), "00000000")

            ' Pads to eight digits. The loop bounds are evaluated once, so the loop runs 8 - Len
            ' times: 123456 (length 6) runs for 7 and 6 and becomes 00123456. A null number writes
            ' 00000000, and longer values stay as they are.
            If Len(sTemp) < 8 Then
                For Check = 7 To Len(sTemp) Step -1
                    sTemp = "0" & sTemp
                Next
            End If


            ExportString = ExportString & """" & sTemp & """"
            ExportString = ExportString & ";"

            '80Stellige Warenbezeichnung:
            sqlString = "Select Text1 from Stammdaten where Stammdaten.Warennr='" & Replace(StringNOTDBNull(MyRow.Item("Warennummer"), ""), "'", "''") & "';"
            ' Single quotes in the item number are doubled so it stays one SQL string literal. The
            ' lookup uses the unpadded value as stored in the row.
            sTemp = FBGetOneStringValue(sqlString, "FEHLERFEHLERFEHLER", Nothing)

            'Warenbezeichnung enthält kein Semikolo
            sTemp = Strings.Left(sTemp, 80)
            ' The semicolon is the field separator, so it becomes a hyphen. Trimming happens after
            ' the 80-character cut, so the written text can be shorter than 80.
            sTemp = Replacestr(sTemp, ";", "-")

            ExportString = ExportString & """" & Trim(sTemp) & """"
            ExportString = ExportString & ";"

            'Eigenmasse 
            ExportString = ExportString & MyRow.Item("Eigenmasse").ToString
            ' Eigenmasse, like Masseinheit below, is written unquoted through ToString, so its
            ' number format follows the current culture.
            ExportString = ExportString & ";"

            'Masseinheit 
            ExportString = ExportString & MyRow.Item("Masseinheit").ToString
            ExportString = ExportString & ";"

            'Rechnungswert
            dWert = CType(MyRow.Item("Rechnungswert"), Double)
            ' One-argument Math.Round rounds halves to even, so 2.5 gives 2 and 3.5 gives 4. A
            ' value that rounds to 0, such as 0.4, is written as 1.
            dWert = Math.Round(dWert, 0)
            If dWert = 0 Then
                dWert = 1
            End If
            sTemp = dWert.ToString

            ' The same rounded amount fills both the invoice value and the statistical value.
            ExportString = ExportString & sTemp
            ExportString = ExportString & ";"

            'Statistischer Wert
            ExportString = ExportString & sTemp
            ExportString = ExportString & ";"

            'Art der Massenangabe - 2
            ExportString = ExportString & """2"""
            ExportString = ExportString & ";"

            'Kennnummer der Vorlage 
            ExportString = ExportString & """" & Kennnummer & """"
            ExportString = ExportString & ";"

            'Zahlungsmittel/Verfahrensart
            'Eine Spalte Reserve
            ExportString = ExportString & """"";"

            'Menge 2
            'Eine Spalte Reserve
            ExportString = ExportString & """"";"

            'Mengeneinheit 2
            'Eine Spalte Reserve
            ExportString = ExportString & """"";"

            'Eine Spalte Reserve
            ExportString = ExportString & """"";"


            'Bemerkung:
            'Eine Spalte Reserve
            ExportString = ExportString & """"";"


            ExportString = ExportString & vbNewLine
            Counter = Counter + 1
            If Counter > ExportAnzahl Then Exit For
        Next

        ' WriteAllText with append False replaces any existing file at ExportDateiname.
        Dim myEncoderWin1252 As System.Text.Encoding = System.Text.Encoding.GetEncoding(1252)
        My.Computer.FileSystem.WriteAllText(ExportDateiname, ExportString, False, myEncoderWin1252)

        ' Counter is the number of lines actually written, not the record count.
        Meldung = "Es wurden insgesamt " & Counter.ToString & " zu meldende Positionen im " & BPProgrammversion & " gefunden!" & vbNewLine

        If Lizenz = False Then
            Meldung = Meldung & "Da Sie eine DEMOVERSION einsetzen wurden nur wenige Positionen übernommen."
        Else
            Meldung = Meldung & "Es wurden " & Counter & " Datensätze übernommen." & vbNewLine
        End If


        Meldung = Meldung & vbNewLine
        Meldung = Meldung & ExportDateiname & vbNewLine & vbNewLine
        Meldung = Meldung & "Soll der Export-Ordner geöffnet werden?"
        Dim Antwort As System.Windows.Forms.DialogResult
        ' No is the default button, so pressing Enter leaves the folder closed.
        Antwort = MessageBox.Show(Meldung, "Fertig", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2)

        If Antwort = Windows.Forms.DialogResult.Yes Then
            Dim explore As New ProcessStartInfo
            ' Opens the folder from txtAusgabeOrdner, not one derived from ExportDateiname. Any
            ' failure to start it is ignored.
            explore.FileName = txtAusgabeOrdner.Text
            explore.WindowStyle = ProcessWindowStyle.Normal
            Try
                Process.Start(explore)
            Catch ex As Exception
            End Try
        End If
    End Sub

    Private Sub cmdDiagnose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDiagnose.Click

        ' Selects index Nr of BPArtikel, calls setkey, assigns DEMO to BPARTIKEL_ARTNR and then
        ' calls gotokey, in that order. The outcome is not used here.
        With BPArtikel
            .Indices.Item("Nr").select()
            .setkey()
            BPARTIKEL_ARTNR.AsString = "DEMO"
            .gotokey()
        End With
    End Sub

    Private Sub cmdAusgabedatei_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAusgabedatei.Click
        Dim FBrowse As New FolderBrowserDialog
        ' The wait cursor covers only the dialog setup and is reset before ShowDialog.
        System.Windows.Forms.Cursor.Current = Windows.Forms.Cursors.WaitCursor
        FBrowse.ShowNewFolderButton = True
        If Len(txtAusgabeOrdner.Text) > 0 Then
            Try
                ' A stored path the dialog rejects is ignored.
                FBrowse.SelectedPath = txtAusgabeOrdner.Text
            Catch ex As Exception
            End Try

        End If
        System.Windows.Forms.Cursor.Current = Windows.Forms.Cursors.Default
        If FBrowse.ShowDialog = DialogResult.OK Then
            ' Only OK changes the folder; Cancel keeps the previous text. The dialog is created on
            ' each click and disposed afterwards.
            txtAusgabeOrdner.Text = FBrowse.SelectedPath
        End If
        FBrowse.Dispose()
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()

    End Sub

End Class
