''' <summary>
''' Shows the change log read from the address given to the constructor, or why it couldn't be
''' read.
''' </summary>
Public Class FrmChangelog
    Private ChangelogURL As String

    Public Sub New(ByVal URL As String)
        InitializeComponent()
        ChangelogURL = URL
    End Sub

    Private Sub FrmChangelog_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Cursor.Current = Cursors.WaitCursor
        Me.Text = "ChangeLog - Neuerungen (" & ChangelogURL & ")"
        txtChangelog.Text = Changelog_Lesen(ChangelogURL)
        Cursor.Current = Cursors.Default
    End Sub
End Class
