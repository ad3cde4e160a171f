<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmEinstReorgFBSql
    Inherits System.Windows.Forms.Form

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

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim VisualExtenderBackground1 As PureComponents.EntrySet.Extenders.VisualExtender.Background = New PureComponents.EntrySet.Extenders.VisualExtender.Background
        Dim VisualExtenderBackground2 As PureComponents.EntrySet.Extenders.VisualExtender.Background = New PureComponents.EntrySet.Extenders.VisualExtender.Background
        Dim VisualExtenderBackgrounds1 As PureComponents.EntrySet.Extenders.VisualExtender.Backgrounds = New PureComponents.EntrySet.Extenders.VisualExtender.Backgrounds
        Dim VisualExtenderBackgroundStyle1 As PureComponents.EntrySet.Extenders.VisualExtender.BackgroundStyle = New PureComponents.EntrySet.Extenders.VisualExtender.BackgroundStyle
        Dim VisualExtenderCaptionControlStyle1 As PureComponents.EntrySet.Extenders.VisualExtender.CaptionControlStyle = New PureComponents.EntrySet.Extenders.VisualExtender.CaptionControlStyle
        Dim VisualExtenderCaptionControlStyle2 As PureComponents.EntrySet.Extenders.VisualExtender.CaptionControlStyle = New PureComponents.EntrySet.Extenders.VisualExtender.CaptionControlStyle
        Dim VisualExtenderCaptionControlStyle3 As PureComponents.EntrySet.Extenders.VisualExtender.CaptionControlStyle = New PureComponents.EntrySet.Extenders.VisualExtender.CaptionControlStyle
        Dim VisualExtenderCaptionControlStyle4 As PureComponents.EntrySet.Extenders.VisualExtender.CaptionControlStyle = New PureComponents.EntrySet.Extenders.VisualExtender.CaptionControlStyle
        Dim VisualExtenderHyperlinks1 As PureComponents.EntrySet.Extenders.VisualExtender.Hyperlinks = New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlinks
        Dim VisualExtenderHyperlinkStyle1 As PureComponents.EntrySet.Extenders.VisualExtender.HyperlinkStyle = New PureComponents.EntrySet.Extenders.VisualExtender.HyperlinkStyle
        Dim ButtonStyle1 As PureComponents.EntrySet.Controls.ButtonStyle = New PureComponents.EntrySet.Controls.ButtonStyle
        Dim ButtonStyle2 As PureComponents.EntrySet.Controls.ButtonStyle = New PureComponents.EntrySet.Controls.ButtonStyle
        Dim ButtonStyle3 As PureComponents.EntrySet.Controls.ButtonStyle = New PureComponents.EntrySet.Controls.ButtonStyle
        Dim ButtonStyle4 As PureComponents.EntrySet.Controls.ButtonStyle = New PureComponents.EntrySet.Controls.ButtonStyle
        Dim ButtonStyle5 As PureComponents.EntrySet.Controls.ButtonStyle = New PureComponents.EntrySet.Controls.ButtonStyle
        Dim EditBoxControlStyle1 As PureComponents.EntrySet.Controls.EditBoxStyle = New PureComponents.EntrySet.Controls.EditBoxStyle
        Dim EditBoxControlStyle2 As PureComponents.EntrySet.Controls.EditBoxStyle = New PureComponents.EntrySet.Controls.EditBoxStyle
        Dim EditBoxControlStyle3 As PureComponents.EntrySet.Controls.EditBoxStyle = New PureComponents.EntrySet.Controls.EditBoxStyle
        Dim EditBoxControlStyle4 As PureComponents.EntrySet.Controls.EditBoxStyle = New PureComponents.EntrySet.Controls.EditBoxStyle
        Dim EditBoxControlStyle5 As PureComponents.EntrySet.Controls.EditBoxStyle = New PureComponents.EntrySet.Controls.EditBoxStyle
        Dim ControlProgressStyle1 As PureComponents.EntrySet.Controls.ControlProgressStyle = New PureComponents.EntrySet.Controls.ControlProgressStyle
        Dim ControlProgressStyle2 As PureComponents.EntrySet.Controls.ControlProgressStyle = New PureComponents.EntrySet.Controls.ControlProgressStyle
        Dim ControlProgressStyle3 As PureComponents.EntrySet.Controls.ControlProgressStyle = New PureComponents.EntrySet.Controls.ControlProgressStyle
        Dim ControlProgressStyle4 As PureComponents.EntrySet.Controls.ControlProgressStyle = New PureComponents.EntrySet.Controls.ControlProgressStyle
        Dim ControlProgressStyle5 As PureComponents.EntrySet.Controls.ControlProgressStyle = New PureComponents.EntrySet.Controls.ControlProgressStyle
        Dim ScreenTip1 As PureComponents.EntrySet.Controls.ScreenTip = New PureComponents.EntrySet.Controls.ScreenTip
        Dim StickyLabel1 As PureComponents.EntrySet.Controls.StickyLabel = New PureComponents.EntrySet.Controls.StickyLabel
        Dim TabButtonStyle1 As PureComponents.EntrySet.Controls.TabButtonStyle = New PureComponents.EntrySet.Controls.TabButtonStyle
        Dim TabControlStyle1 As PureComponents.EntrySet.Controls.TabControlStyle = New PureComponents.EntrySet.Controls.TabControlStyle
        Dim TabButtonStyle2 As PureComponents.EntrySet.Controls.TabButtonStyle = New PureComponents.EntrySet.Controls.TabButtonStyle
        Dim TabControlStyle2 As PureComponents.EntrySet.Controls.TabControlStyle = New PureComponents.EntrySet.Controls.TabControlStyle
        Dim TabButtonStyle3 As PureComponents.EntrySet.Controls.TabButtonStyle = New PureComponents.EntrySet.Controls.TabButtonStyle
        Dim TabControlStyle3 As PureComponents.EntrySet.Controls.TabControlStyle = New PureComponents.EntrySet.Controls.TabControlStyle
        Dim ControlsLightGridBackgroundStyle1 As PureComponents.EntrySet.Lists.LightGridBackgroundStyle = New PureComponents.EntrySet.Lists.LightGridBackgroundStyle
        Dim ControlsLightGridBandStyle1 As PureComponents.EntrySet.Lists.LightGridBandStyle = New PureComponents.EntrySet.Lists.LightGridBandStyle
        Dim ControlsLightGridColumnHeaderStyle1 As PureComponents.EntrySet.Lists.LightGridColumnHeaderStyle = New PureComponents.EntrySet.Lists.LightGridColumnHeaderStyle
        Dim LightGridFilterStyle1 As PureComponents.EntrySet.Lists.LightGridFilterStyle = New PureComponents.EntrySet.Lists.LightGridFilterStyle
        Dim ControlsLightGridFxRowStyle1 As PureComponents.EntrySet.Lists.LightGridFxRowStyle = New PureComponents.EntrySet.Lists.LightGridFxRowStyle
        Dim ControlsLightGridHeaderStyle1 As PureComponents.EntrySet.Lists.LightGridHeaderStyle = New PureComponents.EntrySet.Lists.LightGridHeaderStyle
        Dim ControlsLightGridImageResources1 As PureComponents.EntrySet.Lists.LightGridImageResources = New PureComponents.EntrySet.Lists.LightGridImageResources
        Dim ControlsLightGridInsertStyle1 As PureComponents.EntrySet.Lists.LightGridInsertStyle = New PureComponents.EntrySet.Lists.LightGridInsertStyle
        Dim ControlsLightGridListNavigatorStyle1 As PureComponents.EntrySet.Lists.LightGridListNavigatorStyle = New PureComponents.EntrySet.Lists.LightGridListNavigatorStyle
        Dim ControlsLightGridListStyle1 As PureComponents.EntrySet.Lists.LightGridListStyle = New PureComponents.EntrySet.Lists.LightGridListStyle
        Dim ControlsLightGridLocalization1 As PureComponents.EntrySet.Lists.LightGridLocalization = New PureComponents.EntrySet.Lists.LightGridLocalization
        Dim ControlsLightGridLocalizationEditorValidation1 As PureComponents.EntrySet.Lists.LightGridLocalizationEditorValidation = New PureComponents.EntrySet.Lists.LightGridLocalizationEditorValidation
        Dim LightGridLocalizationFilterMenu1 As PureComponents.EntrySet.Lists.LightGridLocalizationFilterMenu = New PureComponents.EntrySet.Lists.LightGridLocalizationFilterMenu
        Dim ControlsLightGridLocalizationFilterRow1 As PureComponents.EntrySet.Lists.LightGridLocalizationFilterRow = New PureComponents.EntrySet.Lists.LightGridLocalizationFilterRow
        Dim ControlsLightGridLocalizationListNavigatorRow1 As PureComponents.EntrySet.Lists.LightGridLocalizationListNavigatorRow = New PureComponents.EntrySet.Lists.LightGridLocalizationListNavigatorRow
        Dim ControlsLightGridLocalizationTotalRow1 As PureComponents.EntrySet.Lists.LightGridLocalizationTotalRow = New PureComponents.EntrySet.Lists.LightGridLocalizationTotalRow
        Dim ControlsLightGridRowHeaderStyle1 As PureComponents.EntrySet.Lists.LightGridRowHeaderStyle = New PureComponents.EntrySet.Lists.LightGridRowHeaderStyle
        Dim ControlsLightGridStatusRowStyle1 As PureComponents.EntrySet.Lists.LightGridStatusRowStyle = New PureComponents.EntrySet.Lists.LightGridStatusRowStyle
        Dim ControlsLightGridStyle1 As PureComponents.EntrySet.Lists.LightGridStyle = New PureComponents.EntrySet.Lists.LightGridStyle
        Dim ControlsLightGridTotalRowStyle1 As PureComponents.EntrySet.Lists.LightGridTotalRowStyle = New PureComponents.EntrySet.Lists.LightGridTotalRowStyle
        Dim MarkStyle1 As PureComponents.EntrySet.MarkStyle = New PureComponents.EntrySet.MarkStyle
        Dim MarkStyle2 As PureComponents.EntrySet.MarkStyle = New PureComponents.EntrySet.MarkStyle
        Dim MarkStyle3 As PureComponents.EntrySet.MarkStyle = New PureComponents.EntrySet.MarkStyle
        Dim MarkStyle4 As PureComponents.EntrySet.MarkStyle = New PureComponents.EntrySet.MarkStyle
        Dim MarkStyle5 As PureComponents.EntrySet.MarkStyle = New PureComponents.EntrySet.MarkStyle
        Dim MarkStyle6 As PureComponents.EntrySet.MarkStyle = New PureComponents.EntrySet.MarkStyle
        Dim MarkStyle7 As PureComponents.EntrySet.MarkStyle = New PureComponents.EntrySet.MarkStyle
        Dim MarkStyle8 As PureComponents.EntrySet.MarkStyle = New PureComponents.EntrySet.MarkStyle
        Dim MarkStyle9 As PureComponents.EntrySet.MarkStyle = New PureComponents.EntrySet.MarkStyle
        Dim MarkStyle10 As PureComponents.EntrySet.MarkStyle = New PureComponents.EntrySet.MarkStyle
        Dim VisualExtenderRequiredSigns1 As PureComponents.EntrySet.Extenders.VisualExtender.RequiredSigns = New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSigns
        Dim VisualExtenderRequiredSignStyle1 As PureComponents.EntrySet.Extenders.VisualExtender.RequiredSignStyle = New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSignStyle
        Dim Resources1 As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmEinstReorgFBSql))
        Dim ScreenTip2 As PureComponents.EntrySet.Controls.ScreenTip = New PureComponents.EntrySet.Controls.ScreenTip
        Dim ScreenTip3 As PureComponents.EntrySet.Controls.ScreenTip = New PureComponents.EntrySet.Controls.ScreenTip
        Dim ScreenTip4 As PureComponents.EntrySet.Controls.ScreenTip = New PureComponents.EntrySet.Controls.ScreenTip
        Dim ScreenTip5 As PureComponents.EntrySet.Controls.ScreenTip = New PureComponents.EntrySet.Controls.ScreenTip
        Dim StickyLabel2 As PureComponents.EntrySet.Controls.StickyLabel = New PureComponents.EntrySet.Controls.StickyLabel
        Dim StickyLabel3 As PureComponents.EntrySet.Controls.StickyLabel = New PureComponents.EntrySet.Controls.StickyLabel
        Dim StickyLabel4 As PureComponents.EntrySet.Controls.StickyLabel = New PureComponents.EntrySet.Controls.StickyLabel
        Dim StickyLabel5 As PureComponents.EntrySet.Controls.StickyLabel = New PureComponents.EntrySet.Controls.StickyLabel
        Dim VisualExtenderTheme1 As PureComponents.EntrySet.Extenders.VisualExtender.Theme = New PureComponents.EntrySet.Extenders.VisualExtender.Theme
        Dim VisualExtenderShadow1 As PureComponents.EntrySet.Extenders.VisualExtender.Shadow = New PureComponents.EntrySet.Extenders.VisualExtender.Shadow
        Dim VisualExtenderImageStyle1 As PureComponents.EntrySet.Extenders.VisualExtender.ImageStyle = New PureComponents.EntrySet.Extenders.VisualExtender.ImageStyle
        Dim VisualExtenderTitles1 As PureComponents.EntrySet.Extenders.VisualExtender.Titles = New PureComponents.EntrySet.Extenders.VisualExtender.Titles
        Dim VisualExtenderTitleStrip1 As PureComponents.EntrySet.Extenders.VisualExtender.TitleStrip = New PureComponents.EntrySet.Extenders.VisualExtender.TitleStrip
        Dim VisualExtenderTitleStyle1 As PureComponents.EntrySet.Extenders.VisualExtender.TitleStyle = New PureComponents.EntrySet.Extenders.VisualExtender.TitleStyle
        Dim VisualExtenderWatermarkStyle1 As PureComponents.EntrySet.Extenders.VisualExtender.WatermarkStyle = New PureComponents.EntrySet.Extenders.VisualExtender.WatermarkStyle
        Dim VisualExtenderCaptions1 As PureComponents.EntrySet.Extenders.VisualExtender.Captions = New PureComponents.EntrySet.Extenders.VisualExtender.Captions
        Dim VisualExtenderCaptionStyle1 As PureComponents.EntrySet.Extenders.VisualExtender.CaptionStyle = New PureComponents.EntrySet.Extenders.VisualExtender.CaptionStyle
        Me.PanelOben = New System.Windows.Forms.Panel
        Me.lblHeadline = New System.Windows.Forms.Label
        Me.VisualExtender = New PureComponents.EntrySet.Extenders.VisualExtender.VisualExtender(Me.components)
        Me.lblCSVExportOrdner = New PureComponents.EntrySet.Controls.Label
        Me.txtSQL_FBCSVExportOrdner = New PureComponents.EntrySet.Controls.EditBox
        Me.cmdCSVExportOrdner = New PureComponents.EntrySet.Controls.Button
        Me.cmdExportieren = New PureComponents.EntrySet.Controls.Button
        Me.DGVFBSQL = New PureComponents.EntrySet.Lists.LightGrid
        Me.txtSQL_FBExportLimiter = New PureComponents.EntrySet.Controls.EditBox
        Me.lblFBSQLExportLimiter = New PureComponents.EntrySet.Controls.Label
        Me.TC_FBSQL = New PureComponents.EntrySet.Controls.TabControl
        Me.TP_FBSQLTabellen = New PureComponents.EntrySet.Controls.TabPage
        Me.cmdLimiter = New System.Windows.Forms.Button
        Me.lblSQLQuery = New PureComponents.EntrySet.Controls.Label
        Me.txtSQLQuery = New PureComponents.EntrySet.Controls.EditBox
        Me.txtSQL_FBSkipLimiter = New PureComponents.EntrySet.Controls.EditBox
        Me.lblFBSQLSkip = New System.Windows.Forms.Label
        Me.LBox_FBsqltabellen = New System.Windows.Forms.ListBox
        Me.cmdVorschau = New PureComponents.EntrySet.Controls.Button
        Me.cmdcsvOrdnerÖffnen = New PureComponents.EntrySet.Controls.Button
        Me.TP_SQLStatement = New PureComponents.EntrySet.Controls.TabPage
        Me.cmdSQLStatement = New PureComponents.EntrySet.Controls.Button
        Me.txtSQLStatement = New PureComponents.EntrySet.Controls.EditBox
        Me.lblSQLStatementHinweis = New PureComponents.EntrySet.Controls.Label
        Me.cmdNoLimit = New System.Windows.Forms.Button
        Me.PanelOben.SuspendLayout()
        CType(Me.VisualExtender, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblCSVExportOrdner, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSQL_FBCSVExportOrdner, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmdCSVExportOrdner, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmdExportieren, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGVFBSQL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSQL_FBExportLimiter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblFBSQLExportLimiter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TC_FBSQL, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TC_FBSQL.SuspendLayout()
        Me.TP_FBSQLTabellen.SuspendLayout()
        CType(Me.lblSQLQuery, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSQLQuery, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSQL_FBSkipLimiter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmdVorschau, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmdcsvOrdnerÖffnen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TP_SQLStatement.SuspendLayout()
        CType(Me.cmdSQLStatement, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSQLStatement, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblSQLStatementHinweis, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelOben
        '
        Me.PanelOben.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        VisualExtenderBackground1.Visible = False
        Me.VisualExtender.SetBackground(Me.PanelOben, VisualExtenderBackground1)
        Dim VisualExtenderCaption3 As PureComponents.EntrySet.Extenders.VisualExtender.Caption = New PureComponents.EntrySet.Extenders.VisualExtender.Caption
        VisualExtenderCaption3.Description = ""
        VisualExtenderCaption3.Text = "Caption"
        VisualExtenderCaption3.Underline = False
        VisualExtenderCaption3.VisibleCaption = False
        VisualExtenderCaption3.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.PanelOben, VisualExtenderCaption3)
        Me.PanelOben.Controls.Add(Me.lblHeadline)
        Me.PanelOben.Dock = System.Windows.Forms.DockStyle.Top
        Dim VisualExtenderFlag2 As PureComponents.EntrySet.Extenders.VisualExtender.Flag = New PureComponents.EntrySet.Extenders.VisualExtender.Flag
        VisualExtenderFlag2.Visible = False
        Me.VisualExtender.SetFlag(Me.PanelOben, VisualExtenderFlag2)
        Dim VisualExtenderHyperlink2 As PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink = New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink
        VisualExtenderHyperlink2.Visible = False
        Me.VisualExtender.SetHyperlink(Me.PanelOben, VisualExtenderHyperlink2)
        Me.PanelOben.Location = New System.Drawing.Point(0, 0)
        Me.PanelOben.Name = "PanelOben"
        Dim VisualExtenderRequiredSign2 As PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign = New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign
        VisualExtenderRequiredSign2.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.PanelOben, VisualExtenderRequiredSign2)
        Dim VisualExtenderShadow2 As PureComponents.EntrySet.Extenders.VisualExtender.Shadow = New PureComponents.EntrySet.Extenders.VisualExtender.Shadow
        VisualExtenderShadow2.Visible = False
        Me.VisualExtender.SetShadow(Me.PanelOben, VisualExtenderShadow2)
        Me.PanelOben.Size = New System.Drawing.Size(730, 41)
        Me.VisualExtender.SetStyleSource(Me.PanelOben, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Style)
        Me.PanelOben.TabIndex = 1
        Dim VisualExtenderTitle2 As PureComponents.EntrySet.Extenders.VisualExtender.Title = New PureComponents.EntrySet.Extenders.VisualExtender.Title
        VisualExtenderTitle2.SubtitleText = "Subtitle text / description"
        VisualExtenderTitle2.TitleText = "Title"
        VisualExtenderTitle2.VisibleTitleStrip = False
        Me.VisualExtender.SetTitle(Me.PanelOben, VisualExtenderTitle2)
        '
        'lblHeadline
        '
        Me.lblHeadline.AutoSize = True
        Me.lblHeadline.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Dim VisualExtenderCaption4 As PureComponents.EntrySet.Extenders.VisualExtender.Caption = New PureComponents.EntrySet.Extenders.VisualExtender.Caption
        VisualExtenderCaption4.Description = ""
        VisualExtenderCaption4.Text = "Caption"
        VisualExtenderCaption4.Underline = False
        VisualExtenderCaption4.VisibleCaption = False
        VisualExtenderCaption4.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.lblHeadline, VisualExtenderCaption4)
        Dim VisualExtenderFlag3 As PureComponents.EntrySet.Extenders.VisualExtender.Flag = New PureComponents.EntrySet.Extenders.VisualExtender.Flag
        VisualExtenderFlag3.Visible = False
        Me.VisualExtender.SetFlag(Me.lblHeadline, VisualExtenderFlag3)
        Me.lblHeadline.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!)
        Dim VisualExtenderHyperlink3 As PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink = New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink
        VisualExtenderHyperlink3.Visible = False
        Me.VisualExtender.SetHyperlink(Me.lblHeadline, VisualExtenderHyperlink3)
        Me.lblHeadline.Location = New System.Drawing.Point(12, 9)
        Me.lblHeadline.Name = "lblHeadline"
        Dim VisualExtenderRequiredSign3 As PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign = New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign
        VisualExtenderRequiredSign3.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.lblHeadline, VisualExtenderRequiredSign3)
        Dim VisualExtenderShadow3 As PureComponents.EntrySet.Extenders.VisualExtender.Shadow = New PureComponents.EntrySet.Extenders.VisualExtender.Shadow
        VisualExtenderShadow3.Visible = False
        Me.VisualExtender.SetShadow(Me.lblHeadline, VisualExtenderShadow3)
        Me.lblHeadline.Size = New System.Drawing.Size(196, 24)
        Me.VisualExtender.SetStyleSource(Me.lblHeadline, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Style)
        Me.lblHeadline.TabIndex = 1
        Me.lblHeadline.Text = "Firebird SQL Tabellen"
        '
        'VisualExtender
        '
        VisualExtenderBackgroundStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(251, Byte), Integer))
        VisualExtenderBackgroundStyle1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(160, Byte), Integer))
        VisualExtenderBackgroundStyle1.FadeColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(240, Byte), Integer))
        VisualExtenderBackgroundStyle1.ImageStyle = VisualExtenderImageStyle1
        VisualExtenderWatermarkStyle1.Font = New System.Drawing.Font("Wingdings", 8.25!)
        VisualExtenderBackgroundStyle1.WatermarkStyle = VisualExtenderWatermarkStyle1
        VisualExtenderBackgrounds1.Style = VisualExtenderBackgroundStyle1
        VisualExtenderBackgrounds1.Visible = True
        Me.VisualExtender.Backgrounds = VisualExtenderBackgrounds1
        VisualExtenderCaptionStyle1.DefaultStyle = VisualExtenderCaptionControlStyle1
        VisualExtenderCaptionStyle1.DisabledStyle = VisualExtenderCaptionControlStyle2
        VisualExtenderCaptionStyle1.FocusStyle = VisualExtenderCaptionControlStyle3
        VisualExtenderCaptionStyle1.HoverStyle = VisualExtenderCaptionControlStyle4
        VisualExtenderCaptions1.Style = VisualExtenderCaptionStyle1
        VisualExtenderCaptions1.VisibleCaption = True
        VisualExtenderCaptions1.VisibleShape = True
        Me.VisualExtender.Captions = VisualExtenderCaptions1
        Me.VisualExtender.HostingForm = Me
        VisualExtenderHyperlinks1.Style = VisualExtenderHyperlinkStyle1
        VisualExtenderHyperlinks1.Visible = True
        Me.VisualExtender.Hyperlinks = VisualExtenderHyperlinks1
        VisualExtenderRequiredSigns1.Style = VisualExtenderRequiredSignStyle1
        VisualExtenderRequiredSigns1.Visible = True
        Me.VisualExtender.RequiredSigns = VisualExtenderRequiredSigns1
        VisualExtenderShadow1.Visible = True
        Me.VisualExtender.Shadows = VisualExtenderShadow1
        VisualExtenderTheme1.BackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        VisualExtenderTheme1.Brightness = 0
        VisualExtenderTheme1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        VisualExtenderTheme1.SelectionColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.VisualExtender.Theme = VisualExtenderTheme1
        VisualExtenderTitleStyle1.Alignment = System.Drawing.ContentAlignment.TopLeft
        VisualExtenderTitleStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(145, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(242, Byte), Integer))
        VisualExtenderTitleStyle1.FadeColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(226, Byte), Integer))
        VisualExtenderTitleStyle1.FillStyle = PureComponents.EntrySet.FillStyle.Gradient
        VisualExtenderTitleStyle1.SubtitleColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        VisualExtenderTitleStyle1.TitleColor = System.Drawing.Color.White
        VisualExtenderTitleStrip1.Alignment = PureComponents.EntrySet.Extenders.VisualExtender.TitleStripAlignment.Left
        VisualExtenderTitleStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        VisualExtenderTitleStrip1.FadeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        VisualExtenderTitleStrip1.FillStyle = PureComponents.EntrySet.FillStyle.Gradient
        VisualExtenderTitleStrip1.Size = 5
        VisualExtenderTitleStyle1.TitleStrip = VisualExtenderTitleStrip1
        VisualExtenderTitles1.Style = VisualExtenderTitleStyle1
        VisualExtenderTitles1.Visible = True
        Me.VisualExtender.Titles = VisualExtenderTitles1
        '
        'lblCSVExportOrdner
        '
        Me.lblCSVExportOrdner.BackColor = System.Drawing.Color.Transparent
        Dim VisualExtenderCaption5 As PureComponents.EntrySet.Extenders.VisualExtender.Caption = New PureComponents.EntrySet.Extenders.VisualExtender.Caption
        VisualExtenderCaption5.Description = ""
        VisualExtenderCaption5.Text = "Caption"
        VisualExtenderCaption5.Underline = False
        VisualExtenderCaption5.VisibleCaption = False
        VisualExtenderCaption5.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.lblCSVExportOrdner, VisualExtenderCaption5)
        Dim VisualExtenderFlag4 As PureComponents.EntrySet.Extenders.VisualExtender.Flag = New PureComponents.EntrySet.Extenders.VisualExtender.Flag
        VisualExtenderFlag4.Visible = False
        Me.VisualExtender.SetFlag(Me.lblCSVExportOrdner, VisualExtenderFlag4)
        Me.lblCSVExportOrdner.ForeColor = System.Drawing.Color.Black
        Dim VisualExtenderHyperlink4 As PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink = New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink
        VisualExtenderHyperlink4.Visible = False
        Me.VisualExtender.SetHyperlink(Me.lblCSVExportOrdner, VisualExtenderHyperlink4)
        Me.lblCSVExportOrdner.Location = New System.Drawing.Point(275, 18)
        Me.lblCSVExportOrdner.Name = "lblCSVExportOrdner"
        Dim VisualExtenderRequiredSign4 As PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign = New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign
        VisualExtenderRequiredSign4.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.lblCSVExportOrdner, VisualExtenderRequiredSign4)
        Dim VisualExtenderShadow4 As PureComponents.EntrySet.Extenders.VisualExtender.Shadow = New PureComponents.EntrySet.Extenders.VisualExtender.Shadow
        VisualExtenderShadow4.Visible = False
        Me.VisualExtender.SetShadow(Me.lblCSVExportOrdner, VisualExtenderShadow4)
        Me.lblCSVExportOrdner.Size = New System.Drawing.Size(258, 20)
        Dim LabelStyle1 As PureComponents.EntrySet.Controls.LabelStyle = New PureComponents.EntrySet.Controls.LabelStyle
        LabelStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCSVExportOrdner.Style = LabelStyle1
        Me.VisualExtender.SetStyleSource(Me.lblCSVExportOrdner, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Style)
        Me.lblCSVExportOrdner.TabIndex = 18
        Me.lblCSVExportOrdner.TabStop = False
        Me.lblCSVExportOrdner.Text = "Export Ordner für CSV Dateien"
        '
        'txtSQL_FBCSVExportOrdner
        '
        Me.txtSQL_FBCSVExportOrdner.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.None
        Me.txtSQL_FBCSVExportOrdner.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.None
        Dim VisualExtenderCaption6 As PureComponents.EntrySet.Extenders.VisualExtender.Caption = New PureComponents.EntrySet.Extenders.VisualExtender.Caption
        VisualExtenderCaption6.Description = ""
        VisualExtenderCaption6.Text = "Caption"
        VisualExtenderCaption6.Underline = False
        VisualExtenderCaption6.VisibleCaption = False
        VisualExtenderCaption6.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.txtSQL_FBCSVExportOrdner, VisualExtenderCaption6)
        Me.txtSQL_FBCSVExportOrdner.Description = Nothing
        Dim VisualExtenderFlag5 As PureComponents.EntrySet.Extenders.VisualExtender.Flag = New PureComponents.EntrySet.Extenders.VisualExtender.Flag
        VisualExtenderFlag5.Visible = False
        Me.VisualExtender.SetFlag(Me.txtSQL_FBCSVExportOrdner, VisualExtenderFlag5)
        Me.txtSQL_FBCSVExportOrdner.HintText = ""
        Dim VisualExtenderHyperlink5 As PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink = New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink
        VisualExtenderHyperlink5.Visible = False
        Me.VisualExtender.SetHyperlink(Me.txtSQL_FBCSVExportOrdner, VisualExtenderHyperlink5)
        Me.txtSQL_FBCSVExportOrdner.LeftMark.Style = MarkStyle1
        Me.txtSQL_FBCSVExportOrdner.Location = New System.Drawing.Point(275, 44)
        Me.txtSQL_FBCSVExportOrdner.Name = "txtSQL_FBCSVExportOrdner"
        Dim VisualExtenderRequiredSign5 As PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign = New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign
        VisualExtenderRequiredSign5.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.txtSQL_FBCSVExportOrdner, VisualExtenderRequiredSign5)
        Me.txtSQL_FBCSVExportOrdner.RightMark.Style = MarkStyle2
        ScreenTip1.BackColor = System.Drawing.Color.WhiteSmoke
        ScreenTip1.BorderColor = System.Drawing.Color.DarkGray
        ScreenTip1.FadeColor = System.Drawing.Color.White
        ScreenTip1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        ScreenTip1.ForeColor = System.Drawing.Color.Black
        Me.txtSQL_FBCSVExportOrdner.ScreenTip = ScreenTip1
        Dim VisualExtenderShadow5 As PureComponents.EntrySet.Extenders.VisualExtender.Shadow = New PureComponents.EntrySet.Extenders.VisualExtender.Shadow
        VisualExtenderShadow5.Visible = False
        Me.VisualExtender.SetShadow(Me.txtSQL_FBCSVExportOrdner, VisualExtenderShadow5)
        Me.txtSQL_FBCSVExportOrdner.Size = New System.Drawing.Size(281, 20)
        Me.txtSQL_FBCSVExportOrdner.StickyLabel = StickyLabel1
        EditBoxControlStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ControlProgressStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(187, Byte), Integer))
        ControlProgressStyle1.FadeColor = System.Drawing.Color.White
        EditBoxControlStyle1.ProgressStyle = ControlProgressStyle1
        Me.txtSQL_FBCSVExportOrdner.Style = EditBoxControlStyle1
        Me.VisualExtender.SetStyleSource(Me.txtSQL_FBCSVExportOrdner, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Style)
        Me.txtSQL_FBCSVExportOrdner.TabIndex = 1
        '
        'cmdCSVExportOrdner
        '
        Dim VisualExtenderCaption7 As PureComponents.EntrySet.Extenders.VisualExtender.Caption = New PureComponents.EntrySet.Extenders.VisualExtender.Caption
        VisualExtenderCaption7.Description = ""
        VisualExtenderCaption7.Text = "Caption"
        VisualExtenderCaption7.Underline = False
        VisualExtenderCaption7.VisibleCaption = False
        VisualExtenderCaption7.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.cmdCSVExportOrdner, VisualExtenderCaption7)
        Me.cmdCSVExportOrdner.Description = Nothing
        Me.cmdCSVExportOrdner.DialogResult = System.Windows.Forms.DialogResult.None
        Dim VisualExtenderFlag6 As PureComponents.EntrySet.Extenders.VisualExtender.Flag = New PureComponents.EntrySet.Extenders.VisualExtender.Flag
        VisualExtenderFlag6.Visible = False
        Me.VisualExtender.SetFlag(Me.cmdCSVExportOrdner, VisualExtenderFlag6)
        Dim VisualExtenderHyperlink6 As PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink = New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink
        VisualExtenderHyperlink6.Visible = False
        Me.VisualExtender.SetHyperlink(Me.cmdCSVExportOrdner, VisualExtenderHyperlink6)
        Me.cmdCSVExportOrdner.Location = New System.Drawing.Point(562, 44)
        Me.cmdCSVExportOrdner.Name = "cmdCSVExportOrdner"
        Dim VisualExtenderRequiredSign6 As PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign = New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign
        VisualExtenderRequiredSign6.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.cmdCSVExportOrdner, VisualExtenderRequiredSign6)
        Dim VisualExtenderShadow6 As PureComponents.EntrySet.Extenders.VisualExtender.Shadow = New PureComponents.EntrySet.Extenders.VisualExtender.Shadow
        VisualExtenderShadow6.Visible = False
        Me.VisualExtender.SetShadow(Me.cmdCSVExportOrdner, VisualExtenderShadow6)
        Me.cmdCSVExportOrdner.Size = New System.Drawing.Size(26, 20)
        ButtonStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCSVExportOrdner.Style = ButtonStyle1
        Me.VisualExtender.SetStyleSource(Me.cmdCSVExportOrdner, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Style)
        Me.cmdCSVExportOrdner.TabIndex = 2
        Me.cmdCSVExportOrdner.Text = "..."
        '
        'cmdExportieren
        '
        Dim VisualExtenderCaption8 As PureComponents.EntrySet.Extenders.VisualExtender.Caption = New PureComponents.EntrySet.Extenders.VisualExtender.Caption
        VisualExtenderCaption8.Description = ""
        VisualExtenderCaption8.Text = "Caption"
        VisualExtenderCaption8.Underline = False
        VisualExtenderCaption8.VisibleCaption = False
        VisualExtenderCaption8.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.cmdExportieren, VisualExtenderCaption8)
        Me.cmdExportieren.Description = Nothing
        Me.cmdExportieren.DialogResult = System.Windows.Forms.DialogResult.None
        Dim VisualExtenderFlag7 As PureComponents.EntrySet.Extenders.VisualExtender.Flag = New PureComponents.EntrySet.Extenders.VisualExtender.Flag
        VisualExtenderFlag7.Visible = False
        Me.VisualExtender.SetFlag(Me.cmdExportieren, VisualExtenderFlag7)
        Dim VisualExtenderHyperlink7 As PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink = New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink
        VisualExtenderHyperlink7.Visible = False
        Me.VisualExtender.SetHyperlink(Me.cmdExportieren, VisualExtenderHyperlink7)
        Me.cmdExportieren.Location = New System.Drawing.Point(275, 70)
        Me.cmdExportieren.Name = "cmdExportieren"
        Dim VisualExtenderRequiredSign7 As PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign = New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign
        VisualExtenderRequiredSign7.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.cmdExportieren, VisualExtenderRequiredSign7)
        Dim VisualExtenderShadow7 As PureComponents.EntrySet.Extenders.VisualExtender.Shadow = New PureComponents.EntrySet.Extenders.VisualExtender.Shadow
        VisualExtenderShadow7.Visible = False
        Me.VisualExtender.SetShadow(Me.cmdExportieren, VisualExtenderShadow7)
        Me.cmdExportieren.Size = New System.Drawing.Size(120, 24)
        ButtonStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExportieren.Style = ButtonStyle2
        Me.VisualExtender.SetStyleSource(Me.cmdExportieren, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Style)
        Me.cmdExportieren.TabIndex = 4
        Me.cmdExportieren.Text = "Tabelle exportieren"
        '
        'DGVFBSQL
        '
        Me.DGVFBSQL.AllowDataItem = True
        Me.DGVFBSQL.AllowDeleting = False
        Me.DGVFBSQL.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Dim VisualExtenderCaption9 As PureComponents.EntrySet.Extenders.VisualExtender.Caption = New PureComponents.EntrySet.Extenders.VisualExtender.Caption
        VisualExtenderCaption9.Description = ""
        VisualExtenderCaption9.Text = "Caption"
        VisualExtenderCaption9.Underline = False
        VisualExtenderCaption9.VisibleCaption = False
        VisualExtenderCaption9.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.DGVFBSQL, VisualExtenderCaption9)
        Dim VisualExtenderFlag8 As PureComponents.EntrySet.Extenders.VisualExtender.Flag = New PureComponents.EntrySet.Extenders.VisualExtender.Flag
        VisualExtenderFlag8.Visible = False
        Me.VisualExtender.SetFlag(Me.DGVFBSQL, VisualExtenderFlag8)
        Me.DGVFBSQL.HeaderText = "Felder werden geladen..."
        Dim VisualExtenderHyperlink8 As PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink = New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink
        VisualExtenderHyperlink8.Visible = False
        Me.VisualExtender.SetHyperlink(Me.DGVFBSQL, VisualExtenderHyperlink8)
        Me.DGVFBSQL.ImageResources = ControlsLightGridImageResources1
        ControlsLightGridLocalization1.EditorValidation = ControlsLightGridLocalizationEditorValidation1
        LightGridLocalizationFilterMenu1.FxRow = "Fx Row"
        ControlsLightGridLocalization1.FilterMenu = LightGridLocalizationFilterMenu1
        ControlsLightGridLocalization1.FilterRow = ControlsLightGridLocalizationFilterRow1
        ControlsLightGridLocalization1.ListNavigatorRow = ControlsLightGridLocalizationListNavigatorRow1
        ControlsLightGridLocalization1.TotalRow = ControlsLightGridLocalizationTotalRow1
        Me.DGVFBSQL.Localization = ControlsLightGridLocalization1
        Me.DGVFBSQL.Location = New System.Drawing.Point(275, 128)
        Me.DGVFBSQL.Name = "DGVFBSQL"
        Dim VisualExtenderRequiredSign8 As PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign = New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign
        VisualExtenderRequiredSign8.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.DGVFBSQL, VisualExtenderRequiredSign8)
        Dim VisualExtenderShadow8 As PureComponents.EntrySet.Extenders.VisualExtender.Shadow = New PureComponents.EntrySet.Extenders.VisualExtender.Shadow
        VisualExtenderShadow8.Visible = False
        Me.VisualExtender.SetShadow(Me.DGVFBSQL, VisualExtenderShadow8)
        Me.DGVFBSQL.ShowStatusRow = False
        Me.DGVFBSQL.ShowTotalRow = False
        Me.DGVFBSQL.Size = New System.Drawing.Size(393, 194)
        Me.DGVFBSQL.StatusRowText = "Tabelle"
        ControlsLightGridStyle1.BackgroundStyle = ControlsLightGridBackgroundStyle1
        ControlsLightGridStyle1.BandStyle = ControlsLightGridBandStyle1
        ControlsLightGridStyle1.ColumnHeaderStyle = ControlsLightGridColumnHeaderStyle1
        ControlsLightGridStyle1.FilterStyle = LightGridFilterStyle1
        ControlsLightGridFxRowStyle1.FxForeColor = System.Drawing.Color.LightSlateGray
        ControlsLightGridStyle1.FxRowStyle = ControlsLightGridFxRowStyle1
        ControlsLightGridStyle1.GridHeaderStyle = ControlsLightGridHeaderStyle1
        ControlsLightGridInsertStyle1.LineColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        ControlsLightGridStyle1.InsertStyle = ControlsLightGridInsertStyle1
        ControlsLightGridStyle1.ListNavigatorStyle = ControlsLightGridListNavigatorStyle1
        ControlsLightGridStyle1.ListStyle = ControlsLightGridListStyle1
        ControlsLightGridStyle1.RowHeaderStyle = ControlsLightGridRowHeaderStyle1
        ControlsLightGridStyle1.StatusRowStyle = ControlsLightGridStatusRowStyle1
        ControlsLightGridTotalRowStyle1.Width = 90
        ControlsLightGridStyle1.TotalRowStyle = ControlsLightGridTotalRowStyle1
        Me.DGVFBSQL.Style = ControlsLightGridStyle1
        Me.VisualExtender.SetStyleSource(Me.DGVFBSQL, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Style)
        Me.DGVFBSQL.TabIndex = 10
        '
        'txtSQL_FBExportLimiter
        '
        Me.txtSQL_FBExportLimiter.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.None
        Me.txtSQL_FBExportLimiter.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.None
        Dim VisualExtenderCaption10 As PureComponents.EntrySet.Extenders.VisualExtender.Caption = New PureComponents.EntrySet.Extenders.VisualExtender.Caption
        VisualExtenderCaption10.Description = ""
        VisualExtenderCaption10.Text = "Caption"
        VisualExtenderCaption10.Underline = False
        VisualExtenderCaption10.VisibleCaption = False
        VisualExtenderCaption10.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.txtSQL_FBExportLimiter, VisualExtenderCaption10)
        Me.txtSQL_FBExportLimiter.Description = Nothing
        Dim VisualExtenderFlag9 As PureComponents.EntrySet.Extenders.VisualExtender.Flag = New PureComponents.EntrySet.Extenders.VisualExtender.Flag
        VisualExtenderFlag9.Visible = False
        Me.VisualExtender.SetFlag(Me.txtSQL_FBExportLimiter, VisualExtenderFlag9)
        Me.txtSQL_FBExportLimiter.HintText = ""
        Dim VisualExtenderHyperlink9 As PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink = New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink
        VisualExtenderHyperlink9.Visible = False
        Me.VisualExtender.SetHyperlink(Me.txtSQL_FBExportLimiter, VisualExtenderHyperlink9)
        Me.txtSQL_FBExportLimiter.LeftMark.Style = MarkStyle3
        Me.txtSQL_FBExportLimiter.Location = New System.Drawing.Point(444, 102)
        Me.txtSQL_FBExportLimiter.Name = "txtSQL_FBExportLimiter"
        Dim VisualExtenderRequiredSign9 As PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign = New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign
        VisualExtenderRequiredSign9.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.txtSQL_FBExportLimiter, VisualExtenderRequiredSign9)
        Me.txtSQL_FBExportLimiter.RightMark.Style = MarkStyle4
        ScreenTip2.BackColor = System.Drawing.Color.WhiteSmoke
        ScreenTip2.BorderColor = System.Drawing.Color.DarkGray
        ScreenTip2.FadeColor = System.Drawing.Color.White
        ScreenTip2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        ScreenTip2.ForeColor = System.Drawing.Color.Black
        Me.txtSQL_FBExportLimiter.ScreenTip = ScreenTip2
        Dim VisualExtenderShadow9 As PureComponents.EntrySet.Extenders.VisualExtender.Shadow = New PureComponents.EntrySet.Extenders.VisualExtender.Shadow
        VisualExtenderShadow9.Visible = False
        Me.VisualExtender.SetShadow(Me.txtSQL_FBExportLimiter, VisualExtenderShadow9)
        Me.txtSQL_FBExportLimiter.Size = New System.Drawing.Size(39, 20)
        Me.txtSQL_FBExportLimiter.StickyLabel = StickyLabel2
        EditBoxControlStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ControlProgressStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(187, Byte), Integer))
        ControlProgressStyle2.FadeColor = System.Drawing.Color.White
        EditBoxControlStyle2.ProgressStyle = ControlProgressStyle2
        Me.txtSQL_FBExportLimiter.Style = EditBoxControlStyle2
        Me.VisualExtender.SetStyleSource(Me.txtSQL_FBExportLimiter, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Style)
        Me.txtSQL_FBExportLimiter.TabIndex = 7
        '
        'lblFBSQLExportLimiter
        '
        Me.lblFBSQLExportLimiter.BackColor = System.Drawing.Color.Transparent
        Dim VisualExtenderCaption11 As PureComponents.EntrySet.Extenders.VisualExtender.Caption = New PureComponents.EntrySet.Extenders.VisualExtender.Caption
        VisualExtenderCaption11.Description = ""
        VisualExtenderCaption11.Text = "Caption"
        VisualExtenderCaption11.Underline = False
        VisualExtenderCaption11.VisibleCaption = False
        VisualExtenderCaption11.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.lblFBSQLExportLimiter, VisualExtenderCaption11)
        Dim VisualExtenderFlag10 As PureComponents.EntrySet.Extenders.VisualExtender.Flag = New PureComponents.EntrySet.Extenders.VisualExtender.Flag
        VisualExtenderFlag10.Visible = False
        Me.VisualExtender.SetFlag(Me.lblFBSQLExportLimiter, VisualExtenderFlag10)
        Me.lblFBSQLExportLimiter.ForeColor = System.Drawing.Color.Black
        Dim VisualExtenderHyperlink10 As PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink = New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink
        VisualExtenderHyperlink10.Visible = False
        Me.VisualExtender.SetHyperlink(Me.lblFBSQLExportLimiter, VisualExtenderHyperlink10)
        Me.lblFBSQLExportLimiter.Location = New System.Drawing.Point(401, 103)
        Me.lblFBSQLExportLimiter.Name = "lblFBSQLExportLimiter"
        Dim VisualExtenderRequiredSign10 As PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign = New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign
        VisualExtenderRequiredSign10.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.lblFBSQLExportLimiter, VisualExtenderRequiredSign10)
        Dim VisualExtenderShadow10 As PureComponents.EntrySet.Extenders.VisualExtender.Shadow = New PureComponents.EntrySet.Extenders.VisualExtender.Shadow
        VisualExtenderShadow10.Visible = False
        Me.VisualExtender.SetShadow(Me.lblFBSQLExportLimiter, VisualExtenderShadow10)
        Me.lblFBSQLExportLimiter.Size = New System.Drawing.Size(37, 19)
        Dim LabelStyle2 As PureComponents.EntrySet.Controls.LabelStyle = New PureComponents.EntrySet.Controls.LabelStyle
        LabelStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFBSQLExportLimiter.Style = LabelStyle2
        Me.VisualExtender.SetStyleSource(Me.lblFBSQLExportLimiter, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Style)
        Me.lblFBSQLExportLimiter.TabIndex = 25
        Me.lblFBSQLExportLimiter.TabStop = False
        Me.lblFBSQLExportLimiter.Text = "Limit:"
        '
        'TC_FBSQL
        '
        Me.TC_FBSQL.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Dim VisualExtenderCaption12 As PureComponents.EntrySet.Extenders.VisualExtender.Caption = New PureComponents.EntrySet.Extenders.VisualExtender.Caption
        VisualExtenderCaption12.Description = ""
        VisualExtenderCaption12.Text = "Caption"
        VisualExtenderCaption12.Underline = False
        VisualExtenderCaption12.VisibleCaption = False
        VisualExtenderCaption12.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.TC_FBSQL, VisualExtenderCaption12)
        Me.TC_FBSQL.Controls.Add(Me.TP_FBSQLTabellen)
        Dim VisualExtenderFlag11 As PureComponents.EntrySet.Extenders.VisualExtender.Flag = New PureComponents.EntrySet.Extenders.VisualExtender.Flag
        VisualExtenderFlag11.Visible = False
        Me.VisualExtender.SetFlag(Me.TC_FBSQL, VisualExtenderFlag11)
        Dim VisualExtenderHyperlink11 As PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink = New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink
        VisualExtenderHyperlink11.Visible = False
        Me.VisualExtender.SetHyperlink(Me.TC_FBSQL, VisualExtenderHyperlink11)
        Me.TC_FBSQL.Location = New System.Drawing.Point(12, 47)
        Me.TC_FBSQL.Name = "TC_FBSQL"
        Me.TC_FBSQL.Pages.AddRange(New PureComponents.EntrySet.Controls.TabPage() {Me.TP_FBSQLTabellen, Me.TP_SQLStatement})
        Dim VisualExtenderRequiredSign11 As PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign = New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign
        VisualExtenderRequiredSign11.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.TC_FBSQL, VisualExtenderRequiredSign11)
        Dim VisualExtenderShadow11 As PureComponents.EntrySet.Extenders.VisualExtender.Shadow = New PureComponents.EntrySet.Extenders.VisualExtender.Shadow
        VisualExtenderShadow11.Visible = False
        Me.VisualExtender.SetShadow(Me.TC_FBSQL, VisualExtenderShadow11)
        Me.TC_FBSQL.Size = New System.Drawing.Size(706, 366)
        TabControlStyle1.TabButtonStyle = TabButtonStyle1
        Me.TC_FBSQL.Style = TabControlStyle1
        Me.VisualExtender.SetStyleSource(Me.TC_FBSQL, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Style)
        Me.TC_FBSQL.TabIndex = 27
        '
        'TP_FBSQLTabellen
        '
        Dim VisualExtenderCaption13 As PureComponents.EntrySet.Extenders.VisualExtender.Caption = New PureComponents.EntrySet.Extenders.VisualExtender.Caption
        VisualExtenderCaption13.Description = ""
        VisualExtenderCaption13.Text = "Caption"
        VisualExtenderCaption13.Underline = False
        VisualExtenderCaption13.VisibleCaption = False
        VisualExtenderCaption13.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.TP_FBSQLTabellen, VisualExtenderCaption13)
        Me.TP_FBSQLTabellen.Controls.Add(Me.cmdNoLimit)
        Me.TP_FBSQLTabellen.Controls.Add(Me.cmdLimiter)
        Me.TP_FBSQLTabellen.Controls.Add(Me.lblSQLQuery)
        Me.TP_FBSQLTabellen.Controls.Add(Me.txtSQLQuery)
        Me.TP_FBSQLTabellen.Controls.Add(Me.txtSQL_FBSkipLimiter)
        Me.TP_FBSQLTabellen.Controls.Add(Me.lblFBSQLSkip)
        Me.TP_FBSQLTabellen.Controls.Add(Me.LBox_FBsqltabellen)
        Me.TP_FBSQLTabellen.Controls.Add(Me.cmdVorschau)
        Me.TP_FBSQLTabellen.Controls.Add(Me.DGVFBSQL)
        Me.TP_FBSQLTabellen.Controls.Add(Me.lblFBSQLExportLimiter)
        Me.TP_FBSQLTabellen.Controls.Add(Me.lblCSVExportOrdner)
        Me.TP_FBSQLTabellen.Controls.Add(Me.txtSQL_FBExportLimiter)
        Me.TP_FBSQLTabellen.Controls.Add(Me.txtSQL_FBCSVExportOrdner)
        Me.TP_FBSQLTabellen.Controls.Add(Me.cmdCSVExportOrdner)
        Me.TP_FBSQLTabellen.Controls.Add(Me.cmdExportieren)
        Me.TP_FBSQLTabellen.Controls.Add(Me.cmdcsvOrdnerÖffnen)
        Dim VisualExtenderFlag12 As PureComponents.EntrySet.Extenders.VisualExtender.Flag = New PureComponents.EntrySet.Extenders.VisualExtender.Flag
        VisualExtenderFlag12.Visible = False
        Me.VisualExtender.SetFlag(Me.TP_FBSQLTabellen, VisualExtenderFlag12)
        Dim VisualExtenderHyperlink12 As PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink = New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink
        VisualExtenderHyperlink12.Visible = False
        Me.VisualExtender.SetHyperlink(Me.TP_FBSQLTabellen, VisualExtenderHyperlink12)
        Me.TP_FBSQLTabellen.Location = New System.Drawing.Point(1, 22)
        Me.TP_FBSQLTabellen.Name = "TP_FBSQLTabellen"
        Dim VisualExtenderRequiredSign12 As PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign = New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign
        VisualExtenderRequiredSign12.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.TP_FBSQLTabellen, VisualExtenderRequiredSign12)
        Dim VisualExtenderShadow12 As PureComponents.EntrySet.Extenders.VisualExtender.Shadow = New PureComponents.EntrySet.Extenders.VisualExtender.Shadow
        VisualExtenderShadow12.Visible = False
        Me.VisualExtender.SetShadow(Me.TP_FBSQLTabellen, VisualExtenderShadow12)
        Me.TP_FBSQLTabellen.Size = New System.Drawing.Size(704, 343)
        TabControlStyle2.TabButtonStyle = TabButtonStyle2
        Me.TP_FBSQLTabellen.Style = TabControlStyle2
        Me.VisualExtender.SetStyleSource(Me.TP_FBSQLTabellen, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Style)
        Me.TP_FBSQLTabellen.TabIndex = 0
        Me.TP_FBSQLTabellen.Text = "eigene Tabellen"
        '
        'cmdLimiter
        '
        Dim VisualExtenderCaption14 As PureComponents.EntrySet.Extenders.VisualExtender.Caption = New PureComponents.EntrySet.Extenders.VisualExtender.Caption
        VisualExtenderCaption14.Description = ""
        VisualExtenderCaption14.Text = "Caption"
        VisualExtenderCaption14.Underline = False
        VisualExtenderCaption14.VisibleCaption = False
        VisualExtenderCaption14.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.cmdLimiter, VisualExtenderCaption14)
        Dim VisualExtenderFlag13 As PureComponents.EntrySet.Extenders.VisualExtender.Flag = New PureComponents.EntrySet.Extenders.VisualExtender.Flag
        VisualExtenderFlag13.Visible = False
        Me.VisualExtender.SetFlag(Me.cmdLimiter, VisualExtenderFlag13)
        Dim VisualExtenderHyperlink13 As PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink = New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink
        VisualExtenderHyperlink13.Visible = False
        Me.VisualExtender.SetHyperlink(Me.cmdLimiter, VisualExtenderHyperlink13)
        Me.cmdLimiter.Image = CType(Resources1.GetObject("cmdLimiter.Image"), System.Drawing.Image)
        Me.cmdLimiter.Location = New System.Drawing.Point(594, 101)
        Me.cmdLimiter.Name = "cmdLimiter"
        Dim VisualExtenderRequiredSign13 As PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign = New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign
        VisualExtenderRequiredSign13.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.cmdLimiter, VisualExtenderRequiredSign13)
        Dim VisualExtenderShadow13 As PureComponents.EntrySet.Extenders.VisualExtender.Shadow = New PureComponents.EntrySet.Extenders.VisualExtender.Shadow
        VisualExtenderShadow13.Visible = False
        Me.VisualExtender.SetShadow(Me.cmdLimiter, VisualExtenderShadow13)
        Me.cmdLimiter.Size = New System.Drawing.Size(29, 23)
        Me.VisualExtender.SetStyleSource(Me.cmdLimiter, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Style)
        Me.cmdLimiter.TabIndex = 38
        Me.cmdLimiter.UseVisualStyleBackColor = True
        '
        'lblSQLQuery
        '
        Me.lblSQLQuery.BackColor = System.Drawing.Color.Transparent
        Dim VisualExtenderCaption15 As PureComponents.EntrySet.Extenders.VisualExtender.Caption = New PureComponents.EntrySet.Extenders.VisualExtender.Caption
        VisualExtenderCaption15.Description = ""
        VisualExtenderCaption15.Text = "Caption"
        VisualExtenderCaption15.Underline = False
        VisualExtenderCaption15.VisibleCaption = False
        VisualExtenderCaption15.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.lblSQLQuery, VisualExtenderCaption15)
        Dim VisualExtenderFlag14 As PureComponents.EntrySet.Extenders.VisualExtender.Flag = New PureComponents.EntrySet.Extenders.VisualExtender.Flag
        VisualExtenderFlag14.Visible = False
        Me.VisualExtender.SetFlag(Me.lblSQLQuery, VisualExtenderFlag14)
        Me.lblSQLQuery.ForeColor = System.Drawing.Color.Black
        Dim VisualExtenderHyperlink14 As PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink = New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink
        VisualExtenderHyperlink14.Visible = False
        Me.VisualExtender.SetHyperlink(Me.lblSQLQuery, VisualExtenderHyperlink14)
        Me.lblSQLQuery.Location = New System.Drawing.Point(401, 74)
        Me.lblSQLQuery.Name = "lblSQLQuery"
        Dim VisualExtenderRequiredSign14 As PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign = New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign
        VisualExtenderRequiredSign14.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.lblSQLQuery, VisualExtenderRequiredSign14)
        Dim VisualExtenderShadow14 As PureComponents.EntrySet.Extenders.VisualExtender.Shadow = New PureComponents.EntrySet.Extenders.VisualExtender.Shadow
        VisualExtenderShadow14.Visible = False
        Me.VisualExtender.SetShadow(Me.lblSQLQuery, VisualExtenderShadow14)
        Me.lblSQLQuery.Size = New System.Drawing.Size(73, 20)
        Dim LabelStyle3 As PureComponents.EntrySet.Controls.LabelStyle = New PureComponents.EntrySet.Controls.LabelStyle
        LabelStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSQLQuery.Style = LabelStyle3
        Me.VisualExtender.SetStyleSource(Me.lblSQLQuery, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Style)
        Me.lblSQLQuery.TabIndex = 36
        Me.lblSQLQuery.TabStop = False
        Me.lblSQLQuery.Text = "SQL Query:"
        '
        'txtSQLQuery
        '
        Me.txtSQLQuery.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSQLQuery.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.None
        Me.txtSQLQuery.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.None
        Dim VisualExtenderCaption16 As PureComponents.EntrySet.Extenders.VisualExtender.Caption = New PureComponents.EntrySet.Extenders.VisualExtender.Caption
        VisualExtenderCaption16.Description = ""
        VisualExtenderCaption16.Text = "Caption"
        VisualExtenderCaption16.Underline = False
        VisualExtenderCaption16.VisibleCaption = False
        VisualExtenderCaption16.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.txtSQLQuery, VisualExtenderCaption16)
        Me.txtSQLQuery.Description = Nothing
        Dim VisualExtenderFlag15 As PureComponents.EntrySet.Extenders.VisualExtender.Flag = New PureComponents.EntrySet.Extenders.VisualExtender.Flag
        VisualExtenderFlag15.Visible = False
        Me.VisualExtender.SetFlag(Me.txtSQLQuery, VisualExtenderFlag15)
        Me.txtSQLQuery.HintText = ""
        Dim VisualExtenderHyperlink15 As PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink = New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink
        VisualExtenderHyperlink15.Visible = False
        Me.VisualExtender.SetHyperlink(Me.txtSQLQuery, VisualExtenderHyperlink15)
        Me.txtSQLQuery.LeftMark.Style = MarkStyle5
        Me.txtSQLQuery.Location = New System.Drawing.Point(480, 73)
        Me.txtSQLQuery.Name = "txtSQLQuery"
        Dim VisualExtenderRequiredSign15 As PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign = New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign
        VisualExtenderRequiredSign15.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.txtSQLQuery, VisualExtenderRequiredSign15)
        Me.txtSQLQuery.RightMark.Style = MarkStyle6
        ScreenTip3.BackColor = System.Drawing.Color.WhiteSmoke
        ScreenTip3.BorderColor = System.Drawing.Color.DarkGray
        ScreenTip3.FadeColor = System.Drawing.Color.White
        ScreenTip3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        ScreenTip3.ForeColor = System.Drawing.Color.Black
        Me.txtSQLQuery.ScreenTip = ScreenTip3
        Dim VisualExtenderShadow15 As PureComponents.EntrySet.Extenders.VisualExtender.Shadow = New PureComponents.EntrySet.Extenders.VisualExtender.Shadow
        VisualExtenderShadow15.Visible = False
        Me.VisualExtender.SetShadow(Me.txtSQLQuery, VisualExtenderShadow15)
        Me.txtSQLQuery.Size = New System.Drawing.Size(188, 20)
        Me.txtSQLQuery.StickyLabel = StickyLabel3
        EditBoxControlStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ControlProgressStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(187, Byte), Integer))
        ControlProgressStyle3.FadeColor = System.Drawing.Color.White
        EditBoxControlStyle3.ProgressStyle = ControlProgressStyle3
        Me.txtSQLQuery.Style = EditBoxControlStyle3
        Me.VisualExtender.SetStyleSource(Me.txtSQLQuery, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Style)
        Me.txtSQLQuery.TabIndex = 5
        Me.txtSQLQuery.Tag = "INDIREKT"
        '
        'txtSQL_FBSkipLimiter
        '
        Me.txtSQL_FBSkipLimiter.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.None
        Me.txtSQL_FBSkipLimiter.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.None
        Dim VisualExtenderCaption17 As PureComponents.EntrySet.Extenders.VisualExtender.Caption = New PureComponents.EntrySet.Extenders.VisualExtender.Caption
        VisualExtenderCaption17.Description = ""
        VisualExtenderCaption17.Text = "Caption"
        VisualExtenderCaption17.Underline = False
        VisualExtenderCaption17.VisibleCaption = False
        VisualExtenderCaption17.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.txtSQL_FBSkipLimiter, VisualExtenderCaption17)
        Me.txtSQL_FBSkipLimiter.Description = Nothing
        Dim VisualExtenderFlag16 As PureComponents.EntrySet.Extenders.VisualExtender.Flag = New PureComponents.EntrySet.Extenders.VisualExtender.Flag
        VisualExtenderFlag16.Visible = False
        Me.VisualExtender.SetFlag(Me.txtSQL_FBSkipLimiter, VisualExtenderFlag16)
        Me.txtSQL_FBSkipLimiter.HintText = ""
        Dim VisualExtenderHyperlink16 As PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink = New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink
        VisualExtenderHyperlink16.Visible = False
        Me.VisualExtender.SetHyperlink(Me.txtSQL_FBSkipLimiter, VisualExtenderHyperlink16)
        Me.txtSQL_FBSkipLimiter.LeftMark.Style = MarkStyle7
        Me.txtSQL_FBSkipLimiter.Location = New System.Drawing.Point(551, 103)
        Me.txtSQL_FBSkipLimiter.Name = "txtSQL_FBSkipLimiter"
        Dim VisualExtenderRequiredSign16 As PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign = New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign
        VisualExtenderRequiredSign16.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.txtSQL_FBSkipLimiter, VisualExtenderRequiredSign16)
        Me.txtSQL_FBSkipLimiter.RightMark.Style = MarkStyle8
        ScreenTip4.BackColor = System.Drawing.Color.WhiteSmoke
        ScreenTip4.BorderColor = System.Drawing.Color.DarkGray
        ScreenTip4.FadeColor = System.Drawing.Color.White
        ScreenTip4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        ScreenTip4.ForeColor = System.Drawing.Color.Black
        Me.txtSQL_FBSkipLimiter.ScreenTip = ScreenTip4
        Dim VisualExtenderShadow16 As PureComponents.EntrySet.Extenders.VisualExtender.Shadow = New PureComponents.EntrySet.Extenders.VisualExtender.Shadow
        VisualExtenderShadow16.Visible = False
        Me.VisualExtender.SetShadow(Me.txtSQL_FBSkipLimiter, VisualExtenderShadow16)
        Me.txtSQL_FBSkipLimiter.Size = New System.Drawing.Size(37, 20)
        Me.txtSQL_FBSkipLimiter.StickyLabel = StickyLabel4
        EditBoxControlStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ControlProgressStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(187, Byte), Integer))
        ControlProgressStyle4.FadeColor = System.Drawing.Color.White
        EditBoxControlStyle4.ProgressStyle = ControlProgressStyle4
        Me.txtSQL_FBSkipLimiter.Style = EditBoxControlStyle4
        Me.VisualExtender.SetStyleSource(Me.txtSQL_FBSkipLimiter, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Style)
        Me.txtSQL_FBSkipLimiter.TabIndex = 9
        Me.txtSQL_FBSkipLimiter.Tag = "INDIREKT"
        Me.txtSQL_FBSkipLimiter.Text = "0"
        '
        'lblFBSQLSkip
        '
        Me.lblFBSQLSkip.AutoSize = True
        Dim VisualExtenderCaption18 As PureComponents.EntrySet.Extenders.VisualExtender.Caption = New PureComponents.EntrySet.Extenders.VisualExtender.Caption
        VisualExtenderCaption18.Description = ""
        VisualExtenderCaption18.Text = "Caption"
        VisualExtenderCaption18.Underline = False
        VisualExtenderCaption18.VisibleCaption = False
        VisualExtenderCaption18.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.lblFBSQLSkip, VisualExtenderCaption18)
        Dim VisualExtenderFlag17 As PureComponents.EntrySet.Extenders.VisualExtender.Flag = New PureComponents.EntrySet.Extenders.VisualExtender.Flag
        VisualExtenderFlag17.Visible = False
        Me.VisualExtender.SetFlag(Me.lblFBSQLSkip, VisualExtenderFlag17)
        Dim VisualExtenderHyperlink17 As PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink = New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink
        VisualExtenderHyperlink17.Visible = False
        Me.VisualExtender.SetHyperlink(Me.lblFBSQLSkip, VisualExtenderHyperlink17)
        Me.lblFBSQLSkip.Location = New System.Drawing.Point(489, 106)
        Me.lblFBSQLSkip.Name = "lblFBSQLSkip"
        Dim VisualExtenderRequiredSign17 As PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign = New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign
        VisualExtenderRequiredSign17.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.lblFBSQLSkip, VisualExtenderRequiredSign17)
        Dim VisualExtenderShadow17 As PureComponents.EntrySet.Extenders.VisualExtender.Shadow = New PureComponents.EntrySet.Extenders.VisualExtender.Shadow
        VisualExtenderShadow17.Visible = False
        Me.VisualExtender.SetShadow(Me.lblFBSQLSkip, VisualExtenderShadow17)
        Me.lblFBSQLSkip.Size = New System.Drawing.Size(56, 13)
        Me.VisualExtender.SetStyleSource(Me.lblFBSQLSkip, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Style)
        Me.lblFBSQLSkip.TabIndex = 8
        Me.lblFBSQLSkip.Text = "Startpunkt"
        '
        'LBox_FBsqltabellen
        '
        Me.LBox_FBsqltabellen.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Dim VisualExtenderCaption19 As PureComponents.EntrySet.Extenders.VisualExtender.Caption = New PureComponents.EntrySet.Extenders.VisualExtender.Caption
        VisualExtenderCaption19.Description = ""
        VisualExtenderCaption19.Text = "Caption"
        VisualExtenderCaption19.Underline = False
        VisualExtenderCaption19.VisibleCaption = False
        VisualExtenderCaption19.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.LBox_FBsqltabellen, VisualExtenderCaption19)
        Dim VisualExtenderFlag18 As PureComponents.EntrySet.Extenders.VisualExtender.Flag = New PureComponents.EntrySet.Extenders.VisualExtender.Flag
        VisualExtenderFlag18.Visible = False
        Me.VisualExtender.SetFlag(Me.LBox_FBsqltabellen, VisualExtenderFlag18)
        Me.LBox_FBsqltabellen.FormattingEnabled = True
        Dim VisualExtenderHyperlink18 As PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink = New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink
        VisualExtenderHyperlink18.Visible = False
        Me.VisualExtender.SetHyperlink(Me.LBox_FBsqltabellen, VisualExtenderHyperlink18)
        Me.LBox_FBsqltabellen.Location = New System.Drawing.Point(17, 18)
        Me.LBox_FBsqltabellen.Name = "LBox_FBsqltabellen"
        Dim VisualExtenderRequiredSign18 As PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign = New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign
        VisualExtenderRequiredSign18.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.LBox_FBsqltabellen, VisualExtenderRequiredSign18)
        Dim VisualExtenderShadow18 As PureComponents.EntrySet.Extenders.VisualExtender.Shadow = New PureComponents.EntrySet.Extenders.VisualExtender.Shadow
        VisualExtenderShadow18.Visible = False
        Me.VisualExtender.SetShadow(Me.LBox_FBsqltabellen, VisualExtenderShadow18)
        Me.LBox_FBsqltabellen.Size = New System.Drawing.Size(252, 303)
        Me.LBox_FBsqltabellen.Sorted = True
        Me.VisualExtender.SetStyleSource(Me.LBox_FBsqltabellen, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Style)
        Me.LBox_FBsqltabellen.TabIndex = 0
        '
        'cmdVorschau
        '
        Dim VisualExtenderCaption20 As PureComponents.EntrySet.Extenders.VisualExtender.Caption = New PureComponents.EntrySet.Extenders.VisualExtender.Caption
        VisualExtenderCaption20.Description = ""
        VisualExtenderCaption20.Text = "Caption"
        VisualExtenderCaption20.Underline = False
        VisualExtenderCaption20.VisibleCaption = False
        VisualExtenderCaption20.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.cmdVorschau, VisualExtenderCaption20)
        Me.cmdVorschau.Description = Nothing
        Me.cmdVorschau.DialogResult = System.Windows.Forms.DialogResult.None
        Dim VisualExtenderFlag19 As PureComponents.EntrySet.Extenders.VisualExtender.Flag = New PureComponents.EntrySet.Extenders.VisualExtender.Flag
        VisualExtenderFlag19.Visible = False
        Me.VisualExtender.SetFlag(Me.cmdVorschau, VisualExtenderFlag19)
        Dim VisualExtenderHyperlink19 As PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink = New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink
        VisualExtenderHyperlink19.Visible = False
        Me.VisualExtender.SetHyperlink(Me.cmdVorschau, VisualExtenderHyperlink19)
        Me.cmdVorschau.Location = New System.Drawing.Point(275, 102)
        Me.cmdVorschau.Name = "cmdVorschau"
        Dim VisualExtenderRequiredSign19 As PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign = New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign
        VisualExtenderRequiredSign19.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.cmdVorschau, VisualExtenderRequiredSign19)
        Dim VisualExtenderShadow19 As PureComponents.EntrySet.Extenders.VisualExtender.Shadow = New PureComponents.EntrySet.Extenders.VisualExtender.Shadow
        VisualExtenderShadow19.Visible = False
        Me.VisualExtender.SetShadow(Me.cmdVorschau, VisualExtenderShadow19)
        Me.cmdVorschau.Size = New System.Drawing.Size(120, 20)
        ButtonStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdVorschau.Style = ButtonStyle3
        Me.VisualExtender.SetStyleSource(Me.cmdVorschau, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Style)
        Me.cmdVorschau.TabIndex = 6
        Me.cmdVorschau.Text = "Vorschau"
        '
        'cmdcsvOrdnerÖffnen
        '
        Dim VisualExtenderCaption21 As PureComponents.EntrySet.Extenders.VisualExtender.Caption = New PureComponents.EntrySet.Extenders.VisualExtender.Caption
        VisualExtenderCaption21.Description = ""
        VisualExtenderCaption21.Text = "Caption"
        VisualExtenderCaption21.Underline = False
        VisualExtenderCaption21.VisibleCaption = False
        VisualExtenderCaption21.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.cmdcsvOrdnerÖffnen, VisualExtenderCaption21)
        Me.cmdcsvOrdnerÖffnen.Description = Nothing
        Me.cmdcsvOrdnerÖffnen.DialogResult = System.Windows.Forms.DialogResult.None
        Dim VisualExtenderFlag20 As PureComponents.EntrySet.Extenders.VisualExtender.Flag = New PureComponents.EntrySet.Extenders.VisualExtender.Flag
        VisualExtenderFlag20.Visible = False
        Me.VisualExtender.SetFlag(Me.cmdcsvOrdnerÖffnen, VisualExtenderFlag20)
        Dim VisualExtenderHyperlink20 As PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink = New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink
        VisualExtenderHyperlink20.Visible = False
        Me.VisualExtender.SetHyperlink(Me.cmdcsvOrdnerÖffnen, VisualExtenderHyperlink20)
        Me.cmdcsvOrdnerÖffnen.Image = CType(Resources1.GetObject("cmdcsvOrdnerÖffnen.Image"), System.Drawing.Image)
        Me.cmdcsvOrdnerÖffnen.Location = New System.Drawing.Point(594, 44)
        Me.cmdcsvOrdnerÖffnen.Name = "cmdcsvOrdnerÖffnen"
        Dim VisualExtenderRequiredSign20 As PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign = New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign
        VisualExtenderRequiredSign20.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.cmdcsvOrdnerÖffnen, VisualExtenderRequiredSign20)
        Dim VisualExtenderShadow20 As PureComponents.EntrySet.Extenders.VisualExtender.Shadow = New PureComponents.EntrySet.Extenders.VisualExtender.Shadow
        VisualExtenderShadow20.Visible = False
        Me.VisualExtender.SetShadow(Me.cmdcsvOrdnerÖffnen, VisualExtenderShadow20)
        Me.cmdcsvOrdnerÖffnen.Size = New System.Drawing.Size(20, 20)
        ButtonStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdcsvOrdnerÖffnen.Style = ButtonStyle4
        Me.VisualExtender.SetStyleSource(Me.cmdcsvOrdnerÖffnen, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Style)
        Me.cmdcsvOrdnerÖffnen.TabIndex = 3
        '
        'TP_SQLStatement
        '
        Dim VisualExtenderCaption22 As PureComponents.EntrySet.Extenders.VisualExtender.Caption = New PureComponents.EntrySet.Extenders.VisualExtender.Caption
        VisualExtenderCaption22.Description = ""
        VisualExtenderCaption22.Text = "Caption"
        VisualExtenderCaption22.Underline = False
        VisualExtenderCaption22.VisibleCaption = False
        VisualExtenderCaption22.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.TP_SQLStatement, VisualExtenderCaption22)
        Me.TP_SQLStatement.Controls.Add(Me.cmdSQLStatement)
        Me.TP_SQLStatement.Controls.Add(Me.txtSQLStatement)
        Me.TP_SQLStatement.Controls.Add(Me.lblSQLStatementHinweis)
        Dim VisualExtenderFlag21 As PureComponents.EntrySet.Extenders.VisualExtender.Flag = New PureComponents.EntrySet.Extenders.VisualExtender.Flag
        VisualExtenderFlag21.Visible = False
        Me.VisualExtender.SetFlag(Me.TP_SQLStatement, VisualExtenderFlag21)
        Dim VisualExtenderHyperlink21 As PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink = New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink
        VisualExtenderHyperlink21.Visible = False
        Me.VisualExtender.SetHyperlink(Me.TP_SQLStatement, VisualExtenderHyperlink21)
        Me.TP_SQLStatement.Location = New System.Drawing.Point(1, 22)
        Me.TP_SQLStatement.Name = "TP_SQLStatement"
        Dim VisualExtenderRequiredSign21 As PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign = New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign
        VisualExtenderRequiredSign21.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.TP_SQLStatement, VisualExtenderRequiredSign21)
        Dim VisualExtenderShadow21 As PureComponents.EntrySet.Extenders.VisualExtender.Shadow = New PureComponents.EntrySet.Extenders.VisualExtender.Shadow
        VisualExtenderShadow21.Visible = False
        Me.VisualExtender.SetShadow(Me.TP_SQLStatement, VisualExtenderShadow21)
        Me.TP_SQLStatement.Size = New System.Drawing.Size(704, 343)
        TabControlStyle3.TabButtonStyle = TabButtonStyle3
        Me.TP_SQLStatement.Style = TabControlStyle3
        Me.VisualExtender.SetStyleSource(Me.TP_SQLStatement, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Style)
        Me.TP_SQLStatement.TabIndex = 1
        Me.TP_SQLStatement.Text = "FBSQL Statement"
        '
        'cmdSQLStatement
        '
        Dim VisualExtenderCaption23 As PureComponents.EntrySet.Extenders.VisualExtender.Caption = New PureComponents.EntrySet.Extenders.VisualExtender.Caption
        VisualExtenderCaption23.Description = ""
        VisualExtenderCaption23.Text = "Caption"
        VisualExtenderCaption23.Underline = False
        VisualExtenderCaption23.VisibleCaption = False
        VisualExtenderCaption23.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.cmdSQLStatement, VisualExtenderCaption23)
        Me.cmdSQLStatement.Description = Nothing
        Me.cmdSQLStatement.DialogResult = System.Windows.Forms.DialogResult.None
        Dim VisualExtenderFlag22 As PureComponents.EntrySet.Extenders.VisualExtender.Flag = New PureComponents.EntrySet.Extenders.VisualExtender.Flag
        VisualExtenderFlag22.Visible = False
        Me.VisualExtender.SetFlag(Me.cmdSQLStatement, VisualExtenderFlag22)
        Dim VisualExtenderHyperlink22 As PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink = New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink
        VisualExtenderHyperlink22.Visible = False
        Me.VisualExtender.SetHyperlink(Me.cmdSQLStatement, VisualExtenderHyperlink22)
        Me.cmdSQLStatement.Location = New System.Drawing.Point(14, 102)
        Me.cmdSQLStatement.Name = "cmdSQLStatement"
        Dim VisualExtenderRequiredSign22 As PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign = New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign
        VisualExtenderRequiredSign22.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.cmdSQLStatement, VisualExtenderRequiredSign22)
        Dim VisualExtenderShadow22 As PureComponents.EntrySet.Extenders.VisualExtender.Shadow = New PureComponents.EntrySet.Extenders.VisualExtender.Shadow
        VisualExtenderShadow22.Visible = False
        Me.VisualExtender.SetShadow(Me.cmdSQLStatement, VisualExtenderShadow22)
        Me.cmdSQLStatement.Size = New System.Drawing.Size(123, 20)
        ButtonStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSQLStatement.Style = ButtonStyle5
        Me.VisualExtender.SetStyleSource(Me.cmdSQLStatement, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Style)
        Me.cmdSQLStatement.TabIndex = 3
        Me.cmdSQLStatement.Text = "SQLBefehl ausführen"
        '
        'txtSQLStatement
        '
        Me.txtSQLStatement.AcceptsReturn = True
        Me.txtSQLStatement.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSQLStatement.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.None
        Me.txtSQLStatement.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.None
        Dim VisualExtenderCaption24 As PureComponents.EntrySet.Extenders.VisualExtender.Caption = New PureComponents.EntrySet.Extenders.VisualExtender.Caption
        VisualExtenderCaption24.Description = ""
        VisualExtenderCaption24.Text = "Caption"
        VisualExtenderCaption24.Underline = False
        VisualExtenderCaption24.VisibleCaption = False
        VisualExtenderCaption24.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.txtSQLStatement, VisualExtenderCaption24)
        Me.txtSQLStatement.Description = Nothing
        Dim VisualExtenderFlag23 As PureComponents.EntrySet.Extenders.VisualExtender.Flag = New PureComponents.EntrySet.Extenders.VisualExtender.Flag
        VisualExtenderFlag23.Visible = False
        Me.VisualExtender.SetFlag(Me.txtSQLStatement, VisualExtenderFlag23)
        Me.txtSQLStatement.HintText = ""
        Dim VisualExtenderHyperlink23 As PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink = New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink
        VisualExtenderHyperlink23.Visible = False
        Me.VisualExtender.SetHyperlink(Me.txtSQLStatement, VisualExtenderHyperlink23)
        Me.txtSQLStatement.LeftMark.Style = MarkStyle9
        Me.txtSQLStatement.Location = New System.Drawing.Point(14, 128)
        Me.txtSQLStatement.Multiline = True
        Me.txtSQLStatement.Name = "txtSQLStatement"
        Dim VisualExtenderRequiredSign23 As PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign = New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign
        VisualExtenderRequiredSign23.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.txtSQLStatement, VisualExtenderRequiredSign23)
        Me.txtSQLStatement.RightMark.Style = MarkStyle10
        ScreenTip5.BackColor = System.Drawing.Color.WhiteSmoke
        ScreenTip5.BorderColor = System.Drawing.Color.DarkGray
        ScreenTip5.FadeColor = System.Drawing.Color.White
        ScreenTip5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        ScreenTip5.ForeColor = System.Drawing.Color.Black
        Me.txtSQLStatement.ScreenTip = ScreenTip5
        Dim VisualExtenderShadow23 As PureComponents.EntrySet.Extenders.VisualExtender.Shadow = New PureComponents.EntrySet.Extenders.VisualExtender.Shadow
        VisualExtenderShadow23.Visible = False
        Me.VisualExtender.SetShadow(Me.txtSQLStatement, VisualExtenderShadow23)
        Me.txtSQLStatement.Size = New System.Drawing.Size(675, 194)
        Me.txtSQLStatement.StickyLabel = StickyLabel5
        EditBoxControlStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ControlProgressStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(187, Byte), Integer))
        ControlProgressStyle5.FadeColor = System.Drawing.Color.White
        EditBoxControlStyle5.ProgressStyle = ControlProgressStyle5
        Me.txtSQLStatement.Style = EditBoxControlStyle5
        Me.VisualExtender.SetStyleSource(Me.txtSQLStatement, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Style)
        Me.txtSQLStatement.TabIndex = 2
        Me.txtSQLStatement.Tag = "indirekt"
        '
        'lblSQLStatementHinweis
        '
        Me.lblSQLStatementHinweis.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblSQLStatementHinweis.BackColor = System.Drawing.Color.Transparent
        Dim VisualExtenderCaption25 As PureComponents.EntrySet.Extenders.VisualExtender.Caption = New PureComponents.EntrySet.Extenders.VisualExtender.Caption
        VisualExtenderCaption25.Description = ""
        VisualExtenderCaption25.Text = "Caption"
        VisualExtenderCaption25.Underline = False
        VisualExtenderCaption25.VisibleCaption = False
        VisualExtenderCaption25.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.lblSQLStatementHinweis, VisualExtenderCaption25)
        Dim VisualExtenderFlag24 As PureComponents.EntrySet.Extenders.VisualExtender.Flag = New PureComponents.EntrySet.Extenders.VisualExtender.Flag
        VisualExtenderFlag24.Visible = False
        Me.VisualExtender.SetFlag(Me.lblSQLStatementHinweis, VisualExtenderFlag24)
        Me.lblSQLStatementHinweis.ForeColor = System.Drawing.Color.Black
        Dim VisualExtenderHyperlink24 As PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink = New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink
        VisualExtenderHyperlink24.Visible = False
        Me.VisualExtender.SetHyperlink(Me.lblSQLStatementHinweis, VisualExtenderHyperlink24)
        Me.lblSQLStatementHinweis.Location = New System.Drawing.Point(14, 16)
        Me.lblSQLStatementHinweis.Name = "lblSQLStatementHinweis"
        Dim VisualExtenderRequiredSign24 As PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign = New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign
        VisualExtenderRequiredSign24.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.lblSQLStatementHinweis, VisualExtenderRequiredSign24)
        Dim VisualExtenderShadow24 As PureComponents.EntrySet.Extenders.VisualExtender.Shadow = New PureComponents.EntrySet.Extenders.VisualExtender.Shadow
        VisualExtenderShadow24.Visible = False
        Me.VisualExtender.SetShadow(Me.lblSQLStatementHinweis, VisualExtenderShadow24)
        Me.lblSQLStatementHinweis.Size = New System.Drawing.Size(675, 81)
        Dim LabelStyle4 As PureComponents.EntrySet.Controls.LabelStyle = New PureComponents.EntrySet.Controls.LabelStyle
        LabelStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        LabelStyle4.BorderStyle = PureComponents.EntrySet.BorderStyle.FixedSingle
        LabelStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSQLStatementHinweis.Style = LabelStyle4
        Me.VisualExtender.SetStyleSource(Me.lblSQLStatementHinweis, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Style)
        Me.lblSQLStatementHinweis.TabIndex = 1
        Me.lblSQLStatementHinweis.TabStop = False
        Me.lblSQLStatementHinweis.Text = "Hinweis"
        '
        'cmdNoLimit
        '
        Dim VisualExtenderCaption26 As PureComponents.EntrySet.Extenders.VisualExtender.Caption = New PureComponents.EntrySet.Extenders.VisualExtender.Caption
        VisualExtenderCaption26.Description = ""
        VisualExtenderCaption26.Text = "Caption"
        VisualExtenderCaption26.Underline = False
        VisualExtenderCaption26.VisibleCaption = False
        VisualExtenderCaption26.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.cmdNoLimit, VisualExtenderCaption26)
        Dim VisualExtenderFlag25 As PureComponents.EntrySet.Extenders.VisualExtender.Flag = New PureComponents.EntrySet.Extenders.VisualExtender.Flag
        VisualExtenderFlag25.Visible = False
        Me.VisualExtender.SetFlag(Me.cmdNoLimit, VisualExtenderFlag25)
        Dim VisualExtenderHyperlink25 As PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink = New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink
        VisualExtenderHyperlink25.Visible = False
        Me.VisualExtender.SetHyperlink(Me.cmdNoLimit, VisualExtenderHyperlink25)
        Me.cmdNoLimit.Location = New System.Drawing.Point(629, 101)
        Me.cmdNoLimit.Name = "cmdNoLimit"
        Dim VisualExtenderRequiredSign25 As PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign = New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign
        VisualExtenderRequiredSign25.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.cmdNoLimit, VisualExtenderRequiredSign25)
        Dim VisualExtenderShadow25 As PureComponents.EntrySet.Extenders.VisualExtender.Shadow = New PureComponents.EntrySet.Extenders.VisualExtender.Shadow
        VisualExtenderShadow25.Visible = False
        Me.VisualExtender.SetShadow(Me.cmdNoLimit, VisualExtenderShadow25)
        Me.cmdNoLimit.Size = New System.Drawing.Size(39, 23)
        Me.VisualExtender.SetStyleSource(Me.cmdNoLimit, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Style)
        Me.cmdNoLimit.TabIndex = 40
        Me.cmdNoLimit.Text = "alle"
        Me.cmdNoLimit.UseVisualStyleBackColor = True
        '
        'FrmEinstReorgFBSql
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        VisualExtenderBackground2.Visible = True
        Me.VisualExtender.SetBackground(Me, VisualExtenderBackground2)
        Dim VisualExtenderCaption27 As PureComponents.EntrySet.Extenders.VisualExtender.Caption = New PureComponents.EntrySet.Extenders.VisualExtender.Caption
        VisualExtenderCaption27.Description = ""
        VisualExtenderCaption27.Text = "Caption"
        VisualExtenderCaption27.Underline = False
        VisualExtenderCaption27.VisibleCaption = False
        VisualExtenderCaption27.VisibleShape = False
        Me.VisualExtender.SetCaption(Me, VisualExtenderCaption27)
        Me.ClientSize = New System.Drawing.Size(730, 542)
        Me.Controls.Add(Me.PanelOben)
        Me.Controls.Add(Me.TC_FBSQL)
        Dim VisualExtenderFlag26 As PureComponents.EntrySet.Extenders.VisualExtender.Flag = New PureComponents.EntrySet.Extenders.VisualExtender.Flag
        VisualExtenderFlag26.Visible = False
        Me.VisualExtender.SetFlag(Me, VisualExtenderFlag26)
        Dim VisualExtenderHyperlink26 As PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink = New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink
        VisualExtenderHyperlink26.Visible = False
        Me.VisualExtender.SetHyperlink(Me, VisualExtenderHyperlink26)
        Me.Name = "frmEinstReorgFBSql"
        Dim VisualExtenderRequiredSign26 As PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign = New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign
        VisualExtenderRequiredSign26.Visible = False
        Me.VisualExtender.SetRequiredSign(Me, VisualExtenderRequiredSign26)
        Dim VisualExtenderShadow26 As PureComponents.EntrySet.Extenders.VisualExtender.Shadow = New PureComponents.EntrySet.Extenders.VisualExtender.Shadow
        VisualExtenderShadow26.Visible = False
        Me.VisualExtender.SetShadow(Me, VisualExtenderShadow26)
        Me.VisualExtender.SetStyleSource(Me, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Style)
        Me.Text = "FireBird SQL Datenbanktabellen"
        Dim VisualExtenderTitle3 As PureComponents.EntrySet.Extenders.VisualExtender.Title = New PureComponents.EntrySet.Extenders.VisualExtender.Title
        VisualExtenderTitle3.SubtitleText = "Subtitle text / description"
        VisualExtenderTitle3.TitleText = "Title"
        VisualExtenderTitle3.VisibleTitleStrip = False
        Me.VisualExtender.SetTitle(Me, VisualExtenderTitle3)
        Me.PanelOben.ResumeLayout(False)
        Me.PanelOben.PerformLayout()
        CType(Me.VisualExtender, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblCSVExportOrdner, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSQL_FBCSVExportOrdner, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmdCSVExportOrdner, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmdExportieren, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGVFBSQL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSQL_FBExportLimiter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblFBSQLExportLimiter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TC_FBSQL, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TC_FBSQL.ResumeLayout(False)
        Me.TP_FBSQLTabellen.ResumeLayout(False)
        Me.TP_FBSQLTabellen.PerformLayout()
        CType(Me.lblSQLQuery, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSQLQuery, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSQL_FBSkipLimiter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmdVorschau, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmdcsvOrdnerÖffnen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TP_SQLStatement.ResumeLayout(False)
        CType(Me.cmdSQLStatement, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSQLStatement, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblSQLStatementHinweis, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelOben As System.Windows.Forms.Panel
    Friend WithEvents lblHeadline As System.Windows.Forms.Label
    Friend WithEvents VisualExtender As PureComponents.EntrySet.Extenders.VisualExtender.VisualExtender
    Friend WithEvents cmdCSVExportOrdner As PureComponents.EntrySet.Controls.Button
    Friend WithEvents txtSQL_FBCSVExportOrdner As PureComponents.EntrySet.Controls.EditBox
    Friend WithEvents lblCSVExportOrdner As PureComponents.EntrySet.Controls.Label
    Friend WithEvents cmdExportieren As PureComponents.EntrySet.Controls.Button
    Friend WithEvents cmdcsvOrdnerÖffnen As PureComponents.EntrySet.Controls.Button
    Friend WithEvents lblFBSQLExportLimiter As PureComponents.EntrySet.Controls.Label
    Friend WithEvents txtSQL_FBExportLimiter As PureComponents.EntrySet.Controls.EditBox
    Friend WithEvents DGVFBSQL As PureComponents.EntrySet.Lists.LightGrid
    Friend WithEvents cmdVorschau As PureComponents.EntrySet.Controls.Button
    Friend WithEvents TC_FBSQL As PureComponents.EntrySet.Controls.TabControl
    Friend WithEvents TP_FBSQLTabellen As PureComponents.EntrySet.Controls.TabPage
    Friend WithEvents TP_SQLStatement As PureComponents.EntrySet.Controls.TabPage
    Friend WithEvents lblSQLStatementHinweis As PureComponents.EntrySet.Controls.Label
    Friend WithEvents txtSQLStatement As PureComponents.EntrySet.Controls.EditBox
    Friend WithEvents cmdSQLStatement As PureComponents.EntrySet.Controls.Button
    Friend WithEvents LBox_FBsqltabellen As System.Windows.Forms.ListBox
    Friend WithEvents txtSQL_FBSkipLimiter As PureComponents.EntrySet.Controls.EditBox
    Friend WithEvents lblFBSQLSkip As System.Windows.Forms.Label
    Friend WithEvents lblSQLQuery As PureComponents.EntrySet.Controls.Label
    Friend WithEvents txtSQLQuery As PureComponents.EntrySet.Controls.EditBox
    Friend WithEvents cmdLimiter As System.Windows.Forms.Button
    Friend WithEvents cmdNoLimit As System.Windows.Forms.Button
End Class
