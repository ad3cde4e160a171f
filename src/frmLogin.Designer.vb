<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLogin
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
        Me.components = New System.ComponentModel.Container()
        Dim Background1 As PureComponents.EntrySet.Extenders.VisualExtender.Background = New PureComponents.EntrySet.Extenders.VisualExtender.Background()
        Dim Backgrounds1 As PureComponents.EntrySet.Extenders.VisualExtender.Backgrounds = New PureComponents.EntrySet.Extenders.VisualExtender.Backgrounds()
        Dim BackgroundStyle1 As PureComponents.EntrySet.Extenders.VisualExtender.BackgroundStyle = New PureComponents.EntrySet.Extenders.VisualExtender.BackgroundStyle()
        Dim ButtonStyle1 As PureComponents.EntrySet.Controls.ButtonStyle = New PureComponents.EntrySet.Controls.ButtonStyle()
        Dim ButtonStyle2 As PureComponents.EntrySet.Controls.ButtonStyle = New PureComponents.EntrySet.Controls.ButtonStyle()
        Dim ButtonStyle3 As PureComponents.EntrySet.Controls.ButtonStyle = New PureComponents.EntrySet.Controls.ButtonStyle()
        Dim Caption1 As PureComponents.EntrySet.Extenders.VisualExtender.Caption = New PureComponents.EntrySet.Extenders.VisualExtender.Caption()
        Dim Caption2 As PureComponents.EntrySet.Extenders.VisualExtender.Caption = New PureComponents.EntrySet.Extenders.VisualExtender.Caption()
        Dim Caption3 As PureComponents.EntrySet.Extenders.VisualExtender.Caption = New PureComponents.EntrySet.Extenders.VisualExtender.Caption()
        Dim Caption4 As PureComponents.EntrySet.Extenders.VisualExtender.Caption = New PureComponents.EntrySet.Extenders.VisualExtender.Caption()
        Dim Caption5 As PureComponents.EntrySet.Extenders.VisualExtender.Caption = New PureComponents.EntrySet.Extenders.VisualExtender.Caption()
        Dim Caption6 As PureComponents.EntrySet.Extenders.VisualExtender.Caption = New PureComponents.EntrySet.Extenders.VisualExtender.Caption()
        Dim Caption7 As PureComponents.EntrySet.Extenders.VisualExtender.Caption = New PureComponents.EntrySet.Extenders.VisualExtender.Caption()
        Dim Caption8 As PureComponents.EntrySet.Extenders.VisualExtender.Caption = New PureComponents.EntrySet.Extenders.VisualExtender.Caption()
        Dim Caption9 As PureComponents.EntrySet.Extenders.VisualExtender.Caption = New PureComponents.EntrySet.Extenders.VisualExtender.Caption()
        Dim Caption10 As PureComponents.EntrySet.Extenders.VisualExtender.Caption = New PureComponents.EntrySet.Extenders.VisualExtender.Caption()
        Dim Caption11 As PureComponents.EntrySet.Extenders.VisualExtender.Caption = New PureComponents.EntrySet.Extenders.VisualExtender.Caption()
        Dim Caption12 As PureComponents.EntrySet.Extenders.VisualExtender.Caption = New PureComponents.EntrySet.Extenders.VisualExtender.Caption()
        Dim CaptionControlStyle1 As PureComponents.EntrySet.Extenders.VisualExtender.CaptionControlStyle = New PureComponents.EntrySet.Extenders.VisualExtender.CaptionControlStyle()
        Dim CaptionControlStyle2 As PureComponents.EntrySet.Extenders.VisualExtender.CaptionControlStyle = New PureComponents.EntrySet.Extenders.VisualExtender.CaptionControlStyle()
        Dim CaptionControlStyle3 As PureComponents.EntrySet.Extenders.VisualExtender.CaptionControlStyle = New PureComponents.EntrySet.Extenders.VisualExtender.CaptionControlStyle()
        Dim CaptionControlStyle4 As PureComponents.EntrySet.Extenders.VisualExtender.CaptionControlStyle = New PureComponents.EntrySet.Extenders.VisualExtender.CaptionControlStyle()
        Dim Captions1 As PureComponents.EntrySet.Extenders.VisualExtender.Captions = New PureComponents.EntrySet.Extenders.VisualExtender.Captions()
        Dim CaptionStyle1 As PureComponents.EntrySet.Extenders.VisualExtender.CaptionStyle = New PureComponents.EntrySet.Extenders.VisualExtender.CaptionStyle()
        Dim ControlProgressStyle1 As PureComponents.EntrySet.Controls.ControlProgressStyle = New PureComponents.EntrySet.Controls.ControlProgressStyle()
        Dim ControlProgressStyle2 As PureComponents.EntrySet.Controls.ControlProgressStyle = New PureComponents.EntrySet.Controls.ControlProgressStyle()
        Dim ControlProgressStyle3 As PureComponents.EntrySet.Controls.ControlProgressStyle = New PureComponents.EntrySet.Controls.ControlProgressStyle()
        Dim ControlProgressStyle4 As PureComponents.EntrySet.Controls.ControlProgressStyle = New PureComponents.EntrySet.Controls.ControlProgressStyle()
        Dim EditBoxStyle1 As PureComponents.EntrySet.Controls.EditBoxStyle = New PureComponents.EntrySet.Controls.EditBoxStyle()
        Dim EditBoxStyle2 As PureComponents.EntrySet.Controls.EditBoxStyle = New PureComponents.EntrySet.Controls.EditBoxStyle()
        Dim EditBoxStyle3 As PureComponents.EntrySet.Controls.EditBoxStyle = New PureComponents.EntrySet.Controls.EditBoxStyle()
        Dim EditBoxStyle4 As PureComponents.EntrySet.Controls.EditBoxStyle = New PureComponents.EntrySet.Controls.EditBoxStyle()
        Dim Flag1 As PureComponents.EntrySet.Extenders.VisualExtender.Flag = New PureComponents.EntrySet.Extenders.VisualExtender.Flag()
        Dim Flag2 As PureComponents.EntrySet.Extenders.VisualExtender.Flag = New PureComponents.EntrySet.Extenders.VisualExtender.Flag()
        Dim Flag3 As PureComponents.EntrySet.Extenders.VisualExtender.Flag = New PureComponents.EntrySet.Extenders.VisualExtender.Flag()
        Dim Flag4 As PureComponents.EntrySet.Extenders.VisualExtender.Flag = New PureComponents.EntrySet.Extenders.VisualExtender.Flag()
        Dim Flag5 As PureComponents.EntrySet.Extenders.VisualExtender.Flag = New PureComponents.EntrySet.Extenders.VisualExtender.Flag()
        Dim Flag6 As PureComponents.EntrySet.Extenders.VisualExtender.Flag = New PureComponents.EntrySet.Extenders.VisualExtender.Flag()
        Dim Flag7 As PureComponents.EntrySet.Extenders.VisualExtender.Flag = New PureComponents.EntrySet.Extenders.VisualExtender.Flag()
        Dim Flag8 As PureComponents.EntrySet.Extenders.VisualExtender.Flag = New PureComponents.EntrySet.Extenders.VisualExtender.Flag()
        Dim Flag9 As PureComponents.EntrySet.Extenders.VisualExtender.Flag = New PureComponents.EntrySet.Extenders.VisualExtender.Flag()
        Dim Flag10 As PureComponents.EntrySet.Extenders.VisualExtender.Flag = New PureComponents.EntrySet.Extenders.VisualExtender.Flag()
        Dim Flag11 As PureComponents.EntrySet.Extenders.VisualExtender.Flag = New PureComponents.EntrySet.Extenders.VisualExtender.Flag()
        Dim Flag12 As PureComponents.EntrySet.Extenders.VisualExtender.Flag = New PureComponents.EntrySet.Extenders.VisualExtender.Flag()
        Dim Hyperlink1 As PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink = New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink()
        Dim Hyperlink2 As PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink = New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink()
        Dim Hyperlink3 As PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink = New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink()
        Dim Hyperlink4 As PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink = New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink()
        Dim Hyperlink5 As PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink = New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink()
        Dim Hyperlink6 As PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink = New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink()
        Dim Hyperlink7 As PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink = New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink()
        Dim Hyperlink8 As PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink = New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink()
        Dim Hyperlink9 As PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink = New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink()
        Dim Hyperlink10 As PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink = New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink()
        Dim Hyperlink11 As PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink = New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink()
        Dim Hyperlink12 As PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink = New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink()
        Dim Hyperlinks1 As PureComponents.EntrySet.Extenders.VisualExtender.Hyperlinks = New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlinks()
        Dim HyperlinkStyle1 As PureComponents.EntrySet.Extenders.VisualExtender.HyperlinkStyle = New PureComponents.EntrySet.Extenders.VisualExtender.HyperlinkStyle()
        Dim ImageStyle1 As PureComponents.EntrySet.Extenders.VisualExtender.ImageStyle = New PureComponents.EntrySet.Extenders.VisualExtender.ImageStyle()
        Dim MarkStyle1 As PureComponents.EntrySet.MarkStyle = New PureComponents.EntrySet.MarkStyle()
        Dim MarkStyle2 As PureComponents.EntrySet.MarkStyle = New PureComponents.EntrySet.MarkStyle()
        Dim MarkStyle3 As PureComponents.EntrySet.MarkStyle = New PureComponents.EntrySet.MarkStyle()
        Dim MarkStyle4 As PureComponents.EntrySet.MarkStyle = New PureComponents.EntrySet.MarkStyle()
        Dim MarkStyle5 As PureComponents.EntrySet.MarkStyle = New PureComponents.EntrySet.MarkStyle()
        Dim MarkStyle6 As PureComponents.EntrySet.MarkStyle = New PureComponents.EntrySet.MarkStyle()
        Dim MarkStyle7 As PureComponents.EntrySet.MarkStyle = New PureComponents.EntrySet.MarkStyle()
        Dim MarkStyle8 As PureComponents.EntrySet.MarkStyle = New PureComponents.EntrySet.MarkStyle()
        Dim RequiredSign1 As PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign = New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign()
        Dim RequiredSign2 As PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign = New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign()
        Dim RequiredSign3 As PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign = New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign()
        Dim RequiredSign4 As PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign = New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign()
        Dim RequiredSign5 As PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign = New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign()
        Dim RequiredSign6 As PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign = New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign()
        Dim RequiredSign7 As PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign = New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign()
        Dim RequiredSign8 As PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign = New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign()
        Dim RequiredSign9 As PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign = New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign()
        Dim RequiredSign10 As PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign = New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign()
        Dim RequiredSign11 As PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign = New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign()
        Dim RequiredSign12 As PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign = New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign()
        Dim RequiredSigns1 As PureComponents.EntrySet.Extenders.VisualExtender.RequiredSigns = New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSigns()
        Dim RequiredSignStyle1 As PureComponents.EntrySet.Extenders.VisualExtender.RequiredSignStyle = New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSignStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLogin))
        Dim ScreenTip1 As PureComponents.EntrySet.Controls.ScreenTip = New PureComponents.EntrySet.Controls.ScreenTip()
        Dim ScreenTip2 As PureComponents.EntrySet.Controls.ScreenTip = New PureComponents.EntrySet.Controls.ScreenTip()
        Dim ScreenTip3 As PureComponents.EntrySet.Controls.ScreenTip = New PureComponents.EntrySet.Controls.ScreenTip()
        Dim ScreenTip4 As PureComponents.EntrySet.Controls.ScreenTip = New PureComponents.EntrySet.Controls.ScreenTip()
        Dim Shadow1 As PureComponents.EntrySet.Extenders.VisualExtender.Shadow = New PureComponents.EntrySet.Extenders.VisualExtender.Shadow()
        Dim Shadow2 As PureComponents.EntrySet.Extenders.VisualExtender.Shadow = New PureComponents.EntrySet.Extenders.VisualExtender.Shadow()
        Dim Shadow3 As PureComponents.EntrySet.Extenders.VisualExtender.Shadow = New PureComponents.EntrySet.Extenders.VisualExtender.Shadow()
        Dim Shadow4 As PureComponents.EntrySet.Extenders.VisualExtender.Shadow = New PureComponents.EntrySet.Extenders.VisualExtender.Shadow()
        Dim Shadow5 As PureComponents.EntrySet.Extenders.VisualExtender.Shadow = New PureComponents.EntrySet.Extenders.VisualExtender.Shadow()
        Dim Shadow6 As PureComponents.EntrySet.Extenders.VisualExtender.Shadow = New PureComponents.EntrySet.Extenders.VisualExtender.Shadow()
        Dim Shadow7 As PureComponents.EntrySet.Extenders.VisualExtender.Shadow = New PureComponents.EntrySet.Extenders.VisualExtender.Shadow()
        Dim Shadow8 As PureComponents.EntrySet.Extenders.VisualExtender.Shadow = New PureComponents.EntrySet.Extenders.VisualExtender.Shadow()
        Dim Shadow9 As PureComponents.EntrySet.Extenders.VisualExtender.Shadow = New PureComponents.EntrySet.Extenders.VisualExtender.Shadow()
        Dim Shadow10 As PureComponents.EntrySet.Extenders.VisualExtender.Shadow = New PureComponents.EntrySet.Extenders.VisualExtender.Shadow()
        Dim Shadow11 As PureComponents.EntrySet.Extenders.VisualExtender.Shadow = New PureComponents.EntrySet.Extenders.VisualExtender.Shadow()
        Dim Shadow12 As PureComponents.EntrySet.Extenders.VisualExtender.Shadow = New PureComponents.EntrySet.Extenders.VisualExtender.Shadow()
        Dim Shadow13 As PureComponents.EntrySet.Extenders.VisualExtender.Shadow = New PureComponents.EntrySet.Extenders.VisualExtender.Shadow()
        Dim StickyLabel1 As PureComponents.EntrySet.Controls.StickyLabel = New PureComponents.EntrySet.Controls.StickyLabel()
        Dim StickyLabel2 As PureComponents.EntrySet.Controls.StickyLabel = New PureComponents.EntrySet.Controls.StickyLabel()
        Dim StickyLabel3 As PureComponents.EntrySet.Controls.StickyLabel = New PureComponents.EntrySet.Controls.StickyLabel()
        Dim StickyLabel4 As PureComponents.EntrySet.Controls.StickyLabel = New PureComponents.EntrySet.Controls.StickyLabel()
        Dim Theme1 As PureComponents.EntrySet.Extenders.VisualExtender.Theme = New PureComponents.EntrySet.Extenders.VisualExtender.Theme()
        Dim Title1 As PureComponents.EntrySet.Extenders.VisualExtender.Title = New PureComponents.EntrySet.Extenders.VisualExtender.Title()
        Dim Titles1 As PureComponents.EntrySet.Extenders.VisualExtender.Titles = New PureComponents.EntrySet.Extenders.VisualExtender.Titles()
        Dim TitleStrip1 As PureComponents.EntrySet.Extenders.VisualExtender.TitleStrip = New PureComponents.EntrySet.Extenders.VisualExtender.TitleStrip()
        Dim TitleStyle1 As PureComponents.EntrySet.Extenders.VisualExtender.TitleStyle = New PureComponents.EntrySet.Extenders.VisualExtender.TitleStyle()
        Dim WatermarkStyle1 As PureComponents.EntrySet.Extenders.VisualExtender.WatermarkStyle = New PureComponents.EntrySet.Extenders.VisualExtender.WatermarkStyle()
        Me.cmdFirmenname = New PureComponents.EntrySet.Controls.Button()
        Me.txtBPFirmenname = New PureComponents.EntrySet.Controls.EditBox()
        Me.txtBPMandant = New PureComponents.EntrySet.Controls.EditBox()
        Me.txtBPKennwort = New PureComponents.EntrySet.Controls.EditBox()
        Me.txtBPAnmeldename = New PureComponents.EntrySet.Controls.EditBox()
        Me.VisualExtender = New PureComponents.EntrySet.Extenders.VisualExtender.VisualExtender(Me.components)
        Me.lblVersion = New System.Windows.Forms.Label()
        Me.lblLizenzordnerOeffnen = New System.Windows.Forms.Label()
        Me.cmdDiag = New System.Windows.Forms.Button()
        Me.cmdOK = New PureComponents.EntrySet.Controls.Button()
        Me.cmdAbbruch = New PureComponents.EntrySet.Controls.Button()
        Me.PBoxCS = New System.Windows.Forms.PictureBox()
        Me.ControlHighlight = New PureComponents.EntrySet.Controls.ControlHighlight()
        CType(Me.cmdFirmenname, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBPFirmenname, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBPMandant, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBPKennwort, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBPAnmeldename, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VisualExtender, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmdOK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmdAbbruch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PBoxCS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ControlHighlight, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdFirmenname
        '
        Caption1.Description = ""
        Caption1.Text = "Caption"
        Caption1.Underline = False
        Caption1.VisibleCaption = False
        Caption1.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.cmdFirmenname, Caption1)
        Me.cmdFirmenname.Description = Nothing
        Me.cmdFirmenname.DialogResult = System.Windows.Forms.DialogResult.None
        Flag1.Visible = False
        Me.VisualExtender.SetFlag(Me.cmdFirmenname, Flag1)
        Hyperlink1.Visible = False
        Me.VisualExtender.SetHyperlink(Me.cmdFirmenname, Hyperlink1)
        Me.cmdFirmenname.Location = New System.Drawing.Point(449, 90)
        Me.cmdFirmenname.Name = "cmdFirmenname"
        RequiredSign1.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.cmdFirmenname, RequiredSign1)
        Shadow1.Visible = False
        Me.VisualExtender.SetShadow(Me.cmdFirmenname, Shadow1)
        Me.cmdFirmenname.Size = New System.Drawing.Size(30, 20)
        ButtonStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdFirmenname.Style = ButtonStyle1
        Me.VisualExtender.SetStyleSource(Me.cmdFirmenname, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Style)
        Me.cmdFirmenname.TabIndex = 31
        Me.cmdFirmenname.Text = "..."
        '
        'txtBPFirmenname
        '
        Me.txtBPFirmenname.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.None
        Me.txtBPFirmenname.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.None
        Caption2.Description = ""
        Caption2.Text = "Firmenname"
        Caption2.Underline = False
        Caption2.VisibleCaption = True
        Caption2.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.txtBPFirmenname, Caption2)
        Me.txtBPFirmenname.CausesValidation = False
        Me.txtBPFirmenname.Description = Nothing
        Me.txtBPFirmenname.Enabled = False
        Flag2.Visible = False
        Me.VisualExtender.SetFlag(Me.txtBPFirmenname, Flag2)
        Me.txtBPFirmenname.HintText = ""
        Hyperlink2.Visible = False
        Me.VisualExtender.SetHyperlink(Me.txtBPFirmenname, Hyperlink2)
        Me.txtBPFirmenname.LeftMark.Style = MarkStyle1
        Me.txtBPFirmenname.Location = New System.Drawing.Point(235, 90)
        Me.txtBPFirmenname.Name = "txtBPFirmenname"
        RequiredSign2.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.txtBPFirmenname, RequiredSign2)
        Me.txtBPFirmenname.RightMark.Style = MarkStyle2
        ScreenTip1.BackColor = System.Drawing.Color.WhiteSmoke
        ScreenTip1.BorderColor = System.Drawing.Color.DarkGray
        ScreenTip1.FadeColor = System.Drawing.Color.White
        ScreenTip1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        ScreenTip1.ForeColor = System.Drawing.Color.Black
        Me.txtBPFirmenname.ScreenTip = ScreenTip1
        Shadow2.Visible = False
        Me.VisualExtender.SetShadow(Me.txtBPFirmenname, Shadow2)
        Me.txtBPFirmenname.Size = New System.Drawing.Size(208, 20)
        Me.txtBPFirmenname.StickyLabel = StickyLabel1
        EditBoxStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ControlProgressStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(187, Byte), Integer))
        ControlProgressStyle1.FadeColor = System.Drawing.Color.White
        EditBoxStyle1.ProgressStyle = ControlProgressStyle1
        Me.txtBPFirmenname.Style = EditBoxStyle1
        Me.VisualExtender.SetStyleSource(Me.txtBPFirmenname, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Style)
        Me.txtBPFirmenname.TabIndex = 30
        '
        'txtBPMandant
        '
        Me.txtBPMandant.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.None
        Me.txtBPMandant.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.None
        Caption3.Description = ""
        Caption3.Text = "Mandant"
        Caption3.Underline = False
        Caption3.VisibleCaption = True
        Caption3.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.txtBPMandant, Caption3)
        Me.txtBPMandant.CausesValidation = False
        Me.txtBPMandant.Description = Nothing
        Flag3.Visible = False
        Me.VisualExtender.SetFlag(Me.txtBPMandant, Flag3)
        Me.txtBPMandant.HintText = ""
        Hyperlink3.Visible = False
        Me.VisualExtender.SetHyperlink(Me.txtBPMandant, Hyperlink3)
        Me.txtBPMandant.LeftMark.Style = MarkStyle3
        Me.txtBPMandant.Location = New System.Drawing.Point(235, 64)
        Me.txtBPMandant.Name = "txtBPMandant"
        RequiredSign3.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.txtBPMandant, RequiredSign3)
        Me.txtBPMandant.RightMark.Style = MarkStyle4
        ScreenTip2.BackColor = System.Drawing.Color.WhiteSmoke
        ScreenTip2.BorderColor = System.Drawing.Color.DarkGray
        ScreenTip2.FadeColor = System.Drawing.Color.White
        ScreenTip2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        ScreenTip2.ForeColor = System.Drawing.Color.Black
        Me.txtBPMandant.ScreenTip = ScreenTip2
        Shadow3.Visible = False
        Me.VisualExtender.SetShadow(Me.txtBPMandant, Shadow3)
        Me.txtBPMandant.Size = New System.Drawing.Size(244, 20)
        Me.txtBPMandant.StickyLabel = StickyLabel2
        EditBoxStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ControlProgressStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(187, Byte), Integer))
        ControlProgressStyle2.FadeColor = System.Drawing.Color.White
        EditBoxStyle2.ProgressStyle = ControlProgressStyle2
        Me.txtBPMandant.Style = EditBoxStyle2
        Me.VisualExtender.SetStyleSource(Me.txtBPMandant, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Style)
        Me.txtBPMandant.TabIndex = 29
        '
        'txtBPKennwort
        '
        Me.txtBPKennwort.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.None
        Me.txtBPKennwort.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.None
        Caption4.Description = ""
        Caption4.Text = "Kennwort"
        Caption4.Underline = False
        Caption4.VisibleCaption = True
        Caption4.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.txtBPKennwort, Caption4)
        Me.txtBPKennwort.CausesValidation = False
        Me.txtBPKennwort.Description = Nothing
        Flag4.Visible = False
        Me.VisualExtender.SetFlag(Me.txtBPKennwort, Flag4)
        Me.txtBPKennwort.HintText = ""
        Hyperlink4.Visible = False
        Me.VisualExtender.SetHyperlink(Me.txtBPKennwort, Hyperlink4)
        Me.txtBPKennwort.LeftMark.Style = MarkStyle5
        Me.txtBPKennwort.Location = New System.Drawing.Point(235, 38)
        Me.txtBPKennwort.Name = "txtBPKennwort"
        Me.txtBPKennwort.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        RequiredSign4.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.txtBPKennwort, RequiredSign4)
        Me.txtBPKennwort.RightMark.Style = MarkStyle6
        ScreenTip3.BackColor = System.Drawing.Color.WhiteSmoke
        ScreenTip3.BorderColor = System.Drawing.Color.DarkGray
        ScreenTip3.FadeColor = System.Drawing.Color.White
        ScreenTip3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        ScreenTip3.ForeColor = System.Drawing.Color.Black
        Me.txtBPKennwort.ScreenTip = ScreenTip3
        Shadow4.Visible = False
        Me.VisualExtender.SetShadow(Me.txtBPKennwort, Shadow4)
        Me.txtBPKennwort.Size = New System.Drawing.Size(244, 20)
        Me.txtBPKennwort.StickyLabel = StickyLabel3
        EditBoxStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ControlProgressStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(187, Byte), Integer))
        ControlProgressStyle3.FadeColor = System.Drawing.Color.White
        EditBoxStyle3.ProgressStyle = ControlProgressStyle3
        Me.txtBPKennwort.Style = EditBoxStyle3
        Me.VisualExtender.SetStyleSource(Me.txtBPKennwort, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Style)
        Me.txtBPKennwort.TabIndex = 28
        '
        'txtBPAnmeldename
        '
        Me.txtBPAnmeldename.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.None
        Me.txtBPAnmeldename.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.None
        Caption5.Description = ""
        Caption5.Text = "Anmeldename"
        Caption5.Underline = False
        Caption5.VisibleCaption = True
        Caption5.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.txtBPAnmeldename, Caption5)
        Me.txtBPAnmeldename.CausesValidation = False
        Me.txtBPAnmeldename.Description = Nothing
        Flag5.Visible = False
        Me.VisualExtender.SetFlag(Me.txtBPAnmeldename, Flag5)
        Me.txtBPAnmeldename.HintText = ""
        Hyperlink5.Visible = False
        Me.VisualExtender.SetHyperlink(Me.txtBPAnmeldename, Hyperlink5)
        Me.txtBPAnmeldename.LeftMark.Style = MarkStyle7
        Me.txtBPAnmeldename.Location = New System.Drawing.Point(235, 12)
        Me.txtBPAnmeldename.Name = "txtBPAnmeldename"
        RequiredSign5.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.txtBPAnmeldename, RequiredSign5)
        Me.txtBPAnmeldename.RightMark.Style = MarkStyle8
        ScreenTip4.BackColor = System.Drawing.Color.WhiteSmoke
        ScreenTip4.BorderColor = System.Drawing.Color.DarkGray
        ScreenTip4.FadeColor = System.Drawing.Color.White
        ScreenTip4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        ScreenTip4.ForeColor = System.Drawing.Color.Black
        Me.txtBPAnmeldename.ScreenTip = ScreenTip4
        Shadow5.Visible = False
        Me.VisualExtender.SetShadow(Me.txtBPAnmeldename, Shadow5)
        Me.txtBPAnmeldename.Size = New System.Drawing.Size(244, 20)
        Me.txtBPAnmeldename.StickyLabel = StickyLabel4
        EditBoxStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ControlProgressStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(187, Byte), Integer))
        ControlProgressStyle4.FadeColor = System.Drawing.Color.White
        EditBoxStyle4.ProgressStyle = ControlProgressStyle4
        Me.txtBPAnmeldename.Style = EditBoxStyle4
        Me.VisualExtender.SetStyleSource(Me.txtBPAnmeldename, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Style)
        Me.txtBPAnmeldename.TabIndex = 27
        '
        'VisualExtender
        '
        BackgroundStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(251, Byte), Integer))
        BackgroundStyle1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(160, Byte), Integer))
        BackgroundStyle1.FadeColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(240, Byte), Integer))
        BackgroundStyle1.ImageStyle = ImageStyle1
        WatermarkStyle1.Font = New System.Drawing.Font("Wingdings", 8.25!)
        BackgroundStyle1.WatermarkStyle = WatermarkStyle1
        Backgrounds1.Style = BackgroundStyle1
        Backgrounds1.Visible = True
        Me.VisualExtender.Backgrounds = Backgrounds1
        CaptionStyle1.DefaultStyle = CaptionControlStyle1
        CaptionStyle1.DisabledStyle = CaptionControlStyle2
        CaptionStyle1.FocusStyle = CaptionControlStyle3
        CaptionStyle1.HoverStyle = CaptionControlStyle4
        Captions1.Style = CaptionStyle1
        Captions1.VisibleCaption = True
        Captions1.VisibleShape = True
        Me.VisualExtender.Captions = Captions1
        Me.VisualExtender.HostingForm = Me
        Hyperlinks1.Style = HyperlinkStyle1
        Hyperlinks1.Visible = True
        Me.VisualExtender.Hyperlinks = Hyperlinks1
        RequiredSigns1.Style = RequiredSignStyle1
        RequiredSigns1.Visible = True
        Me.VisualExtender.RequiredSigns = RequiredSigns1
        Shadow6.Visible = True
        Me.VisualExtender.Shadows = Shadow6
        Theme1.BackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Theme1.Brightness = 0
        Theme1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Theme1.SelectionColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.VisualExtender.Theme = Theme1
        TitleStyle1.Alignment = System.Drawing.ContentAlignment.TopLeft
        TitleStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(145, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(242, Byte), Integer))
        TitleStyle1.FadeColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(226, Byte), Integer))
        TitleStyle1.FillStyle = PureComponents.EntrySet.FillStyle.Gradient
        TitleStyle1.SubtitleColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        TitleStyle1.TitleColor = System.Drawing.Color.White
        TitleStrip1.Alignment = PureComponents.EntrySet.Extenders.VisualExtender.TitleStripAlignment.Left
        TitleStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        TitleStrip1.FadeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        TitleStrip1.FillStyle = PureComponents.EntrySet.FillStyle.Gradient
        TitleStrip1.Size = 5
        TitleStyle1.TitleStrip = TitleStrip1
        Titles1.Style = TitleStyle1
        Titles1.Visible = True
        Me.VisualExtender.Titles = Titles1
        '
        'lblVersion
        '
        Me.lblVersion.AutoSize = True
        Me.lblVersion.BackColor = System.Drawing.Color.Transparent
        Caption6.Description = ""
        Caption6.Text = "Caption"
        Caption6.Underline = False
        Caption6.VisibleCaption = False
        Caption6.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.lblVersion, Caption6)
        Flag6.Visible = False
        Me.VisualExtender.SetFlag(Me.lblVersion, Flag6)
        Hyperlink6.Visible = False
        Me.VisualExtender.SetHyperlink(Me.lblVersion, Hyperlink6)
        Me.lblVersion.Location = New System.Drawing.Point(12, 126)
        Me.lblVersion.Name = "lblVersion"
        RequiredSign6.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.lblVersion, RequiredSign6)
        Shadow7.Visible = False
        Me.VisualExtender.SetShadow(Me.lblVersion, Shadow7)
        Me.lblVersion.Size = New System.Drawing.Size(106, 13)
        Me.VisualExtender.SetStyleSource(Me.lblVersion, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Style)
        Me.lblVersion.TabIndex = 33
        Me.lblVersion.Text = "GetProgrammVersion"
        '
        'lblLizenzordnerOeffnen
        '
        Me.lblLizenzordnerOeffnen.BackColor = System.Drawing.Color.Transparent
        Caption7.Description = ""
        Caption7.Text = "Caption"
        Caption7.Underline = False
        Caption7.VisibleCaption = False
        Caption7.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.lblLizenzordnerOeffnen, Caption7)
        Flag7.Visible = False
        Me.VisualExtender.SetFlag(Me.lblLizenzordnerOeffnen, Flag7)
        Hyperlink7.Visible = False
        Me.VisualExtender.SetHyperlink(Me.lblLizenzordnerOeffnen, Hyperlink7)
        Me.lblLizenzordnerOeffnen.Image = My.Resources.Resources.folder_star
        Me.lblLizenzordnerOeffnen.Location = New System.Drawing.Point(319, 123)
        Me.lblLizenzordnerOeffnen.Name = "lblLizenzordnerOeffnen"
        RequiredSign7.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.lblLizenzordnerOeffnen, RequiredSign7)
        Shadow8.Visible = False
        Me.VisualExtender.SetShadow(Me.lblLizenzordnerOeffnen, Shadow8)
        Me.lblLizenzordnerOeffnen.Size = New System.Drawing.Size(25, 24)
        Me.VisualExtender.SetStyleSource(Me.lblLizenzordnerOeffnen, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Style)
        Me.lblLizenzordnerOeffnen.TabIndex = 32
        '
        'cmdDiag
        '
        Caption8.Description = ""
        Caption8.Text = "Caption"
        Caption8.Underline = False
        Caption8.VisibleCaption = False
        Caption8.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.cmdDiag, Caption8)
        Flag8.Visible = False
        Me.VisualExtender.SetFlag(Me.cmdDiag, Flag8)
        Hyperlink8.Visible = False
        Me.VisualExtender.SetHyperlink(Me.cmdDiag, Hyperlink8)
        Me.cmdDiag.Location = New System.Drawing.Point(145, 58)
        Me.cmdDiag.Name = "cmdDiag"
        RequiredSign8.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.cmdDiag, RequiredSign8)
        Shadow9.Visible = False
        Me.VisualExtender.SetShadow(Me.cmdDiag, Shadow9)
        Me.cmdDiag.Size = New System.Drawing.Size(31, 22)
        Me.VisualExtender.SetStyleSource(Me.cmdDiag, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Style)
        Me.cmdDiag.TabIndex = 37
        Me.cmdDiag.Text = "D"
        Me.cmdDiag.UseVisualStyleBackColor = True
        Me.cmdDiag.Visible = False
        '
        'cmdOK
        '
        Caption9.Description = ""
        Caption9.Text = "Caption"
        Caption9.Underline = False
        Caption9.VisibleCaption = False
        Caption9.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.cmdOK, Caption9)
        Me.cmdOK.Description = Nothing
        Me.cmdOK.DialogResult = System.Windows.Forms.DialogResult.None
        Flag9.Visible = False
        Me.VisualExtender.SetFlag(Me.cmdOK, Flag9)
        Hyperlink9.Visible = False
        Me.VisualExtender.SetHyperlink(Me.cmdOK, Hyperlink9)
        Me.cmdOK.Image = My.Resources.Resources.accept
        Me.cmdOK.Location = New System.Drawing.Point(401, 116)
        Me.cmdOK.Name = "cmdOK"
        RequiredSign9.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.cmdOK, RequiredSign9)
        Shadow10.Visible = False
        Me.VisualExtender.SetShadow(Me.cmdOK, Shadow10)
        Me.cmdOK.Size = New System.Drawing.Size(78, 31)
        ButtonStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOK.Style = ButtonStyle2
        Me.VisualExtender.SetStyleSource(Me.cmdOK, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Style)
        Me.cmdOK.TabIndex = 35
        Me.cmdOK.Text = "&OK"
        '
        'cmdAbbruch
        '
        Caption10.Description = ""
        Caption10.Text = "Caption"
        Caption10.Underline = False
        Caption10.VisibleCaption = False
        Caption10.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.cmdAbbruch, Caption10)
        Me.cmdAbbruch.Description = Nothing
        Me.cmdAbbruch.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Flag10.Visible = False
        Me.VisualExtender.SetFlag(Me.cmdAbbruch, Flag10)
        Hyperlink10.Visible = False
        Me.VisualExtender.SetHyperlink(Me.cmdAbbruch, Hyperlink10)
        Me.cmdAbbruch.Image = My.Resources.Resources._stop
        Me.cmdAbbruch.Location = New System.Drawing.Point(235, 116)
        Me.cmdAbbruch.Name = "cmdAbbruch"
        RequiredSign10.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.cmdAbbruch, RequiredSign10)
        Shadow11.Visible = False
        Me.VisualExtender.SetShadow(Me.cmdAbbruch, Shadow11)
        Me.cmdAbbruch.Size = New System.Drawing.Size(78, 31)
        ButtonStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAbbruch.Style = ButtonStyle3
        Me.VisualExtender.SetStyleSource(Me.cmdAbbruch, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Style)
        Me.cmdAbbruch.TabIndex = 34
        Me.cmdAbbruch.Text = "&Abbruch"
        Me.cmdAbbruch.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PBoxCS
        '
        Caption11.Description = ""
        Caption11.Text = "Caption"
        Caption11.Underline = False
        Caption11.VisibleCaption = False
        Caption11.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.PBoxCS, Caption11)
        Flag11.Visible = False
        Me.VisualExtender.SetFlag(Me.PBoxCS, Flag11)
        Hyperlink11.Visible = False
        Me.VisualExtender.SetHyperlink(Me.PBoxCS, Hyperlink11)
        Me.PBoxCS.Image = My.Resources.Resources.Sahne
        Me.PBoxCS.Location = New System.Drawing.Point(12, 12)
        Me.PBoxCS.Name = "PBoxCS"
        RequiredSign11.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.PBoxCS, RequiredSign11)
        Shadow12.Visible = False
        Me.VisualExtender.SetShadow(Me.PBoxCS, Shadow12)
        Me.PBoxCS.Size = New System.Drawing.Size(121, 102)
        Me.PBoxCS.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.VisualExtender.SetStyleSource(Me.PBoxCS, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Style)
        Me.PBoxCS.TabIndex = 36
        Me.PBoxCS.TabStop = False
        '
        'ControlHighlight
        '
        Me.ControlHighlight.DescriptionControl = Nothing
        Me.ControlHighlight.HostingForm = Me
        '
        'frmLogin
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Background1.Visible = True
        Me.VisualExtender.SetBackground(Me, Background1)
        Me.CancelButton = Me.cmdAbbruch
        Caption12.Description = ""
        Caption12.Text = "Caption"
        Caption12.Underline = False
        Caption12.VisibleCaption = False
        Caption12.VisibleShape = False
        Me.VisualExtender.SetCaption(Me, Caption12)
        Me.ClientSize = New System.Drawing.Size(489, 159)
        Me.Controls.Add(Me.cmdDiag)
        Me.Controls.Add(Me.PBoxCS)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.cmdAbbruch)
        Me.Controls.Add(Me.lblVersion)
        Me.Controls.Add(Me.lblLizenzordnerOeffnen)
        Me.Controls.Add(Me.cmdFirmenname)
        Me.Controls.Add(Me.txtBPFirmenname)
        Me.Controls.Add(Me.txtBPMandant)
        Me.Controls.Add(Me.txtBPKennwort)
        Me.Controls.Add(Me.txtBPAnmeldename)
        Flag12.Visible = False
        Me.VisualExtender.SetFlag(Me, Flag12)
        Hyperlink12.Visible = False
        Me.VisualExtender.SetHyperlink(Me, Hyperlink12)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmLogin"
        RequiredSign12.Visible = False
        Me.VisualExtender.SetRequiredSign(Me, RequiredSign12)
        Shadow13.Visible = False
        Me.VisualExtender.SetShadow(Me, Shadow13)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.VisualExtender.SetStyleSource(Me, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Style)
        Me.Text = "Login - Sahne"
        Title1.SubtitleText = "Subtitle text / description"
        Title1.TitleText = "Title"
        Title1.VisibleTitleStrip = False
        Me.VisualExtender.SetTitle(Me, Title1)
        CType(Me.cmdFirmenname, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBPFirmenname, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBPMandant, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBPKennwort, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBPAnmeldename, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VisualExtender, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmdOK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmdAbbruch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PBoxCS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ControlHighlight, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdFirmenname As PureComponents.EntrySet.Controls.Button
    Friend WithEvents VisualExtender As PureComponents.EntrySet.Extenders.VisualExtender.VisualExtender
    Friend WithEvents txtBPFirmenname As PureComponents.EntrySet.Controls.EditBox
    Friend WithEvents txtBPMandant As PureComponents.EntrySet.Controls.EditBox
    Friend WithEvents txtBPKennwort As PureComponents.EntrySet.Controls.EditBox
    Friend WithEvents txtBPAnmeldename As PureComponents.EntrySet.Controls.EditBox
    Friend WithEvents lblLizenzordnerOeffnen As System.Windows.Forms.Label
    Friend WithEvents cmdOK As PureComponents.EntrySet.Controls.Button
    Friend WithEvents cmdAbbruch As PureComponents.EntrySet.Controls.Button
    Friend WithEvents lblVersion As System.Windows.Forms.Label
    Friend WithEvents ControlHighlight As PureComponents.EntrySet.Controls.ControlHighlight
    Friend WithEvents PBoxCS As System.Windows.Forms.PictureBox
    Friend WithEvents cmdDiag As System.Windows.Forms.Button

End Class
