<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEinstAllgemein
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
        Dim Background1 As PureComponents.EntrySet.Extenders.VisualExtender.Background = New PureComponents.EntrySet.Extenders.VisualExtender.Background
        Dim Caption2 As PureComponents.EntrySet.Extenders.VisualExtender.Caption = New PureComponents.EntrySet.Extenders.VisualExtender.Caption
        Dim Flag2 As PureComponents.EntrySet.Extenders.VisualExtender.Flag = New PureComponents.EntrySet.Extenders.VisualExtender.Flag
        Dim Hyperlink2 As PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink = New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink
        Dim RequiredSign1 As PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign = New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign
        Dim Shadow1 As PureComponents.EntrySet.Extenders.VisualExtender.Shadow = New PureComponents.EntrySet.Extenders.VisualExtender.Shadow
        Dim Title1 As PureComponents.EntrySet.Extenders.VisualExtender.Title = New PureComponents.EntrySet.Extenders.VisualExtender.Title
        Dim Caption9 As PureComponents.EntrySet.Extenders.VisualExtender.Caption = New PureComponents.EntrySet.Extenders.VisualExtender.Caption
        Dim Flag6 As PureComponents.EntrySet.Extenders.VisualExtender.Flag = New PureComponents.EntrySet.Extenders.VisualExtender.Flag
        Dim Hyperlink9 As PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink = New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink
        Dim RequiredSign2 As PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign = New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign
        Dim Shadow4 As PureComponents.EntrySet.Extenders.VisualExtender.Shadow = New PureComponents.EntrySet.Extenders.VisualExtender.Shadow
        Dim Caption10 As PureComponents.EntrySet.Extenders.VisualExtender.Caption = New PureComponents.EntrySet.Extenders.VisualExtender.Caption
        Dim Flag7 As PureComponents.EntrySet.Extenders.VisualExtender.Flag = New PureComponents.EntrySet.Extenders.VisualExtender.Flag
        Dim Hyperlink10 As PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink = New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink
        Dim RequiredSign3 As PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign = New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign
        Dim Shadow5 As PureComponents.EntrySet.Extenders.VisualExtender.Shadow = New PureComponents.EntrySet.Extenders.VisualExtender.Shadow
        Dim DividerStyle1 As PureComponents.EntrySet.Controls.DividerStyle = New PureComponents.EntrySet.Controls.DividerStyle
        Dim Background2 As PureComponents.EntrySet.Extenders.VisualExtender.Background = New PureComponents.EntrySet.Extenders.VisualExtender.Background
        Dim Caption7 As PureComponents.EntrySet.Extenders.VisualExtender.Caption = New PureComponents.EntrySet.Extenders.VisualExtender.Caption
        Dim Flag4 As PureComponents.EntrySet.Extenders.VisualExtender.Flag = New PureComponents.EntrySet.Extenders.VisualExtender.Flag
        Dim Hyperlink5 As PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink = New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink
        Dim RequiredSign4 As PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign = New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign
        Dim Shadow6 As PureComponents.EntrySet.Extenders.VisualExtender.Shadow = New PureComponents.EntrySet.Extenders.VisualExtender.Shadow
        Dim Title2 As PureComponents.EntrySet.Extenders.VisualExtender.Title = New PureComponents.EntrySet.Extenders.VisualExtender.Title
        Dim Caption18 As PureComponents.EntrySet.Extenders.VisualExtender.Caption = New PureComponents.EntrySet.Extenders.VisualExtender.Caption
        Dim Flag9 As PureComponents.EntrySet.Extenders.VisualExtender.Flag = New PureComponents.EntrySet.Extenders.VisualExtender.Flag
        Dim Hyperlink8 As PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink = New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink
        Dim RequiredSign5 As PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign = New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign
        Dim Shadow8 As PureComponents.EntrySet.Extenders.VisualExtender.Shadow = New PureComponents.EntrySet.Extenders.VisualExtender.Shadow
        Dim LabelStyle4 As PureComponents.EntrySet.Controls.LabelStyle = New PureComponents.EntrySet.Controls.LabelStyle
        Dim Caption19 As PureComponents.EntrySet.Extenders.VisualExtender.Caption = New PureComponents.EntrySet.Extenders.VisualExtender.Caption
        Dim Flag10 As PureComponents.EntrySet.Extenders.VisualExtender.Flag = New PureComponents.EntrySet.Extenders.VisualExtender.Flag
        Dim Hyperlink12 As PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink = New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink
        Dim RequiredSign6 As PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign = New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign
        Dim Shadow12 As PureComponents.EntrySet.Extenders.VisualExtender.Shadow = New PureComponents.EntrySet.Extenders.VisualExtender.Shadow
        Dim LabelStyle5 As PureComponents.EntrySet.Controls.LabelStyle = New PureComponents.EntrySet.Controls.LabelStyle
        Dim Backgrounds2 As PureComponents.EntrySet.Extenders.VisualExtender.Backgrounds = New PureComponents.EntrySet.Extenders.VisualExtender.Backgrounds
        Dim BackgroundStyle2 As PureComponents.EntrySet.Extenders.VisualExtender.BackgroundStyle = New PureComponents.EntrySet.Extenders.VisualExtender.BackgroundStyle
        Dim ImageStyle2 As PureComponents.EntrySet.Extenders.VisualExtender.ImageStyle = New PureComponents.EntrySet.Extenders.VisualExtender.ImageStyle
        Dim Titles2 As PureComponents.EntrySet.Extenders.VisualExtender.Titles
        Dim TitleStrip2 As PureComponents.EntrySet.Extenders.VisualExtender.TitleStrip
        Dim TitleStyle2 As PureComponents.EntrySet.Extenders.VisualExtender.TitleStyle
        Dim WatermarkStyle1 As PureComponents.EntrySet.Extenders.VisualExtender.WatermarkStyle = New PureComponents.EntrySet.Extenders.VisualExtender.WatermarkStyle
        Dim Captions2 As PureComponents.EntrySet.Extenders.VisualExtender.Captions = New PureComponents.EntrySet.Extenders.VisualExtender.Captions
        Dim CaptionStyle2 As PureComponents.EntrySet.Extenders.VisualExtender.CaptionStyle = New PureComponents.EntrySet.Extenders.VisualExtender.CaptionStyle
        Dim CaptionControlStyle2 As PureComponents.EntrySet.Extenders.VisualExtender.CaptionControlStyle = New PureComponents.EntrySet.Extenders.VisualExtender.CaptionControlStyle
        Dim CaptionControlStyle3 As PureComponents.EntrySet.Extenders.VisualExtender.CaptionControlStyle = New PureComponents.EntrySet.Extenders.VisualExtender.CaptionControlStyle
        Dim CaptionControlStyle4 As PureComponents.EntrySet.Extenders.VisualExtender.CaptionControlStyle = New PureComponents.EntrySet.Extenders.VisualExtender.CaptionControlStyle
        Dim CaptionControlStyle5 As PureComponents.EntrySet.Extenders.VisualExtender.CaptionControlStyle = New PureComponents.EntrySet.Extenders.VisualExtender.CaptionControlStyle
        Dim Hyperlinks1 As PureComponents.EntrySet.Extenders.VisualExtender.Hyperlinks = New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlinks
        Dim HyperlinkStyle1 As PureComponents.EntrySet.Extenders.VisualExtender.HyperlinkStyle = New PureComponents.EntrySet.Extenders.VisualExtender.HyperlinkStyle
        Dim RequiredSigns1 As PureComponents.EntrySet.Extenders.VisualExtender.RequiredSigns = New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSigns
        Dim RequiredSignStyle1 As PureComponents.EntrySet.Extenders.VisualExtender.RequiredSignStyle = New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSignStyle
        Dim Shadow7 As PureComponents.EntrySet.Extenders.VisualExtender.Shadow = New PureComponents.EntrySet.Extenders.VisualExtender.Shadow
        Dim Theme1 As PureComponents.EntrySet.Extenders.VisualExtender.Theme = New PureComponents.EntrySet.Extenders.VisualExtender.Theme
        Titles2 = New PureComponents.EntrySet.Extenders.VisualExtender.Titles
        TitleStyle2 = New PureComponents.EntrySet.Extenders.VisualExtender.TitleStyle
        TitleStrip2 = New PureComponents.EntrySet.Extenders.VisualExtender.TitleStrip
        Dim Caption11 As PureComponents.EntrySet.Extenders.VisualExtender.Caption = New PureComponents.EntrySet.Extenders.VisualExtender.Caption
        Dim Flag8 As PureComponents.EntrySet.Extenders.VisualExtender.Flag = New PureComponents.EntrySet.Extenders.VisualExtender.Flag
        Dim Hyperlink11 As PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink = New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEinstAllgemein))
        Dim RequiredSign7 As PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign = New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign
        Dim Shadow15 As PureComponents.EntrySet.Extenders.VisualExtender.Shadow = New PureComponents.EntrySet.Extenders.VisualExtender.Shadow
        Dim Caption23 As PureComponents.EntrySet.Extenders.VisualExtender.Caption = New PureComponents.EntrySet.Extenders.VisualExtender.Caption
        Dim Flag13 As PureComponents.EntrySet.Extenders.VisualExtender.Flag = New PureComponents.EntrySet.Extenders.VisualExtender.Flag
        Dim Hyperlink13 As PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink = New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink
        Dim RequiredSign8 As PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign = New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign
        Dim Shadow16 As PureComponents.EntrySet.Extenders.VisualExtender.Shadow = New PureComponents.EntrySet.Extenders.VisualExtender.Shadow
        Dim Caption24 As PureComponents.EntrySet.Extenders.VisualExtender.Caption = New PureComponents.EntrySet.Extenders.VisualExtender.Caption
        Dim Flag14 As PureComponents.EntrySet.Extenders.VisualExtender.Flag = New PureComponents.EntrySet.Extenders.VisualExtender.Flag
        Dim Hyperlink14 As PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink = New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink
        Dim RequiredSign9 As PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign = New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign
        Dim Shadow22 As PureComponents.EntrySet.Extenders.VisualExtender.Shadow = New PureComponents.EntrySet.Extenders.VisualExtender.Shadow
        Dim Caption28 As PureComponents.EntrySet.Extenders.VisualExtender.Caption = New PureComponents.EntrySet.Extenders.VisualExtender.Caption
        Dim Flag15 As PureComponents.EntrySet.Extenders.VisualExtender.Flag = New PureComponents.EntrySet.Extenders.VisualExtender.Flag
        Dim Hyperlink15 As PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink = New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink
        Dim RequiredSign10 As PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign = New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign
        Dim Shadow23 As PureComponents.EntrySet.Extenders.VisualExtender.Shadow = New PureComponents.EntrySet.Extenders.VisualExtender.Shadow
        Dim Background7 As PureComponents.EntrySet.Extenders.VisualExtender.Background = New PureComponents.EntrySet.Extenders.VisualExtender.Background
        Dim Caption29 As PureComponents.EntrySet.Extenders.VisualExtender.Caption = New PureComponents.EntrySet.Extenders.VisualExtender.Caption
        Dim Flag16 As PureComponents.EntrySet.Extenders.VisualExtender.Flag = New PureComponents.EntrySet.Extenders.VisualExtender.Flag
        Dim Hyperlink16 As PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink = New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink
        Dim RequiredSign17 As PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign = New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign
        Dim Shadow24 As PureComponents.EntrySet.Extenders.VisualExtender.Shadow = New PureComponents.EntrySet.Extenders.VisualExtender.Shadow
        Dim Title3 As PureComponents.EntrySet.Extenders.VisualExtender.Title = New PureComponents.EntrySet.Extenders.VisualExtender.Title
        Me.Panellinks = New System.Windows.Forms.Panel
        Me.cmdFBDBView = New System.Windows.Forms.Button
        Me.Divider1 = New PureComponents.EntrySet.Controls.Divider
        Me.Paneloben = New System.Windows.Forms.Panel
        Me.lblDEMO = New PureComponents.EntrySet.Controls.Label
        Me.Label1 = New PureComponents.EntrySet.Controls.Label
        Me.VisualExtender = New PureComponents.EntrySet.Extenders.VisualExtender.VisualExtender(Me.components)
        Me.PBoxCS = New System.Windows.Forms.PictureBox
        Me.cmdExit = New System.Windows.Forms.Button
        Me.cmdStammdaten = New System.Windows.Forms.Button
        Me.cmdOptionen = New System.Windows.Forms.Button
        Me.Panellinks.SuspendLayout()
        Me.Paneloben.SuspendLayout()
        CType(Me.lblDEMO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VisualExtender, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PBoxCS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panellinks
        '
        Me.Panellinks.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Background1.Visible = True
        Me.VisualExtender.SetBackground(Me.Panellinks, Background1)
        Me.Panellinks.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Caption2.Description = ""
        Caption2.Text = "Caption"
        Caption2.Underline = False
        Caption2.VisibleCaption = False
        Caption2.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.Panellinks, Caption2)
        Me.Panellinks.Controls.Add(Me.cmdFBDBView)
        Me.Panellinks.Controls.Add(Me.Divider1)
        Me.Panellinks.Controls.Add(Me.cmdStammdaten)
        Me.Panellinks.Controls.Add(Me.cmdOptionen)
        Flag2.Visible = False
        Me.VisualExtender.SetFlag(Me.Panellinks, Flag2)
        Hyperlink2.Visible = False
        Me.VisualExtender.SetHyperlink(Me.Panellinks, Hyperlink2)
        Me.Panellinks.Location = New System.Drawing.Point(0, 43)
        Me.Panellinks.Name = "Panellinks"
        RequiredSign1.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.Panellinks, RequiredSign1)
        Shadow1.Visible = False
        Me.VisualExtender.SetShadow(Me.Panellinks, Shadow1)
        Me.Panellinks.Size = New System.Drawing.Size(135, 444)
        Me.VisualExtender.SetStyleSource(Me.Panellinks, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Theme)
        Me.Panellinks.TabIndex = 0
        Title1.SubtitleText = "Subtitle text / description"
        Title1.TitleText = "Title"
        Title1.VisibleTitleStrip = False
        Me.VisualExtender.SetTitle(Me.Panellinks, Title1)
        '
        'cmdFBDBView
        '
        Caption9.Description = ""
        Caption9.Text = "Caption"
        Caption9.Underline = False
        Caption9.VisibleCaption = False
        Caption9.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.cmdFBDBView, Caption9)
        Flag6.Visible = False
        Me.VisualExtender.SetFlag(Me.cmdFBDBView, Flag6)
        Hyperlink9.Visible = False
        Me.VisualExtender.SetHyperlink(Me.cmdFBDBView, Hyperlink9)
        Me.cmdFBDBView.Image = My.Resources.Resources.database_add
        Me.cmdFBDBView.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdFBDBView.Location = New System.Drawing.Point(11, 102)
        Me.cmdFBDBView.Name = "cmdFBDBView"
        RequiredSign2.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.cmdFBDBView, RequiredSign2)
        Shadow4.Visible = False
        Me.VisualExtender.SetShadow(Me.cmdFBDBView, Shadow4)
        Me.cmdFBDBView.Size = New System.Drawing.Size(112, 32)
        Me.VisualExtender.SetStyleSource(Me.cmdFBDBView, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Theme)
        Me.cmdFBDBView.TabIndex = 19
        Me.cmdFBDBView.Text = "FB DBView"
        Me.cmdFBDBView.UseVisualStyleBackColor = True
        '
        'Divider1
        '
        Caption10.Description = ""
        Caption10.Text = "Caption"
        Caption10.Underline = False
        Caption10.VisibleCaption = False
        Caption10.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.Divider1, Caption10)
        Flag7.Visible = False
        Me.VisualExtender.SetFlag(Me.Divider1, Flag7)
        Hyperlink10.Visible = False
        Me.VisualExtender.SetHyperlink(Me.Divider1, Hyperlink10)
        Me.Divider1.Location = New System.Drawing.Point(11, 88)
        Me.Divider1.Name = "Divider1"
        RequiredSign3.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.Divider1, RequiredSign3)
        Shadow5.Visible = False
        Me.VisualExtender.SetShadow(Me.Divider1, Shadow5)
        Me.Divider1.Size = New System.Drawing.Size(112, 8)
        Me.Divider1.Style = DividerStyle1
        Me.VisualExtender.SetStyleSource(Me.Divider1, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Theme)
        Me.Divider1.TabIndex = 8
        Me.Divider1.TabStop = False
        '
        'Paneloben
        '
        Background2.Visible = True
        Me.VisualExtender.SetBackground(Me.Paneloben, Background2)
        Me.Paneloben.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Caption7.Description = ""
        Caption7.Text = "Caption"
        Caption7.Underline = False
        Caption7.VisibleCaption = False
        Caption7.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.Paneloben, Caption7)
        Me.Paneloben.Controls.Add(Me.PBoxCS)
        Me.Paneloben.Controls.Add(Me.lblDEMO)
        Me.Paneloben.Controls.Add(Me.Label1)
        Me.Paneloben.Controls.Add(Me.cmdExit)
        Me.Paneloben.Dock = System.Windows.Forms.DockStyle.Top
        Flag4.Visible = False
        Me.VisualExtender.SetFlag(Me.Paneloben, Flag4)
        Hyperlink5.Visible = False
        Me.VisualExtender.SetHyperlink(Me.Paneloben, Hyperlink5)
        Me.Paneloben.Location = New System.Drawing.Point(0, 0)
        Me.Paneloben.Name = "Paneloben"
        RequiredSign4.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.Paneloben, RequiredSign4)
        Shadow6.Visible = False
        Me.VisualExtender.SetShadow(Me.Paneloben, Shadow6)
        Me.Paneloben.Size = New System.Drawing.Size(689, 50)
        Me.VisualExtender.SetStyleSource(Me.Paneloben, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Theme)
        Me.Paneloben.TabIndex = 2
        Title2.SubtitleText = "Subtitle text / description"
        Title2.TitleText = "Title"
        Title2.VisibleTitleStrip = False
        Me.VisualExtender.SetTitle(Me.Paneloben, Title2)
        '
        'lblDEMO
        '
        Me.lblDEMO.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDEMO.BackColor = System.Drawing.Color.Transparent
        Caption18.Description = ""
        Caption18.Text = "Caption"
        Caption18.Underline = False
        Caption18.VisibleCaption = False
        Caption18.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.lblDEMO, Caption18)
        Flag9.Visible = False
        Me.VisualExtender.SetFlag(Me.lblDEMO, Flag9)
        Me.lblDEMO.ForeColor = System.Drawing.Color.Black
        Hyperlink8.Visible = False
        Me.VisualExtender.SetHyperlink(Me.lblDEMO, Hyperlink8)
        Me.lblDEMO.Location = New System.Drawing.Point(419, 7)
        Me.lblDEMO.Name = "lblDEMO"
        RequiredSign5.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.lblDEMO, RequiredSign5)
        Shadow8.Visible = False
        Me.VisualExtender.SetShadow(Me.lblDEMO, Shadow8)
        Me.lblDEMO.Size = New System.Drawing.Size(96, 35)
        LabelStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        LabelStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDEMO.Style = LabelStyle4
        Me.VisualExtender.SetStyleSource(Me.lblDEMO, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Theme)
        Me.lblDEMO.TabIndex = 3
        Me.lblDEMO.TabStop = False
        Me.lblDEMO.Text = "DEMO"
        Me.lblDEMO.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Caption19.Description = ""
        Caption19.Text = "Caption"
        Caption19.Underline = False
        Caption19.VisibleCaption = False
        Caption19.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.Label1, Caption19)
        Flag10.Visible = False
        Me.VisualExtender.SetFlag(Me.Label1, Flag10)
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Hyperlink12.Visible = False
        Me.VisualExtender.SetHyperlink(Me.Label1, Hyperlink12)
        Me.Label1.Location = New System.Drawing.Point(63, 11)
        Me.Label1.Name = "Label1"
        RequiredSign6.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.Label1, RequiredSign6)
        Shadow12.Visible = False
        Me.VisualExtender.SetShadow(Me.Label1, Shadow12)
        Me.Label1.Size = New System.Drawing.Size(328, 28)
        LabelStyle5.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Style = LabelStyle5
        Me.VisualExtender.SetStyleSource(Me.Label1, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Theme)
        Me.Label1.TabIndex = 2
        Me.Label1.TabStop = False
        Me.Label1.Text = "Allgemeine Programmeinstellungen"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'VisualExtender
        '
        BackgroundStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(251, Byte), Integer))
        BackgroundStyle2.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(160, Byte), Integer))
        BackgroundStyle2.FadeColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(240, Byte), Integer))
        BackgroundStyle2.ImageStyle = ImageStyle2
        WatermarkStyle1.Font = New System.Drawing.Font("Wingdings", 8.25!)
        BackgroundStyle2.WatermarkStyle = WatermarkStyle1
        Backgrounds2.Style = BackgroundStyle2
        Backgrounds2.Visible = True
        Me.VisualExtender.Backgrounds = Backgrounds2
        CaptionStyle2.DefaultStyle = CaptionControlStyle2
        CaptionStyle2.DisabledStyle = CaptionControlStyle3
        CaptionStyle2.FocusStyle = CaptionControlStyle4
        CaptionStyle2.HoverStyle = CaptionControlStyle5
        Captions2.Style = CaptionStyle2
        Captions2.VisibleCaption = True
        Captions2.VisibleShape = True
        Me.VisualExtender.Captions = Captions2
        Me.VisualExtender.HostingForm = Me
        Hyperlinks1.Style = HyperlinkStyle1
        Hyperlinks1.Visible = True
        Me.VisualExtender.Hyperlinks = Hyperlinks1
        RequiredSigns1.Style = RequiredSignStyle1
        RequiredSigns1.Visible = True
        Me.VisualExtender.RequiredSigns = RequiredSigns1
        Shadow7.Visible = True
        Me.VisualExtender.Shadows = Shadow7
        Theme1.BackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Theme1.Brightness = 0
        Theme1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Theme1.SelectionColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.VisualExtender.Theme = Theme1
        TitleStyle2.Alignment = System.Drawing.ContentAlignment.TopLeft
        TitleStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(145, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(242, Byte), Integer))
        TitleStyle2.FadeColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(226, Byte), Integer))
        TitleStyle2.FillStyle = PureComponents.EntrySet.FillStyle.VerticalFade
        TitleStyle2.SubtitleColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        TitleStyle2.TitleColor = System.Drawing.Color.White
        TitleStrip2.Alignment = PureComponents.EntrySet.Extenders.VisualExtender.TitleStripAlignment.Top
        TitleStrip2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        TitleStrip2.FadeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        TitleStrip2.FillStyle = PureComponents.EntrySet.FillStyle.VerticalFade
        TitleStrip2.Size = 5
        TitleStyle2.TitleStrip = TitleStrip2
        Titles2.Style = TitleStyle2
        Titles2.Visible = True
        Me.VisualExtender.Titles = Titles2
        '
        'PBoxCS
        '
        Me.PBoxCS.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Caption11.Description = ""
        Caption11.Text = "Caption"
        Caption11.Underline = False
        Caption11.VisibleCaption = False
        Caption11.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.PBoxCS, Caption11)
        Flag8.Visible = False
        Me.VisualExtender.SetFlag(Me.PBoxCS, Flag8)
        Hyperlink11.Visible = False
        Me.VisualExtender.SetHyperlink(Me.PBoxCS, Hyperlink11)
        Me.PBoxCS.Image = CType(resources.GetObject("PBoxCS.Image"), System.Drawing.Image)
        Me.PBoxCS.Location = New System.Drawing.Point(594, 4)
        Me.PBoxCS.Name = "PBoxCS"
        RequiredSign7.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.PBoxCS, RequiredSign7)
        Shadow15.Visible = False
        Me.VisualExtender.SetShadow(Me.PBoxCS, Shadow15)
        Me.PBoxCS.Size = New System.Drawing.Size(48, 41)
        Me.PBoxCS.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.VisualExtender.SetStyleSource(Me.PBoxCS, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Theme)
        Me.PBoxCS.TabIndex = 22
        Me.PBoxCS.TabStop = False
        '
        'cmdExit
        '
        Caption23.Description = ""
        Caption23.Text = "Caption"
        Caption23.Underline = False
        Caption23.VisibleCaption = False
        Caption23.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.cmdExit, Caption23)
        Flag13.Visible = False
        Me.VisualExtender.SetFlag(Me.cmdExit, Flag13)
        Hyperlink13.Visible = False
        Me.VisualExtender.SetHyperlink(Me.cmdExit, Hyperlink13)
        Me.cmdExit.Image = My.Resources.Resources.door_out
        Me.cmdExit.Location = New System.Drawing.Point(3, 3)
        Me.cmdExit.Name = "cmdExit"
        RequiredSign8.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.cmdExit, RequiredSign8)
        Shadow16.Visible = False
        Me.VisualExtender.SetShadow(Me.cmdExit, Shadow16)
        Me.cmdExit.Size = New System.Drawing.Size(41, 41)
        Me.VisualExtender.SetStyleSource(Me.cmdExit, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Theme)
        Me.cmdExit.TabIndex = 0
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'cmdStammdaten
        '
        Caption24.Description = ""
        Caption24.Text = "Caption"
        Caption24.Underline = False
        Caption24.VisibleCaption = False
        Caption24.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.cmdStammdaten, Caption24)
        Flag14.Visible = False
        Me.VisualExtender.SetFlag(Me.cmdStammdaten, Flag14)
        Hyperlink14.Visible = False
        Me.VisualExtender.SetHyperlink(Me.cmdStammdaten, Hyperlink14)
        Me.cmdStammdaten.Image = My.Resources.Resources.database_key
        Me.cmdStammdaten.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdStammdaten.Location = New System.Drawing.Point(11, 50)
        Me.cmdStammdaten.Name = "cmdStammdaten"
        RequiredSign9.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.cmdStammdaten, RequiredSign9)
        Shadow22.Visible = False
        Me.VisualExtender.SetShadow(Me.cmdStammdaten, Shadow22)
        Me.cmdStammdaten.Size = New System.Drawing.Size(112, 32)
        Me.VisualExtender.SetStyleSource(Me.cmdStammdaten, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Theme)
        Me.cmdStammdaten.TabIndex = 1
        Me.cmdStammdaten.Text = "Stammdaten"
        Me.cmdStammdaten.UseVisualStyleBackColor = True
        '
        'cmdOptionen
        '
        Caption28.Description = ""
        Caption28.Text = "Caption"
        Caption28.Underline = False
        Caption28.VisibleCaption = False
        Caption28.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.cmdOptionen, Caption28)
        Flag15.Visible = False
        Me.VisualExtender.SetFlag(Me.cmdOptionen, Flag15)
        Hyperlink15.Visible = False
        Me.VisualExtender.SetHyperlink(Me.cmdOptionen, Hyperlink15)
        Me.cmdOptionen.Image = My.Resources.Resources.folder_star
        Me.cmdOptionen.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdOptionen.Location = New System.Drawing.Point(11, 12)
        Me.cmdOptionen.Name = "cmdOptionen"
        RequiredSign10.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.cmdOptionen, RequiredSign10)
        Shadow23.Visible = False
        Me.VisualExtender.SetShadow(Me.cmdOptionen, Shadow23)
        Me.cmdOptionen.Size = New System.Drawing.Size(112, 32)
        Me.VisualExtender.SetStyleSource(Me.cmdOptionen, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Theme)
        Me.cmdOptionen.TabIndex = 0
        Me.cmdOptionen.Text = "Optionen"
        Me.cmdOptionen.UseVisualStyleBackColor = True
        '
        'frmEinstAllgemein
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Background7.Visible = False
        Me.VisualExtender.SetBackground(Me, Background7)
        Caption29.Description = ""
        Caption29.Text = "Caption"
        Caption29.Underline = False
        Caption29.VisibleCaption = False
        Caption29.VisibleShape = False
        Me.VisualExtender.SetCaption(Me, Caption29)
        Me.ClientSize = New System.Drawing.Size(689, 487)
        Me.Controls.Add(Me.Paneloben)
        Me.Controls.Add(Me.Panellinks)
        Flag16.Visible = False
        Me.VisualExtender.SetFlag(Me, Flag16)
        Hyperlink16.Visible = False
        Me.VisualExtender.SetHyperlink(Me, Hyperlink16)
        Me.Name = "frmEinstAllgemein"
        RequiredSign17.Visible = False
        Me.VisualExtender.SetRequiredSign(Me, RequiredSign17)
        Shadow24.Visible = False
        Me.VisualExtender.SetShadow(Me, Shadow24)
        Me.VisualExtender.SetStyleSource(Me, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Theme)
        Me.Text = "allgemeine Einstellungen"
        Title3.SubtitleText = "Subtitle text / description"
        Title3.TitleText = "Title"
        Title3.VisibleTitleStrip = False
        Me.VisualExtender.SetTitle(Me, Title3)
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panellinks.ResumeLayout(False)
        Me.Paneloben.ResumeLayout(False)
        CType(Me.lblDEMO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VisualExtender, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PBoxCS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panellinks As System.Windows.Forms.Panel
    Friend WithEvents Paneloben As System.Windows.Forms.Panel
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents cmdOptionen As System.Windows.Forms.Button
    Friend WithEvents cmdStammdaten As System.Windows.Forms.Button
    Friend WithEvents Divider1 As PureComponents.EntrySet.Controls.Divider
    Friend WithEvents VisualExtender As PureComponents.EntrySet.Extenders.VisualExtender.VisualExtender
    Friend WithEvents Label1 As PureComponents.EntrySet.Controls.Label
    Friend WithEvents lblDEMO As PureComponents.EntrySet.Controls.Label
    Friend WithEvents cmdFBDBView As System.Windows.Forms.Button
    Friend WithEvents PBoxCS As System.Windows.Forms.PictureBox
End Class
