''' <summary>
''' Hosts one settings page at a time as a borderless child form inside this window, kept in
''' Einstform. The page-switch method replaces that page, and the resize method fits it beside the
''' left and top panels. Loading clears Einstform and shows the options page through a simulated
''' button click. Closing closes the hosted page and calls the main form's menu display with True.
''' The database reorganisation page opens only after a password dialog, reached by double-clicking
''' an image, returns OK; this sets a flag that holds for the life of this window.
''' </summary>
Public Class frmEinstAllgemein
    ''' <summary>
    ''' Stays False until the password dialog returns OK and is checked before the reorganisation
    ''' page opens.
    ''' </summary>
    Dim SQLFreischaltung As Boolean = False

    Private Sub cmdBenutzer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Open_Form_by_Name("frmEinstAllgBenutzer")
    End Sub

    Private Sub cmdExit_Click(sender As System.Object, e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub

    Private Sub frmEinstAllgemein_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            Einstform.Close()
        Catch ex As Exception
        End Try
        frmHauptform.HauptformMenueDarstellung(True)
    End Sub

    Private Sub frmEinst_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Cleared so the first page switch neither matches nor tries to close a page left over
        ' from before.
        Einstform = Nothing
        Me.lblDEMO.Visible = SAHNELizenz.Demoversion
        ' PerformClick runs cmdOptionen_Click, so the options page is the first one shown.
        cmdOptionen.PerformClick()
    End Sub

    Private Sub cmdOptionen_Click(sender As System.Object, e As System.EventArgs) Handles cmdOptionen.Click
        Me.Open_Form_by_Name("frmOptionen")
    End Sub

    Private Sub frmEinstAllgemein_Resize(sender As Object, e As System.EventArgs) Handles Me.Resize
        ResizeForm()
    End Sub

    Public Sub ResizeForm()
        ' Any exception is swallowed, for example when no page is hosted yet and Einstform is
        ' Nothing.
        Try
            Einstform.Refresh()
            Einstform.Left = Panellinks.Width
            Einstform.Top = Paneloben.Height

            Einstform.Width = Me.Width - Panellinks.Width
            ' For example, a height of 600 with a 50 top panel and a 24 menu bar gives 600 - 50 -
            ' 24 - 20 = 506.
            Einstform.Height = Me.Height - Paneloben.Height - frmHauptform.MenuLeiste.Height - 20
            Einstform.Refresh()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Names compare case-insensitively, so reopening the page already shown does nothing; a page
    ''' that closed itself (its own Exit) is opened anew.
    ''' </summary>
    Public Sub Open_Form_by_Name(ByVal Formularname As String)
        If Not IsNothing(Einstform) AndAlso Not Einstform.IsDisposed Then
            If Einstform.Name.ToUpper = Formularname.ToUpper Then Exit Sub
        End If
        Try
            ' Any exception, such as Einstform being Nothing, is ignored so the new page still
            ' opens.
            Einstform.Close()
        Catch ex As Exception
        End Try
        Cursor.Current = Cursors.WaitCursor
        Try
            Einstform = ObjectFinder.CreateForm(Formularname)
            ' A form must stop being top-level before it can take a control as its parent, so this
            ' line comes before Parent is set.
            Einstform.TopLevel = False
            Einstform.Parent = Me
            Einstform.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            Einstform.Show()
        Catch ex As Exception
            MessageBox.Show("Das Formular: " & Formularname & " konnte nicht geöffnet werden - stimmt die Schreibweise?")
            Exit Sub
        End Try
        Cursor.Current = Cursors.Default
        ResizeForm()
    End Sub

    Private Sub cmdStammdaten_Click(sender As System.Object, e As System.EventArgs) Handles cmdStammdaten.Click
        Open_Form_by_Name("frmLaenderliste")
    End Sub

    Private Sub cmdFBDBView_Click(sender As System.Object, e As System.EventArgs) Handles cmdFBDBView.Click
        If SQLFreischaltung Then
            FBDataBaseConnection_for_Reorg = Nothing
            Open_Form_by_Name("frmEinstReorgFBSql")
        Else
            MessageBox.Show("Für diesen Zugriff ist eine Freischaltung notwendig - bitte Allerex kontaktieren!")
        End If
    End Sub

    Private Sub PBoxCS_DoubleClick(sender As System.Object, e As System.EventArgs) Handles PBoxCS.DoubleClick
        frmPasswordInputBox.lblKennwortVorgabe.Text = "****"
        Dim Resultat As System.Windows.Forms.DialogResult = frmPasswordInputBox.ShowDialog()
        If Resultat = DialogResult.OK Then
            Me.SQLFreischaltung = True
        End If
        ' After disposal, the next double-click gets a freshly created default instance of the
        ' dialog.
        frmPasswordInputBox.Dispose()
    End Sub
End Class
