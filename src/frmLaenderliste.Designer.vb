<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLaenderliste
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim caption7 As PureComponents.EntrySet.Extenders.VisualExtender.Caption = New PureComponents.EntrySet.Extenders.VisualExtender.Caption
        Dim flag17 As PureComponents.EntrySet.Extenders.VisualExtender.Flag = New PureComponents.EntrySet.Extenders.VisualExtender.Flag
        Dim hyperlink12 As PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink = New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink
        Dim requiredSign12 As PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign = New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign
        Dim shadow12 As PureComponents.EntrySet.Extenders.VisualExtender.Shadow = New PureComponents.EntrySet.Extenders.VisualExtender.Shadow
        Dim background2 As PureComponents.EntrySet.Extenders.VisualExtender.Background = New PureComponents.EntrySet.Extenders.VisualExtender.Background
        Dim caption2 As PureComponents.EntrySet.Extenders.VisualExtender.Caption = New PureComponents.EntrySet.Extenders.VisualExtender.Caption
        Dim flag22 As PureComponents.EntrySet.Extenders.VisualExtender.Flag = New PureComponents.EntrySet.Extenders.VisualExtender.Flag
        Dim hyperlink7 As PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink = New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink
        Dim requiredSign7 As PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign = New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign
        Dim shadow7 As PureComponents.EntrySet.Extenders.VisualExtender.Shadow = New PureComponents.EntrySet.Extenders.VisualExtender.Shadow
        Dim title1 As PureComponents.EntrySet.Extenders.VisualExtender.Title = New PureComponents.EntrySet.Extenders.VisualExtender.Title
        Dim caption3 As PureComponents.EntrySet.Extenders.VisualExtender.Caption = New PureComponents.EntrySet.Extenders.VisualExtender.Caption
        Dim flag21 As PureComponents.EntrySet.Extenders.VisualExtender.Flag = New PureComponents.EntrySet.Extenders.VisualExtender.Flag
        Dim hyperlink8 As PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink = New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink
        Dim requiredSign6 As PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign = New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign
        Dim shadow8 As PureComponents.EntrySet.Extenders.VisualExtender.Shadow = New PureComponents.EntrySet.Extenders.VisualExtender.Shadow
        Dim labelStyle1 As PureComponents.EntrySet.Controls.LabelStyle = New PureComponents.EntrySet.Controls.LabelStyle
        Dim backgrounds1 As PureComponents.EntrySet.Extenders.VisualExtender.Backgrounds = New PureComponents.EntrySet.Extenders.VisualExtender.Backgrounds
        Dim backgroundStyle1 As PureComponents.EntrySet.Extenders.VisualExtender.BackgroundStyle = New PureComponents.EntrySet.Extenders.VisualExtender.BackgroundStyle
        Dim imageStyle1 As PureComponents.EntrySet.Extenders.VisualExtender.ImageStyle = New PureComponents.EntrySet.Extenders.VisualExtender.ImageStyle
        Dim watermarkStyle1 As PureComponents.EntrySet.Extenders.VisualExtender.WatermarkStyle = New PureComponents.EntrySet.Extenders.VisualExtender.WatermarkStyle
        Dim captions1 As PureComponents.EntrySet.Extenders.VisualExtender.Captions = New PureComponents.EntrySet.Extenders.VisualExtender.Captions
        Dim captionStyle1 As PureComponents.EntrySet.Extenders.VisualExtender.CaptionStyle = New PureComponents.EntrySet.Extenders.VisualExtender.CaptionStyle
        Dim captionControlStyle1 As PureComponents.EntrySet.Extenders.VisualExtender.CaptionControlStyle = New PureComponents.EntrySet.Extenders.VisualExtender.CaptionControlStyle
        Dim captionControlStyle2 As PureComponents.EntrySet.Extenders.VisualExtender.CaptionControlStyle = New PureComponents.EntrySet.Extenders.VisualExtender.CaptionControlStyle
        Dim captionControlStyle3 As PureComponents.EntrySet.Extenders.VisualExtender.CaptionControlStyle = New PureComponents.EntrySet.Extenders.VisualExtender.CaptionControlStyle
        Dim captionControlStyle4 As PureComponents.EntrySet.Extenders.VisualExtender.CaptionControlStyle = New PureComponents.EntrySet.Extenders.VisualExtender.CaptionControlStyle
        Dim hyperlinks1 As PureComponents.EntrySet.Extenders.VisualExtender.Hyperlinks = New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlinks
        Dim hyperlinkStyle1 As PureComponents.EntrySet.Extenders.VisualExtender.HyperlinkStyle = New PureComponents.EntrySet.Extenders.VisualExtender.HyperlinkStyle
        Dim requiredSigns1 As PureComponents.EntrySet.Extenders.VisualExtender.RequiredSigns = New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSigns
        Dim requiredSignStyle1 As PureComponents.EntrySet.Extenders.VisualExtender.RequiredSignStyle = New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSignStyle
        Dim shadow13 As PureComponents.EntrySet.Extenders.VisualExtender.Shadow = New PureComponents.EntrySet.Extenders.VisualExtender.Shadow
        Dim theme2 As PureComponents.EntrySet.Extenders.VisualExtender.Theme = New PureComponents.EntrySet.Extenders.VisualExtender.Theme
        Dim titles1 As PureComponents.EntrySet.Extenders.VisualExtender.Titles = New PureComponents.EntrySet.Extenders.VisualExtender.Titles
        Dim titleStyle1 As PureComponents.EntrySet.Extenders.VisualExtender.TitleStyle = New PureComponents.EntrySet.Extenders.VisualExtender.TitleStyle
        Dim titleStrip1 As PureComponents.EntrySet.Extenders.VisualExtender.TitleStrip = New PureComponents.EntrySet.Extenders.VisualExtender.TitleStrip
        Dim caption4 As PureComponents.EntrySet.Extenders.VisualExtender.Caption = New PureComponents.EntrySet.Extenders.VisualExtender.Caption
        Dim flag20 As PureComponents.EntrySet.Extenders.VisualExtender.Flag = New PureComponents.EntrySet.Extenders.VisualExtender.Flag
        Dim hyperlink9 As PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink = New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink
        Dim requiredSign9 As PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign = New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign
        Dim shadow9 As PureComponents.EntrySet.Extenders.VisualExtender.Shadow = New PureComponents.EntrySet.Extenders.VisualExtender.Shadow
        Dim caption5 As PureComponents.EntrySet.Extenders.VisualExtender.Caption = New PureComponents.EntrySet.Extenders.VisualExtender.Caption
        Dim flag18 As PureComponents.EntrySet.Extenders.VisualExtender.Flag = New PureComponents.EntrySet.Extenders.VisualExtender.Flag
        Dim hyperlink10 As PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink = New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink
        Dim requiredSign10 As PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign = New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign
        Dim shadow10 As PureComponents.EntrySet.Extenders.VisualExtender.Shadow = New PureComponents.EntrySet.Extenders.VisualExtender.Shadow
        Dim caption8 As PureComponents.EntrySet.Extenders.VisualExtender.Caption = New PureComponents.EntrySet.Extenders.VisualExtender.Caption
        Dim flag19 As PureComponents.EntrySet.Extenders.VisualExtender.Flag = New PureComponents.EntrySet.Extenders.VisualExtender.Flag
        Dim hyperlink11 As PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink = New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink
        Dim requiredSign11 As PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign = New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign
        Dim shadow11 As PureComponents.EntrySet.Extenders.VisualExtender.Shadow = New PureComponents.EntrySet.Extenders.VisualExtender.Shadow
        Dim buttonStyle1 As PureComponents.EntrySet.Controls.ButtonStyle = New PureComponents.EntrySet.Controls.ButtonStyle
        Dim caption9 As PureComponents.EntrySet.Extenders.VisualExtender.Caption = New PureComponents.EntrySet.Extenders.VisualExtender.Caption
        Dim flag23 As PureComponents.EntrySet.Extenders.VisualExtender.Flag = New PureComponents.EntrySet.Extenders.VisualExtender.Flag
        Dim hyperlink13 As PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink = New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink
        Dim requiredSign13 As PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign = New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign
        Dim shadow14 As PureComponents.EntrySet.Extenders.VisualExtender.Shadow = New PureComponents.EntrySet.Extenders.VisualExtender.Shadow
        Dim buttonStyle3 As PureComponents.EntrySet.Controls.ButtonStyle = New PureComponents.EntrySet.Controls.ButtonStyle
        Dim background3 As PureComponents.EntrySet.Extenders.VisualExtender.Background = New PureComponents.EntrySet.Extenders.VisualExtender.Background
        Dim caption1 As PureComponents.EntrySet.Extenders.VisualExtender.Caption = New PureComponents.EntrySet.Extenders.VisualExtender.Caption
        Dim flag24 As PureComponents.EntrySet.Extenders.VisualExtender.Flag = New PureComponents.EntrySet.Extenders.VisualExtender.Flag
        Dim hyperlink14 As PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink = New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink
        Dim requiredSign14 As PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign = New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign
        Dim shadow15 As PureComponents.EntrySet.Extenders.VisualExtender.Shadow = New PureComponents.EntrySet.Extenders.VisualExtender.Shadow
        Dim title2 As PureComponents.EntrySet.Extenders.VisualExtender.Title = New PureComponents.EntrySet.Extenders.VisualExtender.Title
        Me.dgvLaender = New System.Windows.Forms.DataGridView
        Me.Paneloben = New System.Windows.Forms.Panel
        Me.lblUeberschrift = New PureComponents.EntrySet.Controls.Label
        Me.VisualExtender = New PureComponents.EntrySet.Extenders.VisualExtender.VisualExtender(Me.components)
        Me.PBoxCS = New System.Windows.Forms.PictureBox
        Me.cmdExit = New System.Windows.Forms.Button
        Me.cmdloeschen = New PureComponents.EntrySet.Controls.Button
        Me.cmdNeu = New PureComponents.EntrySet.Controls.Button
        CType(Me.dgvLaender, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Paneloben.SuspendLayout()
        CType(Me.lblUeberschrift, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VisualExtender, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PBoxCS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmdloeschen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmdNeu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgvLaender
        '
        Me.dgvLaender.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        caption7.Description = ""
        caption7.Text = "Caption"
        caption7.Underline = False
        caption7.VisibleCaption = False
        caption7.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.dgvLaender, caption7)
        Me.dgvLaender.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        flag17.Visible = False
        Me.VisualExtender.SetFlag(Me.dgvLaender, flag17)
        hyperlink12.Visible = False
        Me.VisualExtender.SetHyperlink(Me.dgvLaender, hyperlink12)
        Me.dgvLaender.Location = New System.Drawing.Point(12, 51)
        Me.dgvLaender.Name = "dgvLaender"
        requiredSign12.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.dgvLaender, requiredSign12)
        shadow12.Visible = False
        Me.VisualExtender.SetShadow(Me.dgvLaender, shadow12)
        Me.dgvLaender.Size = New System.Drawing.Size(567, 402)
        Me.VisualExtender.SetStyleSource(Me.dgvLaender, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Parent)
        Me.dgvLaender.TabIndex = 0
        '
        'Paneloben
        '
        background2.Visible = True
        Me.VisualExtender.SetBackground(Me.Paneloben, background2)
        Me.Paneloben.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        caption2.Description = ""
        caption2.Text = "Caption"
        caption2.Underline = False
        caption2.VisibleCaption = False
        caption2.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.Paneloben, caption2)
        Me.Paneloben.Controls.Add(Me.PBoxCS)
        Me.Paneloben.Controls.Add(Me.lblUeberschrift)
        Me.Paneloben.Controls.Add(Me.cmdExit)
        Me.Paneloben.Dock = System.Windows.Forms.DockStyle.Top
        flag22.Visible = False
        Me.VisualExtender.SetFlag(Me.Paneloben, flag22)
        hyperlink7.Visible = False
        Me.VisualExtender.SetHyperlink(Me.Paneloben, hyperlink7)
        Me.Paneloben.Location = New System.Drawing.Point(0, 0)
        Me.Paneloben.Name = "Paneloben"
        requiredSign7.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.Paneloben, requiredSign7)
        shadow7.Visible = False
        Me.VisualExtender.SetShadow(Me.Paneloben, shadow7)
        Me.Paneloben.Size = New System.Drawing.Size(673, 50)
        Me.VisualExtender.SetStyleSource(Me.Paneloben, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Parent)
        Me.Paneloben.TabIndex = 13
        title1.SubtitleText = "Subtitle text / description"
        title1.TitleText = "Title"
        title1.VisibleTitleStrip = False
        Me.VisualExtender.SetTitle(Me.Paneloben, title1)
        '
        'lblUeberschrift
        '
        Me.lblUeberschrift.BackColor = System.Drawing.Color.Transparent
        caption3.Description = ""
        caption3.Text = "Caption"
        caption3.Underline = False
        caption3.VisibleCaption = False
        caption3.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.lblUeberschrift, caption3)
        flag21.Visible = False
        Me.VisualExtender.SetFlag(Me.lblUeberschrift, flag21)
        Me.lblUeberschrift.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        hyperlink8.Visible = False
        Me.VisualExtender.SetHyperlink(Me.lblUeberschrift, hyperlink8)
        Me.lblUeberschrift.Location = New System.Drawing.Point(50, 3)
        Me.lblUeberschrift.Name = "lblUeberschrift"
        requiredSign6.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.lblUeberschrift, requiredSign6)
        shadow8.Visible = False
        Me.VisualExtender.SetShadow(Me.lblUeberschrift, shadow8)
        Me.lblUeberschrift.Size = New System.Drawing.Size(421, 41)
        labelStyle1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        labelStyle1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblUeberschrift.Style = labelStyle1
        Me.VisualExtender.SetStyleSource(Me.lblUeberschrift, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Parent)
        Me.lblUeberschrift.TabIndex = 2
        Me.lblUeberschrift.TabStop = False
        Me.lblUeberschrift.Text = "Länderliste - für die Meldung relevante Länder"
        Me.lblUeberschrift.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        backgroundStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(251, Byte), Integer))
        backgroundStyle1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(160, Byte), Integer))
        backgroundStyle1.FadeColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(240, Byte), Integer))
        backgroundStyle1.ImageStyle = imageStyle1
        watermarkStyle1.Font = New System.Drawing.Font("Wingdings", 8.25!)
        backgroundStyle1.WatermarkStyle = watermarkStyle1
        backgrounds1.Style = backgroundStyle1
        backgrounds1.Visible = True
        Me.VisualExtender.Backgrounds = backgrounds1
        captionStyle1.DefaultStyle = captionControlStyle1
        captionStyle1.DisabledStyle = captionControlStyle2
        captionStyle1.FocusStyle = captionControlStyle3
        captionStyle1.HoverStyle = captionControlStyle4
        captions1.Style = captionStyle1
        captions1.VisibleCaption = True
        captions1.VisibleShape = True
        Me.VisualExtender.Captions = captions1
        Me.VisualExtender.HostingForm = Me
        hyperlinks1.Style = hyperlinkStyle1
        hyperlinks1.Visible = True
        Me.VisualExtender.Hyperlinks = hyperlinks1
        requiredSigns1.Style = requiredSignStyle1
        requiredSigns1.Visible = True
        Me.VisualExtender.RequiredSigns = requiredSigns1
        shadow13.Visible = True
        Me.VisualExtender.Shadows = shadow13
        theme2.BackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        theme2.Brightness = 0
        theme2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        theme2.SelectionColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.VisualExtender.Theme = theme2
        titleStyle1.Alignment = System.Drawing.ContentAlignment.TopLeft
        titleStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(145, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(242, Byte), Integer))
        titleStyle1.FadeColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(226, Byte), Integer))
        titleStyle1.FillStyle = PureComponents.EntrySet.FillStyle.Solid
        titleStyle1.SubtitleColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        titleStyle1.TitleColor = System.Drawing.Color.White
        titleStrip1.Alignment = PureComponents.EntrySet.Extenders.VisualExtender.TitleStripAlignment.Left
        titleStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        titleStrip1.FadeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        titleStrip1.FillStyle = PureComponents.EntrySet.FillStyle.Solid
        titleStrip1.Size = 5
        titleStyle1.TitleStrip = titleStrip1
        titles1.Style = titleStyle1
        titles1.Visible = True
        Me.VisualExtender.Titles = titles1
        '
        'PBoxCS
        '
        Me.PBoxCS.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        caption4.Description = ""
        caption4.Text = "Caption"
        caption4.Underline = False
        caption4.VisibleCaption = False
        caption4.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.PBoxCS, caption4)
        flag20.Visible = False
        Me.VisualExtender.SetFlag(Me.PBoxCS, flag20)
        hyperlink9.Visible = False
        Me.VisualExtender.SetHyperlink(Me.PBoxCS, hyperlink9)
        Me.PBoxCS.Image = Global.Sahne.My.Resources.Resources.csblankorund
        Me.PBoxCS.Location = New System.Drawing.Point(584, 4)
        Me.PBoxCS.Name = "PBoxCS"
        requiredSign9.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.PBoxCS, requiredSign9)
        shadow9.Visible = False
        Me.VisualExtender.SetShadow(Me.PBoxCS, shadow9)
        Me.PBoxCS.Size = New System.Drawing.Size(48, 41)
        Me.PBoxCS.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.VisualExtender.SetStyleSource(Me.PBoxCS, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Parent)
        Me.PBoxCS.TabIndex = 19
        Me.PBoxCS.TabStop = False
        '
        'cmdExit
        '
        caption5.Description = ""
        caption5.Text = "Caption"
        caption5.Underline = False
        caption5.VisibleCaption = False
        caption5.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.cmdExit, caption5)
        flag18.Visible = False
        Me.VisualExtender.SetFlag(Me.cmdExit, flag18)
        hyperlink10.Visible = False
        Me.VisualExtender.SetHyperlink(Me.cmdExit, hyperlink10)
        Me.cmdExit.Image = Global.Sahne.My.Resources.Resources.door_out
        Me.cmdExit.Location = New System.Drawing.Point(3, 3)
        Me.cmdExit.Name = "cmdExit"
        requiredSign10.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.cmdExit, requiredSign10)
        shadow10.Visible = False
        Me.VisualExtender.SetShadow(Me.cmdExit, shadow10)
        Me.cmdExit.Size = New System.Drawing.Size(41, 41)
        Me.VisualExtender.SetStyleSource(Me.cmdExit, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Parent)
        Me.cmdExit.TabIndex = 0
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'cmdloeschen
        '
        Me.cmdloeschen.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        caption8.Description = ""
        caption8.Text = "Caption"
        caption8.Underline = False
        caption8.VisibleCaption = False
        caption8.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.cmdloeschen, caption8)
        Me.cmdloeschen.Description = Nothing
        Me.cmdloeschen.DialogResult = System.Windows.Forms.DialogResult.None
        flag19.Visible = False
        Me.VisualExtender.SetFlag(Me.cmdloeschen, flag19)
        hyperlink11.Visible = False
        Me.VisualExtender.SetHyperlink(Me.cmdloeschen, hyperlink11)
        Me.cmdloeschen.Image = Global.Sahne.My.Resources.Resources._stop
        Me.cmdloeschen.Location = New System.Drawing.Point(585, 87)
        Me.cmdloeschen.Name = "cmdloeschen"
        requiredSign11.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.cmdloeschen, requiredSign11)
        shadow11.Visible = False
        Me.VisualExtender.SetShadow(Me.cmdloeschen, shadow11)
        Me.cmdloeschen.Size = New System.Drawing.Size(76, 30)
        buttonStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdloeschen.Style = buttonStyle1
        Me.VisualExtender.SetStyleSource(Me.cmdloeschen, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Parent)
        Me.cmdloeschen.TabIndex = 12
        Me.cmdloeschen.Text = "löschen"
        Me.cmdloeschen.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmdNeu
        '
        Me.cmdNeu.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        caption9.Description = ""
        caption9.Text = "Caption"
        caption9.Underline = False
        caption9.VisibleCaption = False
        caption9.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.cmdNeu, caption9)
        Me.cmdNeu.Description = Nothing
        Me.cmdNeu.DialogResult = System.Windows.Forms.DialogResult.None
        flag23.Visible = False
        Me.VisualExtender.SetFlag(Me.cmdNeu, flag23)
        hyperlink13.Visible = False
        Me.VisualExtender.SetHyperlink(Me.cmdNeu, hyperlink13)
        Me.cmdNeu.Image = Global.Sahne.My.Resources.Resources.NeuAuswahl
        Me.cmdNeu.Location = New System.Drawing.Point(585, 51)
        Me.cmdNeu.Name = "cmdNeu"
        requiredSign13.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.cmdNeu, requiredSign13)
        shadow14.Visible = False
        Me.VisualExtender.SetShadow(Me.cmdNeu, shadow14)
        Me.cmdNeu.Size = New System.Drawing.Size(76, 30)
        buttonStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdNeu.Style = buttonStyle3
        Me.VisualExtender.SetStyleSource(Me.cmdNeu, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Parent)
        Me.cmdNeu.TabIndex = 11
        Me.cmdNeu.Text = "neu"
        '
        'frmLaenderliste
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        background3.Visible = True
        Me.VisualExtender.SetBackground(Me, background3)
        caption1.Description = ""
        caption1.Text = "Caption"
        caption1.Underline = False
        caption1.VisibleCaption = False
        caption1.VisibleShape = False
        Me.VisualExtender.SetCaption(Me, caption1)
        Me.ClientSize = New System.Drawing.Size(673, 465)
        Me.Controls.Add(Me.Paneloben)
        Me.Controls.Add(Me.cmdloeschen)
        Me.Controls.Add(Me.cmdNeu)
        Me.Controls.Add(Me.dgvLaender)
        flag24.Visible = False
        Me.VisualExtender.SetFlag(Me, flag24)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        hyperlink14.Visible = False
        Me.VisualExtender.SetHyperlink(Me, hyperlink14)
        Me.Name = "frmLaenderliste"
        requiredSign14.Visible = False
        Me.VisualExtender.SetRequiredSign(Me, requiredSign14)
        shadow15.Visible = False
        Me.VisualExtender.SetShadow(Me, shadow15)
        Me.VisualExtender.SetStyleSource(Me, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Parent)
        Me.Text = "frmLaenderliste"
        title2.SubtitleText = "Subtitle text / description"
        title2.TitleText = "Title"
        title2.VisibleTitleStrip = False
        Me.VisualExtender.SetTitle(Me, title2)
        CType(Me.dgvLaender, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Paneloben.ResumeLayout(False)
        CType(Me.lblUeberschrift, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VisualExtender, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PBoxCS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmdloeschen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmdNeu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dgvLaender As System.Windows.Forms.DataGridView
    Friend WithEvents cmdNeu As PureComponents.EntrySet.Controls.Button
    Friend WithEvents cmdloeschen As PureComponents.EntrySet.Controls.Button
    Friend WithEvents Paneloben As System.Windows.Forms.Panel
    Friend WithEvents PBoxCS As System.Windows.Forms.PictureBox
    Friend WithEvents lblUeberschrift As PureComponents.EntrySet.Controls.Label
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents VisualExtender As PureComponents.EntrySet.Extenders.VisualExtender.VisualExtender
End Class
