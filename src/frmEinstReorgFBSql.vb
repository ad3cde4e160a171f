''' <summary>
''' Provides maintenance tools for the Firebird database: it lists the user tables, previews query
''' results in a grid, exports a chosen table to a semicolon-separated CSV file, and runs SQL
''' statements entered one per line. Load restores the form fields from the "APPPARAMETER" store and
''' FormClosing writes them back, so the export folder and limits persist between openings. Every
''' handler uses the shared connection mdlSahne.FBDataBaseConnection_for_Reorg and reads results
''' from mdlFBDatenbank.FBDataset, in a table named after the selected table. Selecting a table or
''' pressing a limit button writes a query into txtSQLQuery, and CmdVorschau_Click runs whatever
''' that box holds.
''' </summary>
Public Class FrmEinstReorgFBSql

    ''' <summary>
    ''' Passes the export folder to Process.Start as the file name, so the system's default handler
    ''' for folders opens it; the existence check keeps a missing path from ever reaching
    ''' Process.Start.
    ''' </summary>
    Private Sub CmdcsvOrdnerÖffnen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdcsvOrdnerÖffnen.Click

        Dim myinfo As ProcessStartInfo

        myinfo = New ProcessStartInfo
        If Not System.IO.Directory.Exists(txtSQL_FBCSVExportOrdner.Text) Then
            MessageBox.Show("Das Verzeichnis existiert nicht.")
            Exit Sub
        End If
        myinfo.FileName = txtSQL_FBCSVExportOrdner.Text
        myinfo.WindowStyle = ProcessWindowStyle.Normal
        Process.Start(myinfo)
    End Sub

    Private Sub FrmEinstReorgFBSql_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        ' Saves every form field under the same key that Load reads, so the folder and limit
        ' values reappear on the next opening.
        mdlPureComponents.Pure_Formularfelder_Schreiben(Me, "APPPARAMETER", Nothing)
    End Sub

    Private Sub FrmEinstReorgFBSql_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        Protokoll.WriteEntry("Modul: Einstellungen->Reorg FBSQL wurde aufgerufen", ProtokollEbene.Oberste)

        ' Stored values are loaded before the defaults further down, so those defaults apply only
        ' to fields that were saved empty.
        mdlPureComponents.Pure_Formularfelder_Laden(Me, "APPPARAMETER", Nothing)
        LBox_FBsqltabellen.Items.Clear()

        cmdCSVExportOrdner.Enabled = True
        txtSQL_FBCSVExportOrdner.Enabled = True
        LBox_FBsqltabellen.Enabled = True
        cmdcsvOrdnerÖffnen.Enabled = True
        cmdExportieren.Enabled = True

        ' The connection is created only once and then reused by all handlers here and by later
        ' openings of the form.
        If IsNothing(mdlSahne.FBDataBaseConnection_for_Reorg) Then
            mdlSahne.FBDataBaseConnection_for_Reorg = mdlFBDatenbank.FB_Tabellen
        End If

        ' RDB$RELATIONS returns system relations as well as user tables; the rows land in the
        ' FBDataset table "SHOWTABLES", which the loop below filters.
        mdlFBDatenbank.FBFillDataset("SHOWTABLES", FBDataAdapter_ShowTables, "", "SELECT RDB$RELATION_NAME FROM RDB$RELATIONS", "", mdlSahne.FBDataBaseConnection_for_Reorg, Nothing)

        For Each myrow As DataRow In mdlFBDatenbank.FBDataset.Tables("SHOWTABLES").Rows
            Dim s As String
            s = myrow(0).ToString.Trim
            ' Firebird system relations carry a $ in their name (RDB$…, MON$…), so only the
            ' database's own tables are listed. Items are trimmed of the CHAR column's padding, so the
            ' export file is named <table>.csv.
            If InStr(s, "$") = 0 Then
                LBox_FBsqltabellen.Items.Add(s)
            End If
        Next

        ' 10000 is only a fallback for an empty stored value; selecting a table later overwrites
        ' it with 10.
        If txtSQL_FBExportLimiter.Text = "" Then
            txtSQL_FBExportLimiter.Text = "10000"
        End If

        If txtSQL_FBCSVExportOrdner.Text.Length = 0 Then txtSQL_FBCSVExportOrdner.Text = CommonAppDataFolder

        ' Hint shown next to the free SQL statement box, which CmdSQLStatement_Click executes line
        ' by line.
        Meldung = "Hier haben Sie die Möglichkeit direkte SQL Abfragen an die Datenbank zu schicken." & vbNewLine
        Meldung = Meldung & "Das ist nur im äussersten Notfall - und nur nach Anfrage bei Allerex sinnvoll - denn hier kann mit einem falschen Befehl die Datenbank komplett gelöscht werden!" & vbNewLine
        Meldung = Meldung & "Mehrere SQL Befehle durch 'Zeilenumbruch' voneinander trennen!" & vbNewLine
        Meldung = Meldung & "NUR NACH AUFFORDERUNG ANWENDEN!"
        lblSQLStatementHinweis.Text = Meldung

    End Sub

    Private Sub CmdExportieren_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExportieren.Click
        Dim myresult As DialogResult
        Dim myTabelle As String
        Dim mycsvFile As String

        If txtSQL_FBCSVExportOrdner.Text.Length = 0 Then
            MessageBox.Show("Kein Zielordner angegeben.")
            Exit Sub
        End If

        If System.IO.Directory.Exists(txtSQL_FBCSVExportOrdner.Text) = False Then
            MessageBox.Show("Den Zielordner: " & txtSQL_FBCSVExportOrdner.Text & " gibt es nicht.")
            Exit Sub
        End If

        If LBox_FBsqltabellen.SelectedItem Is Nothing Then
            MessageBox.Show("Keine Tabelle ausgewählt.")
            Exit Sub
        End If

        myTabelle = LBox_FBsqltabellen.SelectedItem.ToString
        ' Fills FBDataset with the selected table under the table's own name; the export, the row
        ' count and the Dispose below all read that table.
        mdlFBDatenbank.FBFillDataset(myTabelle, 999, "", "", "", mdlSahne.FBDataBaseConnection_for_Reorg, Nothing)

        mycsvFile = txtSQL_FBCSVExportOrdner.Text.Trim

        ' Adds a backslash when the folder ends in neither separator, e.g. "C:\Export" becomes
        ' "C:\Export\" and the file "C:\Export\KUNDE.csv"; the text box is updated too.
        If Strings.Right(mycsvFile, 1) <> "/" And Strings.Right(txtSQL_FBCSVExportOrdner.Text, 1) <> "\" Then
            txtSQL_FBCSVExportOrdner.Text += "\"
            mycsvFile = txtSQL_FBCSVExportOrdner.Text
        End If

        ' Saved after the separator is appended, so the stored folder keeps its trailing
        ' backslash.
        mdlPureComponents.Pure_Formularfelder_Schreiben(Me, "APPPARAMETER", Nothing)


        mycsvFile = mycsvFile & myTabelle & ".csv"

        If System.IO.File.Exists(mycsvFile) Then
            ' The default button is No; on Yes the old file is deleted first, and a failed delete
            ' ends the export before anything is written.
            myresult = MessageBox.Show("Die CSV Datei gibt es bereits - überschreiben?", "überschreiben?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If myresult = DialogResult.No Then Exit Sub

            Try
                System.IO.File.Delete(mycsvFile)
            Catch ex As Exception
                Meldung = "Die Datei konnte nicht gelöscht werden: " & ex.Message
                MessageBox.Show(Meldung)
                Exit Sub
            End Try
        End If

        ' On success the message reports the row count of the table that was just filled, then
        ' that table is disposed.
        If Not mdlAllgemein.ExportDataSet2CSV(FBDataset, myTabelle, ";", mycsvFile, True) Then
            Meldung = "Fehler beim Export der Tabelle."
        Else
            Meldung = "Tabelle: " & myTabelle & " wurde korrekt exportiert." & vbNewLine
            Meldung = Meldung & FBDataset.Tables(myTabelle).Rows.Count.ToString & " Datensätze"
        End If
        MessageBox.Show(Meldung)
        FBDataset.Tables(myTabelle).Dispose()
    End Sub

    Private Sub CmdCSVExportOrdner_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCSVExportOrdner.Click
        Dim FBrowse As New FolderBrowserDialog

        ' Before the dialog opens, the current text is offered as the start folder; a path the
        ' dialog rejects is ignored, and the text box only changes when the user confirms with OK.
        Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
        FBrowse.ShowNewFolderButton = True
        If Len(txtSQL_FBCSVExportOrdner.Text) > 0 Then
            Try
                FBrowse.SelectedPath = txtSQL_FBCSVExportOrdner.Text
            Catch ex As Exception

            End Try
        End If
        Cursor.Current = System.Windows.Forms.Cursors.Default
        If FBrowse.ShowDialog() = Windows.Forms.DialogResult.OK Then
            txtSQL_FBCSVExportOrdner.Text = FBrowse.SelectedPath
        End If
        FBrowse.Dispose()
    End Sub

    Private Sub CmdVorschau_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdVorschau.Click
        Dim mydatacolumn As DataColumn
        Dim myColumnName As String
        Dim myMaxLength As Integer
        Dim mySQLQueryBefehl As String

        Dim myTabelle As String
        Dim myNewColumName As String

        Dim myFBRecordCount As Integer

        Try
            ' With no selection SelectedItem is Nothing, ToString throws, and the query result is
            ' stored under the fixed name "FLEXEIGEN" instead.
            myTabelle = LBox_FBsqltabellen.SelectedItem.ToString
        Catch ex As Exception
            myTabelle = "FLEXEIGEN"
        End Try


        If txtSQLQuery.Text.Trim = "" Then
            Exit Sub
        End If


        Try
            If myTabelle <> "FLEXEIGEN" Then
                ' The total count is only fetched for a real table; for "FLEXEIGEN" the header
                ' shows 0 as the total.
                myFBRecordCount = FBGetRecordcount(myTabelle, "", mdlSahne.FBDataBaseConnection_for_Reorg)
            Else
                myFBRecordCount = 0
            End If

            mySQLQueryBefehl = txtSQLQuery.Text

            ' A failed fill shows a message, but the steps below still run on whatever FBDataset
            ' holds under that name; any exception they raise is shown by the Catch.
            If Not FBFillDataset(myTabelle, 999, "", mySQLQueryBefehl, "", mdlSahne.FBDataBaseConnection_for_Reorg, Nothing) Then
                MessageBox.Show("Die Abfrage konnte nicht ausgeführt werden - Prüfen Sie das Protokoll.")
            End If

            ' Die Schleife ist wegen der Überschriftenanzeige im Grid
            For Each mydatacolumn In FBDataset.Tables(myTabelle).Columns
                ' The column is renamed to show its type, e.g. a String column NAME with MaxLength
                ' 40 becomes "NAME(String 40)" and an Int32 column ID becomes "ID(Int32)". Only
                ' strings get a length. The DataTable itself is renamed, not just the grid header.
                myColumnName = mydatacolumn.DataType.ToString
                myColumnName = Replace(myColumnName, "System.", "")
                myMaxLength = mydatacolumn.MaxLength
                myNewColumName = mydatacolumn.ColumnName & "("
                myNewColumName = myNewColumName & myColumnName
                If myColumnName.ToLower = "string" Then
                    myNewColumName = myNewColumName & " " & myMaxLength.ToString
                End If
                myNewColumName = myNewColumName & ")"
                mydatacolumn.ColumnName = myNewColumName
            Next

            DGVFBSQL.DataSource = FBDataset.Tables(myTabelle)
            DGVFBSQL.AutoBinding = True
            DGVFBSQL.ShowTotalRow = False
            DGVFBSQL.ShowStatusRow = False
            ' Header shows rows loaded against the table's total, e.g. "KUNDE: 10 / 523
            ' Datensätze" after a "first 10" query.
            DGVFBSQL.HeaderText = myTabelle.Trim & ": " & FBDataset.Tables(myTabelle).Rows.Count.ToString & " / " & myFBRecordCount.ToString & " Datensätze"

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub CmdSQLStatement_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSQLStatement.Click
        If Trim(txtSQLStatement.Text) = "" Then
            MessageBox.Show("Kein SQLStatement hinterlegt.")
            Exit Sub
        End If

        Dim myresult As DialogResult

        Dim SQLStringArray() As String
        Dim SQLString As String

        ' The text is split on the line feed, which ends a line under Windows (CR LF) and Mono (LF
        ' only). The loop then removes the carriage return left at the end of each piece.
        SQLStringArray = txtSQLStatement.Text.Split(vbLf)

        For i As Integer = 0 To SQLStringArray.Length - 1
            SQLStringArray(i) = Replace(SQLStringArray(i), vbCr, "")
            SQLStringArray(i) = Replace(SQLStringArray(i), vbLf, "")
            ' Every double quote becomes a single quote, so text written with double quotes is
            ' sent as single-quoted text.
            SQLStringArray(i) = Replace(SQLStringArray(i), """", "'")
        Next

        If SQLStringArray.Length = 0 Then
            MessageBox.Show("Kein SQLStatement hinterlegt.")
            Exit Sub
        End If

        ' The count includes blank lines, e.g. "a", an empty line and "b" report 3 statements
        ' although only 2 are executed.
        Meldung = "Es wurden insgesamt: " & SQLStringArray.Length & " SQL Abfragen gefunden." & vbNewLine
        Meldung = Meldung & "Sollen diese wirklich ausgeführt werden?"
        mdlAllgemein.Protokoll.WriteEntry(Meldung, ProtokollEbene.Oberste)

        myresult = MessageBox.Show(Meldung, "SQL Statements ausführen?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
        If myresult = DialogResult.No Then Exit Sub

        mdlAllgemein.Protokoll.WriteEntryProcedure("SQLStatements: Ja wurde angeklickt.", ProtokollEbene.Oberste)

        ' An exception from any statement ends the loop and the remaining lines are not run; the
        ' Catch is empty, so the closing messages appear in every case.
        Try
            For Each SQLString In SQLStringArray
                ' A nonzero length counts as true, so blank and whitespace-only lines are not
                ' executed. Replace gives Nothing for an empty line, which Len(Trim()) takes as "".
                If Len(Trim(SQLString)) Then
                    ' der Eintrag ist gefüllt
                    Meldung = "Folgendes SQL Statement wird nun ausgeführt:" & vbNewLine
                    Meldung = Meldung & SQLString
                    mdlAllgemein.Protokoll.WriteEntry(SQLString, ProtokollEbene.Oberste)

                    ' Each non-blank line runs as a separate non-query on the shared reorg
                    ' connection, in the order the lines were entered.
                    mdlFBDatenbank.FBExecuteSQLNonQuery(SQLString, mdlSahne.FBDataBaseConnection_for_Reorg)
                End If
            Next
        Catch ex As Exception

        End Try
        Meldung = "Alle SQL Statements wurden ausgeführt" & vbNewLine
        mdlAllgemein.Protokoll.WriteEntry(Meldung, ProtokollEbene.Oberste)

        Meldung = Meldung & "Prüfen Sie das Protokoll auf eventuelle Fehler."
        MessageBox.Show(Meldung)


    End Sub

    Private Sub LBox_FBsqltabellen_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LBox_FBsqltabellen.SelectedIndexChanged

        ' Selecting a table resets the limits to 10 rows from offset 0 and previews at once, e.g.
        ' Select first 10 * from "KUNDE"; the name is double-quoted, so Firebird matches it
        ' exactly.
        txtSQL_FBExportLimiter.Text = "10"
        txtSQL_FBSkipLimiter.Text = "0"
        txtSQLQuery.Text = "Select first " & txtSQL_FBExportLimiter.Text & " * from """ & LBox_FBsqltabellen.SelectedItem.ToString.Trim & """;"
        cmdVorschau.PerformClick()

    End Sub

    Private Sub DGVFBSQL_ColumnBound(ByVal sender As Object, ByVal e As PureComponents.EntrySet.Lists.LightGrid.ColumnBoundEventArgs) Handles DGVFBSQL.ColumnBound
        ' Columns whose DataType text reads "DATE" in upper case get day.month.year display with
        ' time.
        If DGVFBSQL.Columns(e.Column.Index).DataType.ToString.ToUpper = "DATE" Then
            DGVFBSQL.Columns(e.Column.Index).Format = "dd.MM.yyyy HH:mm:ss tt"
        End If
    End Sub

    Private Sub CmdLimiter_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmdLimiter.MouseDown
        If LBox_FBsqltabellen.SelectedItem Is Nothing Then
            MessageBox.Show("Keine Tabelle ausgewählt.")
            Exit Sub
        End If
        ' Val reads leading digits, and text that is not a number counts as 0. Example: limit 10
        ' and start 20 give "Select first 10 SKIP 20 * from "TAB1";", which returns rows 21 to 30;
        ' limit 0 and start 20 give "Select SKIP 20 * from "TAB1";".
        If Val(txtSQL_FBExportLimiter.Text) = 0 And Val(txtSQL_FBSkipLimiter.Text) = 0 Then
            txtSQLQuery.Text = "Select * from """ & LBox_FBsqltabellen.SelectedItem.ToString.Trim & """;"
        ElseIf Val(txtSQL_FBExportLimiter.Text) = 0 Then
            txtSQLQuery.Text = "Select SKIP " & txtSQL_FBSkipLimiter.Text & " * from """ & LBox_FBsqltabellen.SelectedItem.ToString.Trim & """;"
        ElseIf Val(txtSQL_FBSkipLimiter.Text) = 0 Then
            txtSQLQuery.Text = "Select first " & txtSQL_FBExportLimiter.Text & " * from """ & LBox_FBsqltabellen.SelectedItem.ToString.Trim & """;"
        Else
            txtSQLQuery.Text = "Select first " & txtSQL_FBExportLimiter.Text & " SKIP " & txtSQL_FBSkipLimiter.Text & " * from """ & LBox_FBsqltabellen.SelectedItem.ToString.Trim & """;"
        End If

        ' MouseDown is used because e.Clicks tells a double click apart: a single click only
        ' rebuilds the query, while a double click also runs the preview.
        If e.Clicks = 2 Then
            cmdVorschau.PerformClick()
        End If
    End Sub

    Private Sub CmdNoLimit_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmdNoLimit.MouseDown
        If LBox_FBsqltabellen.SelectedItem Is Nothing Then
            MessageBox.Show("Keine Tabelle ausgewählt.")
            Exit Sub
        End If
        ' Setting both limits to 0 matches the first branch of CmdLimiter_MouseDown, so a later
        ' click there also builds the unlimited query.
        txtSQL_FBExportLimiter.Text = "0"
        txtSQL_FBSkipLimiter.Text = "0"
        txtSQLQuery.Text = "Select * from """ & LBox_FBsqltabellen.SelectedItem.ToString.Trim & """;"
        If e.Clicks = 2 Then
            cmdVorschau.PerformClick()
        End If
    End Sub
End Class
