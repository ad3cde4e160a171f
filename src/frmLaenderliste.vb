Imports FirebirdSql.Data.FirebirdClient

Public Class frmLaenderliste
    Private Sub cmdSchliessen_Click(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub frmLaenderliste_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim n As Integer
        Dim Spaltenname As String

        ' Sorted by the ISO code in the query, not in the grid: under Mono a grid sorted on a column
        ' copies an edit of that column into the rows it moves past.
        FBFillDataset("LAENDER", FBDataadapter_LAENDER, "", "", "ISOKENNZ", Nothing, Nothing)
        ' Table names are matched without regard to case, so "LAender" finds the LAENDER table.
        dgvLaender.DataSource = FBDataset.Tables("LAender")

        For n = 0 To dgvLaender.Columns.Count - 1
            Spaltenname = UCase(dgvLaender.Columns(n).Name)
            If (Spaltenname = "ID" Or Spaltenname = "ISTMELDELAND") Then
                dgvLaender.Columns(n).Visible = False 'ID-SPALTE AUSBLENDEN
            Else
                dgvLaender.Columns(n).Visible = True
            End If
        Next n

        ' The integer column is swapped for a checkbox column of the same name and
        ' DataPropertyName, so it stays bound to ISTMELDELAND.
        dgvLaender.Columns.Remove("ISTMELDELAND")

        Dim CB As New DataGridViewCheckBoxColumn
        CB.DataPropertyName = "ISTMELDELAND"
        CB.HeaderText = "Meldeland ?"
        CB.Name = "ISTMELDELAND"

        ' Ticking writes 1 and unticking writes 0 back to the table.
        CB.TrueValue = 1
        CB.FalseValue = 0

        dgvLaender.Columns.Add(CB)
        dgvLaender.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells

        ' New countries come only from cmdNeu. Rows deleted with the Delete key reach the database
        ' only when the window is closed.
        dgvLaender.AllowUserToAddRows = False
        dgvLaender.AllowUserToDeleteRows = True
        dgvLaender.AllowUserToOrderColumns = True
        dgvLaender.AllowUserToResizeColumns = True
        dgvLaender.AllowUserToResizeRows = True
        dgvLaender.RowHeadersVisible = True
        dgvLaender.MultiSelect = False
        dgvLaender.AlternatingRowsDefaultCellStyle.BackColor = Color.FromArgb(255, 192, 192)
    End Sub

    Private Sub cmdNeu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNeu.Click
        Dim Landname As String = ""
        Dim sqltext As String = ""
        Dim cmd As FbCommand

        Landname = InputBox("Geben Sie den Namen des Landes ein.", "Land?", "", -1, -1)
        ' Cancel and an empty entry both return "", so nothing is inserted.
        If Landname = "" Then Exit Sub

        ' Grid edits are written first, so they are not lost when the table is reloaded below.
        Me.BindingContext(dgvLaender.DataSource).EndCurrentEdit()
        FBDataAdapter(FBDataadapter_LAENDER).UpdateCommand = New FbCommandBuilder(FBDataAdapter(FBDataadapter_LAENDER)).GetUpdateCommand
        FBDataAdapter(FBDataadapter_LAENDER).Update(FBDataset, "LAENDER")

        sqltext = "INsert into LAENDER (BEZ) values (@BEZ);"
        cmd = New FbCommand(sqltext, FB_Tabellen)
        cmd.Parameters.AddWithValue("@BEZ", Landname)
        FBExecuteQueryWithParameter(cmd)
        cmd.Dispose()

        ' Reloading gives a new table, so the columns, the check box and the sort are set up again.
        frmLaenderliste_Load(sender, e)
    End Sub

    Private Sub cmdloeschen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdloeschen.Click
        MessageBox.Show("Zum Löschen eines Landes die Zeile markieren und die Entfernen Taste drücken.", "Löschen:", _
                        MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, 0, False)

    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click

        Cursor.Current = Cursors.WaitCursor

        ' The row being edited is committed first; otherwise its last change would not be saved.
        Me.BindingContext(dgvLaender.DataSource).EndCurrentEdit()
        FBDataAdapter(FBDataadapter_LAENDER).UpdateCommand = New FbCommandBuilder(FBDataAdapter(FBDataadapter_LAENDER)).GetUpdateCommand
        FBDataAdapter(FBDataadapter_LAENDER).Update(FBDataset, "LAENDER")

        FBFormulardatenSavePure_Tabname(Me, "BPPARAMETER", 1, Nothing)

        ' The page lives inside the settings window; the main menu comes back when that closes.


        Threading.Thread.Sleep(500)

        Cursor.Current = Cursors.Default
        Close()

    End Sub

End Class
