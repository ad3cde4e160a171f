''' <summary>
''' Kennwortabfrage: der Aufrufer setzt das erwartete Kennwort in lblKennwortVorgabe (unsichtbar).
''' OK gibt DialogResult.OK nur bei übereinstimmendem Kennwort zurück, sonst bleibt der Dialog offen.
''' </summary>
Public Class frmPasswordInputBox

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        If txtKennwort.Text = lblKennwortVorgabe.Text Then
            Me.DialogResult = DialogResult.OK
        Else
            lblHinweis.Text = "Das Kennwort ist falsch."
            txtKennwort.Clear()
            txtKennwort.Focus()
        End If
    End Sub

End Class
