<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOptionen
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents txtI_Kennnummer As PureComponents.EntrySet.Controls.EditBox
    Friend WithEvents VisualExtender As PureComponents.EntrySet.Extenders.VisualExtender.VisualExtender
    Friend WithEvents ComboI_Bundesland As PureComponents.EntrySet.Controls.ComboBox
    Friend WithEvents lblI_Bundesland As PureComponents.EntrySet.Controls.Label
    Friend WithEvents lblI_KennNummer As PureComponents.EntrySet.Controls.Label
    Friend WithEvents GroupBoxSelektionsfelder As PureComponents.EntrySet.Controls.GroupBox
    Friend WithEvents grpIntrastat As PureComponents.EntrySet.Controls.GroupBox
    Friend WithEvents lblArtSelURegion As PureComponents.EntrySet.Controls.Label
    Friend WithEvents lblArtSelULand As PureComponents.EntrySet.Controls.Label
    Friend WithEvents lblSelStatWarNr As PureComponents.EntrySet.Controls.Label
    Friend WithEvents ComboArtSelStatWarNr As PureComponents.EntrySet.Controls.ComboBox
    Friend WithEvents ComboArtSelURegion As PureComponents.EntrySet.Controls.ComboBox
    Friend WithEvents ComboArtSelULand As PureComponents.EntrySet.Controls.ComboBox
    Friend WithEvents GroupBoxVorgang As PureComponents.EntrySet.Controls.GroupBox
    Friend WithEvents chkVorgangCheck4 As PureComponents.EntrySet.Controls.CheckBox
    Friend WithEvents chkVorgangCheck3 As PureComponents.EntrySet.Controls.CheckBox
    Friend WithEvents chkVorgangCheck2 As PureComponents.EntrySet.Controls.CheckBox
    Friend WithEvents chkVorgangCheck1 As PureComponents.EntrySet.Controls.CheckBox
    Friend WithEvents ComboGeschaeftsart4 As PureComponents.EntrySet.Controls.ComboBox
    Friend WithEvents ComboGeschaeftsart3 As PureComponents.EntrySet.Controls.ComboBox
    Friend WithEvents ComboGeschaeftsart2 As PureComponents.EntrySet.Controls.ComboBox
    Friend WithEvents ComboGeschaeftsart1 As PureComponents.EntrySet.Controls.ComboBox
    Friend WithEvents ComboVorgangart4 As PureComponents.EntrySet.Controls.ComboBox
    Friend WithEvents ComboVorgangart3 As PureComponents.EntrySet.Controls.ComboBox
    Friend WithEvents ComboVorgangart2 As PureComponents.EntrySet.Controls.ComboBox
    Friend WithEvents ComboVorgangart1 As PureComponents.EntrySet.Controls.ComboBox
    Friend WithEvents txtVorgangart4 As System.Windows.Forms.TextBox
    Friend WithEvents txtVorgangart3 As System.Windows.Forms.TextBox
    Friend WithEvents txtVorgangart2 As System.Windows.Forms.TextBox
    Friend WithEvents txtVorgangart1 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBoxMeldeverfahren As PureComponents.EntrySet.Controls.GroupBox
    Friend WithEvents TCMeldeverfahren As PureComponents.EntrySet.Controls.TabControl
    Friend WithEvents TPExport As PureComponents.EntrySet.Controls.TabPage
    Friend WithEvents TPImport As PureComponents.EntrySet.Controls.TabPage
    Friend WithEvents RadExportInfoblatt As PureComponents.EntrySet.Controls.RadioButton
    Friend WithEvents RadExportLiefland As PureComponents.EntrySet.Controls.RadioButton
    Friend WithEvents RadImportLiefland As PureComponents.EntrySet.Controls.RadioButton
    Friend WithEvents txtMeldeverfahrenImport As System.Windows.Forms.TextBox
    Friend WithEvents txtMeldeverfahrenExport As System.Windows.Forms.TextBox
    Friend WithEvents txtArtSelURegion As System.Windows.Forms.TextBox
    Friend WithEvents txtArtSelULand As System.Windows.Forms.TextBox
    Friend WithEvents txtArtSelStatWarNr As System.Windows.Forms.TextBox
    Friend WithEvents ComboArtBesMass As PureComponents.EntrySet.Controls.ComboBox
    Friend WithEvents lblArtBesMass As PureComponents.EntrySet.Controls.Label
    Friend WithEvents ComboArtGewichtIn As PureComponents.EntrySet.Controls.ComboBox
    Friend WithEvents lblArtGewichtIn As PureComponents.EntrySet.Controls.Label
    Friend WithEvents ComboArtGewStehtIn As PureComponents.EntrySet.Controls.ComboBox
    Friend WithEvents lblArtGewStehtIn As PureComponents.EntrySet.Controls.Label
    Friend WithEvents RadExportRechLand As PureComponents.EntrySet.Controls.RadioButton
    Friend WithEvents lblInfoblattbezeichnung As PureComponents.EntrySet.Controls.Label
    Friend WithEvents ComboInfoblattbezeichnung As PureComponents.EntrySet.Controls.ComboBox
    Friend WithEvents txtArtGewStehtIn As System.Windows.Forms.TextBox
    Friend WithEvents chkEXPORTNURMITUSTDID As PureComponents.EntrySet.Controls.CheckBox
End Class
