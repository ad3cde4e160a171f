''' <summary>
''' About window: the program's name and version and the state of the licence (end date or demo).
''' </summary>
Public Class frmInfo

    Private Sub frmInfo_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        lblProgramm.Text = Application.ProductName & vbNewLine & My.Application.Info.Description
        lblVersion.Text = GetProgrammversion(True)
        ' Der Lizenzstand, wie ihn die Statusleiste des Hauptfensters zeigt.
        lblLizenz.Text = frmHauptform.lblToolStripStatusLizenzende.Text
    End Sub

    Private Sub cmdOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdOK.Click
        Me.Close()
    End Sub
End Class
