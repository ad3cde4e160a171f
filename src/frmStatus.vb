' Declares the form's controls, a BackgroundWorker and private counters and flags, and supplies a
' constructor that builds the controls and a Dispose that releases the designer's component
' container before the base form's own cleanup.
#Region " Option Definitions "

Option Strict On

#End Region

#Region " Imports "

Imports PureComponents.EntrySet.Controls

Imports System.Data.OleDb

#End Region

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmStatus
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods with Handles clauses receive these controls' events; each field
    ''' stays Nothing until something assigns it.
    ''' </summary>
    Friend WithEvents VisualExtender As PureComponents.EntrySet.Extenders.VisualExtender.VisualExtender
    Friend WithEvents lblAuswertMonat As PureComponents.EntrySet.Controls.Label
    Friend WithEvents ComboAuswertJahr As PureComponents.EntrySet.Controls.ComboBox
    Friend WithEvents lblAuswertJahr As PureComponents.EntrySet.Controls.Label
    Friend WithEvents ComboAuswertMonat As PureComponents.EntrySet.Controls.ComboBox
    Friend WithEvents cmdStart As PureComponents.EntrySet.Controls.Button
    Friend WithEvents pBarFortschritt As System.Windows.Forms.ProgressBar
    Friend WithEvents lblFortschritt As PureComponents.EntrySet.Controls.Label
    Friend WithEvents GroupBoxZeitrahmen As PureComponents.EntrySet.Controls.GroupBox
    Friend WithEvents cmdAbbruch As PureComponents.EntrySet.Controls.Button
    Friend WithEvents GroupBoxZieldatei As PureComponents.EntrySet.Controls.GroupBox
    ''' <summary>
    ''' A BackgroundWorker runs its DoWork handler on a thread-pool thread.
    ''' </summary>
    Friend WithEvents BGWAuswertung As System.ComponentModel.BackgroundWorker
    Friend WithEvents cmdOrdnerOeffnen As PureComponents.EntrySet.Controls.Button
    Friend WithEvents cmdDiagnose As PureComponents.EntrySet.Controls.Button
    Friend WithEvents cmdAusgabedatei As PureComponents.EntrySet.Controls.Button
    Friend WithEvents txtAusgabeOrdner As PureComponents.EntrySet.Controls.EditBox
    Friend WithEvents chkAuswertungExport As PureComponents.EntrySet.Controls.CheckBox
    Friend WithEvents chkAuswertungImport As PureComponents.EntrySet.Controls.CheckBox
    Friend WithEvents grpBoxVorgangfilter As PureComponents.EntrySet.Controls.GroupBox
    Friend WithEvents txtVorgangfilter As PureComponents.EntrySet.Controls.EditBox
    Friend WithEvents lblVorgangfilter As PureComponents.EntrySet.Controls.Label
    Friend WithEvents Paneloben As System.Windows.Forms.Panel
    Friend WithEvents PBoxCS As System.Windows.Forms.PictureBox
    Friend WithEvents lblUeberschrift As PureComponents.EntrySet.Controls.Label
    Friend WithEvents cmdExit As System.Windows.Forms.Button

#Region " Declarations "
    ''' <summary>
    ''' Class-level Dim makes these Private fields of each form instance, starting at False or 0 and
    ''' visible to every method of this class.
    ''' </summary>
    Dim Vorgangcheck1 As Boolean = False
    Dim Vorgangcheck2 As Boolean = False
    Dim Vorgangcheck3 As Boolean = False
    Dim Vorgangcheck4 As Boolean = False
    Dim Vorgangart1 As Integer = 0
    Dim Vorgangart2 As Integer = 0
    Dim Vorgangart3 As Integer = 0
    Dim Vorgangart4 As Integer = 0
    Dim GEschaeftsart1 As Integer = 0
    Dim GEschaeftsart2 As Integer = 0
    Dim GEschaeftsart3 As Integer = 0
    Dim GEschaeftsart4 As Integer = 0
    Dim Vorgangmaxanzahl As Integer = 0
    Dim Anzahl_Tage As Integer = 0
    Dim Abbruch_Geklickt As Boolean = False
    ''' <summary>
    ''' Starts as an empty string rather than Nothing, so string operations on it do not throw
    ''' before a name is set.
    ''' </summary>
    Dim ExportDateiname As String = ""

#End Region

    ''' <summary>
    ''' InitializeComponent must run here so the control fields exist before any other code uses
    ''' them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' disposing is False when called from the finalizer, where managed objects must not be
            ' touched; the Nothing check covers a container that was never created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Sits in Finally so the base form still releases its resources even if disposing the
            ' container throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
