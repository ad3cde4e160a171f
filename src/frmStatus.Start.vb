' Runs one evaluation when Start is clicked and produces a CSV export plus two text reports in the
' chosen output folder. It checks the options first. It then clears old output files, deletes the
' rows in the Meldung, Artikelfehler and Vorgang tables, restarts their generators, and loads four
' Vorgang slots from BPPARAMETER into fields. Next it starts the background worker BGWAuswertung
' and waits for it while pumping window messages. After that it calls Deutschland_Export and
' writes Vorgang.txt and, when article errors exist, Artikelfehler.txt. Abbruch_Geklickt,
' AuswertungExport/Import, the Vorgang and Geschäftsart fields, ExportDateiname and
' Vorgangmaxanzahl are all set here before the worker starts.
Imports PureComponents.EntrySet
Imports System.ComponentModel
Imports System.IO
Imports System.Data.OleDb

Partial Public Class frmStatus
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' The steps run in a fixed order, and every Exit Sub before the worker starts leaves the
    ''' buttons unchanged. Exits after table clearing leave the three tables empty.
    ''' </summary>
    Private Sub cmdStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStart.Click
        Dim myRow As System.Data.DataRow
        Dim Sql As String = ""
        Dim s As String = ""
        Dim sr As String = ""
        Dim psi As New System.Diagnostics.ProcessStartInfo

        ' Cleared before each run and checked once the worker finishes, so a cancel from an
        ' earlier run does not suppress this run's reports.
        Abbruch_Geklickt = False

        ' Both report names are fixed and sit in the output folder, so each run replaces the
        ' previous run's reports.
        Dim DateinameVorgang As String = txtAusgabeOrdner.Text & "\Vorgang.txt"
        Dim Dateiname As String = txtAusgabeOrdner.Text & "\Artikelfehler.txt"

        Dim sGeschaeftsart As String = ""
        Dim ArtikelNr As String = ""
        Dim sZwischen As String = ""

        ' This is called before any validation exit, so it runs even when the checks below refuse
        ' the run.
        FBFormulardatenSavePure_Tabname(Me, "BPPARAMETER", 1, Nothing)

        ' At least one direction must be ticked. Both flags are copied into fields so they keep
        ' their values while the worker runs.
        If Not chkAuswertungExport.Checked And Not chkAuswertungImport.Checked Then
            MessageBox.Show("Weder Export noch Import soll geprüft werden.")
            Exit Sub
        Else
            AuswertungExport = chkAuswertungExport.Checked
            AuswertungImport = chkAuswertungImport.Checked
        End If


        ' If the delete fails, the output folder is opened in the shell and the user is asked to
        ' delete the file by hand before pressing OK. The Exists check that follows decides
        ' whether to go on.
        If System.IO.File.Exists(Dateiname) Then
            Try
                System.IO.File.Delete(Dateiname)
            Catch ex As Exception
                Meldung = "ACHTUNG - Die Datei: " & vbCrLf
                Meldung = Meldung & Dateiname & vbCrLf
                Meldung = Meldung & "lässt sich nicht löschen - wahrscheinlich ist diese noch geöffnet..." & vbCrLf
                Meldung = Meldung & "bitte schließen Sie diese Datei und löschen diese manuell." & vbCrLf
                Meldung = Meldung & "erst danach auf OK klicken!" & vbCrLf
                psi.FileName = txtAusgabeOrdner.Text
                psi.WindowStyle = ProcessWindowStyle.Normal
                System.Diagnostics.Process.Start(psi)
                MessageBox.Show(Meldung, "FEHLER!", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, 0, False)
            End Try
        End If

        ' This is reached both when there was nothing to delete and when the manual deletion did
        ' not happen. Only a file that still exists aborts the run.
        If System.IO.File.Exists(Dateiname) Then
            MessageBox.Show("Die Datei: " & Dateiname & " ist immer noch vorhanden - der Vorgang wird abgebrochen.", "FEHLER", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, 0, False)
            Exit Sub
        End If

        ' Same delete, open folder and recheck sequence as for Artikelfehler.txt, applied to the
        ' Vorgang report.
        If System.IO.File.Exists(DateinameVorgang) Then
            Try
                System.IO.File.Delete(DateinameVorgang)
            Catch ex As Exception
                Meldung = "ACHTUNG - Die Datei: " & vbCrLf
                Meldung = Meldung & DateinameVorgang & vbCrLf
                Meldung = Meldung & "lässt sich nicht löschen - wahrscheinlich ist diese noch geöffnet..." & vbCrLf
                Meldung = Meldung & "bitte schließen Sie diese Datei und löschen diese manuell." & vbCrLf
                Meldung = Meldung & "erst danach auf OK klicken!" & vbCrLf
                psi.FileName = txtAusgabeOrdner.Text
                psi.WindowStyle = ProcessWindowStyle.Normal
                System.Diagnostics.Process.Start(psi)
                MessageBox.Show(Meldung, "FEHLER!", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, 0, False)
            End Try
        End If

        If System.IO.File.Exists(DateinameVorgang) Then
            MessageBox.Show("Die Datei: " & DateinameVorgang & " ist immer noch vorhanden - der Vorgang wird abgebrochen.", "FEHLER", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, 0, False)
            Exit Sub
        End If

        ' The name starts as the bare folder, and the Select appends year and month. For year text
        ' Y and month "März", ToUpper gives "MÄRZ" and the name becomes "<folder>\Y_03.csv".
        ' "Alle" gives "<folder>\Y.csv".
        ExportDateiname = Me.txtAusgabeOrdner.Text

        ' If the month text matches no case, ExportDateiname stays the folder path. File.Exists
        ' returns False for a directory, so the delete step below does nothing.
        Select Case Me.ComboAuswertMonat.Text.ToUpper
            Case "ALLE"
                ExportDateiname = Me.ExportDateiname & "\" & ComboAuswertJahr.Text & ".csv"
            Case "JANUAR"
                ExportDateiname = Me.ExportDateiname & "\" & ComboAuswertJahr.Text & "_01" & ".csv"
            Case "FEBRUAR"
                ExportDateiname = Me.ExportDateiname & "\" & ComboAuswertJahr.Text & "_02" & ".csv"
            Case "MÄRZ"
                ExportDateiname = Me.ExportDateiname & "\" & ComboAuswertJahr.Text & "_03" & ".csv"
            Case "APRIL"
                ExportDateiname = Me.ExportDateiname & "\" & ComboAuswertJahr.Text & "_04" & ".csv"
            Case "MAI"
                ExportDateiname = Me.ExportDateiname & "\" & ComboAuswertJahr.Text & "_05" & ".csv"
            Case "JUNI"
                ExportDateiname = Me.ExportDateiname & "\" & ComboAuswertJahr.Text & "_06" & ".csv"
            Case "JULI"
                ExportDateiname = Me.ExportDateiname & "\" & ComboAuswertJahr.Text & "_07" & ".csv"
            Case "AUGUST"
                ExportDateiname = Me.ExportDateiname & "\" & ComboAuswertJahr.Text & "_08" & ".csv"
            Case "SEPTEMBER"
                ExportDateiname = Me.ExportDateiname & "\" & ComboAuswertJahr.Text & "_09" & ".csv"
            Case "OKTOBER"
                ExportDateiname = Me.ExportDateiname & "\" & ComboAuswertJahr.Text & "_10" & ".csv"
            Case "NOVEMBER"
                ExportDateiname = Me.ExportDateiname & "\" & ComboAuswertJahr.Text & "_11" & ".csv"
            Case "DEZEMBER"
                ExportDateiname = Me.ExportDateiname & "\" & ComboAuswertJahr.Text & "_12" & ".csv"
        End Select

        ' Unlike the report files, a CSV that cannot be deleted aborts at once. The message
        ' includes the exception text.
        If System.IO.File.Exists(ExportDateiname) = True Then
            Try
                System.IO.File.Delete(ExportDateiname)
            Catch ex As Exception
                Meldung = "Die Datei: " & vbCrLf
                Meldung = Meldung & ExportDateiname & vbCrLf
                Meldung = Meldung & "kann nicht gelöscht werden: " & ex.Message
                Meldung = Meldung & "Der Vorgang kann nicht fortgesetzt werden."
                psi.FileName = txtAusgabeOrdner.Text
                psi.WindowStyle = ProcessWindowStyle.Normal
                System.Diagnostics.Process.Start(psi)
                MessageBox.Show(Meldung, "FEHLER", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, 0, False)
                Exit Sub
            End Try
        End If

        ' Each table is emptied and its generator restarted with the Firebird ALTER SEQUENCE
        ' statement, so IDs in the new run start again at 1.
        FBDeleteTableContent("Meldung")
        Sql = "ALTER SEQUENCE GEN_MELDUNG_ID RESTART WITH 1;"
        FBExecuteSQLNonQuery(Sql)

        FBDeleteTableContent("Artikelfehler")
        Sql = "ALTER SEQUENCE GEN_ARTIKELFEHLER_ID RESTART WITH 1;"
        FBExecuteSQLNonQuery(Sql)

        FBDeleteTableContent("Vorgang")
        Sql = "ALTER SEQUENCE GEN_VORGANG_ID RESTART WITH 1;"
        FBExecuteSQLNonQuery(Sql)


        ' Four slots each have an enabled flag, a Vorgangart and a Geschäftsart, all read from row
        ' 0 of BPPARAMETER.
        Vorgangcheck1 = FBGetDataSQLBoolean("Vorgangcheck1", "BPPARAMETER", 0)
        Vorgangcheck2 = FBGetDataSQLBoolean("Vorgangcheck2", "BPPARAMETER", 0)
        Vorgangcheck3 = FBGetDataSQLBoolean("Vorgangcheck3", "BPPARAMETER", 0)
        Vorgangcheck4 = FBGetDataSQLBoolean("Vorgangcheck4", "BPPARAMETER", 0)
        Vorgangart1 = FBGetDataSQLInteger("Vorgangart1", "BPPARAMETER", 0)
        Vorgangart2 = FBGetDataSQLInteger("Vorgangart2", "BPPARAMETER", 0)
        Vorgangart3 = FBGetDataSQLInteger("Vorgangart3", "BPPARAMETER", 0)
        Vorgangart4 = FBGetDataSQLInteger("Vorgangart4", "BPPARAMETER", 0)
        sGeschaeftsart = FBGetDataSQLString("Geschaeftsart1", "BPPARAMETER", 0)
        ' The stored value starts with the numeric code, for example "11 Kauf" gives 11. An empty
        ' value (a slot without Geschäftsart) gives 0.
        GEschaeftsart1 = Val(sGeschaeftsart)
        sGeschaeftsart = FBGetDataSQLString("Geschaeftsart2", "BPPARAMETER", 0)
        GEschaeftsart2 = Val(sGeschaeftsart)
        sGeschaeftsart = FBGetDataSQLString("Geschaeftsart3", "BPPARAMETER", 0)
        GEschaeftsart3 = Val(sGeschaeftsart)
        sGeschaeftsart = FBGetDataSQLString("Geschaeftsart4", "BPPARAMETER", 0)
        GEschaeftsart4 = Val(sGeschaeftsart)

        ' Counts the enabled slots. For example, slots 1 and 3 enabled and 2 and 4 off gives 2.
        Vorgangmaxanzahl = 0
        If Vorgangcheck1 = True Then
            Vorgangmaxanzahl = Vorgangmaxanzahl + 1
        End If

        If Vorgangcheck2 = True Then
            Vorgangmaxanzahl = Vorgangmaxanzahl + 1
        End If

        If Vorgangcheck3 = True Then
            Vorgangmaxanzahl = Vorgangmaxanzahl + 1
        End If

        If Vorgangcheck4 = True Then
            Vorgangmaxanzahl = Vorgangmaxanzahl + 1
        End If

        ' With no slot enabled the run stops here, after the three tables were already cleared but
        ' before the worker is started.
        If Vorgangmaxanzahl = 0 Then
            Meldung = "Keine Vorgangart für die Auswertung ausgewählt!"
            MessageBox.Show(Meldung, "Nichts ausgewählt.", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, 0, False)
            Exit Sub
        End If

        ' Disabling Start keeps a second click from starting the worker while it is busy, which
        ' RunWorkerAsync would reject.
        cmdStart.Enabled = False
        ' Abbruch (disabled in the designer) can be clicked only while the worker runs.
        cmdAbbruch.Enabled = True

        ' The handler waits synchronously in the loop below. DoEvents keeps the form painting and
        ' lets a click on Abbruch be handled during the wait.
        BGWAuswertung.RunWorkerAsync()

        While BGWAuswertung.IsBusy
            Application.DoEvents()
        End While

        ' The buttons are restored whether the worker finished or was cancelled.
        cmdStart.Enabled = True
        cmdAbbruch.Enabled = False

        ' After a cancel no export and no reports are written. The tables keep whatever the worker
        ' stored.
        If Abbruch_Geklickt = True Then
            Exit Sub
        End If

        'Gemischtwarendummy entsorgen
        Sql = "DELETE From Meldung WHERE (((Meldung.Warennummer)='99999999'));"
        ' These rows are removed before the count below, so they neither count as found Meldungen
        ' nor reach the export.
        FBExecuteSQLNonQuery(Sql)


        ' An empty result is logged at the top level and shown to the user. Only a non-empty
        ' Meldung table leads to Deutschland_Export and the reports.
        If FBGetRecordcount("MELDUNG") = 0 Then
            Meldung = "Es konnten keine Meldungen gefunden werden." & vbCrLf & "Prüfen Sie das Protokoll, wenn Sie der Meinung sind, dass das so nicht stimmen kann."
            Protokoll.WriteEntry("cmdStart: " & Meldung, ProtokollEbene.Oberste)
            MessageBox.Show(Meldung, "nichts gefunden.", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, 0, False)
        Else
            Deutschland_Export()

            ' The timestamp is joined from unpadded parts, so a time of 9:05:03 appears as
            ' "9:5:3".
            s = "Datum: " & Now().Day.ToString & "." & Now().Month.ToString & "." & Now().Year.ToString & " - " & Now().Hour.ToString & ":" & Now().Minute.ToString & ":" & Now().Second.ToString & vbCrLf
            s = s & "Folgende Vorgänge wurden für die Sahne-Auswertung berücksichtigt." & vbCrLf
            s = s & "Wenn ein Vorgang dabei ist, der nicht zu melden ist, dann tragen" & vbCrLf
            s = s & "Sie in der Infoblattbezeichnung beim Land das Wort NICHT ein." & vbCrLf
            s = s & "------------------------------------------------" & vbCrLf

            ' Grouping on all four selected columns yields one line per distinct combination of
            ' Beleg, direction and recipients.
            Sql = "Select belegnr,exportimport,liempfaenger,reempfaenger from Vorgang GROUP BY BELEGNR,exportimport,liempfaenger,reempfaenger"
            FBFillDataset("VORGANG", FBDataadapter_Vorgang, , Sql)

            ' Each line reads EXPORTIMPORT - Belegnr - ReEmpfaenger - LiEmpfaenger, with "" passed
            ' as the fallback for DBNull values.
            For Each myRow In FBDataset.Tables("Vorgang").Rows
                s = s & StringNOTDBNull(myRow.Item("EXPORTIMPORT"), "") & " - " & StringNOTDBNull(myRow.Item("Belegnr"), "") & " - " & StringNOTDBNull(myRow.Item("ReEmpfaenger"), "") & " - " & StringNOTDBNull(myRow.Item("LiEmpfaenger"), "") & vbCrLf
            Next

            ' The False argument means overwrite rather than append, so the file holds only this
            ' run's list.
            My.Computer.FileSystem.WriteAllText(DateinameVorgang, s, False)

            ' The error report is written only when the run stored article errors. Otherwise only
            ' Vorgang.txt is produced.
            If FBGetRecordcount("Artikelfehler") > 0 Then
                ' The file was already removed at the start, so this catches one that reappeared
                ' during the run. On failure the cursor and progress controls are reset before
                ' exiting, because the usual reset at the end is skipped.
                If System.IO.File.Exists(Dateiname) Then
                    Try
                        System.IO.File.Delete(Dateiname)
                    Catch ex As Exception
                        Meldung = "Die Zieldatei: " & Dateiname & " ist bereits vorhanden und kann nicht gelöscht werden. Ist diese vielleicht noch geöffnet?"
                        MessageBox.Show(Meldung, "Fehler beim Löschen...", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, 0, False)
                        Cursor.Current = Cursors.Default
                        lblFortschritt.Visible = False
                        pBarFortschritt.Visible = False
                        Exit Sub
                    End Try
                End If

                ' Grouping over all six columns collapses identical error rows into one report
                ' line.
                Sql = "Select artikelfehler.artnr,artikelfehler.warennr,artikelfehler.URSPRUNGSREGION,artikelfehler.URSPRUNGSLAND,artikelfehler.gewicht,artikelfehler.VORGANG "
                Sql = Sql & " from artikelfehler group by artikelfehler.artnr, artikelfehler.warennr, artikelfehler.URSPRUNGSREGION, artikelfehler.URSPRUNGSLAND, artikelfehler.gewicht, artikelfehler.VORGANG;"
                FBFillDataset("Artikelfehler", FBDataadapter_Artikelfehler, , Sql)

                sr = "In folgenden Artikeln gibt es Fehler:" & vbCrLf
                sr = sr & "Sie können die Fehler in der Artikeldatenbank korrigieren und dann Sahne nochmals laufen lassen." & vbCrLf
                sr = sr & vbCrLf
                sr = sr & "Das X bedeutet, dass dieser Wert fehlt oder falsch ist." & vbCrLf
                sr = sr & "ARTIKELNUMMER          WARENNUMMER   URSPRUNGSREGION   URSPRUNGSLAND   GEWICHT   VORGANG" & vbCrLf
                sr = sr & "-------------          -----------   ---------------   -------------   -------   -------" & vbCrLf

                ' For each error row the article is looked up in BPArtikel through the "Nr" index.
                ' Either "not found" or a set gspkz flag becomes a note appended to the end of
                ' that line.
                For Each myRow In FBDataset.Tables("Artikelfehler").Rows
                    sZwischen = ""
                    ArtikelNr = myRow("ArtNr").ToString

                    ' The order is needed here: select the index, enter key mode with SetKey, fill
                    ' ArtNr, then GotoKey to position on the match.
                    BPArtikel.Indices.Item("Nr").Select()
                    BPArtikel.SetKey()
                    BPArtikel.Fields.Item("ArtNr").AsString = ArtikelNr

                    If Not BPArtikel.GotoKey Then
                        'gewünschte Artikelnummer existiert nicht (mehr)
                        sZwischen = "Artikel nicht gefunden."
                    Else

                        If BooleanNotDBnull(BPArtikel.Fields("gspkz").Value) = True Then
                            sZwischen = "Artikel gesperrt"
                        End If

                    End If


                    ' The article number is padded to 30 characters. A longer number is written as
                    ' is, so the flag columns on that line shift right.
                    If Len(myRow("ArtNr")) > 30 Then
                        sr = sr & myRow("ArtNR").ToString
                    Else
                        sr = sr & myRow("ArtNR").ToString & Space(30 - Len(myRow("ArtNr")))
                    End If
                    ' Each flag column holds 1 when the value is missing or wrong, which prints an
                    ' X. Any other value prints a blank that keeps the column width.
                    If CInt(myRow("Warennr")) = 1 Then
                        sr = sr & "X"
                    Else
                        sr = sr & " "
                    End If
                    ' The fixed gaps of 15, 15, 11 and 6 spaces place each X and the Vorgang value
                    ' under their header columns.
                    sr = sr & Space(15)
                    If CInt(myRow("Ursprungsregion")) = 1 Then
                        sr = sr & "X"
                    Else
                        sr = sr & " "
                    End If
                    sr = sr & Space(15)
                    If CInt(myRow("Ursprungsland")) = 1 Then
                        sr = sr & "X"
                    Else
                        sr = sr & " "
                    End If
                    sr = sr & Space(11)
                    If CInt(myRow("Gewicht")) = 1 Then
                        sr = sr & "X"
                    Else
                        sr = sr & " "
                    End If
                    sr = sr & Space(6)
                    ' The Vorgang value ends the fixed columns, and the optional article note
                    ' follows after one space.
                    sr = sr & myRow("Vorgang").ToString
                    If sZwischen <> "" Then
                        sr = sr & " " & sZwischen
                    End If
                    sr = sr & vbCrLf
                Next

                ' The whole report is built in memory and written in one call, replacing any file
                ' of the same name.
                My.Computer.FileSystem.WriteAllText(Dateiname, sr, False)

                ' The warning is shown before the report opens, so the user reads it first.
                Meldung = "Es gab Fehler bei einigen Artikeln / Vorgängen." & vbCrLf
                Meldung = Meldung & "Bitte prüfen Sie das Fehlerprotokoll."
                MessageBox.Show(Meldung, "Fehler gefunden", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1, 0, False)
                ' Opens the report with the program associated with .txt files; without one the
                ' report just stays in the folder.
                psi.FileName = Dateiname
                psi.WindowStyle = ProcessWindowStyle.Normal
                Try
                    System.Diagnostics.Process.Start(psi)
                Catch ex As Exception
                End Try


            End If
        End If

        ' These resets run on both the empty-result path and the report path, but not after a
        ' cancel or an earlier Exit Sub.
        Cursor.Current = Cursors.Default

        lblFortschritt.Visible = False
        pBarFortschritt.Visible = False

    End Sub

End Class
