Partial Public Class frmStatus
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Backgrounds1 As PureComponents.EntrySet.Extenders.VisualExtender.Backgrounds = New PureComponents.EntrySet.Extenders.VisualExtender.Backgrounds
        Dim BackgroundStyle1 As PureComponents.EntrySet.Extenders.VisualExtender.BackgroundStyle = New PureComponents.EntrySet.Extenders.VisualExtender.BackgroundStyle
        Dim ImageStyle1 As PureComponents.EntrySet.Extenders.VisualExtender.ImageStyle = New PureComponents.EntrySet.Extenders.VisualExtender.ImageStyle
        Dim WatermarkStyle1 As PureComponents.EntrySet.Extenders.VisualExtender.WatermarkStyle = New PureComponents.EntrySet.Extenders.VisualExtender.WatermarkStyle
        Dim Captions1 As PureComponents.EntrySet.Extenders.VisualExtender.Captions = New PureComponents.EntrySet.Extenders.VisualExtender.Captions
        Dim CaptionStyle1 As PureComponents.EntrySet.Extenders.VisualExtender.CaptionStyle = New PureComponents.EntrySet.Extenders.VisualExtender.CaptionStyle
        Dim CaptionControlStyle1 As PureComponents.EntrySet.Extenders.VisualExtender.CaptionControlStyle = New PureComponents.EntrySet.Extenders.VisualExtender.CaptionControlStyle
        Dim CaptionControlStyle2 As PureComponents.EntrySet.Extenders.VisualExtender.CaptionControlStyle = New PureComponents.EntrySet.Extenders.VisualExtender.CaptionControlStyle
        Dim CaptionControlStyle3 As PureComponents.EntrySet.Extenders.VisualExtender.CaptionControlStyle = New PureComponents.EntrySet.Extenders.VisualExtender.CaptionControlStyle
        Dim CaptionControlStyle4 As PureComponents.EntrySet.Extenders.VisualExtender.CaptionControlStyle = New PureComponents.EntrySet.Extenders.VisualExtender.CaptionControlStyle
        Dim Hyperlinks1 As PureComponents.EntrySet.Extenders.VisualExtender.Hyperlinks = New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlinks
        Dim HyperlinkStyle1 As PureComponents.EntrySet.Extenders.VisualExtender.HyperlinkStyle = New PureComponents.EntrySet.Extenders.VisualExtender.HyperlinkStyle
        Dim RequiredSigns1 As PureComponents.EntrySet.Extenders.VisualExtender.RequiredSigns = New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSigns
        Dim RequiredSignStyle1 As PureComponents.EntrySet.Extenders.VisualExtender.RequiredSignStyle = New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSignStyle
        Dim Shadow1 As PureComponents.EntrySet.Extenders.VisualExtender.Shadow = New PureComponents.EntrySet.Extenders.VisualExtender.Shadow
        Dim Theme1 As PureComponents.EntrySet.Extenders.VisualExtender.Theme = New PureComponents.EntrySet.Extenders.VisualExtender.Theme
        Dim Titles1 As PureComponents.EntrySet.Extenders.VisualExtender.Titles = New PureComponents.EntrySet.Extenders.VisualExtender.Titles
        Dim TitleStyle1 As PureComponents.EntrySet.Extenders.VisualExtender.TitleStyle = New PureComponents.EntrySet.Extenders.VisualExtender.TitleStyle
        Dim TitleStrip1 As PureComponents.EntrySet.Extenders.VisualExtender.TitleStrip = New PureComponents.EntrySet.Extenders.VisualExtender.TitleStrip
        Dim Caption1 As PureComponents.EntrySet.Extenders.VisualExtender.Caption = New PureComponents.EntrySet.Extenders.VisualExtender.Caption
        Dim Flag1 As PureComponents.EntrySet.Extenders.VisualExtender.Flag = New PureComponents.EntrySet.Extenders.VisualExtender.Flag
        Dim Hyperlink1 As PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink = New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink
        Dim RequiredSign1 As PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign = New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign
        Dim Shadow2 As PureComponents.EntrySet.Extenders.VisualExtender.Shadow = New PureComponents.EntrySet.Extenders.VisualExtender.Shadow
        Dim LabelStyle1 As PureComponents.EntrySet.Controls.LabelStyle = New PureComponents.EntrySet.Controls.LabelStyle
        Dim Caption2 As PureComponents.EntrySet.Extenders.VisualExtender.Caption = New PureComponents.EntrySet.Extenders.VisualExtender.Caption
        Dim Flag2 As PureComponents.EntrySet.Extenders.VisualExtender.Flag = New PureComponents.EntrySet.Extenders.VisualExtender.Flag
        Dim Hyperlink2 As PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink = New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink
        Dim Mark1 As PureComponents.EntrySet.Mark = New PureComponents.EntrySet.Mark
        Dim MarkStyle1 As PureComponents.EntrySet.MarkStyle = New PureComponents.EntrySet.MarkStyle
        Dim RequiredSign2 As PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign = New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign
        Dim Mark2 As PureComponents.EntrySet.Mark = New PureComponents.EntrySet.Mark
        Dim MarkStyle2 As PureComponents.EntrySet.MarkStyle = New PureComponents.EntrySet.MarkStyle
        Dim ScreenTip1 As PureComponents.EntrySet.Controls.ScreenTip = New PureComponents.EntrySet.Controls.ScreenTip
        Dim Shadow3 As PureComponents.EntrySet.Extenders.VisualExtender.Shadow = New PureComponents.EntrySet.Extenders.VisualExtender.Shadow
        Dim StickyLabel1 As PureComponents.EntrySet.Controls.StickyLabel = New PureComponents.EntrySet.Controls.StickyLabel
        Dim ComboBoxStyle1 As PureComponents.EntrySet.Controls.ComboBoxStyle = New PureComponents.EntrySet.Controls.ComboBoxStyle
        Dim ComboBoxStyleList1 As PureComponents.EntrySet.Controls.ComboBoxStyleList = New PureComponents.EntrySet.Controls.ComboBoxStyleList
        Dim ComboBoxStyleListItem1 As PureComponents.EntrySet.Controls.ComboBoxStyleListItem = New PureComponents.EntrySet.Controls.ComboBoxStyleListItem
        Dim ControlProgressStyle1 As PureComponents.EntrySet.Controls.ControlProgressStyle = New PureComponents.EntrySet.Controls.ControlProgressStyle
        Dim Caption3 As PureComponents.EntrySet.Extenders.VisualExtender.Caption = New PureComponents.EntrySet.Extenders.VisualExtender.Caption
        Dim Flag3 As PureComponents.EntrySet.Extenders.VisualExtender.Flag = New PureComponents.EntrySet.Extenders.VisualExtender.Flag
        Dim Hyperlink3 As PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink = New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink
        Dim Mark3 As PureComponents.EntrySet.Mark = New PureComponents.EntrySet.Mark
        Dim MarkStyle3 As PureComponents.EntrySet.MarkStyle = New PureComponents.EntrySet.MarkStyle
        Dim RequiredSign3 As PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign = New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign
        Dim Mark4 As PureComponents.EntrySet.Mark = New PureComponents.EntrySet.Mark
        Dim MarkStyle4 As PureComponents.EntrySet.MarkStyle = New PureComponents.EntrySet.MarkStyle
        Dim ScreenTip2 As PureComponents.EntrySet.Controls.ScreenTip = New PureComponents.EntrySet.Controls.ScreenTip
        Dim Shadow4 As PureComponents.EntrySet.Extenders.VisualExtender.Shadow = New PureComponents.EntrySet.Extenders.VisualExtender.Shadow
        Dim StickyLabel2 As PureComponents.EntrySet.Controls.StickyLabel = New PureComponents.EntrySet.Controls.StickyLabel
        Dim ComboBoxStyle2 As PureComponents.EntrySet.Controls.ComboBoxStyle = New PureComponents.EntrySet.Controls.ComboBoxStyle
        Dim ComboBoxStyleList2 As PureComponents.EntrySet.Controls.ComboBoxStyleList = New PureComponents.EntrySet.Controls.ComboBoxStyleList
        Dim ComboBoxStyleListItem2 As PureComponents.EntrySet.Controls.ComboBoxStyleListItem = New PureComponents.EntrySet.Controls.ComboBoxStyleListItem
        Dim ControlProgressStyle2 As PureComponents.EntrySet.Controls.ControlProgressStyle = New PureComponents.EntrySet.Controls.ControlProgressStyle
        Dim Caption4 As PureComponents.EntrySet.Extenders.VisualExtender.Caption = New PureComponents.EntrySet.Extenders.VisualExtender.Caption
        Dim Flag4 As PureComponents.EntrySet.Extenders.VisualExtender.Flag = New PureComponents.EntrySet.Extenders.VisualExtender.Flag
        Dim Hyperlink4 As PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink = New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink
        Dim RequiredSign4 As PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign = New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign
        Dim Shadow5 As PureComponents.EntrySet.Extenders.VisualExtender.Shadow = New PureComponents.EntrySet.Extenders.VisualExtender.Shadow
        Dim LabelStyle2 As PureComponents.EntrySet.Controls.LabelStyle = New PureComponents.EntrySet.Controls.LabelStyle
        Dim Caption5 As PureComponents.EntrySet.Extenders.VisualExtender.Caption = New PureComponents.EntrySet.Extenders.VisualExtender.Caption
        Dim Flag5 As PureComponents.EntrySet.Extenders.VisualExtender.Flag = New PureComponents.EntrySet.Extenders.VisualExtender.Flag
        Dim Hyperlink5 As PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink = New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink
        Dim RequiredSign5 As PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign = New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign
        Dim Shadow6 As PureComponents.EntrySet.Extenders.VisualExtender.Shadow = New PureComponents.EntrySet.Extenders.VisualExtender.Shadow
        Dim Caption6 As PureComponents.EntrySet.Extenders.VisualExtender.Caption = New PureComponents.EntrySet.Extenders.VisualExtender.Caption
        Dim Flag6 As PureComponents.EntrySet.Extenders.VisualExtender.Flag = New PureComponents.EntrySet.Extenders.VisualExtender.Flag
        Dim Hyperlink6 As PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink = New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink
        Dim RequiredSign6 As PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign = New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign
        Dim Shadow7 As PureComponents.EntrySet.Extenders.VisualExtender.Shadow = New PureComponents.EntrySet.Extenders.VisualExtender.Shadow
        Dim LabelStyle3 As PureComponents.EntrySet.Controls.LabelStyle = New PureComponents.EntrySet.Controls.LabelStyle
        Dim Caption7 As PureComponents.EntrySet.Extenders.VisualExtender.Caption = New PureComponents.EntrySet.Extenders.VisualExtender.Caption
        Dim Flag7 As PureComponents.EntrySet.Extenders.VisualExtender.Flag = New PureComponents.EntrySet.Extenders.VisualExtender.Flag
        Dim Hyperlink7 As PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink = New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink
        Dim RequiredSign7 As PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign = New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign
        Dim Shadow8 As PureComponents.EntrySet.Extenders.VisualExtender.Shadow = New PureComponents.EntrySet.Extenders.VisualExtender.Shadow
        Dim GroupBoxStyle1 As PureComponents.EntrySet.Controls.GroupBoxStyle = New PureComponents.EntrySet.Controls.GroupBoxStyle
        Dim GroupBoxHeaderStyle1 As PureComponents.EntrySet.Controls.GroupBoxHeaderStyle = New PureComponents.EntrySet.Controls.GroupBoxHeaderStyle
        Dim Caption8 As PureComponents.EntrySet.Extenders.VisualExtender.Caption = New PureComponents.EntrySet.Extenders.VisualExtender.Caption
        Dim Flag8 As PureComponents.EntrySet.Extenders.VisualExtender.Flag = New PureComponents.EntrySet.Extenders.VisualExtender.Flag
        Dim Hyperlink8 As PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink = New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink
        Dim RequiredSign8 As PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign = New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign
        Dim Shadow9 As PureComponents.EntrySet.Extenders.VisualExtender.Shadow = New PureComponents.EntrySet.Extenders.VisualExtender.Shadow
        Dim GroupBoxStyle2 As PureComponents.EntrySet.Controls.GroupBoxStyle = New PureComponents.EntrySet.Controls.GroupBoxStyle
        Dim GroupBoxHeaderStyle2 As PureComponents.EntrySet.Controls.GroupBoxHeaderStyle = New PureComponents.EntrySet.Controls.GroupBoxHeaderStyle
        Dim Caption9 As PureComponents.EntrySet.Extenders.VisualExtender.Caption = New PureComponents.EntrySet.Extenders.VisualExtender.Caption
        Dim Flag9 As PureComponents.EntrySet.Extenders.VisualExtender.Flag = New PureComponents.EntrySet.Extenders.VisualExtender.Flag
        Dim Hyperlink9 As PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink = New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink
        Dim MarkStyle5 As PureComponents.EntrySet.MarkStyle = New PureComponents.EntrySet.MarkStyle
        Dim RequiredSign9 As PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign = New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign
        Dim MarkStyle6 As PureComponents.EntrySet.MarkStyle = New PureComponents.EntrySet.MarkStyle
        Dim ScreenTip3 As PureComponents.EntrySet.Controls.ScreenTip = New PureComponents.EntrySet.Controls.ScreenTip
        Dim Shadow10 As PureComponents.EntrySet.Extenders.VisualExtender.Shadow = New PureComponents.EntrySet.Extenders.VisualExtender.Shadow
        Dim StickyLabel3 As PureComponents.EntrySet.Controls.StickyLabel = New PureComponents.EntrySet.Controls.StickyLabel
        Dim EditBoxStyle1 As PureComponents.EntrySet.Controls.EditBoxStyle = New PureComponents.EntrySet.Controls.EditBoxStyle
        Dim ControlProgressStyle3 As PureComponents.EntrySet.Controls.ControlProgressStyle = New PureComponents.EntrySet.Controls.ControlProgressStyle
        Dim Caption10 As PureComponents.EntrySet.Extenders.VisualExtender.Caption = New PureComponents.EntrySet.Extenders.VisualExtender.Caption
        Dim Flag10 As PureComponents.EntrySet.Extenders.VisualExtender.Flag = New PureComponents.EntrySet.Extenders.VisualExtender.Flag
        Dim Hyperlink10 As PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink = New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink
        Dim RequiredSign10 As PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign = New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign
        Dim Shadow11 As PureComponents.EntrySet.Extenders.VisualExtender.Shadow = New PureComponents.EntrySet.Extenders.VisualExtender.Shadow
        Dim ButtonStyle1 As PureComponents.EntrySet.Controls.ButtonStyle = New PureComponents.EntrySet.Controls.ButtonStyle
        Dim Caption11 As PureComponents.EntrySet.Extenders.VisualExtender.Caption = New PureComponents.EntrySet.Extenders.VisualExtender.Caption
        Dim Flag11 As PureComponents.EntrySet.Extenders.VisualExtender.Flag = New PureComponents.EntrySet.Extenders.VisualExtender.Flag
        Dim Hyperlink11 As PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink = New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink
        Dim RequiredSign11 As PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign = New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign
        Dim Shadow12 As PureComponents.EntrySet.Extenders.VisualExtender.Shadow = New PureComponents.EntrySet.Extenders.VisualExtender.Shadow
        Dim ButtonStyle2 As PureComponents.EntrySet.Controls.ButtonStyle = New PureComponents.EntrySet.Controls.ButtonStyle
        Dim Caption12 As PureComponents.EntrySet.Extenders.VisualExtender.Caption = New PureComponents.EntrySet.Extenders.VisualExtender.Caption
        Dim Flag12 As PureComponents.EntrySet.Extenders.VisualExtender.Flag = New PureComponents.EntrySet.Extenders.VisualExtender.Flag
        Dim Hyperlink12 As PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink = New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink
        Dim RequiredSign12 As PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign = New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign
        Dim Shadow13 As PureComponents.EntrySet.Extenders.VisualExtender.Shadow = New PureComponents.EntrySet.Extenders.VisualExtender.Shadow
        Dim CheckBoxStyle1 As PureComponents.EntrySet.Controls.CheckBoxStyle = New PureComponents.EntrySet.Controls.CheckBoxStyle
        Dim CheckSignStyle1 As PureComponents.EntrySet.Controls.CheckSignStyle = New PureComponents.EntrySet.Controls.CheckSignStyle
        Dim CheckBoxLabelStyle1 As PureComponents.EntrySet.Controls.CheckBoxLabelStyle = New PureComponents.EntrySet.Controls.CheckBoxLabelStyle
        Dim Caption13 As PureComponents.EntrySet.Extenders.VisualExtender.Caption = New PureComponents.EntrySet.Extenders.VisualExtender.Caption
        Dim Flag13 As PureComponents.EntrySet.Extenders.VisualExtender.Flag = New PureComponents.EntrySet.Extenders.VisualExtender.Flag
        Dim Hyperlink13 As PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink = New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink
        Dim RequiredSign13 As PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign = New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign
        Dim Shadow14 As PureComponents.EntrySet.Extenders.VisualExtender.Shadow = New PureComponents.EntrySet.Extenders.VisualExtender.Shadow
        Dim CheckBoxStyle2 As PureComponents.EntrySet.Controls.CheckBoxStyle = New PureComponents.EntrySet.Controls.CheckBoxStyle
        Dim CheckSignStyle2 As PureComponents.EntrySet.Controls.CheckSignStyle = New PureComponents.EntrySet.Controls.CheckSignStyle
        Dim CheckBoxLabelStyle2 As PureComponents.EntrySet.Controls.CheckBoxLabelStyle = New PureComponents.EntrySet.Controls.CheckBoxLabelStyle
        Dim Caption14 As PureComponents.EntrySet.Extenders.VisualExtender.Caption = New PureComponents.EntrySet.Extenders.VisualExtender.Caption
        Dim Flag14 As PureComponents.EntrySet.Extenders.VisualExtender.Flag = New PureComponents.EntrySet.Extenders.VisualExtender.Flag
        Dim Hyperlink14 As PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink = New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink
        Dim RequiredSign14 As PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign = New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign
        Dim Shadow15 As PureComponents.EntrySet.Extenders.VisualExtender.Shadow = New PureComponents.EntrySet.Extenders.VisualExtender.Shadow
        Dim GroupBoxStyle3 As PureComponents.EntrySet.Controls.GroupBoxStyle = New PureComponents.EntrySet.Controls.GroupBoxStyle
        Dim GroupBoxHeaderStyle3 As PureComponents.EntrySet.Controls.GroupBoxHeaderStyle = New PureComponents.EntrySet.Controls.GroupBoxHeaderStyle
        Dim Caption15 As PureComponents.EntrySet.Extenders.VisualExtender.Caption = New PureComponents.EntrySet.Extenders.VisualExtender.Caption
        Dim Flag15 As PureComponents.EntrySet.Extenders.VisualExtender.Flag = New PureComponents.EntrySet.Extenders.VisualExtender.Flag
        Dim Hyperlink15 As PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink = New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink
        Dim RequiredSign15 As PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign = New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign
        Dim Shadow16 As PureComponents.EntrySet.Extenders.VisualExtender.Shadow = New PureComponents.EntrySet.Extenders.VisualExtender.Shadow
        Dim LabelStyle4 As PureComponents.EntrySet.Controls.LabelStyle = New PureComponents.EntrySet.Controls.LabelStyle
        Dim Caption16 As PureComponents.EntrySet.Extenders.VisualExtender.Caption = New PureComponents.EntrySet.Extenders.VisualExtender.Caption
        Dim Flag16 As PureComponents.EntrySet.Extenders.VisualExtender.Flag = New PureComponents.EntrySet.Extenders.VisualExtender.Flag
        Dim Hyperlink16 As PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink = New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink
        Dim MarkStyle7 As PureComponents.EntrySet.MarkStyle = New PureComponents.EntrySet.MarkStyle
        Dim RequiredSign16 As PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign = New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign
        Dim MarkStyle8 As PureComponents.EntrySet.MarkStyle = New PureComponents.EntrySet.MarkStyle
        Dim ScreenTip4 As PureComponents.EntrySet.Controls.ScreenTip = New PureComponents.EntrySet.Controls.ScreenTip
        Dim Shadow17 As PureComponents.EntrySet.Extenders.VisualExtender.Shadow = New PureComponents.EntrySet.Extenders.VisualExtender.Shadow
        Dim StickyLabel4 As PureComponents.EntrySet.Controls.StickyLabel = New PureComponents.EntrySet.Controls.StickyLabel
        Dim EditBoxStyle2 As PureComponents.EntrySet.Controls.EditBoxStyle = New PureComponents.EntrySet.Controls.EditBoxStyle
        Dim ControlProgressStyle4 As PureComponents.EntrySet.Controls.ControlProgressStyle = New PureComponents.EntrySet.Controls.ControlProgressStyle
        Dim Background1 As PureComponents.EntrySet.Extenders.VisualExtender.Background = New PureComponents.EntrySet.Extenders.VisualExtender.Background
        Dim Caption17 As PureComponents.EntrySet.Extenders.VisualExtender.Caption = New PureComponents.EntrySet.Extenders.VisualExtender.Caption
        Dim Flag17 As PureComponents.EntrySet.Extenders.VisualExtender.Flag = New PureComponents.EntrySet.Extenders.VisualExtender.Flag
        Dim Hyperlink17 As PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink = New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink
        Dim RequiredSign17 As PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign = New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign
        Dim Shadow18 As PureComponents.EntrySet.Extenders.VisualExtender.Shadow = New PureComponents.EntrySet.Extenders.VisualExtender.Shadow
        Dim Title1 As PureComponents.EntrySet.Extenders.VisualExtender.Title = New PureComponents.EntrySet.Extenders.VisualExtender.Title
        Dim Caption18 As PureComponents.EntrySet.Extenders.VisualExtender.Caption = New PureComponents.EntrySet.Extenders.VisualExtender.Caption
        Dim Flag18 As PureComponents.EntrySet.Extenders.VisualExtender.Flag = New PureComponents.EntrySet.Extenders.VisualExtender.Flag
        Dim Hyperlink18 As PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink = New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink
        Dim RequiredSign18 As PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign = New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign
        Dim Shadow19 As PureComponents.EntrySet.Extenders.VisualExtender.Shadow = New PureComponents.EntrySet.Extenders.VisualExtender.Shadow
        Dim LabelStyle5 As PureComponents.EntrySet.Controls.LabelStyle = New PureComponents.EntrySet.Controls.LabelStyle
        Dim Caption19 As PureComponents.EntrySet.Extenders.VisualExtender.Caption = New PureComponents.EntrySet.Extenders.VisualExtender.Caption
        Dim Flag19 As PureComponents.EntrySet.Extenders.VisualExtender.Flag = New PureComponents.EntrySet.Extenders.VisualExtender.Flag
        Dim Hyperlink19 As PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink = New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink
        Dim RequiredSign19 As PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign = New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign
        Dim Shadow20 As PureComponents.EntrySet.Extenders.VisualExtender.Shadow = New PureComponents.EntrySet.Extenders.VisualExtender.Shadow
        Dim Caption20 As PureComponents.EntrySet.Extenders.VisualExtender.Caption = New PureComponents.EntrySet.Extenders.VisualExtender.Caption
        Dim Flag20 As PureComponents.EntrySet.Extenders.VisualExtender.Flag = New PureComponents.EntrySet.Extenders.VisualExtender.Flag
        Dim Hyperlink20 As PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink = New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink
        Dim RequiredSign20 As PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign = New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign
        Dim Shadow21 As PureComponents.EntrySet.Extenders.VisualExtender.Shadow = New PureComponents.EntrySet.Extenders.VisualExtender.Shadow
        Dim Caption21 As PureComponents.EntrySet.Extenders.VisualExtender.Caption = New PureComponents.EntrySet.Extenders.VisualExtender.Caption
        Dim Flag21 As PureComponents.EntrySet.Extenders.VisualExtender.Flag = New PureComponents.EntrySet.Extenders.VisualExtender.Flag
        Dim Hyperlink21 As PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink = New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink
        Dim RequiredSign21 As PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign = New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign
        Dim Shadow22 As PureComponents.EntrySet.Extenders.VisualExtender.Shadow = New PureComponents.EntrySet.Extenders.VisualExtender.Shadow
        Dim ButtonStyle3 As PureComponents.EntrySet.Controls.ButtonStyle = New PureComponents.EntrySet.Controls.ButtonStyle
        Dim Caption22 As PureComponents.EntrySet.Extenders.VisualExtender.Caption = New PureComponents.EntrySet.Extenders.VisualExtender.Caption
        Dim Flag22 As PureComponents.EntrySet.Extenders.VisualExtender.Flag = New PureComponents.EntrySet.Extenders.VisualExtender.Flag
        Dim Hyperlink22 As PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink = New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink
        Dim RequiredSign22 As PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign = New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign
        Dim Shadow23 As PureComponents.EntrySet.Extenders.VisualExtender.Shadow = New PureComponents.EntrySet.Extenders.VisualExtender.Shadow
        Dim ButtonStyle4 As PureComponents.EntrySet.Controls.ButtonStyle = New PureComponents.EntrySet.Controls.ButtonStyle
        Dim Caption23 As PureComponents.EntrySet.Extenders.VisualExtender.Caption = New PureComponents.EntrySet.Extenders.VisualExtender.Caption
        Dim Flag23 As PureComponents.EntrySet.Extenders.VisualExtender.Flag = New PureComponents.EntrySet.Extenders.VisualExtender.Flag
        Dim Hyperlink23 As PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink = New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink
        Dim RequiredSign23 As PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign = New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign
        Dim Shadow24 As PureComponents.EntrySet.Extenders.VisualExtender.Shadow = New PureComponents.EntrySet.Extenders.VisualExtender.Shadow
        Dim ButtonStyle5 As PureComponents.EntrySet.Controls.ButtonStyle = New PureComponents.EntrySet.Controls.ButtonStyle
        Dim Background2 As PureComponents.EntrySet.Extenders.VisualExtender.Background = New PureComponents.EntrySet.Extenders.VisualExtender.Background
        Dim BackgroundStyle2 As PureComponents.EntrySet.Extenders.VisualExtender.BackgroundStyle = New PureComponents.EntrySet.Extenders.VisualExtender.BackgroundStyle
        Dim ImageStyle2 As PureComponents.EntrySet.Extenders.VisualExtender.ImageStyle = New PureComponents.EntrySet.Extenders.VisualExtender.ImageStyle
        Dim WatermarkStyle2 As PureComponents.EntrySet.Extenders.VisualExtender.WatermarkStyle = New PureComponents.EntrySet.Extenders.VisualExtender.WatermarkStyle
        Dim Caption24 As PureComponents.EntrySet.Extenders.VisualExtender.Caption = New PureComponents.EntrySet.Extenders.VisualExtender.Caption
        Dim CaptionStyle2 As PureComponents.EntrySet.Extenders.VisualExtender.CaptionStyle = New PureComponents.EntrySet.Extenders.VisualExtender.CaptionStyle
        Dim CaptionControlStyle5 As PureComponents.EntrySet.Extenders.VisualExtender.CaptionControlStyle = New PureComponents.EntrySet.Extenders.VisualExtender.CaptionControlStyle
        Dim CaptionControlStyle6 As PureComponents.EntrySet.Extenders.VisualExtender.CaptionControlStyle = New PureComponents.EntrySet.Extenders.VisualExtender.CaptionControlStyle
        Dim CaptionControlStyle7 As PureComponents.EntrySet.Extenders.VisualExtender.CaptionControlStyle = New PureComponents.EntrySet.Extenders.VisualExtender.CaptionControlStyle
        Dim CaptionControlStyle8 As PureComponents.EntrySet.Extenders.VisualExtender.CaptionControlStyle = New PureComponents.EntrySet.Extenders.VisualExtender.CaptionControlStyle
        Dim Flag24 As PureComponents.EntrySet.Extenders.VisualExtender.Flag = New PureComponents.EntrySet.Extenders.VisualExtender.Flag
        Dim Hyperlink24 As PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink = New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink
        Dim HyperlinkStyle2 As PureComponents.EntrySet.Extenders.VisualExtender.HyperlinkStyle = New PureComponents.EntrySet.Extenders.VisualExtender.HyperlinkStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmStatus))
        Dim RequiredSign24 As PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign = New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign
        Dim RequiredSignStyle2 As PureComponents.EntrySet.Extenders.VisualExtender.RequiredSignStyle = New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSignStyle
        Dim Shadow25 As PureComponents.EntrySet.Extenders.VisualExtender.Shadow = New PureComponents.EntrySet.Extenders.VisualExtender.Shadow
        Dim Title2 As PureComponents.EntrySet.Extenders.VisualExtender.Title = New PureComponents.EntrySet.Extenders.VisualExtender.Title
        Dim TitleStyle2 As PureComponents.EntrySet.Extenders.VisualExtender.TitleStyle = New PureComponents.EntrySet.Extenders.VisualExtender.TitleStyle
        Dim TitleStrip2 As PureComponents.EntrySet.Extenders.VisualExtender.TitleStrip = New PureComponents.EntrySet.Extenders.VisualExtender.TitleStrip
        Me.VisualExtender = New PureComponents.EntrySet.Extenders.VisualExtender.VisualExtender(Me.components)
        Me.lblAuswertMonat = New PureComponents.EntrySet.Controls.Label
        Me.ComboAuswertMonat = New PureComponents.EntrySet.Controls.ComboBox
        Me.ComboAuswertJahr = New PureComponents.EntrySet.Controls.ComboBox
        Me.lblAuswertJahr = New PureComponents.EntrySet.Controls.Label
        Me.pBarFortschritt = New System.Windows.Forms.ProgressBar
        Me.lblFortschritt = New PureComponents.EntrySet.Controls.Label
        Me.GroupBoxZeitrahmen = New PureComponents.EntrySet.Controls.GroupBox
        Me.GroupBoxZieldatei = New PureComponents.EntrySet.Controls.GroupBox
        Me.txtAusgabeOrdner = New PureComponents.EntrySet.Controls.EditBox
        Me.cmdAusgabedatei = New PureComponents.EntrySet.Controls.Button
        Me.cmdDiagnose = New PureComponents.EntrySet.Controls.Button
        Me.chkAuswertungExport = New PureComponents.EntrySet.Controls.CheckBox
        Me.chkAuswertungImport = New PureComponents.EntrySet.Controls.CheckBox
        Me.grpBoxVorgangfilter = New PureComponents.EntrySet.Controls.GroupBox
        Me.lblVorgangfilter = New PureComponents.EntrySet.Controls.Label
        Me.txtVorgangfilter = New PureComponents.EntrySet.Controls.EditBox
        Me.Paneloben = New System.Windows.Forms.Panel
        Me.lblUeberschrift = New PureComponents.EntrySet.Controls.Label
        Me.BGWAuswertung = New System.ComponentModel.BackgroundWorker
        Me.cmdExit = New System.Windows.Forms.Button
        Me.PBoxCS = New System.Windows.Forms.PictureBox
        Me.cmdOrdnerOeffnen = New PureComponents.EntrySet.Controls.Button
        Me.cmdAbbruch = New PureComponents.EntrySet.Controls.Button
        Me.cmdStart = New PureComponents.EntrySet.Controls.Button
        CType(Me.VisualExtender, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblAuswertMonat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboAuswertMonat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboAuswertJahr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblAuswertJahr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblFortschritt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxZeitrahmen.SuspendLayout()
        Me.GroupBoxZieldatei.SuspendLayout()
        CType(Me.txtAusgabeOrdner, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmdAusgabedatei, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmdDiagnose, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpBoxVorgangfilter.SuspendLayout()
        CType(Me.lblVorgangfilter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVorgangfilter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Paneloben.SuspendLayout()
        CType(Me.lblUeberschrift, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PBoxCS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmdOrdnerOeffnen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmdAbbruch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmdStart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        Shadow1.Visible = True
        Me.VisualExtender.Shadows = Shadow1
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
        Titles1.Visible = False
        Me.VisualExtender.Titles = Titles1
        '
        'lblAuswertMonat
        '
        Me.lblAuswertMonat.BackColor = System.Drawing.Color.Transparent
        Caption1.Description = ""
        Caption1.Text = "Caption"
        Caption1.Underline = False
        Caption1.VisibleCaption = False
        Caption1.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.lblAuswertMonat, Caption1)
        Flag1.Visible = False
        Me.VisualExtender.SetFlag(Me.lblAuswertMonat, Flag1)
        Me.lblAuswertMonat.ForeColor = System.Drawing.Color.Black
        Hyperlink1.Visible = False
        Me.VisualExtender.SetHyperlink(Me.lblAuswertMonat, Hyperlink1)
        Me.lblAuswertMonat.Location = New System.Drawing.Point(14, 26)
        Me.lblAuswertMonat.Name = "lblAuswertMonat"
        RequiredSign1.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.lblAuswertMonat, RequiredSign1)
        Shadow2.Visible = False
        Me.VisualExtender.SetShadow(Me.lblAuswertMonat, Shadow2)
        Me.lblAuswertMonat.Size = New System.Drawing.Size(55, 20)
        LabelStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAuswertMonat.Style = LabelStyle1
        Me.VisualExtender.SetStyleSource(Me.lblAuswertMonat, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Ignore)
        Me.lblAuswertMonat.TabIndex = 3
        Me.lblAuswertMonat.TabStop = False
        Me.lblAuswertMonat.Text = "Monat(e)"
        Me.lblAuswertMonat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ComboAuswertMonat
        '
        Me.ComboAuswertMonat.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboAuswertMonat.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Caption2.Description = ""
        Caption2.Text = "Caption"
        Caption2.Underline = False
        Caption2.VisibleCaption = False
        Caption2.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.ComboAuswertMonat, Caption2)
        Me.ComboAuswertMonat.CaretColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ComboAuswertMonat.Description = Nothing
        Me.ComboAuswertMonat.DropDownMode = PureComponents.EntrySet.Controls.DropDownMode.AllChangeSupress
        Me.ComboAuswertMonat.DropDownVisibleItems = 13
        Flag2.Visible = False
        Me.VisualExtender.SetFlag(Me.ComboAuswertMonat, Flag2)
        Hyperlink2.Visible = False
        Me.VisualExtender.SetHyperlink(Me.ComboAuswertMonat, Hyperlink2)
        Me.ComboAuswertMonat.Items.Add("ALLE")
        Me.ComboAuswertMonat.Items.Add("Januar")
        Me.ComboAuswertMonat.Items.Add("Februar")
        Me.ComboAuswertMonat.Items.Add("März")
        Me.ComboAuswertMonat.Items.Add("April")
        Me.ComboAuswertMonat.Items.Add("Mai")
        Me.ComboAuswertMonat.Items.Add("Juni")
        Me.ComboAuswertMonat.Items.Add("Juli")
        Me.ComboAuswertMonat.Items.Add("August")
        Me.ComboAuswertMonat.Items.Add("September")
        Me.ComboAuswertMonat.Items.Add("Oktober")
        Me.ComboAuswertMonat.Items.Add("November")
        Me.ComboAuswertMonat.Items.Add("Dezember")
        Mark1.Style = MarkStyle1
        Me.ComboAuswertMonat.LeftMark = Mark1
        Me.ComboAuswertMonat.Location = New System.Drawing.Point(75, 26)
        Me.ComboAuswertMonat.Name = "ComboAuswertMonat"
        Me.ComboAuswertMonat.ReadOnly = True
        RequiredSign2.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.ComboAuswertMonat, RequiredSign2)
        Mark2.Style = MarkStyle2
        Me.ComboAuswertMonat.RightMark = Mark2
        ScreenTip1.BackColor = System.Drawing.Color.WhiteSmoke
        ScreenTip1.BorderColor = System.Drawing.Color.DarkGray
        ScreenTip1.FadeColor = System.Drawing.Color.White
        ScreenTip1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        ScreenTip1.ForeColor = System.Drawing.Color.Black
        Me.ComboAuswertMonat.ScreenTip = ScreenTip1
        Shadow3.Visible = False
        Me.VisualExtender.SetShadow(Me.ComboAuswertMonat, Shadow3)
        Me.ComboAuswertMonat.Size = New System.Drawing.Size(105, 20)
        Me.ComboAuswertMonat.StickyLabel = StickyLabel1
        ComboBoxStyle1.FillStyle = PureComponents.EntrySet.FillStyle.Flat
        ComboBoxStyleList1.ItemStyle = ComboBoxStyleListItem1
        ComboBoxStyle1.ListStyle = ComboBoxStyleList1
        ControlProgressStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(187, Byte), Integer))
        ControlProgressStyle1.FadeColor = System.Drawing.Color.White
        ComboBoxStyle1.ProgressStyle = ControlProgressStyle1
        Me.ComboAuswertMonat.Style = ComboBoxStyle1
        Me.VisualExtender.SetStyleSource(Me.ComboAuswertMonat, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Ignore)
        Me.ComboAuswertMonat.TabIndex = 6
        '
        'ComboAuswertJahr
        '
        Me.ComboAuswertJahr.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.None
        Me.ComboAuswertJahr.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.None
        Caption3.Description = ""
        Caption3.Text = "Caption"
        Caption3.Underline = False
        Caption3.VisibleCaption = False
        Caption3.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.ComboAuswertJahr, Caption3)
        Me.ComboAuswertJahr.Description = Nothing
        Me.ComboAuswertJahr.DropDownVisibleItems = 8
        Flag3.Visible = False
        Me.VisualExtender.SetFlag(Me.ComboAuswertJahr, Flag3)
        Hyperlink3.Visible = False
        Me.VisualExtender.SetHyperlink(Me.ComboAuswertJahr, Hyperlink3)
        Mark3.Style = MarkStyle3
        Me.ComboAuswertJahr.LeftMark = Mark3
        Me.ComboAuswertJahr.Location = New System.Drawing.Point(251, 26)
        Me.ComboAuswertJahr.Name = "ComboAuswertJahr"
        RequiredSign3.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.ComboAuswertJahr, RequiredSign3)
        Mark4.Style = MarkStyle4
        Me.ComboAuswertJahr.RightMark = Mark4
        ScreenTip2.BackColor = System.Drawing.Color.WhiteSmoke
        ScreenTip2.BorderColor = System.Drawing.Color.DarkGray
        ScreenTip2.FadeColor = System.Drawing.Color.White
        ScreenTip2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        ScreenTip2.ForeColor = System.Drawing.Color.Black
        Me.ComboAuswertJahr.ScreenTip = ScreenTip2
        Shadow4.Visible = False
        Me.VisualExtender.SetShadow(Me.ComboAuswertJahr, Shadow4)
        Me.ComboAuswertJahr.Size = New System.Drawing.Size(89, 20)
        Me.ComboAuswertJahr.StickyLabel = StickyLabel2
        ComboBoxStyle2.FillStyle = PureComponents.EntrySet.FillStyle.Flat
        ComboBoxStyleList2.ItemStyle = ComboBoxStyleListItem2
        ComboBoxStyle2.ListStyle = ComboBoxStyleList2
        ControlProgressStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(187, Byte), Integer))
        ControlProgressStyle2.FadeColor = System.Drawing.Color.White
        ComboBoxStyle2.ProgressStyle = ControlProgressStyle2
        Me.ComboAuswertJahr.Style = ComboBoxStyle2
        Me.VisualExtender.SetStyleSource(Me.ComboAuswertJahr, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Ignore)
        Me.ComboAuswertJahr.TabIndex = 8
        '
        'lblAuswertJahr
        '
        Me.lblAuswertJahr.BackColor = System.Drawing.Color.Transparent
        Caption4.Description = ""
        Caption4.Text = "Caption"
        Caption4.Underline = False
        Caption4.VisibleCaption = False
        Caption4.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.lblAuswertJahr, Caption4)
        Flag4.Visible = False
        Me.VisualExtender.SetFlag(Me.lblAuswertJahr, Flag4)
        Me.lblAuswertJahr.ForeColor = System.Drawing.Color.Black
        Hyperlink4.Visible = False
        Me.VisualExtender.SetHyperlink(Me.lblAuswertJahr, Hyperlink4)
        Me.lblAuswertJahr.Location = New System.Drawing.Point(197, 26)
        Me.lblAuswertJahr.Name = "lblAuswertJahr"
        RequiredSign4.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.lblAuswertJahr, RequiredSign4)
        Shadow5.Visible = False
        Me.VisualExtender.SetShadow(Me.lblAuswertJahr, Shadow5)
        Me.lblAuswertJahr.Size = New System.Drawing.Size(48, 20)
        LabelStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAuswertJahr.Style = LabelStyle2
        Me.VisualExtender.SetStyleSource(Me.lblAuswertJahr, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Ignore)
        Me.lblAuswertJahr.TabIndex = 7
        Me.lblAuswertJahr.TabStop = False
        Me.lblAuswertJahr.Text = "Jahr"
        Me.lblAuswertJahr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pBarFortschritt
        '
        Me.pBarFortschritt.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Caption5.Description = ""
        Caption5.Text = "Caption"
        Caption5.Underline = False
        Caption5.VisibleCaption = False
        Caption5.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.pBarFortschritt, Caption5)
        Flag5.Visible = False
        Me.VisualExtender.SetFlag(Me.pBarFortschritt, Flag5)
        Hyperlink5.Visible = False
        Me.VisualExtender.SetHyperlink(Me.pBarFortschritt, Hyperlink5)
        Me.pBarFortschritt.Location = New System.Drawing.Point(12, 344)
        Me.pBarFortschritt.Name = "pBarFortschritt"
        RequiredSign5.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.pBarFortschritt, RequiredSign5)
        Shadow6.Visible = False
        Me.VisualExtender.SetShadow(Me.pBarFortschritt, Shadow6)
        Me.pBarFortschritt.Size = New System.Drawing.Size(613, 11)
        Me.VisualExtender.SetStyleSource(Me.pBarFortschritt, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Ignore)
        Me.pBarFortschritt.TabIndex = 9
        Me.pBarFortschritt.Visible = False
        '
        'lblFortschritt
        '
        Me.lblFortschritt.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblFortschritt.BackColor = System.Drawing.Color.Transparent
        Caption6.Description = ""
        Caption6.Text = "Caption"
        Caption6.Underline = False
        Caption6.VisibleCaption = False
        Caption6.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.lblFortschritt, Caption6)
        Flag6.Visible = False
        Me.VisualExtender.SetFlag(Me.lblFortschritt, Flag6)
        Me.lblFortschritt.ForeColor = System.Drawing.Color.Black
        Hyperlink6.Visible = False
        Me.VisualExtender.SetHyperlink(Me.lblFortschritt, Hyperlink6)
        Me.lblFortschritt.Location = New System.Drawing.Point(12, 361)
        Me.lblFortschritt.Name = "lblFortschritt"
        RequiredSign6.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.lblFortschritt, RequiredSign6)
        Shadow7.Visible = False
        Me.VisualExtender.SetShadow(Me.lblFortschritt, Shadow7)
        Me.lblFortschritt.Size = New System.Drawing.Size(613, 28)
        LabelStyle3.BorderStyle = PureComponents.EntrySet.BorderStyle.InteractiveContainer
        LabelStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFortschritt.Style = LabelStyle3
        Me.VisualExtender.SetStyleSource(Me.lblFortschritt, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Ignore)
        Me.lblFortschritt.TabIndex = 11
        Me.lblFortschritt.TabStop = False
        Me.lblFortschritt.Text = "Fortschritt"
        Me.lblFortschritt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblFortschritt.Visible = False
        '
        'GroupBoxZeitrahmen
        '
        Me.GroupBoxZeitrahmen.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Caption7.Description = ""
        Caption7.Text = "Caption"
        Caption7.Underline = False
        Caption7.VisibleCaption = False
        Caption7.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.GroupBoxZeitrahmen, Caption7)
        Me.GroupBoxZeitrahmen.Controls.Add(Me.ComboAuswertMonat)
        Me.GroupBoxZeitrahmen.Controls.Add(Me.lblAuswertMonat)
        Me.GroupBoxZeitrahmen.Controls.Add(Me.ComboAuswertJahr)
        Me.GroupBoxZeitrahmen.Controls.Add(Me.lblAuswertJahr)
        Flag7.Visible = False
        Me.VisualExtender.SetFlag(Me.GroupBoxZeitrahmen, Flag7)
        Hyperlink7.Visible = False
        Me.VisualExtender.SetHyperlink(Me.GroupBoxZeitrahmen, Hyperlink7)
        Me.GroupBoxZeitrahmen.Location = New System.Drawing.Point(12, 136)
        Me.GroupBoxZeitrahmen.Name = "GroupBoxZeitrahmen"
        RequiredSign7.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.GroupBoxZeitrahmen, RequiredSign7)
        Shadow8.Visible = False
        Me.VisualExtender.SetShadow(Me.GroupBoxZeitrahmen, Shadow8)
        Me.GroupBoxZeitrahmen.Size = New System.Drawing.Size(613, 57)
        GroupBoxStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        GroupBoxStyle1.HeaderStyle = GroupBoxHeaderStyle1
        Me.GroupBoxZeitrahmen.Style = GroupBoxStyle1
        Me.VisualExtender.SetStyleSource(Me.GroupBoxZeitrahmen, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Ignore)
        Me.GroupBoxZeitrahmen.TabIndex = 13
        Me.GroupBoxZeitrahmen.Text = "Zeitrahmen"
        '
        'GroupBoxZieldatei
        '
        Me.GroupBoxZieldatei.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Caption8.Description = ""
        Caption8.Text = "Caption"
        Caption8.Underline = False
        Caption8.VisibleCaption = False
        Caption8.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.GroupBoxZieldatei, Caption8)
        Me.GroupBoxZieldatei.Controls.Add(Me.txtAusgabeOrdner)
        Me.GroupBoxZieldatei.Controls.Add(Me.cmdAusgabedatei)
        Me.GroupBoxZieldatei.Controls.Add(Me.cmdOrdnerOeffnen)
        Flag8.Visible = False
        Me.VisualExtender.SetFlag(Me.GroupBoxZieldatei, Flag8)
        Hyperlink8.Visible = False
        Me.VisualExtender.SetHyperlink(Me.GroupBoxZieldatei, Hyperlink8)
        Me.GroupBoxZieldatei.Location = New System.Drawing.Point(12, 65)
        Me.GroupBoxZieldatei.Name = "GroupBoxZieldatei"
        RequiredSign8.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.GroupBoxZieldatei, RequiredSign8)
        Shadow9.Visible = False
        Me.VisualExtender.SetShadow(Me.GroupBoxZieldatei, Shadow9)
        Me.GroupBoxZieldatei.Size = New System.Drawing.Size(613, 65)
        GroupBoxStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        GroupBoxStyle2.HeaderStyle = GroupBoxHeaderStyle2
        Me.GroupBoxZieldatei.Style = GroupBoxStyle2
        Me.VisualExtender.SetStyleSource(Me.GroupBoxZieldatei, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Ignore)
        Me.GroupBoxZieldatei.TabIndex = 14
        Me.GroupBoxZieldatei.Text = "Export Dateiordner"
        '
        'txtAusgabeOrdner
        '
        Me.txtAusgabeOrdner.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.None
        Me.txtAusgabeOrdner.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.None
        Caption9.Description = ""
        Caption9.Text = "Caption"
        Caption9.Underline = False
        Caption9.VisibleCaption = False
        Caption9.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.txtAusgabeOrdner, Caption9)
        Me.txtAusgabeOrdner.Description = Nothing
        Me.txtAusgabeOrdner.Enabled = False
        Flag9.Visible = False
        Me.VisualExtender.SetFlag(Me.txtAusgabeOrdner, Flag9)
        Me.txtAusgabeOrdner.HintText = ""
        Hyperlink9.Visible = False
        Me.VisualExtender.SetHyperlink(Me.txtAusgabeOrdner, Hyperlink9)
        Me.txtAusgabeOrdner.LeftMark.Style = MarkStyle5
        Me.txtAusgabeOrdner.Location = New System.Drawing.Point(45, 33)
        Me.txtAusgabeOrdner.Name = "txtAusgabeOrdner"
        RequiredSign9.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.txtAusgabeOrdner, RequiredSign9)
        Me.txtAusgabeOrdner.RightMark.Style = MarkStyle6
        ScreenTip3.BackColor = System.Drawing.Color.WhiteSmoke
        ScreenTip3.BorderColor = System.Drawing.Color.DarkGray
        ScreenTip3.FadeColor = System.Drawing.Color.White
        ScreenTip3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        ScreenTip3.ForeColor = System.Drawing.Color.Black
        Me.txtAusgabeOrdner.ScreenTip = ScreenTip3
        Shadow10.Visible = False
        Me.VisualExtender.SetShadow(Me.txtAusgabeOrdner, Shadow10)
        Me.txtAusgabeOrdner.Size = New System.Drawing.Size(362, 20)
        Me.txtAusgabeOrdner.StickyLabel = StickyLabel3
        EditBoxStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ControlProgressStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(187, Byte), Integer))
        ControlProgressStyle3.FadeColor = System.Drawing.Color.White
        EditBoxStyle1.ProgressStyle = ControlProgressStyle3
        Me.txtAusgabeOrdner.Style = EditBoxStyle1
        Me.VisualExtender.SetStyleSource(Me.txtAusgabeOrdner, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Ignore)
        Me.txtAusgabeOrdner.TabIndex = 18
        '
        'cmdAusgabedatei
        '
        Caption10.Description = ""
        Caption10.Text = "Caption"
        Caption10.Underline = False
        Caption10.VisibleCaption = False
        Caption10.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.cmdAusgabedatei, Caption10)
        Me.cmdAusgabedatei.Description = Nothing
        Me.cmdAusgabedatei.DialogResult = System.Windows.Forms.DialogResult.None
        Flag10.Visible = False
        Me.VisualExtender.SetFlag(Me.cmdAusgabedatei, Flag10)
        Hyperlink10.Visible = False
        Me.VisualExtender.SetHyperlink(Me.cmdAusgabedatei, Hyperlink10)
        Me.cmdAusgabedatei.Location = New System.Drawing.Point(14, 30)
        Me.cmdAusgabedatei.Name = "cmdAusgabedatei"
        RequiredSign10.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.cmdAusgabedatei, RequiredSign10)
        Shadow11.Visible = False
        Me.VisualExtender.SetShadow(Me.cmdAusgabedatei, Shadow11)
        Me.cmdAusgabedatei.Size = New System.Drawing.Size(25, 24)
        ButtonStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAusgabedatei.Style = ButtonStyle1
        Me.VisualExtender.SetStyleSource(Me.cmdAusgabedatei, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Ignore)
        Me.cmdAusgabedatei.TabIndex = 17
        Me.cmdAusgabedatei.Text = "..."
        '
        'cmdDiagnose
        '
        Caption11.Description = ""
        Caption11.Text = "Caption"
        Caption11.Underline = False
        Caption11.VisibleCaption = False
        Caption11.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.cmdDiagnose, Caption11)
        Me.cmdDiagnose.Description = Nothing
        Me.cmdDiagnose.DialogResult = System.Windows.Forms.DialogResult.None
        Flag11.Visible = False
        Me.VisualExtender.SetFlag(Me.cmdDiagnose, Flag11)
        Hyperlink11.Visible = False
        Me.VisualExtender.SetHyperlink(Me.cmdDiagnose, Hyperlink11)
        Me.cmdDiagnose.Location = New System.Drawing.Point(393, 369)
        Me.cmdDiagnose.Name = "cmdDiagnose"
        RequiredSign11.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.cmdDiagnose, RequiredSign11)
        Shadow12.Visible = False
        Me.VisualExtender.SetShadow(Me.cmdDiagnose, Shadow12)
        Me.cmdDiagnose.Size = New System.Drawing.Size(66, 18)
        ButtonStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDiagnose.Style = ButtonStyle2
        Me.VisualExtender.SetStyleSource(Me.cmdDiagnose, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Ignore)
        Me.cmdDiagnose.TabIndex = 16
        Me.cmdDiagnose.Text = "Diagnose"
        '
        'chkAuswertungExport
        '
        Caption12.Description = ""
        Caption12.Text = "Caption"
        Caption12.Underline = False
        Caption12.VisibleCaption = False
        Caption12.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.chkAuswertungExport, Caption12)
        Me.chkAuswertungExport.Description = Nothing
        Flag12.Visible = False
        Me.VisualExtender.SetFlag(Me.chkAuswertungExport, Flag12)
        Hyperlink12.Visible = False
        Me.VisualExtender.SetHyperlink(Me.chkAuswertungExport, Hyperlink12)
        Me.chkAuswertungExport.Location = New System.Drawing.Point(12, 289)
        Me.chkAuswertungExport.Name = "chkAuswertungExport"
        RequiredSign12.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.chkAuswertungExport, RequiredSign12)
        Shadow13.Visible = False
        Me.VisualExtender.SetShadow(Me.chkAuswertungExport, Shadow13)
        Me.chkAuswertungExport.Size = New System.Drawing.Size(305, 20)
        CheckBoxStyle1.CheckStyle = CheckSignStyle1
        CheckBoxStyle1.LabelStyle = CheckBoxLabelStyle1
        Me.chkAuswertungExport.Style = CheckBoxStyle1
        Me.VisualExtender.SetStyleSource(Me.chkAuswertungExport, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Ignore)
        Me.chkAuswertungExport.TabIndex = 17
        Me.chkAuswertungExport.Tag = "INDIREKT"
        Me.chkAuswertungExport.Text = "Waren auswerten, die ins Ausland exportiert wurden"
        '
        'chkAuswertungImport
        '
        Caption13.Description = ""
        Caption13.Text = "Caption"
        Caption13.Underline = False
        Caption13.VisibleCaption = False
        Caption13.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.chkAuswertungImport, Caption13)
        Me.chkAuswertungImport.Description = Nothing
        Flag13.Visible = False
        Me.VisualExtender.SetFlag(Me.chkAuswertungImport, Flag13)
        Hyperlink13.Visible = False
        Me.VisualExtender.SetHyperlink(Me.chkAuswertungImport, Hyperlink13)
        Me.chkAuswertungImport.Location = New System.Drawing.Point(323, 289)
        Me.chkAuswertungImport.Name = "chkAuswertungImport"
        RequiredSign13.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.chkAuswertungImport, RequiredSign13)
        Shadow14.Visible = False
        Me.VisualExtender.SetShadow(Me.chkAuswertungImport, Shadow14)
        Me.chkAuswertungImport.Size = New System.Drawing.Size(290, 20)
        CheckBoxStyle2.CheckStyle = CheckSignStyle2
        CheckBoxStyle2.LabelStyle = CheckBoxLabelStyle2
        Me.chkAuswertungImport.Style = CheckBoxStyle2
        Me.VisualExtender.SetStyleSource(Me.chkAuswertungImport, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Ignore)
        Me.chkAuswertungImport.TabIndex = 18
        Me.chkAuswertungImport.Tag = "INDIREKT"
        Me.chkAuswertungImport.Text = "Waren auswerten, die vom Ausland importiert wurden"
        '
        'grpBoxVorgangfilter
        '
        Me.grpBoxVorgangfilter.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Caption14.Description = ""
        Caption14.Text = "Caption"
        Caption14.Underline = False
        Caption14.VisibleCaption = False
        Caption14.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.grpBoxVorgangfilter, Caption14)
        Me.grpBoxVorgangfilter.Controls.Add(Me.lblVorgangfilter)
        Me.grpBoxVorgangfilter.Controls.Add(Me.txtVorgangfilter)
        Flag14.Visible = False
        Me.VisualExtender.SetFlag(Me.grpBoxVorgangfilter, Flag14)
        Hyperlink14.Visible = False
        Me.VisualExtender.SetHyperlink(Me.grpBoxVorgangfilter, Hyperlink14)
        Me.grpBoxVorgangfilter.Location = New System.Drawing.Point(12, 199)
        Me.grpBoxVorgangfilter.Name = "grpBoxVorgangfilter"
        RequiredSign14.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.grpBoxVorgangfilter, RequiredSign14)
        Shadow15.Visible = False
        Me.VisualExtender.SetShadow(Me.grpBoxVorgangfilter, Shadow15)
        Me.grpBoxVorgangfilter.Size = New System.Drawing.Size(613, 84)
        GroupBoxStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        GroupBoxStyle3.HeaderStyle = GroupBoxHeaderStyle3
        Me.grpBoxVorgangfilter.Style = GroupBoxStyle3
        Me.VisualExtender.SetStyleSource(Me.grpBoxVorgangfilter, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Ignore)
        Me.grpBoxVorgangfilter.TabIndex = 19
        Me.grpBoxVorgangfilter.Text = "Vorgangfilter für IMPORT von Waren"
        '
        'lblVorgangfilter
        '
        Me.lblVorgangfilter.BackColor = System.Drawing.Color.Transparent
        Caption15.Description = ""
        Caption15.Text = "Caption"
        Caption15.Underline = False
        Caption15.VisibleCaption = False
        Caption15.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.lblVorgangfilter, Caption15)
        Flag15.Visible = False
        Me.VisualExtender.SetFlag(Me.lblVorgangfilter, Flag15)
        Me.lblVorgangfilter.ForeColor = System.Drawing.Color.Black
        Hyperlink15.Visible = False
        Me.VisualExtender.SetHyperlink(Me.lblVorgangfilter, Hyperlink15)
        Me.lblVorgangfilter.Location = New System.Drawing.Point(155, 23)
        Me.lblVorgangfilter.Name = "lblVorgangfilter"
        RequiredSign15.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.lblVorgangfilter, RequiredSign15)
        Shadow16.Visible = False
        Me.VisualExtender.SetShadow(Me.lblVorgangfilter, Shadow16)
        Me.lblVorgangfilter.Size = New System.Drawing.Size(292, 58)
        LabelStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVorgangfilter.Style = LabelStyle4
        Me.VisualExtender.SetStyleSource(Me.lblVorgangfilter, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Ignore)
        Me.lblVorgangfilter.TabIndex = 2
        Me.lblVorgangfilter.TabStop = False
        Me.lblVorgangfilter.Text = "lassen Sie dieses Feld leer um alle passenden Vorgänge zu erfassen - ansonsten ge" & _
            "ben Sie die ersten Buchstaben des Vorgangs an und nur diese werden erfasst."
        '
        'txtVorgangfilter
        '
        Me.txtVorgangfilter.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.None
        Me.txtVorgangfilter.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.None
        Caption16.Description = ""
        Caption16.Text = "Caption"
        Caption16.Underline = False
        Caption16.VisibleCaption = False
        Caption16.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.txtVorgangfilter, Caption16)
        Me.txtVorgangfilter.Description = Nothing
        Flag16.Visible = False
        Me.VisualExtender.SetFlag(Me.txtVorgangfilter, Flag16)
        Me.txtVorgangfilter.HintText = ""
        Hyperlink16.Visible = False
        Me.VisualExtender.SetHyperlink(Me.txtVorgangfilter, Hyperlink16)
        Me.txtVorgangfilter.LeftMark.Style = MarkStyle7
        Me.txtVorgangfilter.Location = New System.Drawing.Point(14, 24)
        Me.txtVorgangfilter.Name = "txtVorgangfilter"
        RequiredSign16.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.txtVorgangfilter, RequiredSign16)
        Me.txtVorgangfilter.RightMark.Style = MarkStyle8
        ScreenTip4.BackColor = System.Drawing.Color.WhiteSmoke
        ScreenTip4.BorderColor = System.Drawing.Color.DarkGray
        ScreenTip4.FadeColor = System.Drawing.Color.White
        ScreenTip4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        ScreenTip4.ForeColor = System.Drawing.Color.Black
        Me.txtVorgangfilter.ScreenTip = ScreenTip4
        Shadow17.Visible = False
        Me.VisualExtender.SetShadow(Me.txtVorgangfilter, Shadow17)
        Me.txtVorgangfilter.Size = New System.Drawing.Size(129, 20)
        Me.txtVorgangfilter.StickyLabel = StickyLabel4
        EditBoxStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ControlProgressStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(187, Byte), Integer))
        ControlProgressStyle4.FadeColor = System.Drawing.Color.White
        EditBoxStyle2.ProgressStyle = ControlProgressStyle4
        Me.txtVorgangfilter.Style = EditBoxStyle2
        Me.VisualExtender.SetStyleSource(Me.txtVorgangfilter, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Ignore)
        Me.txtVorgangfilter.TabIndex = 1
        '
        'Paneloben
        '
        Background1.Visible = True
        Me.VisualExtender.SetBackground(Me.Paneloben, Background1)
        Me.Paneloben.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Caption17.Description = ""
        Caption17.Text = "Caption"
        Caption17.Underline = False
        Caption17.VisibleCaption = False
        Caption17.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.Paneloben, Caption17)
        Me.Paneloben.Controls.Add(Me.cmdExit)
        Me.Paneloben.Controls.Add(Me.PBoxCS)
        Me.Paneloben.Controls.Add(Me.lblUeberschrift)
        Me.Paneloben.Dock = System.Windows.Forms.DockStyle.Top
        Flag17.Visible = False
        Me.VisualExtender.SetFlag(Me.Paneloben, Flag17)
        Hyperlink17.Visible = False
        Me.VisualExtender.SetHyperlink(Me.Paneloben, Hyperlink17)
        Me.Paneloben.Location = New System.Drawing.Point(0, 0)
        Me.Paneloben.Name = "Paneloben"
        RequiredSign17.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.Paneloben, RequiredSign17)
        Shadow18.Visible = False
        Me.VisualExtender.SetShadow(Me.Paneloben, Shadow18)
        Me.Paneloben.Size = New System.Drawing.Size(643, 50)
        Me.VisualExtender.SetStyleSource(Me.Paneloben, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Ignore)
        Me.Paneloben.TabIndex = 22
        Title1.SubtitleText = "Subtitle text / description"
        Title1.TitleText = "Title"
        Title1.VisibleTitleStrip = False
        Me.VisualExtender.SetTitle(Me.Paneloben, Title1)
        '
        'lblUeberschrift
        '
        Me.lblUeberschrift.BackColor = System.Drawing.Color.Transparent
        Caption18.Description = ""
        Caption18.Text = "Caption"
        Caption18.Underline = False
        Caption18.VisibleCaption = False
        Caption18.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.lblUeberschrift, Caption18)
        Flag18.Visible = False
        Me.VisualExtender.SetFlag(Me.lblUeberschrift, Flag18)
        Me.lblUeberschrift.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Hyperlink18.Visible = False
        Me.VisualExtender.SetHyperlink(Me.lblUeberschrift, Hyperlink18)
        Me.lblUeberschrift.Location = New System.Drawing.Point(77, 4)
        Me.lblUeberschrift.Name = "lblUeberschrift"
        RequiredSign18.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.lblUeberschrift, RequiredSign18)
        Shadow19.Visible = False
        Me.VisualExtender.SetShadow(Me.lblUeberschrift, Shadow19)
        Me.lblUeberschrift.Size = New System.Drawing.Size(253, 41)
        LabelStyle5.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelStyle5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblUeberschrift.Style = LabelStyle5
        Me.VisualExtender.SetStyleSource(Me.lblUeberschrift, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Ignore)
        Me.lblUeberschrift.TabIndex = 2
        Me.lblUeberschrift.TabStop = False
        Me.lblUeberschrift.Text = "Auswertungen starten"
        Me.lblUeberschrift.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BGWAuswertung
        '
        Me.BGWAuswertung.WorkerReportsProgress = True
        Me.BGWAuswertung.WorkerSupportsCancellation = True
        '
        'cmdExit
        '
        Caption19.Description = ""
        Caption19.Text = "Caption"
        Caption19.Underline = False
        Caption19.VisibleCaption = False
        Caption19.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.cmdExit, Caption19)
        Flag19.Visible = False
        Me.VisualExtender.SetFlag(Me.cmdExit, Flag19)
        Hyperlink19.Visible = False
        Me.VisualExtender.SetHyperlink(Me.cmdExit, Hyperlink19)
        Me.cmdExit.Image = My.Resources.Resources.door_out
        Me.cmdExit.Location = New System.Drawing.Point(11, 3)
        Me.cmdExit.Name = "cmdExit"
        RequiredSign19.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.cmdExit, RequiredSign19)
        Shadow20.Visible = False
        Me.VisualExtender.SetShadow(Me.cmdExit, Shadow20)
        Me.cmdExit.Size = New System.Drawing.Size(41, 41)
        Me.VisualExtender.SetStyleSource(Me.cmdExit, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Ignore)
        Me.cmdExit.TabIndex = 20
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'PBoxCS
        '
        Me.PBoxCS.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Caption20.Description = ""
        Caption20.Text = "Caption"
        Caption20.Underline = False
        Caption20.VisibleCaption = False
        Caption20.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.PBoxCS, Caption20)
        Flag20.Visible = False
        Me.VisualExtender.SetFlag(Me.PBoxCS, Flag20)
        Hyperlink20.Visible = False
        Me.VisualExtender.SetHyperlink(Me.PBoxCS, Hyperlink20)
        Me.PBoxCS.Image = My.Resources.Resources.csblankorund1
        Me.PBoxCS.Location = New System.Drawing.Point(554, 4)
        Me.PBoxCS.Name = "PBoxCS"
        RequiredSign20.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.PBoxCS, RequiredSign20)
        Shadow21.Visible = False
        Me.VisualExtender.SetShadow(Me.PBoxCS, Shadow21)
        Me.PBoxCS.Size = New System.Drawing.Size(48, 41)
        Me.PBoxCS.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.VisualExtender.SetStyleSource(Me.PBoxCS, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Ignore)
        Me.PBoxCS.TabIndex = 19
        Me.PBoxCS.TabStop = False
        '
        'cmdOrdnerOeffnen
        '
        Caption21.Description = ""
        Caption21.Text = "Caption"
        Caption21.Underline = False
        Caption21.VisibleCaption = False
        Caption21.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.cmdOrdnerOeffnen, Caption21)
        Me.cmdOrdnerOeffnen.Description = Nothing
        Me.cmdOrdnerOeffnen.DialogResult = System.Windows.Forms.DialogResult.None
        Flag21.Visible = False
        Me.VisualExtender.SetFlag(Me.cmdOrdnerOeffnen, Flag21)
        Hyperlink21.Visible = False
        Me.VisualExtender.SetHyperlink(Me.cmdOrdnerOeffnen, Hyperlink21)
        Me.cmdOrdnerOeffnen.Image = My.Resources.Resources.folder_star
        Me.cmdOrdnerOeffnen.Location = New System.Drawing.Point(413, 30)
        Me.cmdOrdnerOeffnen.Name = "cmdOrdnerOeffnen"
        RequiredSign21.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.cmdOrdnerOeffnen, RequiredSign21)
        Shadow22.Visible = False
        Me.VisualExtender.SetShadow(Me.cmdOrdnerOeffnen, Shadow22)
        Me.cmdOrdnerOeffnen.Size = New System.Drawing.Size(25, 24)
        ButtonStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOrdnerOeffnen.Style = ButtonStyle3
        Me.VisualExtender.SetStyleSource(Me.cmdOrdnerOeffnen, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Ignore)
        Me.cmdOrdnerOeffnen.TabIndex = 4
        '
        'cmdAbbruch
        '
        Caption22.Description = ""
        Caption22.Text = "Caption"
        Caption22.Underline = False
        Caption22.VisibleCaption = False
        Caption22.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.cmdAbbruch, Caption22)
        Me.cmdAbbruch.Description = Nothing
        Me.cmdAbbruch.DialogResult = System.Windows.Forms.DialogResult.None
        Me.cmdAbbruch.Enabled = False
        Flag22.Visible = False
        Me.VisualExtender.SetFlag(Me.cmdAbbruch, Flag22)
        Hyperlink22.Visible = False
        Me.VisualExtender.SetHyperlink(Me.cmdAbbruch, Hyperlink22)
        Me.cmdAbbruch.Image = My.Resources.Resources._stop
        Me.cmdAbbruch.Location = New System.Drawing.Point(161, 315)
        Me.cmdAbbruch.Name = "cmdAbbruch"
        RequiredSign22.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.cmdAbbruch, RequiredSign22)
        Shadow23.Visible = False
        Me.VisualExtender.SetShadow(Me.cmdAbbruch, Shadow23)
        Me.cmdAbbruch.Size = New System.Drawing.Size(143, 23)
        ButtonStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAbbruch.Style = ButtonStyle4
        Me.VisualExtender.SetStyleSource(Me.cmdAbbruch, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Ignore)
        Me.cmdAbbruch.TabIndex = 12
        Me.cmdAbbruch.Text = "&Abbruch"
        '
        'cmdStart
        '
        Caption23.Description = ""
        Caption23.Text = "Caption"
        Caption23.Underline = False
        Caption23.VisibleCaption = False
        Caption23.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.cmdStart, Caption23)
        Me.cmdStart.Description = Nothing
        Me.cmdStart.DialogResult = System.Windows.Forms.DialogResult.None
        Flag23.Visible = False
        Me.VisualExtender.SetFlag(Me.cmdStart, Flag23)
        Hyperlink23.Visible = False
        Me.VisualExtender.SetHyperlink(Me.cmdStart, Hyperlink23)
        Me.cmdStart.Image = My.Resources.Resources.accept
        Me.cmdStart.Location = New System.Drawing.Point(12, 315)
        Me.cmdStart.Name = "cmdStart"
        RequiredSign23.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.cmdStart, RequiredSign23)
        Shadow24.Visible = False
        Me.VisualExtender.SetShadow(Me.cmdStart, Shadow24)
        Me.cmdStart.Size = New System.Drawing.Size(143, 23)
        ButtonStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdStart.Style = ButtonStyle5
        Me.VisualExtender.SetStyleSource(Me.cmdStart, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Ignore)
        Me.cmdStart.TabIndex = 10
        Me.cmdStart.Text = "Auswertung &starten"
        '
        'frmStatus
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        BackgroundStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(251, Byte), Integer))
        BackgroundStyle2.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(160, Byte), Integer))
        BackgroundStyle2.FadeColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(240, Byte), Integer))
        BackgroundStyle2.ImageStyle = ImageStyle2
        WatermarkStyle2.Font = New System.Drawing.Font("Wingdings", 8.25!)
        BackgroundStyle2.WatermarkStyle = WatermarkStyle2
        Background2.Style = BackgroundStyle2
        Background2.Visible = True
        Me.VisualExtender.SetBackground(Me, Background2)
        Caption24.Description = ""
        CaptionStyle2.DefaultStyle = CaptionControlStyle5
        CaptionStyle2.DisabledStyle = CaptionControlStyle6
        CaptionStyle2.FocusStyle = CaptionControlStyle7
        CaptionStyle2.HoverStyle = CaptionControlStyle8
        Caption24.Style = CaptionStyle2
        Caption24.Text = "Caption"
        Caption24.Underline = False
        Caption24.VisibleCaption = False
        Caption24.VisibleShape = False
        Me.VisualExtender.SetCaption(Me, Caption24)
        Me.ClientSize = New System.Drawing.Size(643, 489)
        Me.Controls.Add(Me.Paneloben)
        Me.Controls.Add(Me.grpBoxVorgangfilter)
        Me.Controls.Add(Me.chkAuswertungImport)
        Me.Controls.Add(Me.chkAuswertungExport)
        Me.Controls.Add(Me.cmdDiagnose)
        Me.Controls.Add(Me.GroupBoxZieldatei)
        Me.Controls.Add(Me.GroupBoxZeitrahmen)
        Me.Controls.Add(Me.cmdAbbruch)
        Me.Controls.Add(Me.lblFortschritt)
        Me.Controls.Add(Me.cmdStart)
        Me.Controls.Add(Me.pBarFortschritt)
        Flag24.Visible = False
        Me.VisualExtender.SetFlag(Me, Flag24)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Hyperlink24.Style = HyperlinkStyle2
        Hyperlink24.Visible = False
        Me.VisualExtender.SetHyperlink(Me, Hyperlink24)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(480, 380)
        Me.Name = "frmStatus"
        RequiredSign24.Style = RequiredSignStyle2
        RequiredSign24.Visible = False
        Me.VisualExtender.SetRequiredSign(Me, RequiredSign24)
        Shadow25.Visible = False
        Me.VisualExtender.SetShadow(Me, Shadow25)
        Me.VisualExtender.SetStyleSource(Me, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Theme)
        Me.Text = "frmStatus"
        TitleStyle2.Alignment = System.Drawing.ContentAlignment.TopLeft
        TitleStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(145, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(242, Byte), Integer))
        TitleStyle2.FadeColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(226, Byte), Integer))
        TitleStyle2.FillStyle = PureComponents.EntrySet.FillStyle.Gradient
        TitleStyle2.SubtitleColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        TitleStyle2.TitleColor = System.Drawing.Color.White
        TitleStrip2.Alignment = PureComponents.EntrySet.Extenders.VisualExtender.TitleStripAlignment.Bottom
        TitleStrip2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        TitleStrip2.FadeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        TitleStrip2.FillStyle = PureComponents.EntrySet.FillStyle.Gradient
        TitleStrip2.Size = 5
        TitleStyle2.TitleStrip = TitleStrip2
        Title2.Style = TitleStyle2
        Title2.SubtitleText = "Subtitle text / description"
        Title2.TitleText = "Auswertungen starten"
        Title2.VisibleTitle = True
        Title2.VisibleTitleStrip = True
        Me.VisualExtender.SetTitle(Me, Title2)
        CType(Me.VisualExtender, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblAuswertMonat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboAuswertMonat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboAuswertJahr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblAuswertJahr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblFortschritt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxZeitrahmen.ResumeLayout(False)
        Me.GroupBoxZieldatei.ResumeLayout(False)
        CType(Me.txtAusgabeOrdner, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmdAusgabedatei, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmdDiagnose, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpBoxVorgangfilter.ResumeLayout(False)
        CType(Me.lblVorgangfilter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVorgangfilter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Paneloben.ResumeLayout(False)
        CType(Me.lblUeberschrift, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PBoxCS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmdOrdnerOeffnen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmdAbbruch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmdStart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
