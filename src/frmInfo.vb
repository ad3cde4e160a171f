''' <summary>
''' About window: the program's name and version and the state of the licence (end date or demo).
''' </summary>
Public Class frmInfo

    Private Sub frmInfo_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        lblProgramm.Text = Application.ProductName & vbNewLine & My.Application.Info.Description
        lblVersion.Text = GetProgrammversion(True)
        ' Gleiche Unterscheidung wie in der Statusleiste des Hauptfensters.
        If SAHNELizenz.Demoversion = False Then
            lblLizenz.Text = "Lizenziert für: " & SAHNELizenz.KdName & vbNewLine & "Lizenz bis: " & SAHNELizenz.Endedatum.ToShortDateString
        ElseIf Lizenz = False Then
            lblLizenz.Text = "Keine Lizenz gefunden - DEMOVERSION"
        Else
            lblLizenz.Text = "DEMO-Lizenz bis: " & SAHNELizenz.Endedatum.ToShortDateString
        End If
    End Sub

    Private Sub cmdOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdOK.Click
        Me.Close()
    End Sub
End Class
