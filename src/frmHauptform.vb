''' <summary>
''' Main window that hosts a borderless child form inside its client area and runs the program's
''' menu actions. The configuration and evaluation items disable the main menu, store a new
''' non-top-level form in anzeigeformular, show it and call ResizeFormular to fit it under the menu
''' bar. The Resize event refits the same form. Load fills the licence field of the status bar, a
''' timer keeps a clock there, and both the exit item and closing the window close frmStatus before
''' calling Programm_beenden.
''' </summary>
Public Class frmHauptform
    Public anzeigeformular As Form
    
    Private Sub ToolStripMenuItem_Beenden_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem_Beenden.Click

        frmStatus.Close()
        Programm_beenden()

    End Sub

    Private Sub ToolStripMenuItemInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemInfo.Click
        frmInfo.Show()
    End Sub

    ''' <summary>
    ''' Enables or disables only these four items together; Refresh repaints at once so the new
    ''' state shows without waiting for the next paint.
    ''' </summary>
    Public Sub HauptformMenueDarstellung(ByVal Darstellen As Boolean)
        ToolStripMenuItem_Beenden.Enabled = Darstellen
        ToolStripMenuItemInfo.Enabled = Darstellen
        ToolStripMenuItemAuswertung.Enabled = Darstellen
        ToolStripMenuItemKonfigurationEinstellungen.Enabled = Darstellen
        Me.Refresh()

    End Sub

    ''' <summary>
    ''' Repeats the exit item's steps, so closing the window by its title bar ends the program the
    ''' same way as the menu.
    ''' </summary>
    Private Sub frmHauptform_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles MyBase.FormClosing
        frmStatus.Close()
        Programm_beenden()
    End Sub

    Private Sub frmHauptform_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Statusbar_Eintragen()
    End Sub

    Private Sub FernwartungStartenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemFernwartungStarten.Click
        FrmDownload.Fernwartung_starten()
    End Sub

    Private Sub ToolStripMenuItemHilfedateiÖffnen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemHilfedateiÖffnen.Click
        ' Looks for the PDF manual in the program's startup folder. A missing file is logged at
        ' the top log level and reported in a message box. An existing file is opened by
        ' Process.Start with its associated viewer, and any error from launching it is ignored.
        Dim Datei As String = Application.StartupPath & "\Sahne Anleitung.pdf"

        If Not IO.File.Exists(Datei) Then
            Meldung = "Kann Hilfedatei: " & Datei & " nicht finden."
            Protokoll.WriteEntry("ToolStripMenuItemHilfedateiAufrufen: " & Meldung, ProtokollEbene.Oberste)
            MsgBox(Meldung)
        Else
            Try
                Process.Start(Datei)
            Catch ex As Exception
            End Try
        End If

    End Sub

    Private Sub AnrToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AnrToolStripMenuItem.Click

        ' The recipient is set before the form is shown, so the feedback form sends to the support
        ' address.
        FeedbackReceiver.SMTPEmpfaenger = "info@vendor.example"
        FrmFeedback.Show()
        FrmFeedback.BringToFront()

    End Sub


    Private Sub ToolStripMenuItemKonfigurationEinstellungen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemKonfigurationEinstellungen.Click

        ' Disables the menu first so no other form can be embedded while this one is open.
        HauptformMenueDarstellung(False)
        anzeigeformular = New frmEinstAllgemein()
        anzeigeformular.TopLevel = False
        anzeigeformular.Parent = Me

        anzeigeformular.FormBorderStyle = FormBorderStyle.None
        anzeigeformular.WindowState = FormWindowState.Normal

        anzeigeformular.Show()

        ResizeFormular()

    End Sub

    Private Sub frmHauptform_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ResizeFormular()
    End Sub


    Public Sub ResizeFormular()
        ' Before either menu item has embedded a form, anzeigeformular is Nothing, and the Try
        ' swallows the resulting exception on Resize.
        Try
            anzeigeformular.Left = 0
            ' Starts below the menu bar so the embedded form does not cover the menu, and ends at the
            ' bottom of the window.
            anzeigeformular.Top = MenuLeiste.Height
            anzeigeformular.Height = Me.ClientSize.Height - MenuLeiste.Height
            anzeigeformular.Width = Me.Width
            anzeigeformular.Refresh()
        Catch ex As Exception


        End Try

    End Sub

    Private Sub ToolStripMenuItemAufNeueProgrammversionPrüfen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemAufNeueProgrammversionPrüfen.Click

        ' Checks only full releases against the current short version number. Silent = False lets
        ' the dialog show its result. The dialog is modal and disposed once it closes.
        Updatecheck.CheckforBeta = False
        Updatecheck.CheckforFull = True


        Updatecheck.URL_PHP_BETA = ""
        Updatecheck.URL_PHP_FULL = "https://www.vendor.example/Dateien/V5/Sahne/Sahne.php"
        Updatecheck.CurrentFullVersion = InterneProgrammVersionNummerKurz

        Updatecheck.ChangeURLPath = "https://www.vendor.example/Dateien/V5/Sahne/SahneChange.TXT"

        Updatecheck.Silent = False

        Dim Update As New FrmCheckforUpdates


        Update.ShowDialog()
        Update.Dispose()

    End Sub

    Private Sub ToolStripMenuItemChangeLogNeuerungenAnsehen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemChangeLogNeuerungenAnsehen.Click
        Dim ChangeLog As New FrmChangelog("https://www.vendor.example/Dateien/V5/Sahne/SahneChange.txt")

        ChangeLog.ShowDialog()
        ChangeLog.Dispose()

    End Sub

    Private Sub Timer_Uhrzeit_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_Uhrzeit.Tick
        ' Uses a 24-hour clock, for example 14:05.
        ToolStripStatusLabelUhrzeit.Text = Format(Now, "HH:mm")
    End Sub

    Public Sub Statusbar_Eintragen()

        If SAHNELizenz.Demoversion = False Then
            lblToolStripStatusLizenzende.Text = "Lizenz bis: " & Trim(SAHNELizenz.Endedatum.ToShortDateString)
            Try

                ' DateDiff is negative while the end date lies ahead, and Abs covers both sides.
                ' An end date 5 days ahead gives -5, so 5 < 10 turns the field pink. So does a
                ' date expired 3 days ago, while one that expired 12 days ago does not.
                If Math.Abs(DateDiff(DateInterval.Day, SAHNELizenz.Endedatum, Now)) < 10 Then
                    lblToolStripStatusLizenzende.BackColor = Color.Pink
                End If
            Catch ex As Exception

            End Try

        Else
            ' Without any licence the text says no licence was found. A demo licence shows its end
            ' date instead. Either way the field is pink.
            If Lizenz = False Then
                lblToolStripStatusLizenzende.Text = "Keine Lizenz gefunden - DEMOVERSION"
            Else
                lblToolStripStatusLizenzende.Text = "DEMO-Lizenz bis: " & Trim(SAHNELizenz.Endedatum.ToShortDateString)
            End If
            lblToolStripStatusLizenzende.BackColor = Color.Pink
        End If

    End Sub

    Private Sub ToolStripMenuItemAuswertung_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemAuswertung.Click

        ' Embeds a new frmStatus instance the same way the configuration item embeds its settings
        ' form.
        HauptformMenueDarstellung(False)
        anzeigeformular = New frmStatus()
        anzeigeformular.TopLevel = False
        anzeigeformular.Parent = Me

        anzeigeformular.FormBorderStyle = FormBorderStyle.None
        anzeigeformular.WindowState = FormWindowState.Normal

        anzeigeformular.Show()

        ResizeFormular()

    End Sub

    Private Sub ToolStripMenuItemProtokollordnerÖffnen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemProtokollordnerÖffnen.Click
        Protokollordneröffnen()
    End Sub
End Class
