Partial Public Class frmOptionen
    Inherits System.Windows.Forms.Form

#Region "Formular Closing"
''' <summary>
''' The handler never reads e, so the settings are written on every close, whatever the CloseReason.
''' It never sets e.Cancel, so the dialog always closes afterwards.
''' </summary>
Private Sub frmOptionen_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Cursor.Current only holds while the UI thread stays busy. The save and the pause below
        ' run on that thread, so the wait cursor stays visible until the reset.
        Cursor.Current = Cursors.WaitCursor

        ' Die Art der Sicherung ist eine andere als in anderen Tabellen -> Sichern
        ' in einem Rutsch - also ein Datensatz!
        FBFormulardatenSavePure_Tabname(Me, "BPPARAMETER", 1, Nothing)
        ' This blocks the UI thread for 500 ms after the save returns. The form cannot repaint or
        ' respond during that time, and every close of the dialog takes at least half a second
        ' longer.
        System.Threading.Thread.Sleep(500)

        ' If the save call throws, this line is skipped and the exception leaves the FormClosing
        ' handler. Any new step added between the two cursor lines has the same effect when it
        ' fails.
        Cursor.Current = Cursors.Default
    End Sub
#End Region


End Class
