' Form code that restores the BPPARAMETER record into the controls on load, fills the evaluation
' year and month pickers, and writes the record back on closing.
Option Strict Off
Option Explicit On

Imports System.Data.SqlClient
Imports PureComponents.EntrySet.Collections
Imports System.ComponentModel


Partial Public Class frmStatus
    Inherits System.Windows.Forms.Form

#Region "variablen"
#End Region

    Private Sub frmStatus_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Uses the same table name and key as the binding in Load, so the values go back to the
        ' record they came from.
        FBFormulardatenSavePure_Tabname(Me, "BPPARAMETER", 1, Nothing)
        Try
            ' Any error while closing the companion form is swallowed so that closing continues.
            Einstform.Close()
        Catch ex As Exception
        End Try
        frmHauptform.HauptformMenueDarstellung(True)
    End Sub

    Private Sub frmStatus_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Datenbindung_Herstellen_Pure(Me, "BPPARAMETER", 1, Nothing)

        Dim x As Integer = 0
        ' Counting down from 10 to -1 adds the years in ascending order: year Y gives Y-10 through
        ' Y+1, twelve entries.
        For x = 10 To -1 Step -1
            ComboAuswertJahr.Items.Add(Year(Now) - x)
        Next
        ' In January the previous year is chosen with month index 12; in other months the index is
        ' Month-1.
        If Month(Now) = 1 Then
            ComboAuswertJahr.Text = Year(Now) - 1
            ComboAuswertMonat.SelectedIndex = 12
        Else
            ComboAuswertJahr.Text = Year(Now)
            ComboAuswertMonat.SelectedIndex = Month(Now) - 1
        End If

        cmdDiagnose.Visible = IsIde()

        chkAuswertungImport.Checked = False
        chkAuswertungExport.Checked = False
    End Sub

    Private Sub cmdOrdnerOeffnen_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdOrdnerOeffnen.Click
        Dim oPSinfo As New ProcessStartInfo
        oPSinfo.FileName = txtAusgabeOrdner.Text
        oPSinfo.WindowStyle = ProcessWindowStyle.Normal
        Try
            System.Diagnostics.Process.Start(oPSinfo)
        Catch ex As Exception
        End Try
        Try
            ' Runs whether or not the folder opened, so the path is still copied when starting it
            ' fails.
            Clipboard.SetText(oPSinfo.FileName)
        Catch ex As Exception
        End Try
    End Sub
End Class
