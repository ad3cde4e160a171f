Partial Class frmOptionen
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Caption1 As New PureComponents.EntrySet.Extenders.VisualExtender.Caption()
        Dim Flag1 As New PureComponents.EntrySet.Extenders.VisualExtender.Flag()
        Dim Hyperlink1 As New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink()
        Dim MarkStyle1 As New PureComponents.EntrySet.MarkStyle()
        Dim RequiredSign1 As New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign()
        Dim MarkStyle2 As New PureComponents.EntrySet.MarkStyle()
        Dim ScreenTip1 As New PureComponents.EntrySet.Controls.ScreenTip()
        Dim Shadow1 As New PureComponents.EntrySet.Extenders.VisualExtender.Shadow()
        Dim StickyLabel1 As New PureComponents.EntrySet.Controls.StickyLabel()
        Dim EditBoxStyle1 As New PureComponents.EntrySet.Controls.EditBoxStyle()
        Dim ControlProgressStyle1 As New PureComponents.EntrySet.Controls.ControlProgressStyle()
        Dim Backgrounds1 As New PureComponents.EntrySet.Extenders.VisualExtender.Backgrounds()
        Dim BackgroundStyle1 As New PureComponents.EntrySet.Extenders.VisualExtender.BackgroundStyle()
        Dim ImageStyle1 As New PureComponents.EntrySet.Extenders.VisualExtender.ImageStyle()
        Dim WatermarkStyle1 As New PureComponents.EntrySet.Extenders.VisualExtender.WatermarkStyle()
        Dim Captions1 As New PureComponents.EntrySet.Extenders.VisualExtender.Captions()
        Dim CaptionStyle1 As New PureComponents.EntrySet.Extenders.VisualExtender.CaptionStyle()
        Dim CaptionControlStyle1 As New PureComponents.EntrySet.Extenders.VisualExtender.CaptionControlStyle()
        Dim CaptionControlStyle2 As New PureComponents.EntrySet.Extenders.VisualExtender.CaptionControlStyle()
        Dim CaptionControlStyle3 As New PureComponents.EntrySet.Extenders.VisualExtender.CaptionControlStyle()
        Dim CaptionControlStyle4 As New PureComponents.EntrySet.Extenders.VisualExtender.CaptionControlStyle()
        Dim Hyperlinks1 As New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlinks()
        Dim HyperlinkStyle1 As New PureComponents.EntrySet.Extenders.VisualExtender.HyperlinkStyle()
        Dim RequiredSigns1 As New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSigns()
        Dim RequiredSignStyle1 As New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSignStyle()
        Dim Shadow2 As New PureComponents.EntrySet.Extenders.VisualExtender.Shadow()
        Dim Theme1 As New PureComponents.EntrySet.Extenders.VisualExtender.Theme()
        Dim Titles1 As New PureComponents.EntrySet.Extenders.VisualExtender.Titles()
        Dim TitleStyle1 As New PureComponents.EntrySet.Extenders.VisualExtender.TitleStyle()
        Dim TitleStrip1 As New PureComponents.EntrySet.Extenders.VisualExtender.TitleStrip()
        Dim Caption2 As New PureComponents.EntrySet.Extenders.VisualExtender.Caption()
        Dim Flag2 As New PureComponents.EntrySet.Extenders.VisualExtender.Flag()
        Dim Hyperlink2 As New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink()
        Dim RequiredSign2 As New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign()
        Dim Shadow3 As New PureComponents.EntrySet.Extenders.VisualExtender.Shadow()
        Dim LabelStyle1 As New PureComponents.EntrySet.Controls.LabelStyle()
        Dim Caption3 As New PureComponents.EntrySet.Extenders.VisualExtender.Caption()
        Dim Flag3 As New PureComponents.EntrySet.Extenders.VisualExtender.Flag()
        Dim Hyperlink3 As New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink()
        Dim RequiredSign3 As New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign()
        Dim Shadow4 As New PureComponents.EntrySet.Extenders.VisualExtender.Shadow()
        Dim LabelStyle2 As New PureComponents.EntrySet.Controls.LabelStyle()
        Dim Caption4 As New PureComponents.EntrySet.Extenders.VisualExtender.Caption()
        Dim Flag4 As New PureComponents.EntrySet.Extenders.VisualExtender.Flag()
        Dim Hyperlink4 As New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink()
        Dim Mark1 As New PureComponents.EntrySet.Mark()
        Dim MarkStyle3 As New PureComponents.EntrySet.MarkStyle()
        Dim RequiredSign4 As New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign()
        Dim Mark2 As New PureComponents.EntrySet.Mark()
        Dim MarkStyle4 As New PureComponents.EntrySet.MarkStyle()
        Dim ScreenTip2 As New PureComponents.EntrySet.Controls.ScreenTip()
        Dim Shadow5 As New PureComponents.EntrySet.Extenders.VisualExtender.Shadow()
        Dim StickyLabel2 As New PureComponents.EntrySet.Controls.StickyLabel()
        Dim ComboBoxStyle1 As New PureComponents.EntrySet.Controls.ComboBoxStyle()
        Dim ComboBoxStyleList1 As New PureComponents.EntrySet.Controls.ComboBoxStyleList()
        Dim ComboBoxStyleListItem1 As New PureComponents.EntrySet.Controls.ComboBoxStyleListItem()
        Dim ControlProgressStyle2 As New PureComponents.EntrySet.Controls.ControlProgressStyle()
        Dim Caption5 As New PureComponents.EntrySet.Extenders.VisualExtender.Caption()
        Dim Flag5 As New PureComponents.EntrySet.Extenders.VisualExtender.Flag()
        Dim Hyperlink5 As New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink()
        Dim RequiredSign5 As New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign()
        Dim Shadow6 As New PureComponents.EntrySet.Extenders.VisualExtender.Shadow()
        Dim GroupBoxStyle1 As New PureComponents.EntrySet.Controls.GroupBoxStyle()
        Dim GroupBoxHeaderStyle1 As New PureComponents.EntrySet.Controls.GroupBoxHeaderStyle()
        Dim Caption6 As New PureComponents.EntrySet.Extenders.VisualExtender.Caption()
        Dim Flag6 As New PureComponents.EntrySet.Extenders.VisualExtender.Flag()
        Dim Hyperlink6 As New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink()
        Dim RequiredSign6 As New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign()
        Dim Shadow7 As New PureComponents.EntrySet.Extenders.VisualExtender.Shadow()
        Dim GroupBoxStyle2 As New PureComponents.EntrySet.Controls.GroupBoxStyle()
        Dim GroupBoxHeaderStyle2 As New PureComponents.EntrySet.Controls.GroupBoxHeaderStyle()
        Dim Caption7 As New PureComponents.EntrySet.Extenders.VisualExtender.Caption()
        Dim Flag7 As New PureComponents.EntrySet.Extenders.VisualExtender.Flag()
        Dim Hyperlink7 As New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink()
        Dim RequiredSign7 As New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign()
        Dim Shadow8 As New PureComponents.EntrySet.Extenders.VisualExtender.Shadow()
        Dim Caption8 As New PureComponents.EntrySet.Extenders.VisualExtender.Caption()
        Dim Flag8 As New PureComponents.EntrySet.Extenders.VisualExtender.Flag()
        Dim Hyperlink8 As New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink()
        Dim RequiredSign8 As New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign()
        Dim Shadow9 As New PureComponents.EntrySet.Extenders.VisualExtender.Shadow()
        Dim Caption9 As New PureComponents.EntrySet.Extenders.VisualExtender.Caption()
        Dim Flag9 As New PureComponents.EntrySet.Extenders.VisualExtender.Flag()
        Dim Hyperlink9 As New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink()
        Dim RequiredSign9 As New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign()
        Dim Shadow10 As New PureComponents.EntrySet.Extenders.VisualExtender.Shadow()
        Dim Caption10 As New PureComponents.EntrySet.Extenders.VisualExtender.Caption()
        Dim Flag10 As New PureComponents.EntrySet.Extenders.VisualExtender.Flag()
        Dim Hyperlink10 As New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink()
        Dim RequiredSign10 As New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign()
        Dim Shadow11 As New PureComponents.EntrySet.Extenders.VisualExtender.Shadow()
        Dim Caption11 As New PureComponents.EntrySet.Extenders.VisualExtender.Caption()
        Dim Flag11 As New PureComponents.EntrySet.Extenders.VisualExtender.Flag()
        Dim Hyperlink11 As New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink()
        Dim Mark3 As New PureComponents.EntrySet.Mark()
        Dim MarkStyle5 As New PureComponents.EntrySet.MarkStyle()
        Dim RequiredSign11 As New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign()
        Dim Mark4 As New PureComponents.EntrySet.Mark()
        Dim MarkStyle6 As New PureComponents.EntrySet.MarkStyle()
        Dim ScreenTip3 As New PureComponents.EntrySet.Controls.ScreenTip()
        Dim Shadow12 As New PureComponents.EntrySet.Extenders.VisualExtender.Shadow()
        Dim StickyLabel3 As New PureComponents.EntrySet.Controls.StickyLabel()
        Dim ComboBoxStyle2 As New PureComponents.EntrySet.Controls.ComboBoxStyle()
        Dim ComboBoxStyleList2 As New PureComponents.EntrySet.Controls.ComboBoxStyleList()
        Dim ComboBoxStyleListItem2 As New PureComponents.EntrySet.Controls.ComboBoxStyleListItem()
        Dim ControlProgressStyle3 As New PureComponents.EntrySet.Controls.ControlProgressStyle()
        Dim Caption12 As New PureComponents.EntrySet.Extenders.VisualExtender.Caption()
        Dim Flag12 As New PureComponents.EntrySet.Extenders.VisualExtender.Flag()
        Dim Hyperlink12 As New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink()
        Dim RequiredSign12 As New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign()
        Dim Shadow13 As New PureComponents.EntrySet.Extenders.VisualExtender.Shadow()
        Dim LabelStyle3 As New PureComponents.EntrySet.Controls.LabelStyle()
        Dim Caption13 As New PureComponents.EntrySet.Extenders.VisualExtender.Caption()
        Dim Flag13 As New PureComponents.EntrySet.Extenders.VisualExtender.Flag()
        Dim Hyperlink13 As New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink()
        Dim Mark5 As New PureComponents.EntrySet.Mark()
        Dim MarkStyle7 As New PureComponents.EntrySet.MarkStyle()
        Dim RequiredSign13 As New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign()
        Dim Mark6 As New PureComponents.EntrySet.Mark()
        Dim MarkStyle8 As New PureComponents.EntrySet.MarkStyle()
        Dim ScreenTip4 As New PureComponents.EntrySet.Controls.ScreenTip()
        Dim Shadow14 As New PureComponents.EntrySet.Extenders.VisualExtender.Shadow()
        Dim StickyLabel4 As New PureComponents.EntrySet.Controls.StickyLabel()
        Dim ComboBoxStyle3 As New PureComponents.EntrySet.Controls.ComboBoxStyle()
        Dim ComboBoxStyleList3 As New PureComponents.EntrySet.Controls.ComboBoxStyleList()
        Dim ComboBoxStyleListItem3 As New PureComponents.EntrySet.Controls.ComboBoxStyleListItem()
        Dim ControlProgressStyle4 As New PureComponents.EntrySet.Controls.ControlProgressStyle()
        Dim Caption14 As New PureComponents.EntrySet.Extenders.VisualExtender.Caption()
        Dim Flag14 As New PureComponents.EntrySet.Extenders.VisualExtender.Flag()
        Dim Hyperlink14 As New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink()
        Dim RequiredSign14 As New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign()
        Dim Shadow15 As New PureComponents.EntrySet.Extenders.VisualExtender.Shadow()
        Dim LabelStyle4 As New PureComponents.EntrySet.Controls.LabelStyle()
        Dim Caption15 As New PureComponents.EntrySet.Extenders.VisualExtender.Caption()
        Dim Flag15 As New PureComponents.EntrySet.Extenders.VisualExtender.Flag()
        Dim Hyperlink15 As New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink()
        Dim Mark7 As New PureComponents.EntrySet.Mark()
        Dim MarkStyle9 As New PureComponents.EntrySet.MarkStyle()
        Dim RequiredSign15 As New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign()
        Dim Mark8 As New PureComponents.EntrySet.Mark()
        Dim MarkStyle10 As New PureComponents.EntrySet.MarkStyle()
        Dim ScreenTip5 As New PureComponents.EntrySet.Controls.ScreenTip()
        Dim Shadow16 As New PureComponents.EntrySet.Extenders.VisualExtender.Shadow()
        Dim StickyLabel5 As New PureComponents.EntrySet.Controls.StickyLabel()
        Dim ComboBoxStyle4 As New PureComponents.EntrySet.Controls.ComboBoxStyle()
        Dim ComboBoxStyleList4 As New PureComponents.EntrySet.Controls.ComboBoxStyleList()
        Dim ComboBoxStyleListItem4 As New PureComponents.EntrySet.Controls.ComboBoxStyleListItem()
        Dim ControlProgressStyle5 As New PureComponents.EntrySet.Controls.ControlProgressStyle()
        Dim Caption16 As New PureComponents.EntrySet.Extenders.VisualExtender.Caption()
        Dim Flag16 As New PureComponents.EntrySet.Extenders.VisualExtender.Flag()
        Dim Hyperlink16 As New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink()
        Dim RequiredSign16 As New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign()
        Dim Shadow17 As New PureComponents.EntrySet.Extenders.VisualExtender.Shadow()
        Dim LabelStyle5 As New PureComponents.EntrySet.Controls.LabelStyle()
        Dim Caption17 As New PureComponents.EntrySet.Extenders.VisualExtender.Caption()
        Dim Flag17 As New PureComponents.EntrySet.Extenders.VisualExtender.Flag()
        Dim Hyperlink17 As New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink()
        Dim Mark9 As New PureComponents.EntrySet.Mark()
        Dim MarkStyle11 As New PureComponents.EntrySet.MarkStyle()
        Dim RequiredSign17 As New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign()
        Dim Mark10 As New PureComponents.EntrySet.Mark()
        Dim MarkStyle12 As New PureComponents.EntrySet.MarkStyle()
        Dim ScreenTip6 As New PureComponents.EntrySet.Controls.ScreenTip()
        Dim Shadow18 As New PureComponents.EntrySet.Extenders.VisualExtender.Shadow()
        Dim StickyLabel6 As New PureComponents.EntrySet.Controls.StickyLabel()
        Dim ComboBoxStyle5 As New PureComponents.EntrySet.Controls.ComboBoxStyle()
        Dim ComboBoxStyleList5 As New PureComponents.EntrySet.Controls.ComboBoxStyleList()
        Dim ComboBoxStyleListItem5 As New PureComponents.EntrySet.Controls.ComboBoxStyleListItem()
        Dim ControlProgressStyle6 As New PureComponents.EntrySet.Controls.ControlProgressStyle()
        Dim Caption18 As New PureComponents.EntrySet.Extenders.VisualExtender.Caption()
        Dim Flag18 As New PureComponents.EntrySet.Extenders.VisualExtender.Flag()
        Dim Hyperlink18 As New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink()
        Dim Mark11 As New PureComponents.EntrySet.Mark()
        Dim MarkStyle13 As New PureComponents.EntrySet.MarkStyle()
        Dim RequiredSign18 As New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign()
        Dim Mark12 As New PureComponents.EntrySet.Mark()
        Dim MarkStyle14 As New PureComponents.EntrySet.MarkStyle()
        Dim ScreenTip7 As New PureComponents.EntrySet.Controls.ScreenTip()
        Dim Shadow19 As New PureComponents.EntrySet.Extenders.VisualExtender.Shadow()
        Dim StickyLabel7 As New PureComponents.EntrySet.Controls.StickyLabel()
        Dim ComboBoxStyle6 As New PureComponents.EntrySet.Controls.ComboBoxStyle()
        Dim ComboBoxStyleList6 As New PureComponents.EntrySet.Controls.ComboBoxStyleList()
        Dim ComboBoxStyleListItem6 As New PureComponents.EntrySet.Controls.ComboBoxStyleListItem()
        Dim ControlProgressStyle7 As New PureComponents.EntrySet.Controls.ControlProgressStyle()
        Dim Caption19 As New PureComponents.EntrySet.Extenders.VisualExtender.Caption()
        Dim Flag19 As New PureComponents.EntrySet.Extenders.VisualExtender.Flag()
        Dim Hyperlink19 As New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink()
        Dim Mark13 As New PureComponents.EntrySet.Mark()
        Dim MarkStyle15 As New PureComponents.EntrySet.MarkStyle()
        Dim RequiredSign19 As New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign()
        Dim Mark14 As New PureComponents.EntrySet.Mark()
        Dim MarkStyle16 As New PureComponents.EntrySet.MarkStyle()
        Dim ScreenTip8 As New PureComponents.EntrySet.Controls.ScreenTip()
        Dim Shadow20 As New PureComponents.EntrySet.Extenders.VisualExtender.Shadow()
        Dim StickyLabel8 As New PureComponents.EntrySet.Controls.StickyLabel()
        Dim ComboBoxStyle7 As New PureComponents.EntrySet.Controls.ComboBoxStyle()
        Dim ComboBoxStyleList7 As New PureComponents.EntrySet.Controls.ComboBoxStyleList()
        Dim ComboBoxStyleListItem7 As New PureComponents.EntrySet.Controls.ComboBoxStyleListItem()
        Dim ControlProgressStyle8 As New PureComponents.EntrySet.Controls.ControlProgressStyle()
        Dim Caption20 As New PureComponents.EntrySet.Extenders.VisualExtender.Caption()
        Dim Flag20 As New PureComponents.EntrySet.Extenders.VisualExtender.Flag()
        Dim Hyperlink20 As New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink()
        Dim RequiredSign20 As New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign()
        Dim Shadow21 As New PureComponents.EntrySet.Extenders.VisualExtender.Shadow()
        Dim LabelStyle6 As New PureComponents.EntrySet.Controls.LabelStyle()
        Dim Caption21 As New PureComponents.EntrySet.Extenders.VisualExtender.Caption()
        Dim Flag21 As New PureComponents.EntrySet.Extenders.VisualExtender.Flag()
        Dim Hyperlink21 As New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink()
        Dim RequiredSign21 As New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign()
        Dim Shadow22 As New PureComponents.EntrySet.Extenders.VisualExtender.Shadow()
        Dim LabelStyle7 As New PureComponents.EntrySet.Controls.LabelStyle()
        Dim Caption22 As New PureComponents.EntrySet.Extenders.VisualExtender.Caption()
        Dim Flag22 As New PureComponents.EntrySet.Extenders.VisualExtender.Flag()
        Dim Hyperlink22 As New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink()
        Dim RequiredSign22 As New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign()
        Dim Shadow23 As New PureComponents.EntrySet.Extenders.VisualExtender.Shadow()
        Dim LabelStyle8 As New PureComponents.EntrySet.Controls.LabelStyle()
        Dim Caption23 As New PureComponents.EntrySet.Extenders.VisualExtender.Caption()
        Dim Flag23 As New PureComponents.EntrySet.Extenders.VisualExtender.Flag()
        Dim Hyperlink23 As New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink()
        Dim RequiredSign23 As New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign()
        Dim Shadow24 As New PureComponents.EntrySet.Extenders.VisualExtender.Shadow()
        Dim GroupBoxStyle3 As New PureComponents.EntrySet.Controls.GroupBoxStyle()
        Dim GroupBoxHeaderStyle3 As New PureComponents.EntrySet.Controls.GroupBoxHeaderStyle()
        Dim Caption24 As New PureComponents.EntrySet.Extenders.VisualExtender.Caption()
        Dim Flag24 As New PureComponents.EntrySet.Extenders.VisualExtender.Flag()
        Dim Hyperlink24 As New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink()
        Dim RequiredSign24 As New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign()
        Dim Shadow25 As New PureComponents.EntrySet.Extenders.VisualExtender.Shadow()
        Dim Caption25 As New PureComponents.EntrySet.Extenders.VisualExtender.Caption()
        Dim Flag25 As New PureComponents.EntrySet.Extenders.VisualExtender.Flag()
        Dim Hyperlink25 As New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink()
        Dim RequiredSign25 As New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign()
        Dim Shadow26 As New PureComponents.EntrySet.Extenders.VisualExtender.Shadow()
        Dim Caption26 As New PureComponents.EntrySet.Extenders.VisualExtender.Caption()
        Dim Flag26 As New PureComponents.EntrySet.Extenders.VisualExtender.Flag()
        Dim Hyperlink26 As New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink()
        Dim RequiredSign26 As New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign()
        Dim Shadow27 As New PureComponents.EntrySet.Extenders.VisualExtender.Shadow()
        Dim Caption27 As New PureComponents.EntrySet.Extenders.VisualExtender.Caption()
        Dim Flag27 As New PureComponents.EntrySet.Extenders.VisualExtender.Flag()
        Dim Hyperlink27 As New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink()
        Dim RequiredSign27 As New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign()
        Dim Shadow28 As New PureComponents.EntrySet.Extenders.VisualExtender.Shadow()
        Dim Caption28 As New PureComponents.EntrySet.Extenders.VisualExtender.Caption()
        Dim Flag28 As New PureComponents.EntrySet.Extenders.VisualExtender.Flag()
        Dim Hyperlink28 As New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink()
        Dim Mark15 As New PureComponents.EntrySet.Mark()
        Dim MarkStyle17 As New PureComponents.EntrySet.MarkStyle()
        Dim RequiredSign28 As New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign()
        Dim Mark16 As New PureComponents.EntrySet.Mark()
        Dim MarkStyle18 As New PureComponents.EntrySet.MarkStyle()
        Dim ScreenTip9 As New PureComponents.EntrySet.Controls.ScreenTip()
        Dim Shadow29 As New PureComponents.EntrySet.Extenders.VisualExtender.Shadow()
        Dim StickyLabel9 As New PureComponents.EntrySet.Controls.StickyLabel()
        Dim ComboBoxStyle8 As New PureComponents.EntrySet.Controls.ComboBoxStyle()
        Dim ComboBoxStyleList8 As New PureComponents.EntrySet.Controls.ComboBoxStyleList()
        Dim ComboBoxStyleListItem8 As New PureComponents.EntrySet.Controls.ComboBoxStyleListItem()
        Dim ControlProgressStyle9 As New PureComponents.EntrySet.Controls.ControlProgressStyle()
        Dim Caption29 As New PureComponents.EntrySet.Extenders.VisualExtender.Caption()
        Dim Flag29 As New PureComponents.EntrySet.Extenders.VisualExtender.Flag()
        Dim Hyperlink29 As New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink()
        Dim Mark17 As New PureComponents.EntrySet.Mark()
        Dim MarkStyle19 As New PureComponents.EntrySet.MarkStyle()
        Dim RequiredSign29 As New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign()
        Dim Mark18 As New PureComponents.EntrySet.Mark()
        Dim MarkStyle20 As New PureComponents.EntrySet.MarkStyle()
        Dim ScreenTip10 As New PureComponents.EntrySet.Controls.ScreenTip()
        Dim Shadow30 As New PureComponents.EntrySet.Extenders.VisualExtender.Shadow()
        Dim StickyLabel10 As New PureComponents.EntrySet.Controls.StickyLabel()
        Dim ComboBoxStyle9 As New PureComponents.EntrySet.Controls.ComboBoxStyle()
        Dim ComboBoxStyleList9 As New PureComponents.EntrySet.Controls.ComboBoxStyleList()
        Dim ComboBoxStyleListItem9 As New PureComponents.EntrySet.Controls.ComboBoxStyleListItem()
        Dim ControlProgressStyle10 As New PureComponents.EntrySet.Controls.ControlProgressStyle()
        Dim Caption30 As New PureComponents.EntrySet.Extenders.VisualExtender.Caption()
        Dim Flag30 As New PureComponents.EntrySet.Extenders.VisualExtender.Flag()
        Dim Hyperlink30 As New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink()
        Dim Mark19 As New PureComponents.EntrySet.Mark()
        Dim MarkStyle21 As New PureComponents.EntrySet.MarkStyle()
        Dim RequiredSign30 As New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign()
        Dim Mark20 As New PureComponents.EntrySet.Mark()
        Dim MarkStyle22 As New PureComponents.EntrySet.MarkStyle()
        Dim ScreenTip11 As New PureComponents.EntrySet.Controls.ScreenTip()
        Dim Shadow31 As New PureComponents.EntrySet.Extenders.VisualExtender.Shadow()
        Dim StickyLabel11 As New PureComponents.EntrySet.Controls.StickyLabel()
        Dim ComboBoxStyle10 As New PureComponents.EntrySet.Controls.ComboBoxStyle()
        Dim ComboBoxStyleList10 As New PureComponents.EntrySet.Controls.ComboBoxStyleList()
        Dim ComboBoxStyleListItem10 As New PureComponents.EntrySet.Controls.ComboBoxStyleListItem()
        Dim ControlProgressStyle11 As New PureComponents.EntrySet.Controls.ControlProgressStyle()
        Dim Caption31 As New PureComponents.EntrySet.Extenders.VisualExtender.Caption()
        Dim Flag31 As New PureComponents.EntrySet.Extenders.VisualExtender.Flag()
        Dim Hyperlink31 As New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink()
        Dim Mark21 As New PureComponents.EntrySet.Mark()
        Dim MarkStyle23 As New PureComponents.EntrySet.MarkStyle()
        Dim RequiredSign31 As New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign()
        Dim Mark22 As New PureComponents.EntrySet.Mark()
        Dim MarkStyle24 As New PureComponents.EntrySet.MarkStyle()
        Dim ScreenTip12 As New PureComponents.EntrySet.Controls.ScreenTip()
        Dim Shadow32 As New PureComponents.EntrySet.Extenders.VisualExtender.Shadow()
        Dim StickyLabel12 As New PureComponents.EntrySet.Controls.StickyLabel()
        Dim ComboBoxStyle11 As New PureComponents.EntrySet.Controls.ComboBoxStyle()
        Dim ComboBoxStyleList11 As New PureComponents.EntrySet.Controls.ComboBoxStyleList()
        Dim ComboBoxStyleListItem11 As New PureComponents.EntrySet.Controls.ComboBoxStyleListItem()
        Dim ControlProgressStyle12 As New PureComponents.EntrySet.Controls.ControlProgressStyle()
        Dim Caption32 As New PureComponents.EntrySet.Extenders.VisualExtender.Caption()
        Dim Flag32 As New PureComponents.EntrySet.Extenders.VisualExtender.Flag()
        Dim Hyperlink32 As New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink()
        Dim Mark23 As New PureComponents.EntrySet.Mark()
        Dim MarkStyle25 As New PureComponents.EntrySet.MarkStyle()
        Dim RequiredSign32 As New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign()
        Dim Mark24 As New PureComponents.EntrySet.Mark()
        Dim MarkStyle26 As New PureComponents.EntrySet.MarkStyle()
        Dim ScreenTip13 As New PureComponents.EntrySet.Controls.ScreenTip()
        Dim Shadow33 As New PureComponents.EntrySet.Extenders.VisualExtender.Shadow()
        Dim StickyLabel13 As New PureComponents.EntrySet.Controls.StickyLabel()
        Dim ComboBoxStyle12 As New PureComponents.EntrySet.Controls.ComboBoxStyle()
        Dim ComboBoxStyleList12 As New PureComponents.EntrySet.Controls.ComboBoxStyleList()
        Dim ComboBoxStyleListItem12 As New PureComponents.EntrySet.Controls.ComboBoxStyleListItem()
        Dim ControlProgressStyle13 As New PureComponents.EntrySet.Controls.ControlProgressStyle()
        Dim Caption33 As New PureComponents.EntrySet.Extenders.VisualExtender.Caption()
        Dim Flag33 As New PureComponents.EntrySet.Extenders.VisualExtender.Flag()
        Dim Hyperlink33 As New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink()
        Dim Mark25 As New PureComponents.EntrySet.Mark()
        Dim MarkStyle27 As New PureComponents.EntrySet.MarkStyle()
        Dim RequiredSign33 As New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign()
        Dim Mark26 As New PureComponents.EntrySet.Mark()
        Dim MarkStyle28 As New PureComponents.EntrySet.MarkStyle()
        Dim ScreenTip14 As New PureComponents.EntrySet.Controls.ScreenTip()
        Dim Shadow34 As New PureComponents.EntrySet.Extenders.VisualExtender.Shadow()
        Dim StickyLabel14 As New PureComponents.EntrySet.Controls.StickyLabel()
        Dim ComboBoxStyle13 As New PureComponents.EntrySet.Controls.ComboBoxStyle()
        Dim ComboBoxStyleList13 As New PureComponents.EntrySet.Controls.ComboBoxStyleList()
        Dim ComboBoxStyleListItem13 As New PureComponents.EntrySet.Controls.ComboBoxStyleListItem()
        Dim ControlProgressStyle14 As New PureComponents.EntrySet.Controls.ControlProgressStyle()
        Dim Caption34 As New PureComponents.EntrySet.Extenders.VisualExtender.Caption()
        Dim Flag34 As New PureComponents.EntrySet.Extenders.VisualExtender.Flag()
        Dim Hyperlink34 As New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink()
        Dim Mark27 As New PureComponents.EntrySet.Mark()
        Dim MarkStyle29 As New PureComponents.EntrySet.MarkStyle()
        Dim RequiredSign34 As New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign()
        Dim Mark28 As New PureComponents.EntrySet.Mark()
        Dim MarkStyle30 As New PureComponents.EntrySet.MarkStyle()
        Dim ScreenTip15 As New PureComponents.EntrySet.Controls.ScreenTip()
        Dim Shadow35 As New PureComponents.EntrySet.Extenders.VisualExtender.Shadow()
        Dim StickyLabel15 As New PureComponents.EntrySet.Controls.StickyLabel()
        Dim ComboBoxStyle14 As New PureComponents.EntrySet.Controls.ComboBoxStyle()
        Dim ComboBoxStyleList14 As New PureComponents.EntrySet.Controls.ComboBoxStyleList()
        Dim ComboBoxStyleListItem14 As New PureComponents.EntrySet.Controls.ComboBoxStyleListItem()
        Dim ControlProgressStyle15 As New PureComponents.EntrySet.Controls.ControlProgressStyle()
        Dim Caption35 As New PureComponents.EntrySet.Extenders.VisualExtender.Caption()
        Dim Flag35 As New PureComponents.EntrySet.Extenders.VisualExtender.Flag()
        Dim Hyperlink35 As New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink()
        Dim Mark29 As New PureComponents.EntrySet.Mark()
        Dim MarkStyle31 As New PureComponents.EntrySet.MarkStyle()
        Dim RequiredSign35 As New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign()
        Dim Mark30 As New PureComponents.EntrySet.Mark()
        Dim MarkStyle32 As New PureComponents.EntrySet.MarkStyle()
        Dim ScreenTip16 As New PureComponents.EntrySet.Controls.ScreenTip()
        Dim Shadow36 As New PureComponents.EntrySet.Extenders.VisualExtender.Shadow()
        Dim StickyLabel16 As New PureComponents.EntrySet.Controls.StickyLabel()
        Dim ComboBoxStyle15 As New PureComponents.EntrySet.Controls.ComboBoxStyle()
        Dim ComboBoxStyleList15 As New PureComponents.EntrySet.Controls.ComboBoxStyleList()
        Dim ComboBoxStyleListItem15 As New PureComponents.EntrySet.Controls.ComboBoxStyleListItem()
        Dim ControlProgressStyle16 As New PureComponents.EntrySet.Controls.ControlProgressStyle()
        Dim Caption36 As New PureComponents.EntrySet.Extenders.VisualExtender.Caption()
        Dim Flag36 As New PureComponents.EntrySet.Extenders.VisualExtender.Flag()
        Dim Hyperlink36 As New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink()
        Dim RequiredSign36 As New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign()
        Dim Shadow37 As New PureComponents.EntrySet.Extenders.VisualExtender.Shadow()
        Dim CheckBoxStyle1 As New PureComponents.EntrySet.Controls.CheckBoxStyle()
        Dim CheckSignStyle1 As New PureComponents.EntrySet.Controls.CheckSignStyle()
        Dim CheckBoxLabelStyle1 As New PureComponents.EntrySet.Controls.CheckBoxLabelStyle()
        Dim Caption37 As New PureComponents.EntrySet.Extenders.VisualExtender.Caption()
        Dim Flag37 As New PureComponents.EntrySet.Extenders.VisualExtender.Flag()
        Dim Hyperlink37 As New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink()
        Dim RequiredSign37 As New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign()
        Dim Shadow38 As New PureComponents.EntrySet.Extenders.VisualExtender.Shadow()
        Dim CheckBoxStyle2 As New PureComponents.EntrySet.Controls.CheckBoxStyle()
        Dim CheckSignStyle2 As New PureComponents.EntrySet.Controls.CheckSignStyle()
        Dim CheckBoxLabelStyle2 As New PureComponents.EntrySet.Controls.CheckBoxLabelStyle()
        Dim Caption38 As New PureComponents.EntrySet.Extenders.VisualExtender.Caption()
        Dim Flag38 As New PureComponents.EntrySet.Extenders.VisualExtender.Flag()
        Dim Hyperlink38 As New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink()
        Dim RequiredSign38 As New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign()
        Dim Shadow39 As New PureComponents.EntrySet.Extenders.VisualExtender.Shadow()
        Dim CheckBoxStyle3 As New PureComponents.EntrySet.Controls.CheckBoxStyle()
        Dim CheckSignStyle3 As New PureComponents.EntrySet.Controls.CheckSignStyle()
        Dim CheckBoxLabelStyle3 As New PureComponents.EntrySet.Controls.CheckBoxLabelStyle()
        Dim Caption39 As New PureComponents.EntrySet.Extenders.VisualExtender.Caption()
        Dim Flag39 As New PureComponents.EntrySet.Extenders.VisualExtender.Flag()
        Dim Hyperlink39 As New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink()
        Dim RequiredSign39 As New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign()
        Dim Shadow40 As New PureComponents.EntrySet.Extenders.VisualExtender.Shadow()
        Dim CheckBoxStyle4 As New PureComponents.EntrySet.Controls.CheckBoxStyle()
        Dim CheckSignStyle4 As New PureComponents.EntrySet.Controls.CheckSignStyle()
        Dim CheckBoxLabelStyle4 As New PureComponents.EntrySet.Controls.CheckBoxLabelStyle()
        Dim Caption40 As New PureComponents.EntrySet.Extenders.VisualExtender.Caption()
        Dim Flag40 As New PureComponents.EntrySet.Extenders.VisualExtender.Flag()
        Dim Hyperlink40 As New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink()
        Dim RequiredSign40 As New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign()
        Dim Shadow41 As New PureComponents.EntrySet.Extenders.VisualExtender.Shadow()
        Dim GroupBoxStyle4 As New PureComponents.EntrySet.Controls.GroupBoxStyle()
        Dim GroupBoxHeaderStyle4 As New PureComponents.EntrySet.Controls.GroupBoxHeaderStyle()
        Dim Caption41 As New PureComponents.EntrySet.Extenders.VisualExtender.Caption()
        Dim Flag41 As New PureComponents.EntrySet.Extenders.VisualExtender.Flag()
        Dim Hyperlink41 As New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink()
        Dim RequiredSign41 As New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign()
        Dim Shadow42 As New PureComponents.EntrySet.Extenders.VisualExtender.Shadow()
        Dim Caption42 As New PureComponents.EntrySet.Extenders.VisualExtender.Caption()
        Dim Flag42 As New PureComponents.EntrySet.Extenders.VisualExtender.Flag()
        Dim Hyperlink42 As New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink()
        Dim RequiredSign42 As New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign()
        Dim Shadow43 As New PureComponents.EntrySet.Extenders.VisualExtender.Shadow()
        Dim Caption43 As New PureComponents.EntrySet.Extenders.VisualExtender.Caption()
        Dim Flag43 As New PureComponents.EntrySet.Extenders.VisualExtender.Flag()
        Dim Hyperlink43 As New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink()
        Dim RequiredSign43 As New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign()
        Dim Shadow44 As New PureComponents.EntrySet.Extenders.VisualExtender.Shadow()
        Dim TabControlStyle1 As New PureComponents.EntrySet.Controls.TabControlStyle()
        Dim TabButtonStyle1 As New PureComponents.EntrySet.Controls.TabButtonStyle()
        Dim Caption44 As New PureComponents.EntrySet.Extenders.VisualExtender.Caption()
        Dim Flag44 As New PureComponents.EntrySet.Extenders.VisualExtender.Flag()
        Dim Hyperlink44 As New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink()
        Dim RequiredSign44 As New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign()
        Dim Shadow45 As New PureComponents.EntrySet.Extenders.VisualExtender.Shadow()
        Dim TabControlStyle2 As New PureComponents.EntrySet.Controls.TabControlStyle()
        Dim TabButtonStyle2 As New PureComponents.EntrySet.Controls.TabButtonStyle()
        Dim Caption45 As New PureComponents.EntrySet.Extenders.VisualExtender.Caption()
        Dim Flag45 As New PureComponents.EntrySet.Extenders.VisualExtender.Flag()
        Dim Hyperlink45 As New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink()
        Dim Mark31 As New PureComponents.EntrySet.Mark()
        Dim MarkStyle33 As New PureComponents.EntrySet.MarkStyle()
        Dim RequiredSign45 As New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign()
        Dim Mark32 As New PureComponents.EntrySet.Mark()
        Dim MarkStyle34 As New PureComponents.EntrySet.MarkStyle()
        Dim ScreenTip17 As New PureComponents.EntrySet.Controls.ScreenTip()
        Dim Shadow46 As New PureComponents.EntrySet.Extenders.VisualExtender.Shadow()
        Dim StickyLabel17 As New PureComponents.EntrySet.Controls.StickyLabel()
        Dim ComboBoxStyle16 As New PureComponents.EntrySet.Controls.ComboBoxStyle()
        Dim ComboBoxStyleList16 As New PureComponents.EntrySet.Controls.ComboBoxStyleList()
        Dim ComboBoxStyleListItem16 As New PureComponents.EntrySet.Controls.ComboBoxStyleListItem()
        Dim ControlProgressStyle17 As New PureComponents.EntrySet.Controls.ControlProgressStyle()
        Dim Caption46 As New PureComponents.EntrySet.Extenders.VisualExtender.Caption()
        Dim Flag46 As New PureComponents.EntrySet.Extenders.VisualExtender.Flag()
        Dim Hyperlink46 As New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink()
        Dim RequiredSign46 As New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign()
        Dim Shadow47 As New PureComponents.EntrySet.Extenders.VisualExtender.Shadow()
        Dim LabelStyle9 As New PureComponents.EntrySet.Controls.LabelStyle()
        Dim Caption47 As New PureComponents.EntrySet.Extenders.VisualExtender.Caption()
        Dim Flag47 As New PureComponents.EntrySet.Extenders.VisualExtender.Flag()
        Dim Hyperlink47 As New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink()
        Dim RequiredSign47 As New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign()
        Dim Shadow48 As New PureComponents.EntrySet.Extenders.VisualExtender.Shadow()
        Dim CheckBoxStyle5 As New PureComponents.EntrySet.Controls.CheckBoxStyle()
        Dim CheckSignStyle5 As New PureComponents.EntrySet.Controls.CheckSignStyle()
        Dim CheckBoxLabelStyle5 As New PureComponents.EntrySet.Controls.CheckBoxLabelStyle()
        Dim Caption48 As New PureComponents.EntrySet.Extenders.VisualExtender.Caption()
        Dim Flag48 As New PureComponents.EntrySet.Extenders.VisualExtender.Flag()
        Dim Hyperlink48 As New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink()
        Dim RequiredSign48 As New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign()
        Dim Shadow49 As New PureComponents.EntrySet.Extenders.VisualExtender.Shadow()
        Dim CheckBoxStyle6 As New PureComponents.EntrySet.Controls.CheckBoxStyle()
        Dim CheckSignStyle6 As New PureComponents.EntrySet.Controls.CheckSignStyle()
        Dim CheckBoxLabelStyle6 As New PureComponents.EntrySet.Controls.CheckBoxLabelStyle()
        Dim Caption49 As New PureComponents.EntrySet.Extenders.VisualExtender.Caption()
        Dim Flag49 As New PureComponents.EntrySet.Extenders.VisualExtender.Flag()
        Dim Hyperlink49 As New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink()
        Dim RequiredSign49 As New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign()
        Dim Shadow50 As New PureComponents.EntrySet.Extenders.VisualExtender.Shadow()
        Dim CheckBoxStyle7 As New PureComponents.EntrySet.Controls.CheckBoxStyle()
        Dim CheckSignStyle7 As New PureComponents.EntrySet.Controls.CheckSignStyle()
        Dim CheckBoxLabelStyle7 As New PureComponents.EntrySet.Controls.CheckBoxLabelStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOptionen))
        Dim Caption50 As New PureComponents.EntrySet.Extenders.VisualExtender.Caption()
        Dim Flag50 As New PureComponents.EntrySet.Extenders.VisualExtender.Flag()
        Dim Hyperlink50 As New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink()
        Dim RequiredSign50 As New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign()
        Dim Shadow51 As New PureComponents.EntrySet.Extenders.VisualExtender.Shadow()
        Dim TabControlStyle3 As New PureComponents.EntrySet.Controls.TabControlStyle()
        Dim TabButtonStyle3 As New PureComponents.EntrySet.Controls.TabButtonStyle()
        Dim Caption51 As New PureComponents.EntrySet.Extenders.VisualExtender.Caption()
        Dim Flag51 As New PureComponents.EntrySet.Extenders.VisualExtender.Flag()
        Dim Hyperlink51 As New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink()
        Dim RequiredSign51 As New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign()
        Dim Shadow52 As New PureComponents.EntrySet.Extenders.VisualExtender.Shadow()
        Dim CheckBoxStyle8 As New PureComponents.EntrySet.Controls.CheckBoxStyle()
        Dim CheckSignStyle8 As New PureComponents.EntrySet.Controls.CheckSignStyle()
        Dim CheckBoxLabelStyle8 As New PureComponents.EntrySet.Controls.CheckBoxLabelStyle()
        Dim Caption52 As New PureComponents.EntrySet.Extenders.VisualExtender.Caption()
        Dim Flag52 As New PureComponents.EntrySet.Extenders.VisualExtender.Flag()
        Dim Hyperlink52 As New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink()
        Dim RequiredSign52 As New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign()
        Dim Shadow53 As New PureComponents.EntrySet.Extenders.VisualExtender.Shadow()
        Dim CheckBoxStyle9 As New PureComponents.EntrySet.Controls.CheckBoxStyle()
        Dim CheckSignStyle9 As New PureComponents.EntrySet.Controls.CheckSignStyle()
        Dim CheckBoxLabelStyle9 As New PureComponents.EntrySet.Controls.CheckBoxLabelStyle()
        Dim Background1 As New PureComponents.EntrySet.Extenders.VisualExtender.Background()
        Dim BackgroundStyle2 As New PureComponents.EntrySet.Extenders.VisualExtender.BackgroundStyle()
        Dim ImageStyle2 As New PureComponents.EntrySet.Extenders.VisualExtender.ImageStyle()
        Dim WatermarkStyle2 As New PureComponents.EntrySet.Extenders.VisualExtender.WatermarkStyle()
        Dim Caption53 As New PureComponents.EntrySet.Extenders.VisualExtender.Caption()
        Dim CaptionStyle2 As New PureComponents.EntrySet.Extenders.VisualExtender.CaptionStyle()
        Dim CaptionControlStyle5 As New PureComponents.EntrySet.Extenders.VisualExtender.CaptionControlStyle()
        Dim CaptionControlStyle6 As New PureComponents.EntrySet.Extenders.VisualExtender.CaptionControlStyle()
        Dim CaptionControlStyle7 As New PureComponents.EntrySet.Extenders.VisualExtender.CaptionControlStyle()
        Dim CaptionControlStyle8 As New PureComponents.EntrySet.Extenders.VisualExtender.CaptionControlStyle()
        Dim Flag53 As New PureComponents.EntrySet.Extenders.VisualExtender.Flag()
        Dim Hyperlink53 As New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink()
        Dim HyperlinkStyle2 As New PureComponents.EntrySet.Extenders.VisualExtender.HyperlinkStyle()
        Dim RequiredSign53 As New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign()
        Dim RequiredSignStyle2 As New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSignStyle()
        Dim Shadow54 As New PureComponents.EntrySet.Extenders.VisualExtender.Shadow()
        Dim Title1 As New PureComponents.EntrySet.Extenders.VisualExtender.Title()
        Dim TitleStyle2 As New PureComponents.EntrySet.Extenders.VisualExtender.TitleStyle()
        Dim Indent1 As New PureComponents.EntrySet.Indent()
        Dim TitleStrip2 As New PureComponents.EntrySet.Extenders.VisualExtender.TitleStrip()
        Me.txtI_Kennnummer = New PureComponents.EntrySet.Controls.EditBox
        Me.VisualExtender = New PureComponents.EntrySet.Extenders.VisualExtender.VisualExtender(Me.components)
        Me.lblI_KennNummer = New PureComponents.EntrySet.Controls.Label
        Me.lblI_Bundesland = New PureComponents.EntrySet.Controls.Label
        Me.ComboI_Bundesland = New PureComponents.EntrySet.Controls.ComboBox
        Me.grpIntrastat = New PureComponents.EntrySet.Controls.GroupBox
        Me.GroupBoxSelektionsfelder = New PureComponents.EntrySet.Controls.GroupBox
        Me.txtArtGewStehtIn = New System.Windows.Forms.TextBox
        Me.txtArtSelURegion = New System.Windows.Forms.TextBox
        Me.txtArtSelULand = New System.Windows.Forms.TextBox
        Me.txtArtSelStatWarNr = New System.Windows.Forms.TextBox
        Me.ComboArtGewStehtIn = New PureComponents.EntrySet.Controls.ComboBox
        Me.lblArtGewStehtIn = New PureComponents.EntrySet.Controls.Label
        Me.ComboArtBesMass = New PureComponents.EntrySet.Controls.ComboBox
        Me.lblArtBesMass = New PureComponents.EntrySet.Controls.Label
        Me.ComboArtGewichtIn = New PureComponents.EntrySet.Controls.ComboBox
        Me.lblArtGewichtIn = New PureComponents.EntrySet.Controls.Label
        Me.ComboArtSelURegion = New PureComponents.EntrySet.Controls.ComboBox
        Me.ComboArtSelULand = New PureComponents.EntrySet.Controls.ComboBox
        Me.ComboArtSelStatWarNr = New PureComponents.EntrySet.Controls.ComboBox
        Me.lblArtSelURegion = New PureComponents.EntrySet.Controls.Label
        Me.lblArtSelULand = New PureComponents.EntrySet.Controls.Label
        Me.lblSelStatWarNr = New PureComponents.EntrySet.Controls.Label
        Me.GroupBoxVorgang = New PureComponents.EntrySet.Controls.GroupBox
        Me.txtVorgangart4 = New System.Windows.Forms.TextBox
        Me.txtVorgangart3 = New System.Windows.Forms.TextBox
        Me.txtVorgangart2 = New System.Windows.Forms.TextBox
        Me.txtVorgangart1 = New System.Windows.Forms.TextBox
        Me.ComboGeschaeftsart4 = New PureComponents.EntrySet.Controls.ComboBox
        Me.ComboGeschaeftsart3 = New PureComponents.EntrySet.Controls.ComboBox
        Me.ComboGeschaeftsart2 = New PureComponents.EntrySet.Controls.ComboBox
        Me.ComboGeschaeftsart1 = New PureComponents.EntrySet.Controls.ComboBox
        Me.ComboVorgangart4 = New PureComponents.EntrySet.Controls.ComboBox
        Me.ComboVorgangart3 = New PureComponents.EntrySet.Controls.ComboBox
        Me.ComboVorgangart2 = New PureComponents.EntrySet.Controls.ComboBox
        Me.ComboVorgangart1 = New PureComponents.EntrySet.Controls.ComboBox
        Me.chkVorgangCheck4 = New PureComponents.EntrySet.Controls.CheckBox
        Me.chkVorgangCheck3 = New PureComponents.EntrySet.Controls.CheckBox
        Me.chkVorgangCheck2 = New PureComponents.EntrySet.Controls.CheckBox
        Me.chkVorgangCheck1 = New PureComponents.EntrySet.Controls.CheckBox
        Me.GroupBoxMeldeverfahren = New PureComponents.EntrySet.Controls.GroupBox
        Me.txtMeldeverfahrenImport = New System.Windows.Forms.TextBox
        Me.txtMeldeverfahrenExport = New System.Windows.Forms.TextBox
        Me.TCMeldeverfahren = New PureComponents.EntrySet.Controls.TabControl
        Me.TPExport = New PureComponents.EntrySet.Controls.TabPage
        Me.ComboInfoblattbezeichnung = New PureComponents.EntrySet.Controls.ComboBox
        Me.lblInfoblattbezeichnung = New PureComponents.EntrySet.Controls.Label
        Me.RadExportRechLand = New PureComponents.EntrySet.Controls.RadioButton
        Me.RadExportLiefland = New PureComponents.EntrySet.Controls.RadioButton
        Me.RadExportInfoblatt = New PureComponents.EntrySet.Controls.RadioButton
        Me.TPImport = New PureComponents.EntrySet.Controls.TabPage
        Me.RadImportLiefland = New PureComponents.EntrySet.Controls.RadioButton
        Me.chkEXPORTNURMITUSTDID = New PureComponents.EntrySet.Controls.CheckBox
        CType(Me.txtI_Kennnummer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VisualExtender, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblI_KennNummer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblI_Bundesland, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboI_Bundesland, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpIntrastat.SuspendLayout()
        Me.GroupBoxSelektionsfelder.SuspendLayout()
        CType(Me.ComboArtGewStehtIn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblArtGewStehtIn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboArtBesMass, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblArtBesMass, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboArtGewichtIn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblArtGewichtIn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboArtSelURegion, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboArtSelULand, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboArtSelStatWarNr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblArtSelURegion, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblArtSelULand, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblSelStatWarNr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxVorgang.SuspendLayout()
        CType(Me.ComboGeschaeftsart4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboGeschaeftsart3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboGeschaeftsart2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboGeschaeftsart1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboVorgangart4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboVorgangart3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboVorgangart2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboVorgangart1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxMeldeverfahren.SuspendLayout()
        CType(Me.TCMeldeverfahren, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TCMeldeverfahren.SuspendLayout()
        Me.TPExport.SuspendLayout()
        CType(Me.ComboInfoblattbezeichnung, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblInfoblattbezeichnung, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadExportRechLand, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadExportLiefland, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadExportInfoblatt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TPImport.SuspendLayout()
        CType(Me.RadImportLiefland, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtI_Kennnummer
        '
        Me.txtI_Kennnummer.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.None
        Me.txtI_Kennnummer.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.None
        Caption1.Description = ""
        Caption1.Text = "Caption"
        Caption1.Underline = False
        Caption1.VisibleCaption = False
        Caption1.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.txtI_Kennnummer, Caption1)
        Me.txtI_Kennnummer.Description = Nothing
        Flag1.Visible = False
        Me.VisualExtender.SetFlag(Me.txtI_Kennnummer, Flag1)
        Me.txtI_Kennnummer.HintText = ""
        Hyperlink1.Visible = False
        Me.VisualExtender.SetHyperlink(Me.txtI_Kennnummer, Hyperlink1)
        Me.txtI_Kennnummer.LeftMark.Style = MarkStyle1
        Me.txtI_Kennnummer.Location = New System.Drawing.Point(216, 21)
        Me.txtI_Kennnummer.Name = "txtI_Kennnummer"
        RequiredSign1.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.txtI_Kennnummer, RequiredSign1)
        Me.txtI_Kennnummer.RightMark.Style = MarkStyle2
        ScreenTip1.BackColor = System.Drawing.Color.WhiteSmoke
        ScreenTip1.BorderColor = System.Drawing.Color.DarkGray
        ScreenTip1.FadeColor = System.Drawing.Color.White
        ScreenTip1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        ScreenTip1.ForeColor = System.Drawing.Color.Black
        Me.txtI_Kennnummer.ScreenTip = ScreenTip1
        Shadow1.Visible = False
        Me.VisualExtender.SetShadow(Me.txtI_Kennnummer, Shadow1)
        Me.txtI_Kennnummer.Size = New System.Drawing.Size(144, 20)
        Me.txtI_Kennnummer.StickyLabel = StickyLabel1
        EditBoxStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ControlProgressStyle1.BackColor = System.Drawing.Color.FromArgb(187, 220, 187)
        ControlProgressStyle1.FadeColor = System.Drawing.Color.White
        EditBoxStyle1.ProgressStyle = ControlProgressStyle1
        Me.txtI_Kennnummer.Style = EditBoxStyle1
        Me.VisualExtender.SetStyleSource(Me.txtI_Kennnummer, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Inherit)
        Me.txtI_Kennnummer.TabIndex = 0
        '
        'VisualExtender
        '
        BackgroundStyle1.BackColor = System.Drawing.Color.FromArgb(225, 234, 251)
        BackgroundStyle1.BorderColor = System.Drawing.Color.FromArgb(0, 0, 160)
        BackgroundStyle1.FadeColor = System.Drawing.Color.FromArgb(130, 169, 240)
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
        Shadow2.Visible = True
        Me.VisualExtender.Shadows = Shadow2
        Theme1.BackColor = System.Drawing.Color.FromArgb(100, 149, 237)
        Theme1.Brightness = 0
        Theme1.ForeColor = System.Drawing.Color.FromArgb(255, 255, 255)
        Theme1.SelectionColor = System.Drawing.Color.FromArgb(255, 192, 111)
        Me.VisualExtender.Theme = Theme1
        TitleStyle1.Alignment = System.Drawing.ContentAlignment.TopLeft
        TitleStyle1.BackColor = System.Drawing.Color.FromArgb(145, 179, 242)
        TitleStyle1.FadeColor = System.Drawing.Color.FromArgb(26, 97, 226)
        TitleStyle1.FillStyle = PureComponents.EntrySet.FillStyle.Gradient
        TitleStyle1.SubtitleColor = System.Drawing.Color.FromArgb(128, 255, 255)
        TitleStyle1.TitleColor = System.Drawing.Color.White
        TitleStrip1.Alignment = PureComponents.EntrySet.Extenders.VisualExtender.TitleStripAlignment.Far
        TitleStrip1.BackColor = System.Drawing.Color.FromArgb(192, 255, 255)
        TitleStrip1.FadeColor = System.Drawing.Color.FromArgb(0, 192, 192)
        TitleStrip1.FillStyle = PureComponents.EntrySet.FillStyle.Gradient
        TitleStrip1.Size = 5
        TitleStyle1.TitleStrip = TitleStrip1
        Titles1.Style = TitleStyle1
        Titles1.Visible = False
        Me.VisualExtender.Titles = Titles1
        '
        'lblI_KennNummer
        '
        Me.lblI_KennNummer.BackColor = System.Drawing.Color.Transparent
        Caption2.Description = ""
        Caption2.Text = "Caption"
        Caption2.Underline = False
        Caption2.VisibleCaption = False
        Caption2.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.lblI_KennNummer, Caption2)
        Flag2.Visible = False
        Me.VisualExtender.SetFlag(Me.lblI_KennNummer, Flag2)
        Me.lblI_KennNummer.ForeColor = System.Drawing.Color.Black
        Hyperlink2.Visible = False
        Me.VisualExtender.SetHyperlink(Me.lblI_KennNummer, Hyperlink2)
        Me.lblI_KennNummer.Location = New System.Drawing.Point(90, 21)
        Me.lblI_KennNummer.Name = "lblI_KennNummer"
        RequiredSign2.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.lblI_KennNummer, RequiredSign2)
        Shadow3.Visible = False
        Me.VisualExtender.SetShadow(Me.lblI_KennNummer, Shadow3)
        Me.lblI_KennNummer.Size = New System.Drawing.Size(120, 20)
        LabelStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblI_KennNummer.Style = LabelStyle1
        Me.VisualExtender.SetStyleSource(Me.lblI_KennNummer, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Inherit)
        Me.lblI_KennNummer.TabIndex = 1
        Me.lblI_KennNummer.TabStop = False
        Me.lblI_KennNummer.Text = "eigene Kenn-Nummer"
        Me.lblI_KennNummer.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblI_Bundesland
        '
        Me.lblI_Bundesland.BackColor = System.Drawing.Color.Transparent
        Caption3.Description = ""
        Caption3.Text = "Caption"
        Caption3.Underline = False
        Caption3.VisibleCaption = False
        Caption3.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.lblI_Bundesland, Caption3)
        Flag3.Visible = False
        Me.VisualExtender.SetFlag(Me.lblI_Bundesland, Flag3)
        Me.lblI_Bundesland.ForeColor = System.Drawing.Color.Black
        Hyperlink3.Visible = False
        Me.VisualExtender.SetHyperlink(Me.lblI_Bundesland, Hyperlink3)
        Me.lblI_Bundesland.Location = New System.Drawing.Point(378, 27)
        Me.lblI_Bundesland.Name = "lblI_Bundesland"
        RequiredSign3.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.lblI_Bundesland, RequiredSign3)
        Shadow4.Visible = False
        Me.VisualExtender.SetShadow(Me.lblI_Bundesland, Shadow4)
        Me.lblI_Bundesland.Size = New System.Drawing.Size(112, 20)
        LabelStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblI_Bundesland.Style = LabelStyle2
        Me.VisualExtender.SetStyleSource(Me.lblI_Bundesland, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Inherit)
        Me.lblI_Bundesland.TabIndex = 2
        Me.lblI_Bundesland.TabStop = False
        Me.lblI_Bundesland.Text = "eigenes Bundesland"
        Me.lblI_Bundesland.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ComboI_Bundesland
        '
        Me.ComboI_Bundesland.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboI_Bundesland.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Caption4.Description = ""
        Caption4.Text = "Caption"
        Caption4.Underline = False
        Caption4.VisibleCaption = False
        Caption4.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.ComboI_Bundesland, Caption4)
        Me.ComboI_Bundesland.Description = Nothing
        Me.ComboI_Bundesland.DropDownMode = PureComponents.EntrySet.Controls.DropDownMode.ComboBox
        Flag4.Visible = False
        Me.VisualExtender.SetFlag(Me.ComboI_Bundesland, Flag4)
        Hyperlink4.Visible = False
        Me.VisualExtender.SetHyperlink(Me.ComboI_Bundesland, Hyperlink4)
        Me.ComboI_Bundesland.Items.Add("01 Schleswig-Holstein")
        Me.ComboI_Bundesland.Items.Add("02 Hamburg")
        Me.ComboI_Bundesland.Items.Add("03 Niedersachsen")
        Me.ComboI_Bundesland.Items.Add("04 Bremen")
        Me.ComboI_Bundesland.Items.Add("05 Nordrhein-Westfalen")
        Me.ComboI_Bundesland.Items.Add("06 Hessen")
        Me.ComboI_Bundesland.Items.Add("07 Rheinland-Pfalz")
        Me.ComboI_Bundesland.Items.Add("08 Baden-Württemberg")
        Me.ComboI_Bundesland.Items.Add("09 Bayern")
        Me.ComboI_Bundesland.Items.Add("10 Saarland")
        Me.ComboI_Bundesland.Items.Add("11 Berlin")
        Me.ComboI_Bundesland.Items.Add("12 Brandenburg")
        Me.ComboI_Bundesland.Items.Add("13 Mecklenburg-Vorpommern")
        Me.ComboI_Bundesland.Items.Add("14 Sachsen")
        Me.ComboI_Bundesland.Items.Add("15 Sachsen-Anhalt")
        Me.ComboI_Bundesland.Items.Add("16 Thüringen")
        Mark1.Style = MarkStyle3
        Me.ComboI_Bundesland.LeftMark = Mark1
        Me.ComboI_Bundesland.Location = New System.Drawing.Point(496, 24)
        Me.ComboI_Bundesland.Name = "ComboI_Bundesland"
        Me.ComboI_Bundesland.ReadOnly = True
        RequiredSign4.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.ComboI_Bundesland, RequiredSign4)
        Mark2.Style = MarkStyle4
        Me.ComboI_Bundesland.RightMark = Mark2
        ScreenTip2.BackColor = System.Drawing.Color.WhiteSmoke
        ScreenTip2.BorderColor = System.Drawing.Color.DarkGray
        ScreenTip2.FadeColor = System.Drawing.Color.White
        ScreenTip2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        ScreenTip2.ForeColor = System.Drawing.Color.Black
        Me.ComboI_Bundesland.ScreenTip = ScreenTip2
        Shadow5.Visible = False
        Me.VisualExtender.SetShadow(Me.ComboI_Bundesland, Shadow5)
        Me.ComboI_Bundesland.Size = New System.Drawing.Size(224, 20)
        Me.ComboI_Bundesland.StickyLabel = StickyLabel2
        ComboBoxStyle1.FillStyle = PureComponents.EntrySet.FillStyle.Solid
        ComboBoxStyleList1.ItemStyle = ComboBoxStyleListItem1
        ComboBoxStyle1.ListStyle = ComboBoxStyleList1
        ControlProgressStyle2.BackColor = System.Drawing.Color.FromArgb(187, 220, 187)
        ControlProgressStyle2.FadeColor = System.Drawing.Color.White
        ComboBoxStyle1.ProgressStyle = ControlProgressStyle2
        Me.ComboI_Bundesland.Style = ComboBoxStyle1
        Me.VisualExtender.SetStyleSource(Me.ComboI_Bundesland, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Inherit)
        Me.ComboI_Bundesland.TabIndex = 1
        '
        'grpIntrastat
        '
        Caption5.Description = ""
        Caption5.Text = "Caption"
        Caption5.Underline = False
        Caption5.VisibleCaption = False
        Caption5.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.grpIntrastat, Caption5)
        Me.grpIntrastat.Controls.Add(Me.lblI_KennNummer)
        Me.grpIntrastat.Controls.Add(Me.txtI_Kennnummer)
        Me.grpIntrastat.Controls.Add(Me.ComboI_Bundesland)
        Me.grpIntrastat.Controls.Add(Me.lblI_Bundesland)
        Flag5.Visible = False
        Me.VisualExtender.SetFlag(Me.grpIntrastat, Flag5)
        Hyperlink5.Visible = False
        Me.VisualExtender.SetHyperlink(Me.grpIntrastat, Hyperlink5)
        Me.grpIntrastat.Location = New System.Drawing.Point(12, 2)
        Me.grpIntrastat.Name = "grpIntrastat"
        RequiredSign5.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.grpIntrastat, RequiredSign5)
        Shadow6.Visible = False
        Me.VisualExtender.SetShadow(Me.grpIntrastat, Shadow6)
        Me.grpIntrastat.Size = New System.Drawing.Size(730, 55)
        GroupBoxStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        GroupBoxStyle1.HeaderStyle = GroupBoxHeaderStyle1
        Me.grpIntrastat.Style = GroupBoxStyle1
        Me.VisualExtender.SetStyleSource(Me.grpIntrastat, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Inherit)
        Me.grpIntrastat.TabIndex = 10
        Me.grpIntrastat.Text = "Intrastat Kenndaten"
        '
        'GroupBoxSelektionsfelder
        '
        Caption6.Description = ""
        Caption6.Text = "Caption"
        Caption6.Underline = False
        Caption6.VisibleCaption = False
        Caption6.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.GroupBoxSelektionsfelder, Caption6)
        Me.GroupBoxSelektionsfelder.Controls.Add(Me.txtArtGewStehtIn)
        Me.GroupBoxSelektionsfelder.Controls.Add(Me.txtArtSelURegion)
        Me.GroupBoxSelektionsfelder.Controls.Add(Me.txtArtSelULand)
        Me.GroupBoxSelektionsfelder.Controls.Add(Me.txtArtSelStatWarNr)
        Me.GroupBoxSelektionsfelder.Controls.Add(Me.ComboArtGewStehtIn)
        Me.GroupBoxSelektionsfelder.Controls.Add(Me.lblArtGewStehtIn)
        Me.GroupBoxSelektionsfelder.Controls.Add(Me.ComboArtBesMass)
        Me.GroupBoxSelektionsfelder.Controls.Add(Me.lblArtBesMass)
        Me.GroupBoxSelektionsfelder.Controls.Add(Me.ComboArtGewichtIn)
        Me.GroupBoxSelektionsfelder.Controls.Add(Me.lblArtGewichtIn)
        Me.GroupBoxSelektionsfelder.Controls.Add(Me.ComboArtSelURegion)
        Me.GroupBoxSelektionsfelder.Controls.Add(Me.ComboArtSelULand)
        Me.GroupBoxSelektionsfelder.Controls.Add(Me.ComboArtSelStatWarNr)
        Me.GroupBoxSelektionsfelder.Controls.Add(Me.lblArtSelURegion)
        Me.GroupBoxSelektionsfelder.Controls.Add(Me.lblArtSelULand)
        Me.GroupBoxSelektionsfelder.Controls.Add(Me.lblSelStatWarNr)
        Flag6.Visible = False
        Me.VisualExtender.SetFlag(Me.GroupBoxSelektionsfelder, Flag6)
        Hyperlink6.Visible = False
        Me.VisualExtender.SetHyperlink(Me.GroupBoxSelektionsfelder, Hyperlink6)
        Me.GroupBoxSelektionsfelder.Location = New System.Drawing.Point(12, 63)
        Me.GroupBoxSelektionsfelder.Name = "GroupBoxSelektionsfelder"
        RequiredSign6.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.GroupBoxSelektionsfelder, RequiredSign6)
        Shadow7.Visible = False
        Me.VisualExtender.SetShadow(Me.GroupBoxSelektionsfelder, Shadow7)
        Me.GroupBoxSelektionsfelder.Size = New System.Drawing.Size(727, 100)
        GroupBoxStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        GroupBoxStyle2.HeaderStyle = GroupBoxHeaderStyle2
        Me.GroupBoxSelektionsfelder.Style = GroupBoxStyle2
        Me.VisualExtender.SetStyleSource(Me.GroupBoxSelektionsfelder, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Inherit)
        Me.GroupBoxSelektionsfelder.TabIndex = 11
        Me.GroupBoxSelektionsfelder.Text = "Selektionsfelder"
        '
        'txtArtGewStehtIn
        '
        Me.txtArtGewStehtIn.BackColor = System.Drawing.Color.FromArgb(255, 192, 192)
        Caption7.Description = ""
        Caption7.Text = "Caption"
        Caption7.Underline = False
        Caption7.VisibleCaption = False
        Caption7.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.txtArtGewStehtIn, Caption7)
        Flag7.Visible = False
        Me.VisualExtender.SetFlag(Me.txtArtGewStehtIn, Flag7)
        Hyperlink7.Visible = False
        Me.VisualExtender.SetHyperlink(Me.txtArtGewStehtIn, Hyperlink7)
        Me.txtArtGewStehtIn.Location = New System.Drawing.Point(665, 19)
        Me.txtArtGewStehtIn.Name = "txtArtGewStehtIn"
        RequiredSign7.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.txtArtGewStehtIn, RequiredSign7)
        Shadow8.Visible = False
        Me.VisualExtender.SetShadow(Me.txtArtGewStehtIn, Shadow8)
        Me.txtArtGewStehtIn.Size = New System.Drawing.Size(39, 20)
        Me.VisualExtender.SetStyleSource(Me.txtArtGewStehtIn, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Inherit)
        Me.txtArtGewStehtIn.TabIndex = 21
        '
        'txtArtSelURegion
        '
        Caption8.Description = ""
        Caption8.Text = "Caption"
        Caption8.Underline = False
        Caption8.VisibleCaption = False
        Caption8.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.txtArtSelURegion, Caption8)
        Flag8.Visible = False
        Me.VisualExtender.SetFlag(Me.txtArtSelURegion, Flag8)
        Hyperlink8.Visible = False
        Me.VisualExtender.SetHyperlink(Me.txtArtSelURegion, Hyperlink8)
        Me.txtArtSelURegion.Location = New System.Drawing.Point(3, 73)
        Me.txtArtSelURegion.Name = "txtArtSelURegion"
        RequiredSign8.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.txtArtSelURegion, RequiredSign8)
        Shadow9.Visible = False
        Me.VisualExtender.SetShadow(Me.txtArtSelURegion, Shadow9)
        Me.txtArtSelURegion.Size = New System.Drawing.Size(61, 20)
        Me.VisualExtender.SetStyleSource(Me.txtArtSelURegion, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Inherit)
        Me.txtArtSelURegion.TabIndex = 13
        '
        'txtArtSelULand
        '
        Caption9.Description = ""
        Caption9.Text = "Caption"
        Caption9.Underline = False
        Caption9.VisibleCaption = False
        Caption9.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.txtArtSelULand, Caption9)
        Flag9.Visible = False
        Me.VisualExtender.SetFlag(Me.txtArtSelULand, Flag9)
        Hyperlink9.Visible = False
        Me.VisualExtender.SetHyperlink(Me.txtArtSelULand, Hyperlink9)
        Me.txtArtSelULand.Location = New System.Drawing.Point(3, 50)
        Me.txtArtSelULand.Name = "txtArtSelULand"
        RequiredSign9.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.txtArtSelULand, RequiredSign9)
        Shadow10.Visible = False
        Me.VisualExtender.SetShadow(Me.txtArtSelULand, Shadow10)
        Me.txtArtSelULand.Size = New System.Drawing.Size(61, 20)
        Me.VisualExtender.SetStyleSource(Me.txtArtSelULand, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Inherit)
        Me.txtArtSelULand.TabIndex = 12
        '
        'txtArtSelStatWarNr
        '
        Caption10.Description = ""
        Caption10.Text = "Caption"
        Caption10.Underline = False
        Caption10.VisibleCaption = False
        Caption10.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.txtArtSelStatWarNr, Caption10)
        Flag10.Visible = False
        Me.VisualExtender.SetFlag(Me.txtArtSelStatWarNr, Flag10)
        Hyperlink10.Visible = False
        Me.VisualExtender.SetHyperlink(Me.txtArtSelStatWarNr, Hyperlink10)
        Me.txtArtSelStatWarNr.Location = New System.Drawing.Point(3, 23)
        Me.txtArtSelStatWarNr.Name = "txtArtSelStatWarNr"
        RequiredSign10.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.txtArtSelStatWarNr, RequiredSign10)
        Shadow11.Visible = False
        Me.VisualExtender.SetShadow(Me.txtArtSelStatWarNr, Shadow11)
        Me.txtArtSelStatWarNr.Size = New System.Drawing.Size(10, 20)
        Me.VisualExtender.SetStyleSource(Me.txtArtSelStatWarNr, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Inherit)
        Me.txtArtSelStatWarNr.TabIndex = 11
        '
        'ComboArtGewStehtIn
        '
        Me.ComboArtGewStehtIn.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboArtGewStehtIn.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Caption11.Description = ""
        Caption11.Text = "Caption"
        Caption11.Underline = False
        Caption11.VisibleCaption = False
        Caption11.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.ComboArtGewStehtIn, Caption11)
        Me.ComboArtGewStehtIn.Description = Nothing
        Me.ComboArtGewStehtIn.DropDownMode = PureComponents.EntrySet.Controls.DropDownMode.ComboBox
        Me.ComboArtGewStehtIn.DropDownWidth = 270
        Flag11.Visible = False
        Me.VisualExtender.SetFlag(Me.ComboArtGewStehtIn, Flag11)
        Hyperlink11.Visible = False
        Me.VisualExtender.SetHyperlink(Me.ComboArtGewStehtIn, Hyperlink11)
        Mark3.Style = MarkStyle5
        Me.ComboArtGewStehtIn.LeftMark = Mark3
        Me.ComboArtGewStehtIn.Location = New System.Drawing.Point(493, 74)
        Me.ComboArtGewStehtIn.Name = "ComboArtGewStehtIn"
        Me.ComboArtGewStehtIn.ReadOnly = True
        RequiredSign11.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.ComboArtGewStehtIn, RequiredSign11)
        Mark4.Style = MarkStyle6
        Me.ComboArtGewStehtIn.RightMark = Mark4
        ScreenTip3.BackColor = System.Drawing.Color.WhiteSmoke
        ScreenTip3.BorderColor = System.Drawing.Color.DarkGray
        ScreenTip3.FadeColor = System.Drawing.Color.White
        ScreenTip3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        ScreenTip3.ForeColor = System.Drawing.Color.Black
        Me.ComboArtGewStehtIn.ScreenTip = ScreenTip3
        Shadow12.Visible = False
        Me.VisualExtender.SetShadow(Me.ComboArtGewStehtIn, Shadow12)
        Me.ComboArtGewStehtIn.Size = New System.Drawing.Size(224, 20)
        Me.ComboArtGewStehtIn.StickyLabel = StickyLabel3
        ComboBoxStyle2.FillStyle = PureComponents.EntrySet.FillStyle.Solid
        ComboBoxStyleList2.ItemStyle = ComboBoxStyleListItem2
        ComboBoxStyle2.ListStyle = ComboBoxStyleList2
        ControlProgressStyle3.BackColor = System.Drawing.Color.FromArgb(187, 220, 187)
        ControlProgressStyle3.FadeColor = System.Drawing.Color.White
        ComboBoxStyle2.ProgressStyle = ControlProgressStyle3
        Me.ComboArtGewStehtIn.Style = ComboBoxStyle2
        Me.VisualExtender.SetStyleSource(Me.ComboArtGewStehtIn, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Inherit)
        Me.ComboArtGewStehtIn.TabIndex = 5
        Me.ComboArtGewStehtIn.Tag = "INDIREKT"
        '
        'lblArtGewStehtIn
        '
        Me.lblArtGewStehtIn.BackColor = System.Drawing.Color.Transparent
        Caption12.Description = ""
        Caption12.Text = "Caption"
        Caption12.Underline = False
        Caption12.VisibleCaption = False
        Caption12.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.lblArtGewStehtIn, Caption12)
        Flag12.Visible = False
        Me.VisualExtender.SetFlag(Me.lblArtGewStehtIn, Flag12)
        Me.lblArtGewStehtIn.ForeColor = System.Drawing.Color.Black
        Hyperlink12.Visible = False
        Me.VisualExtender.SetHyperlink(Me.lblArtGewStehtIn, Hyperlink12)
        Me.lblArtGewStehtIn.Location = New System.Drawing.Point(379, 73)
        Me.lblArtGewStehtIn.Name = "lblArtGewStehtIn"
        RequiredSign12.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.lblArtGewStehtIn, RequiredSign12)
        Shadow13.Visible = False
        Me.VisualExtender.SetShadow(Me.lblArtGewStehtIn, Shadow13)
        Me.lblArtGewStehtIn.Size = New System.Drawing.Size(108, 20)
        LabelStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblArtGewStehtIn.Style = LabelStyle3
        Me.VisualExtender.SetStyleSource(Me.lblArtGewStehtIn, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Inherit)
        Me.lblArtGewStehtIn.TabIndex = 19
        Me.lblArtGewStehtIn.TabStop = False
        Me.lblArtGewStehtIn.Text = "Gewicht steht in..."
        Me.lblArtGewStehtIn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ComboArtBesMass
        '
        Me.ComboArtBesMass.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboArtBesMass.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Caption13.Description = ""
        Caption13.Text = "Caption"
        Caption13.Underline = False
        Caption13.VisibleCaption = False
        Caption13.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.ComboArtBesMass, Caption13)
        Me.ComboArtBesMass.Description = Nothing
        Me.ComboArtBesMass.DropDownMode = PureComponents.EntrySet.Controls.DropDownMode.ComboBox
        Me.ComboArtBesMass.DropDownVisibleItems = 2
        Flag13.Visible = False
        Me.VisualExtender.SetFlag(Me.ComboArtBesMass, Flag13)
        Hyperlink13.Visible = False
        Me.VisualExtender.SetHyperlink(Me.ComboArtBesMass, Hyperlink13)
        Me.ComboArtBesMass.Items.Add("Mge der jew. Pos. in Stk")
        Me.ComboArtBesMass.Items.Add("Mge der jew. Pos. in Stk * Gewicht")
        Mark5.Style = MarkStyle7
        Me.ComboArtBesMass.LeftMark = Mark5
        Me.ComboArtBesMass.Location = New System.Drawing.Point(493, 48)
        Me.ComboArtBesMass.Name = "ComboArtBesMass"
        Me.ComboArtBesMass.ReadOnly = True
        RequiredSign13.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.ComboArtBesMass, RequiredSign13)
        Mark6.Style = MarkStyle8
        Me.ComboArtBesMass.RightMark = Mark6
        ScreenTip4.BackColor = System.Drawing.Color.WhiteSmoke
        ScreenTip4.BorderColor = System.Drawing.Color.DarkGray
        ScreenTip4.FadeColor = System.Drawing.Color.White
        ScreenTip4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        ScreenTip4.ForeColor = System.Drawing.Color.Black
        Me.ComboArtBesMass.ScreenTip = ScreenTip4
        Shadow14.Visible = False
        Me.VisualExtender.SetShadow(Me.ComboArtBesMass, Shadow14)
        Me.ComboArtBesMass.Size = New System.Drawing.Size(224, 20)
        Me.ComboArtBesMass.StickyLabel = StickyLabel4
        ComboBoxStyle3.FillStyle = PureComponents.EntrySet.FillStyle.Solid
        ComboBoxStyleList3.ItemStyle = ComboBoxStyleListItem3
        ComboBoxStyle3.ListStyle = ComboBoxStyleList3
        ControlProgressStyle4.BackColor = System.Drawing.Color.FromArgb(187, 220, 187)
        ControlProgressStyle4.FadeColor = System.Drawing.Color.White
        ComboBoxStyle3.ProgressStyle = ControlProgressStyle4
        Me.ComboArtBesMass.Style = ComboBoxStyle3
        Me.VisualExtender.SetStyleSource(Me.ComboArtBesMass, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Inherit)
        Me.ComboArtBesMass.TabIndex = 4
        Me.ComboArtBesMass.Tag = ""
        '
        'lblArtBesMass
        '
        Me.lblArtBesMass.BackColor = System.Drawing.Color.Transparent
        Caption14.Description = ""
        Caption14.Text = "Caption"
        Caption14.Underline = False
        Caption14.VisibleCaption = False
        Caption14.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.lblArtBesMass, Caption14)
        Flag14.Visible = False
        Me.VisualExtender.SetFlag(Me.lblArtBesMass, Flag14)
        Me.lblArtBesMass.ForeColor = System.Drawing.Color.Black
        Hyperlink14.Visible = False
        Me.VisualExtender.SetHyperlink(Me.lblArtBesMass, Hyperlink14)
        Me.lblArtBesMass.Location = New System.Drawing.Point(359, 47)
        Me.lblArtBesMass.Name = "lblArtBesMass"
        RequiredSign14.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.lblArtBesMass, RequiredSign14)
        Shadow15.Visible = False
        Me.VisualExtender.SetShadow(Me.lblArtBesMass, Shadow15)
        Me.lblArtBesMass.Size = New System.Drawing.Size(131, 20)
        LabelStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblArtBesMass.Style = LabelStyle4
        Me.VisualExtender.SetStyleSource(Me.lblArtBesMass, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Inherit)
        Me.lblArtBesMass.TabIndex = 17
        Me.lblArtBesMass.TabStop = False
        Me.lblArtBesMass.Text = "besondere Masseinheit:"
        Me.lblArtBesMass.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ComboArtGewichtIn
        '
        Me.ComboArtGewichtIn.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboArtGewichtIn.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Caption15.Description = ""
        Caption15.Text = "Caption"
        Caption15.Underline = False
        Caption15.VisibleCaption = False
        Caption15.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.ComboArtGewichtIn, Caption15)
        Me.ComboArtGewichtIn.Description = Nothing
        Me.ComboArtGewichtIn.DropDownMode = PureComponents.EntrySet.Controls.DropDownMode.ComboBox
        Me.ComboArtGewichtIn.DropDownVisibleItems = 3
        Flag15.Visible = False
        Me.VisualExtender.SetFlag(Me.ComboArtGewichtIn, Flag15)
        Hyperlink15.Visible = False
        Me.VisualExtender.SetHyperlink(Me.ComboArtGewichtIn, Hyperlink15)
        Me.ComboArtGewichtIn.Items.Add("g")
        Me.ComboArtGewichtIn.Items.Add("kg")
        Me.ComboArtGewichtIn.Items.Add("t")
        Mark7.Style = MarkStyle9
        Me.ComboArtGewichtIn.LeftMark = Mark7
        Me.ComboArtGewichtIn.Location = New System.Drawing.Point(493, 22)
        Me.ComboArtGewichtIn.Name = "ComboArtGewichtIn"
        Me.ComboArtGewichtIn.ReadOnly = True
        RequiredSign15.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.ComboArtGewichtIn, RequiredSign15)
        Mark8.Style = MarkStyle10
        Me.ComboArtGewichtIn.RightMark = Mark8
        ScreenTip5.BackColor = System.Drawing.Color.WhiteSmoke
        ScreenTip5.BorderColor = System.Drawing.Color.DarkGray
        ScreenTip5.FadeColor = System.Drawing.Color.White
        ScreenTip5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        ScreenTip5.ForeColor = System.Drawing.Color.Black
        Me.ComboArtGewichtIn.ScreenTip = ScreenTip5
        Shadow16.Visible = False
        Me.VisualExtender.SetShadow(Me.ComboArtGewichtIn, Shadow16)
        Me.ComboArtGewichtIn.Size = New System.Drawing.Size(56, 20)
        Me.ComboArtGewichtIn.StickyLabel = StickyLabel5
        ComboBoxStyle4.FillStyle = PureComponents.EntrySet.FillStyle.Solid
        ComboBoxStyleList4.ItemStyle = ComboBoxStyleListItem4
        ComboBoxStyle4.ListStyle = ComboBoxStyleList4
        ControlProgressStyle5.BackColor = System.Drawing.Color.FromArgb(187, 220, 187)
        ControlProgressStyle5.FadeColor = System.Drawing.Color.White
        ComboBoxStyle4.ProgressStyle = ControlProgressStyle5
        Me.ComboArtGewichtIn.Style = ComboBoxStyle4
        Me.VisualExtender.SetStyleSource(Me.ComboArtGewichtIn, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Inherit)
        Me.ComboArtGewichtIn.TabIndex = 3
        Me.ComboArtGewichtIn.Tag = ""
        '
        'lblArtGewichtIn
        '
        Me.lblArtGewichtIn.BackColor = System.Drawing.Color.Transparent
        Caption16.Description = ""
        Caption16.Text = "Caption"
        Caption16.Underline = False
        Caption16.VisibleCaption = False
        Caption16.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.lblArtGewichtIn, Caption16)
        Flag16.Visible = False
        Me.VisualExtender.SetFlag(Me.lblArtGewichtIn, Flag16)
        Me.lblArtGewichtIn.ForeColor = System.Drawing.Color.Black
        Hyperlink16.Visible = False
        Me.VisualExtender.SetHyperlink(Me.lblArtGewichtIn, Hyperlink16)
        Me.lblArtGewichtIn.Location = New System.Drawing.Point(387, 22)
        Me.lblArtGewichtIn.Name = "lblArtGewichtIn"
        RequiredSign16.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.lblArtGewichtIn, RequiredSign16)
        Shadow17.Visible = False
        Me.VisualExtender.SetShadow(Me.lblArtGewichtIn, Shadow17)
        Me.lblArtGewichtIn.Size = New System.Drawing.Size(100, 20)
        LabelStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblArtGewichtIn.Style = LabelStyle5
        Me.VisualExtender.SetStyleSource(Me.lblArtGewichtIn, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Inherit)
        Me.lblArtGewichtIn.TabIndex = 15
        Me.lblArtGewichtIn.TabStop = False
        Me.lblArtGewichtIn.Text = "Gewicht in..."
        Me.lblArtGewichtIn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ComboArtSelURegion
        '
        Me.ComboArtSelURegion.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboArtSelURegion.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Caption17.Description = ""
        Caption17.Text = "Caption"
        Caption17.Underline = False
        Caption17.VisibleCaption = False
        Caption17.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.ComboArtSelURegion, Caption17)
        Me.ComboArtSelURegion.Description = Nothing
        Me.ComboArtSelURegion.DropDownMode = PureComponents.EntrySet.Controls.DropDownMode.ComboBox
        Me.ComboArtSelURegion.DropDownWidth = 300
        Flag17.Visible = False
        Me.VisualExtender.SetFlag(Me.ComboArtSelURegion, Flag17)
        Hyperlink17.Visible = False
        Me.VisualExtender.SetHyperlink(Me.ComboArtSelURegion, Hyperlink17)
        Mark9.Style = MarkStyle11
        Me.ComboArtSelURegion.LeftMark = Mark9
        Me.ComboArtSelURegion.Location = New System.Drawing.Point(213, 73)
        Me.ComboArtSelURegion.Name = "ComboArtSelURegion"
        Me.ComboArtSelURegion.ReadOnly = True
        RequiredSign17.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.ComboArtSelURegion, RequiredSign17)
        Mark10.Style = MarkStyle12
        Me.ComboArtSelURegion.RightMark = Mark10
        ScreenTip6.BackColor = System.Drawing.Color.WhiteSmoke
        ScreenTip6.BorderColor = System.Drawing.Color.DarkGray
        ScreenTip6.FadeColor = System.Drawing.Color.White
        ScreenTip6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        ScreenTip6.ForeColor = System.Drawing.Color.Black
        Me.ComboArtSelURegion.ScreenTip = ScreenTip6
        Shadow18.Visible = False
        Me.VisualExtender.SetShadow(Me.ComboArtSelURegion, Shadow18)
        Me.ComboArtSelURegion.Size = New System.Drawing.Size(147, 20)
        Me.ComboArtSelURegion.StickyLabel = StickyLabel6
        ComboBoxStyle5.FillStyle = PureComponents.EntrySet.FillStyle.Solid
        ComboBoxStyleList5.ItemStyle = ComboBoxStyleListItem5
        ComboBoxStyle5.ListStyle = ComboBoxStyleList5
        ControlProgressStyle6.BackColor = System.Drawing.Color.FromArgb(187, 220, 187)
        ControlProgressStyle6.FadeColor = System.Drawing.Color.White
        ComboBoxStyle5.ProgressStyle = ControlProgressStyle6
        Me.ComboArtSelURegion.Style = ComboBoxStyle5
        Me.VisualExtender.SetStyleSource(Me.ComboArtSelURegion, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Inherit)
        Me.ComboArtSelURegion.TabIndex = 2
        Me.ComboArtSelURegion.Tag = "INDIREKT"
        '
        'ComboArtSelULand
        '
        Me.ComboArtSelULand.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboArtSelULand.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Caption18.Description = ""
        Caption18.Text = "Caption"
        Caption18.Underline = False
        Caption18.VisibleCaption = False
        Caption18.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.ComboArtSelULand, Caption18)
        Me.ComboArtSelULand.Description = Nothing
        Me.ComboArtSelULand.DropDownMode = PureComponents.EntrySet.Controls.DropDownMode.ComboBox
        Me.ComboArtSelULand.DropDownWidth = 300
        Flag18.Visible = False
        Me.VisualExtender.SetFlag(Me.ComboArtSelULand, Flag18)
        Hyperlink18.Visible = False
        Me.VisualExtender.SetHyperlink(Me.ComboArtSelULand, Hyperlink18)
        Mark11.Style = MarkStyle13
        Me.ComboArtSelULand.LeftMark = Mark11
        Me.ComboArtSelULand.Location = New System.Drawing.Point(213, 47)
        Me.ComboArtSelULand.Name = "ComboArtSelULand"
        Me.ComboArtSelULand.ReadOnly = True
        RequiredSign18.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.ComboArtSelULand, RequiredSign18)
        Mark12.Style = MarkStyle14
        Me.ComboArtSelULand.RightMark = Mark12
        ScreenTip7.BackColor = System.Drawing.Color.WhiteSmoke
        ScreenTip7.BorderColor = System.Drawing.Color.DarkGray
        ScreenTip7.FadeColor = System.Drawing.Color.White
        ScreenTip7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        ScreenTip7.ForeColor = System.Drawing.Color.Black
        Me.ComboArtSelULand.ScreenTip = ScreenTip7
        Shadow19.Visible = False
        Me.VisualExtender.SetShadow(Me.ComboArtSelULand, Shadow19)
        Me.ComboArtSelULand.Size = New System.Drawing.Size(147, 20)
        Me.ComboArtSelULand.StickyLabel = StickyLabel7
        ComboBoxStyle6.FillStyle = PureComponents.EntrySet.FillStyle.Solid
        ComboBoxStyleList6.ItemStyle = ComboBoxStyleListItem6
        ComboBoxStyle6.ListStyle = ComboBoxStyleList6
        ControlProgressStyle7.BackColor = System.Drawing.Color.FromArgb(187, 220, 187)
        ControlProgressStyle7.FadeColor = System.Drawing.Color.White
        ComboBoxStyle6.ProgressStyle = ControlProgressStyle7
        Me.ComboArtSelULand.Style = ComboBoxStyle6
        Me.VisualExtender.SetStyleSource(Me.ComboArtSelULand, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Inherit)
        Me.ComboArtSelULand.TabIndex = 1
        Me.ComboArtSelULand.Tag = "INDIREKT"
        '
        'ComboArtSelStatWarNr
        '
        Me.ComboArtSelStatWarNr.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboArtSelStatWarNr.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Caption19.Description = ""
        Caption19.Text = "Caption"
        Caption19.Underline = False
        Caption19.VisibleCaption = False
        Caption19.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.ComboArtSelStatWarNr, Caption19)
        Me.ComboArtSelStatWarNr.Description = Nothing
        Me.ComboArtSelStatWarNr.DropDownMode = PureComponents.EntrySet.Controls.DropDownMode.ComboBox
        Me.ComboArtSelStatWarNr.DropDownWidth = 300
        Flag19.Visible = False
        Me.VisualExtender.SetFlag(Me.ComboArtSelStatWarNr, Flag19)
        Hyperlink19.Visible = False
        Me.VisualExtender.SetHyperlink(Me.ComboArtSelStatWarNr, Hyperlink19)
        Mark13.Style = MarkStyle15
        Me.ComboArtSelStatWarNr.LeftMark = Mark13
        Me.ComboArtSelStatWarNr.Location = New System.Drawing.Point(213, 21)
        Me.ComboArtSelStatWarNr.Name = "ComboArtSelStatWarNr"
        Me.ComboArtSelStatWarNr.ReadOnly = True
        RequiredSign19.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.ComboArtSelStatWarNr, RequiredSign19)
        Mark14.Style = MarkStyle16
        Me.ComboArtSelStatWarNr.RightMark = Mark14
        ScreenTip8.BackColor = System.Drawing.Color.WhiteSmoke
        ScreenTip8.BorderColor = System.Drawing.Color.DarkGray
        ScreenTip8.FadeColor = System.Drawing.Color.White
        ScreenTip8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        ScreenTip8.ForeColor = System.Drawing.Color.Black
        Me.ComboArtSelStatWarNr.ScreenTip = ScreenTip8
        Shadow20.Visible = False
        Me.VisualExtender.SetShadow(Me.ComboArtSelStatWarNr, Shadow20)
        Me.ComboArtSelStatWarNr.Size = New System.Drawing.Size(147, 20)
        Me.ComboArtSelStatWarNr.StickyLabel = StickyLabel8
        ComboBoxStyle7.FillStyle = PureComponents.EntrySet.FillStyle.Solid
        ComboBoxStyleList7.ItemStyle = ComboBoxStyleListItem7
        ComboBoxStyle7.ListStyle = ComboBoxStyleList7
        ControlProgressStyle8.BackColor = System.Drawing.Color.FromArgb(187, 220, 187)
        ControlProgressStyle8.FadeColor = System.Drawing.Color.White
        ComboBoxStyle7.ProgressStyle = ControlProgressStyle8
        Me.ComboArtSelStatWarNr.Style = ComboBoxStyle7
        Me.VisualExtender.SetStyleSource(Me.ComboArtSelStatWarNr, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Inherit)
        Me.ComboArtSelStatWarNr.TabIndex = 0
        Me.ComboArtSelStatWarNr.Tag = "INDIREKT"
        '
        'lblArtSelURegion
        '
        Me.lblArtSelURegion.BackColor = System.Drawing.Color.Transparent
        Caption20.Description = ""
        Caption20.Text = "Caption"
        Caption20.Underline = False
        Caption20.VisibleCaption = False
        Caption20.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.lblArtSelURegion, Caption20)
        Flag20.Visible = False
        Me.VisualExtender.SetFlag(Me.lblArtSelURegion, Flag20)
        Me.lblArtSelURegion.ForeColor = System.Drawing.Color.Black
        Hyperlink20.Visible = False
        Me.VisualExtender.SetHyperlink(Me.lblArtSelURegion, Hyperlink20)
        Me.lblArtSelURegion.Location = New System.Drawing.Point(3, 73)
        Me.lblArtSelURegion.Name = "lblArtSelURegion"
        RequiredSign20.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.lblArtSelURegion, RequiredSign20)
        Shadow21.Visible = False
        Me.VisualExtender.SetShadow(Me.lblArtSelURegion, Shadow21)
        Me.lblArtSelURegion.Size = New System.Drawing.Size(204, 20)
        LabelStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblArtSelURegion.Style = LabelStyle6
        Me.VisualExtender.SetStyleSource(Me.lblArtSelURegion, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Inherit)
        Me.lblArtSelURegion.TabIndex = 3
        Me.lblArtSelURegion.TabStop = False
        Me.lblArtSelURegion.Text = "Ursprungsregion steht in..."
        Me.lblArtSelURegion.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblArtSelULand
        '
        Me.lblArtSelULand.BackColor = System.Drawing.Color.Transparent
        Caption21.Description = ""
        Caption21.Text = "Caption"
        Caption21.Underline = False
        Caption21.VisibleCaption = False
        Caption21.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.lblArtSelULand, Caption21)
        Flag21.Visible = False
        Me.VisualExtender.SetFlag(Me.lblArtSelULand, Flag21)
        Me.lblArtSelULand.ForeColor = System.Drawing.Color.Black
        Hyperlink21.Visible = False
        Me.VisualExtender.SetHyperlink(Me.lblArtSelULand, Hyperlink21)
        Me.lblArtSelULand.Location = New System.Drawing.Point(3, 47)
        Me.lblArtSelULand.Name = "lblArtSelULand"
        RequiredSign21.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.lblArtSelULand, RequiredSign21)
        Shadow22.Visible = False
        Me.VisualExtender.SetShadow(Me.lblArtSelULand, Shadow22)
        Me.lblArtSelULand.Size = New System.Drawing.Size(204, 20)
        LabelStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblArtSelULand.Style = LabelStyle7
        Me.VisualExtender.SetStyleSource(Me.lblArtSelULand, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Inherit)
        Me.lblArtSelULand.TabIndex = 2
        Me.lblArtSelULand.TabStop = False
        Me.lblArtSelULand.Text = "Ursprungsland steht in..."
        Me.lblArtSelULand.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblSelStatWarNr
        '
        Me.lblSelStatWarNr.BackColor = System.Drawing.Color.Transparent
        Caption22.Description = ""
        Caption22.Text = "Caption"
        Caption22.Underline = False
        Caption22.VisibleCaption = False
        Caption22.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.lblSelStatWarNr, Caption22)
        Flag22.Visible = False
        Me.VisualExtender.SetFlag(Me.lblSelStatWarNr, Flag22)
        Me.lblSelStatWarNr.ForeColor = System.Drawing.Color.Black
        Hyperlink22.Visible = False
        Me.VisualExtender.SetHyperlink(Me.lblSelStatWarNr, Hyperlink22)
        Me.lblSelStatWarNr.Location = New System.Drawing.Point(3, 21)
        Me.lblSelStatWarNr.Name = "lblSelStatWarNr"
        RequiredSign22.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.lblSelStatWarNr, RequiredSign22)
        Shadow23.Visible = False
        Me.VisualExtender.SetShadow(Me.lblSelStatWarNr, Shadow23)
        Me.lblSelStatWarNr.Size = New System.Drawing.Size(204, 20)
        LabelStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSelStatWarNr.Style = LabelStyle8
        Me.VisualExtender.SetStyleSource(Me.lblSelStatWarNr, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Inherit)
        Me.lblSelStatWarNr.TabIndex = 1
        Me.lblSelStatWarNr.TabStop = False
        Me.lblSelStatWarNr.Text = "statistische Warennummer steht in..."
        Me.lblSelStatWarNr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBoxVorgang
        '
        Caption23.Description = ""
        Caption23.Text = "Caption"
        Caption23.Underline = False
        Caption23.VisibleCaption = False
        Caption23.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.GroupBoxVorgang, Caption23)
        Me.GroupBoxVorgang.Controls.Add(Me.txtVorgangart4)
        Me.GroupBoxVorgang.Controls.Add(Me.txtVorgangart3)
        Me.GroupBoxVorgang.Controls.Add(Me.txtVorgangart2)
        Me.GroupBoxVorgang.Controls.Add(Me.txtVorgangart1)
        Me.GroupBoxVorgang.Controls.Add(Me.ComboGeschaeftsart4)
        Me.GroupBoxVorgang.Controls.Add(Me.ComboGeschaeftsart3)
        Me.GroupBoxVorgang.Controls.Add(Me.ComboGeschaeftsart2)
        Me.GroupBoxVorgang.Controls.Add(Me.ComboGeschaeftsart1)
        Me.GroupBoxVorgang.Controls.Add(Me.ComboVorgangart4)
        Me.GroupBoxVorgang.Controls.Add(Me.ComboVorgangart3)
        Me.GroupBoxVorgang.Controls.Add(Me.ComboVorgangart2)
        Me.GroupBoxVorgang.Controls.Add(Me.ComboVorgangart1)
        Me.GroupBoxVorgang.Controls.Add(Me.chkVorgangCheck4)
        Me.GroupBoxVorgang.Controls.Add(Me.chkVorgangCheck3)
        Me.GroupBoxVorgang.Controls.Add(Me.chkVorgangCheck2)
        Me.GroupBoxVorgang.Controls.Add(Me.chkVorgangCheck1)
        Flag23.Visible = False
        Me.VisualExtender.SetFlag(Me.GroupBoxVorgang, Flag23)
        Hyperlink23.Visible = False
        Me.VisualExtender.SetHyperlink(Me.GroupBoxVorgang, Hyperlink23)
        Me.GroupBoxVorgang.Location = New System.Drawing.Point(12, 169)
        Me.GroupBoxVorgang.Name = "GroupBoxVorgang"
        RequiredSign23.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.GroupBoxVorgang, RequiredSign23)
        Shadow24.Visible = False
        Me.VisualExtender.SetShadow(Me.GroupBoxVorgang, Shadow24)
        Me.GroupBoxVorgang.Size = New System.Drawing.Size(727, 128)
        GroupBoxStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        GroupBoxStyle3.HeaderStyle = GroupBoxHeaderStyle3
        Me.GroupBoxVorgang.Style = GroupBoxStyle3
        Me.VisualExtender.SetStyleSource(Me.GroupBoxVorgang, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Inherit)
        Me.GroupBoxVorgang.TabIndex = 12
        Me.GroupBoxVorgang.Text = "Vorgänge - Zuweisung (für exportierte Artikel)"
        '
        'txtVorgangart4
        '
        Caption24.Description = ""
        Caption24.Text = "Caption"
        Caption24.Underline = False
        Caption24.VisibleCaption = False
        Caption24.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.txtVorgangart4, Caption24)
        Flag24.Visible = False
        Me.VisualExtender.SetFlag(Me.txtVorgangart4, Flag24)
        Hyperlink24.Visible = False
        Me.VisualExtender.SetHyperlink(Me.txtVorgangart4, Hyperlink24)
        Me.txtVorgangart4.Location = New System.Drawing.Point(700, 95)
        Me.txtVorgangart4.Name = "txtVorgangart4"
        RequiredSign24.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.txtVorgangart4, RequiredSign24)
        Shadow25.Visible = False
        Me.VisualExtender.SetShadow(Me.txtVorgangart4, Shadow25)
        Me.txtVorgangart4.Size = New System.Drawing.Size(19, 20)
        Me.VisualExtender.SetStyleSource(Me.txtVorgangart4, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Inherit)
        Me.txtVorgangart4.TabIndex = 16
        '
        'txtVorgangart3
        '
        Caption25.Description = ""
        Caption25.Text = "Caption"
        Caption25.Underline = False
        Caption25.VisibleCaption = False
        Caption25.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.txtVorgangart3, Caption25)
        Flag25.Visible = False
        Me.VisualExtender.SetFlag(Me.txtVorgangart3, Flag25)
        Hyperlink25.Visible = False
        Me.VisualExtender.SetHyperlink(Me.txtVorgangart3, Hyperlink25)
        Me.txtVorgangart3.Location = New System.Drawing.Point(699, 72)
        Me.txtVorgangart3.Name = "txtVorgangart3"
        RequiredSign25.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.txtVorgangart3, RequiredSign25)
        Shadow26.Visible = False
        Me.VisualExtender.SetShadow(Me.txtVorgangart3, Shadow26)
        Me.txtVorgangart3.Size = New System.Drawing.Size(19, 20)
        Me.VisualExtender.SetStyleSource(Me.txtVorgangart3, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Inherit)
        Me.txtVorgangart3.TabIndex = 15
        '
        'txtVorgangart2
        '
        Caption26.Description = ""
        Caption26.Text = "Caption"
        Caption26.Underline = False
        Caption26.VisibleCaption = False
        Caption26.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.txtVorgangart2, Caption26)
        Flag26.Visible = False
        Me.VisualExtender.SetFlag(Me.txtVorgangart2, Flag26)
        Hyperlink26.Visible = False
        Me.VisualExtender.SetHyperlink(Me.txtVorgangart2, Hyperlink26)
        Me.txtVorgangart2.Location = New System.Drawing.Point(699, 46)
        Me.txtVorgangart2.Name = "txtVorgangart2"
        RequiredSign26.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.txtVorgangart2, RequiredSign26)
        Shadow27.Visible = False
        Me.VisualExtender.SetShadow(Me.txtVorgangart2, Shadow27)
        Me.txtVorgangart2.Size = New System.Drawing.Size(19, 20)
        Me.VisualExtender.SetStyleSource(Me.txtVorgangart2, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Inherit)
        Me.txtVorgangart2.TabIndex = 14
        '
        'txtVorgangart1
        '
        Caption27.Description = ""
        Caption27.Text = "Caption"
        Caption27.Underline = False
        Caption27.VisibleCaption = False
        Caption27.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.txtVorgangart1, Caption27)
        Flag27.Visible = False
        Me.VisualExtender.SetFlag(Me.txtVorgangart1, Flag27)
        Hyperlink27.Visible = False
        Me.VisualExtender.SetHyperlink(Me.txtVorgangart1, Hyperlink27)
        Me.txtVorgangart1.Location = New System.Drawing.Point(699, 20)
        Me.txtVorgangart1.Name = "txtVorgangart1"
        RequiredSign27.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.txtVorgangart1, RequiredSign27)
        Shadow28.Visible = False
        Me.VisualExtender.SetShadow(Me.txtVorgangart1, Shadow28)
        Me.txtVorgangart1.Size = New System.Drawing.Size(19, 20)
        Me.VisualExtender.SetStyleSource(Me.txtVorgangart1, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Inherit)
        Me.txtVorgangart1.TabIndex = 13
        '
        'ComboGeschaeftsart4
        '
        Me.ComboGeschaeftsart4.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboGeschaeftsart4.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Caption28.Description = ""
        Caption28.Text = "Caption"
        Caption28.Underline = False
        Caption28.VisibleCaption = False
        Caption28.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.ComboGeschaeftsart4, Caption28)
        Me.ComboGeschaeftsart4.Description = Nothing
        Me.ComboGeschaeftsart4.DropDownMode = PureComponents.EntrySet.Controls.DropDownMode.ComboBox
        Me.ComboGeschaeftsart4.DropDownVisibleItems = 8
        Me.ComboGeschaeftsart4.DropDownWidth = 600
        Flag28.Visible = False
        Me.VisualExtender.SetFlag(Me.ComboGeschaeftsart4, Flag28)
        Hyperlink28.Visible = False
        Me.VisualExtender.SetHyperlink(Me.ComboGeschaeftsart4, Hyperlink28)
        Mark15.Style = MarkStyle17
        Me.ComboGeschaeftsart4.LeftMark = Mark15
        Me.ComboGeschaeftsart4.Location = New System.Drawing.Point(481, 98)
        Me.ComboGeschaeftsart4.Name = "ComboGeschaeftsart4"
        Me.ComboGeschaeftsart4.ReadOnly = True
        RequiredSign28.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.ComboGeschaeftsart4, RequiredSign28)
        Mark16.Style = MarkStyle18
        Me.ComboGeschaeftsart4.RightMark = Mark16
        ScreenTip9.BackColor = System.Drawing.Color.WhiteSmoke
        ScreenTip9.BorderColor = System.Drawing.Color.DarkGray
        ScreenTip9.FadeColor = System.Drawing.Color.White
        ScreenTip9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        ScreenTip9.ForeColor = System.Drawing.Color.Black
        Me.ComboGeschaeftsart4.ScreenTip = ScreenTip9
        Shadow29.Visible = False
        Me.VisualExtender.SetShadow(Me.ComboGeschaeftsart4, Shadow29)
        Me.ComboGeschaeftsart4.Size = New System.Drawing.Size(213, 20)
        Me.ComboGeschaeftsart4.StickyLabel = StickyLabel9
        ComboBoxStyle8.FillStyle = PureComponents.EntrySet.FillStyle.Solid
        ComboBoxStyleList8.ItemStyle = ComboBoxStyleListItem8
        ComboBoxStyle8.ListStyle = ComboBoxStyleList8
        ControlProgressStyle9.BackColor = System.Drawing.Color.FromArgb(187, 220, 187)
        ControlProgressStyle9.FadeColor = System.Drawing.Color.White
        ComboBoxStyle8.ProgressStyle = ControlProgressStyle9
        Me.ComboGeschaeftsart4.Style = ComboBoxStyle8
        Me.VisualExtender.SetStyleSource(Me.ComboGeschaeftsart4, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Inherit)
        Me.ComboGeschaeftsart4.TabIndex = 11
        '
        'ComboGeschaeftsart3
        '
        Me.ComboGeschaeftsart3.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboGeschaeftsart3.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Caption29.Description = ""
        Caption29.Text = "Caption"
        Caption29.Underline = False
        Caption29.VisibleCaption = False
        Caption29.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.ComboGeschaeftsart3, Caption29)
        Me.ComboGeschaeftsart3.Description = Nothing
        Me.ComboGeschaeftsart3.DropDownMode = PureComponents.EntrySet.Controls.DropDownMode.ComboBox
        Me.ComboGeschaeftsart3.DropDownVisibleItems = 8
        Me.ComboGeschaeftsart3.DropDownWidth = 600
        Flag29.Visible = False
        Me.VisualExtender.SetFlag(Me.ComboGeschaeftsart3, Flag29)
        Hyperlink29.Visible = False
        Me.VisualExtender.SetHyperlink(Me.ComboGeschaeftsart3, Hyperlink29)
        Mark17.Style = MarkStyle19
        Me.ComboGeschaeftsart3.LeftMark = Mark17
        Me.ComboGeschaeftsart3.Location = New System.Drawing.Point(481, 72)
        Me.ComboGeschaeftsart3.Name = "ComboGeschaeftsart3"
        Me.ComboGeschaeftsart3.ReadOnly = True
        RequiredSign29.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.ComboGeschaeftsart3, RequiredSign29)
        Mark18.Style = MarkStyle20
        Me.ComboGeschaeftsart3.RightMark = Mark18
        ScreenTip10.BackColor = System.Drawing.Color.WhiteSmoke
        ScreenTip10.BorderColor = System.Drawing.Color.DarkGray
        ScreenTip10.FadeColor = System.Drawing.Color.White
        ScreenTip10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        ScreenTip10.ForeColor = System.Drawing.Color.Black
        Me.ComboGeschaeftsart3.ScreenTip = ScreenTip10
        Shadow30.Visible = False
        Me.VisualExtender.SetShadow(Me.ComboGeschaeftsart3, Shadow30)
        Me.ComboGeschaeftsart3.Size = New System.Drawing.Size(213, 20)
        Me.ComboGeschaeftsart3.StickyLabel = StickyLabel10
        ComboBoxStyle9.FillStyle = PureComponents.EntrySet.FillStyle.Solid
        ComboBoxStyleList9.ItemStyle = ComboBoxStyleListItem9
        ComboBoxStyle9.ListStyle = ComboBoxStyleList9
        ControlProgressStyle10.BackColor = System.Drawing.Color.FromArgb(187, 220, 187)
        ControlProgressStyle10.FadeColor = System.Drawing.Color.White
        ComboBoxStyle9.ProgressStyle = ControlProgressStyle10
        Me.ComboGeschaeftsart3.Style = ComboBoxStyle9
        Me.VisualExtender.SetStyleSource(Me.ComboGeschaeftsart3, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Inherit)
        Me.ComboGeschaeftsart3.TabIndex = 8
        '
        'ComboGeschaeftsart2
        '
        Me.ComboGeschaeftsart2.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboGeschaeftsart2.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Caption30.Description = ""
        Caption30.Text = "Caption"
        Caption30.Underline = False
        Caption30.VisibleCaption = False
        Caption30.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.ComboGeschaeftsart2, Caption30)
        Me.ComboGeschaeftsart2.Description = Nothing
        Me.ComboGeschaeftsart2.DropDownMode = PureComponents.EntrySet.Controls.DropDownMode.ComboBox
        Me.ComboGeschaeftsart2.DropDownVisibleItems = 8
        Me.ComboGeschaeftsart2.DropDownWidth = 600
        Flag30.Visible = False
        Me.VisualExtender.SetFlag(Me.ComboGeschaeftsart2, Flag30)
        Hyperlink30.Visible = False
        Me.VisualExtender.SetHyperlink(Me.ComboGeschaeftsart2, Hyperlink30)
        Mark19.Style = MarkStyle21
        Me.ComboGeschaeftsart2.LeftMark = Mark19
        Me.ComboGeschaeftsart2.Location = New System.Drawing.Point(481, 46)
        Me.ComboGeschaeftsart2.Name = "ComboGeschaeftsart2"
        Me.ComboGeschaeftsart2.ReadOnly = True
        RequiredSign30.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.ComboGeschaeftsart2, RequiredSign30)
        Mark20.Style = MarkStyle22
        Me.ComboGeschaeftsart2.RightMark = Mark20
        ScreenTip11.BackColor = System.Drawing.Color.WhiteSmoke
        ScreenTip11.BorderColor = System.Drawing.Color.DarkGray
        ScreenTip11.FadeColor = System.Drawing.Color.White
        ScreenTip11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        ScreenTip11.ForeColor = System.Drawing.Color.Black
        Me.ComboGeschaeftsart2.ScreenTip = ScreenTip11
        Shadow31.Visible = False
        Me.VisualExtender.SetShadow(Me.ComboGeschaeftsart2, Shadow31)
        Me.ComboGeschaeftsart2.Size = New System.Drawing.Size(213, 20)
        Me.ComboGeschaeftsart2.StickyLabel = StickyLabel11
        ComboBoxStyle10.FillStyle = PureComponents.EntrySet.FillStyle.Solid
        ComboBoxStyleList10.ItemStyle = ComboBoxStyleListItem10
        ComboBoxStyle10.ListStyle = ComboBoxStyleList10
        ControlProgressStyle11.BackColor = System.Drawing.Color.FromArgb(187, 220, 187)
        ControlProgressStyle11.FadeColor = System.Drawing.Color.White
        ComboBoxStyle10.ProgressStyle = ControlProgressStyle11
        Me.ComboGeschaeftsart2.Style = ComboBoxStyle10
        Me.VisualExtender.SetStyleSource(Me.ComboGeschaeftsart2, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Inherit)
        Me.ComboGeschaeftsart2.TabIndex = 5
        '
        'ComboGeschaeftsart1
        '
        Me.ComboGeschaeftsart1.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboGeschaeftsart1.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Caption31.Description = ""
        Caption31.Text = "Caption"
        Caption31.Underline = False
        Caption31.VisibleCaption = False
        Caption31.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.ComboGeschaeftsart1, Caption31)
        Me.ComboGeschaeftsart1.Description = Nothing
        Me.ComboGeschaeftsart1.DropDownMode = PureComponents.EntrySet.Controls.DropDownMode.ComboBox
        Me.ComboGeschaeftsart1.DropDownVisibleItems = 8
        Me.ComboGeschaeftsart1.DropDownWidth = 600
        Flag31.Visible = False
        Me.VisualExtender.SetFlag(Me.ComboGeschaeftsart1, Flag31)
        Hyperlink31.Visible = False
        Me.VisualExtender.SetHyperlink(Me.ComboGeschaeftsart1, Hyperlink31)
        Mark21.Style = MarkStyle23
        Me.ComboGeschaeftsart1.LeftMark = Mark21
        Me.ComboGeschaeftsart1.Location = New System.Drawing.Point(481, 20)
        Me.ComboGeschaeftsart1.Name = "ComboGeschaeftsart1"
        Me.ComboGeschaeftsart1.ReadOnly = True
        RequiredSign31.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.ComboGeschaeftsart1, RequiredSign31)
        Mark22.Style = MarkStyle24
        Me.ComboGeschaeftsart1.RightMark = Mark22
        ScreenTip12.BackColor = System.Drawing.Color.WhiteSmoke
        ScreenTip12.BorderColor = System.Drawing.Color.DarkGray
        ScreenTip12.FadeColor = System.Drawing.Color.White
        ScreenTip12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        ScreenTip12.ForeColor = System.Drawing.Color.Black
        Me.ComboGeschaeftsart1.ScreenTip = ScreenTip12
        Shadow32.Visible = False
        Me.VisualExtender.SetShadow(Me.ComboGeschaeftsart1, Shadow32)
        Me.ComboGeschaeftsart1.Size = New System.Drawing.Size(213, 20)
        Me.ComboGeschaeftsart1.StickyLabel = StickyLabel12
        ComboBoxStyle11.FillStyle = PureComponents.EntrySet.FillStyle.Solid
        ComboBoxStyleList11.ItemStyle = ComboBoxStyleListItem11
        ComboBoxStyle11.ListStyle = ComboBoxStyleList11
        ControlProgressStyle12.BackColor = System.Drawing.Color.FromArgb(187, 220, 187)
        ControlProgressStyle12.FadeColor = System.Drawing.Color.White
        ComboBoxStyle11.ProgressStyle = ControlProgressStyle12
        Me.ComboGeschaeftsart1.Style = ComboBoxStyle11
        Me.VisualExtender.SetStyleSource(Me.ComboGeschaeftsart1, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Inherit)
        Me.ComboGeschaeftsart1.TabIndex = 2
        '
        'ComboVorgangart4
        '
        Me.ComboVorgangart4.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboVorgangart4.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Caption32.Description = ""
        Caption32.Text = "Caption"
        Caption32.Underline = False
        Caption32.VisibleCaption = False
        Caption32.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.ComboVorgangart4, Caption32)
        Me.ComboVorgangart4.Description = Nothing
        Me.ComboVorgangart4.DropDownMode = PureComponents.EntrySet.Controls.DropDownMode.ComboBox
        Flag32.Visible = False
        Me.VisualExtender.SetFlag(Me.ComboVorgangart4, Flag32)
        Hyperlink32.Visible = False
        Me.VisualExtender.SetHyperlink(Me.ComboVorgangart4, Hyperlink32)
        Mark23.Style = MarkStyle25
        Me.ComboVorgangart4.LeftMark = Mark23
        Me.ComboVorgangart4.Location = New System.Drawing.Point(282, 98)
        Me.ComboVorgangart4.Name = "ComboVorgangart4"
        Me.ComboVorgangart4.ReadOnly = True
        RequiredSign32.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.ComboVorgangart4, RequiredSign32)
        Mark24.Style = MarkStyle26
        Me.ComboVorgangart4.RightMark = Mark24
        ScreenTip13.BackColor = System.Drawing.Color.WhiteSmoke
        ScreenTip13.BorderColor = System.Drawing.Color.DarkGray
        ScreenTip13.FadeColor = System.Drawing.Color.White
        ScreenTip13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        ScreenTip13.ForeColor = System.Drawing.Color.Black
        Me.ComboVorgangart4.ScreenTip = ScreenTip13
        Shadow33.Visible = False
        Me.VisualExtender.SetShadow(Me.ComboVorgangart4, Shadow33)
        Me.ComboVorgangart4.Size = New System.Drawing.Size(193, 20)
        Me.ComboVorgangart4.Sorted = True
        Me.ComboVorgangart4.StickyLabel = StickyLabel13
        ComboBoxStyle12.FillStyle = PureComponents.EntrySet.FillStyle.Solid
        ComboBoxStyleList12.ItemStyle = ComboBoxStyleListItem12
        ComboBoxStyle12.ListStyle = ComboBoxStyleList12
        ControlProgressStyle13.BackColor = System.Drawing.Color.FromArgb(187, 220, 187)
        ControlProgressStyle13.FadeColor = System.Drawing.Color.White
        ComboBoxStyle12.ProgressStyle = ControlProgressStyle13
        Me.ComboVorgangart4.Style = ComboBoxStyle12
        Me.VisualExtender.SetStyleSource(Me.ComboVorgangart4, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Inherit)
        Me.ComboVorgangart4.TabIndex = 10
        Me.ComboVorgangart4.Tag = "INDIREKT"
        '
        'ComboVorgangart3
        '
        Me.ComboVorgangart3.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboVorgangart3.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Caption33.Description = ""
        Caption33.Text = "Caption"
        Caption33.Underline = False
        Caption33.VisibleCaption = False
        Caption33.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.ComboVorgangart3, Caption33)
        Me.ComboVorgangart3.Description = Nothing
        Me.ComboVorgangart3.DropDownMode = PureComponents.EntrySet.Controls.DropDownMode.ComboBox
        Flag33.Visible = False
        Me.VisualExtender.SetFlag(Me.ComboVorgangart3, Flag33)
        Hyperlink33.Visible = False
        Me.VisualExtender.SetHyperlink(Me.ComboVorgangart3, Hyperlink33)
        Mark25.Style = MarkStyle27
        Me.ComboVorgangart3.LeftMark = Mark25
        Me.ComboVorgangart3.Location = New System.Drawing.Point(282, 72)
        Me.ComboVorgangart3.Name = "ComboVorgangart3"
        Me.ComboVorgangart3.ReadOnly = True
        RequiredSign33.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.ComboVorgangart3, RequiredSign33)
        Mark26.Style = MarkStyle28
        Me.ComboVorgangart3.RightMark = Mark26
        ScreenTip14.BackColor = System.Drawing.Color.WhiteSmoke
        ScreenTip14.BorderColor = System.Drawing.Color.DarkGray
        ScreenTip14.FadeColor = System.Drawing.Color.White
        ScreenTip14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        ScreenTip14.ForeColor = System.Drawing.Color.Black
        Me.ComboVorgangart3.ScreenTip = ScreenTip14
        Shadow34.Visible = False
        Me.VisualExtender.SetShadow(Me.ComboVorgangart3, Shadow34)
        Me.ComboVorgangart3.Size = New System.Drawing.Size(193, 20)
        Me.ComboVorgangart3.Sorted = True
        Me.ComboVorgangart3.StickyLabel = StickyLabel14
        ComboBoxStyle13.FillStyle = PureComponents.EntrySet.FillStyle.Solid
        ComboBoxStyleList13.ItemStyle = ComboBoxStyleListItem13
        ComboBoxStyle13.ListStyle = ComboBoxStyleList13
        ControlProgressStyle14.BackColor = System.Drawing.Color.FromArgb(187, 220, 187)
        ControlProgressStyle14.FadeColor = System.Drawing.Color.White
        ComboBoxStyle13.ProgressStyle = ControlProgressStyle14
        Me.ComboVorgangart3.Style = ComboBoxStyle13
        Me.VisualExtender.SetStyleSource(Me.ComboVorgangart3, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Inherit)
        Me.ComboVorgangart3.TabIndex = 7
        Me.ComboVorgangart3.Tag = "INDIREKT"
        '
        'ComboVorgangart2
        '
        Me.ComboVorgangart2.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboVorgangart2.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Caption34.Description = ""
        Caption34.Text = "Caption"
        Caption34.Underline = False
        Caption34.VisibleCaption = False
        Caption34.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.ComboVorgangart2, Caption34)
        Me.ComboVorgangart2.Description = Nothing
        Me.ComboVorgangart2.DropDownMode = PureComponents.EntrySet.Controls.DropDownMode.ComboBox
        Flag34.Visible = False
        Me.VisualExtender.SetFlag(Me.ComboVorgangart2, Flag34)
        Hyperlink34.Visible = False
        Me.VisualExtender.SetHyperlink(Me.ComboVorgangart2, Hyperlink34)
        Mark27.Style = MarkStyle29
        Me.ComboVorgangart2.LeftMark = Mark27
        Me.ComboVorgangart2.Location = New System.Drawing.Point(282, 46)
        Me.ComboVorgangart2.Name = "ComboVorgangart2"
        Me.ComboVorgangart2.ReadOnly = True
        RequiredSign34.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.ComboVorgangart2, RequiredSign34)
        Mark28.Style = MarkStyle30
        Me.ComboVorgangart2.RightMark = Mark28
        ScreenTip15.BackColor = System.Drawing.Color.WhiteSmoke
        ScreenTip15.BorderColor = System.Drawing.Color.DarkGray
        ScreenTip15.FadeColor = System.Drawing.Color.White
        ScreenTip15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        ScreenTip15.ForeColor = System.Drawing.Color.Black
        Me.ComboVorgangart2.ScreenTip = ScreenTip15
        Shadow35.Visible = False
        Me.VisualExtender.SetShadow(Me.ComboVorgangart2, Shadow35)
        Me.ComboVorgangart2.Size = New System.Drawing.Size(193, 20)
        Me.ComboVorgangart2.Sorted = True
        Me.ComboVorgangart2.StickyLabel = StickyLabel15
        ComboBoxStyle14.FillStyle = PureComponents.EntrySet.FillStyle.Solid
        ComboBoxStyleList14.ItemStyle = ComboBoxStyleListItem14
        ComboBoxStyle14.ListStyle = ComboBoxStyleList14
        ControlProgressStyle15.BackColor = System.Drawing.Color.FromArgb(187, 220, 187)
        ControlProgressStyle15.FadeColor = System.Drawing.Color.White
        ComboBoxStyle14.ProgressStyle = ControlProgressStyle15
        Me.ComboVorgangart2.Style = ComboBoxStyle14
        Me.VisualExtender.SetStyleSource(Me.ComboVorgangart2, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Inherit)
        Me.ComboVorgangart2.TabIndex = 4
        Me.ComboVorgangart2.Tag = "INDIREKT"
        '
        'ComboVorgangart1
        '
        Me.ComboVorgangart1.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboVorgangart1.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Caption35.Description = ""
        Caption35.Text = "Caption"
        Caption35.Underline = False
        Caption35.VisibleCaption = False
        Caption35.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.ComboVorgangart1, Caption35)
        Me.ComboVorgangart1.Description = Nothing
        Me.ComboVorgangart1.DropDownMode = PureComponents.EntrySet.Controls.DropDownMode.ComboBox
        Flag35.Visible = False
        Me.VisualExtender.SetFlag(Me.ComboVorgangart1, Flag35)
        Hyperlink35.Visible = False
        Me.VisualExtender.SetHyperlink(Me.ComboVorgangart1, Hyperlink35)
        Mark29.Style = MarkStyle31
        Me.ComboVorgangart1.LeftMark = Mark29
        Me.ComboVorgangart1.Location = New System.Drawing.Point(282, 20)
        Me.ComboVorgangart1.Name = "ComboVorgangart1"
        Me.ComboVorgangart1.ReadOnly = True
        RequiredSign35.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.ComboVorgangart1, RequiredSign35)
        Mark30.Style = MarkStyle32
        Me.ComboVorgangart1.RightMark = Mark30
        ScreenTip16.BackColor = System.Drawing.Color.WhiteSmoke
        ScreenTip16.BorderColor = System.Drawing.Color.DarkGray
        ScreenTip16.FadeColor = System.Drawing.Color.White
        ScreenTip16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        ScreenTip16.ForeColor = System.Drawing.Color.Black
        Me.ComboVorgangart1.ScreenTip = ScreenTip16
        Shadow36.Visible = False
        Me.VisualExtender.SetShadow(Me.ComboVorgangart1, Shadow36)
        Me.ComboVorgangart1.Size = New System.Drawing.Size(193, 20)
        Me.ComboVorgangart1.Sorted = True
        Me.ComboVorgangart1.StickyLabel = StickyLabel16
        ComboBoxStyle15.FillStyle = PureComponents.EntrySet.FillStyle.Solid
        ComboBoxStyleList15.ItemStyle = ComboBoxStyleListItem15
        ComboBoxStyle15.ListStyle = ComboBoxStyleList15
        ControlProgressStyle16.BackColor = System.Drawing.Color.FromArgb(187, 220, 187)
        ControlProgressStyle16.FadeColor = System.Drawing.Color.White
        ComboBoxStyle15.ProgressStyle = ControlProgressStyle16
        Me.ComboVorgangart1.Style = ComboBoxStyle15
        Me.VisualExtender.SetStyleSource(Me.ComboVorgangart1, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Inherit)
        Me.ComboVorgangart1.TabIndex = 1
        Me.ComboVorgangart1.Tag = "INDIREKT"
        '
        'chkVorgangCheck4
        '
        Caption36.Description = ""
        Caption36.Text = "Caption"
        Caption36.Underline = False
        Caption36.VisibleCaption = False
        Caption36.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.chkVorgangCheck4, Caption36)
        Me.chkVorgangCheck4.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkVorgangCheck4.Description = Nothing
        Flag36.Visible = False
        Me.VisualExtender.SetFlag(Me.chkVorgangCheck4, Flag36)
        Hyperlink36.Visible = False
        Me.VisualExtender.SetHyperlink(Me.chkVorgangCheck4, Hyperlink36)
        Me.chkVorgangCheck4.Location = New System.Drawing.Point(3, 98)
        Me.chkVorgangCheck4.Name = "chkVorgangCheck4"
        RequiredSign36.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.chkVorgangCheck4, RequiredSign36)
        Shadow37.Visible = False
        Me.VisualExtender.SetShadow(Me.chkVorgangCheck4, Shadow37)
        Me.chkVorgangCheck4.Size = New System.Drawing.Size(273, 20)
        CheckBoxStyle1.CheckStyle = CheckSignStyle1
        CheckBoxStyle1.LabelStyle = CheckBoxLabelStyle1
        Me.chkVorgangCheck4.Style = CheckBoxStyle1
        Me.VisualExtender.SetStyleSource(Me.chkVorgangCheck4, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Inherit)
        Me.chkVorgangCheck4.TabIndex = 9
        Me.chkVorgangCheck4.Text = "Vorgang 4 prüfen?"
        Me.chkVorgangCheck4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkVorgangCheck4.ValueForCheck = "1"
        Me.chkVorgangCheck4.ValueForUncheck = "0"
        '
        'chkVorgangCheck3
        '
        Caption37.Description = ""
        Caption37.Text = "Caption"
        Caption37.Underline = False
        Caption37.VisibleCaption = False
        Caption37.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.chkVorgangCheck3, Caption37)
        Me.chkVorgangCheck3.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkVorgangCheck3.Description = Nothing
        Flag37.Visible = False
        Me.VisualExtender.SetFlag(Me.chkVorgangCheck3, Flag37)
        Hyperlink37.Visible = False
        Me.VisualExtender.SetHyperlink(Me.chkVorgangCheck3, Hyperlink37)
        Me.chkVorgangCheck3.Location = New System.Drawing.Point(3, 72)
        Me.chkVorgangCheck3.Name = "chkVorgangCheck3"
        RequiredSign37.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.chkVorgangCheck3, RequiredSign37)
        Shadow38.Visible = False
        Me.VisualExtender.SetShadow(Me.chkVorgangCheck3, Shadow38)
        Me.chkVorgangCheck3.Size = New System.Drawing.Size(273, 20)
        CheckBoxStyle2.CheckStyle = CheckSignStyle2
        CheckBoxStyle2.LabelStyle = CheckBoxLabelStyle2
        Me.chkVorgangCheck3.Style = CheckBoxStyle2
        Me.VisualExtender.SetStyleSource(Me.chkVorgangCheck3, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Inherit)
        Me.chkVorgangCheck3.TabIndex = 6
        Me.chkVorgangCheck3.Text = "Vorgang 3 prüfen?"
        Me.chkVorgangCheck3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkVorgangCheck3.ValueForCheck = "1"
        Me.chkVorgangCheck3.ValueForUncheck = "0"
        '
        'chkVorgangCheck2
        '
        Caption38.Description = ""
        Caption38.Text = "Caption"
        Caption38.Underline = False
        Caption38.VisibleCaption = False
        Caption38.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.chkVorgangCheck2, Caption38)
        Me.chkVorgangCheck2.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkVorgangCheck2.Description = Nothing
        Flag38.Visible = False
        Me.VisualExtender.SetFlag(Me.chkVorgangCheck2, Flag38)
        Hyperlink38.Visible = False
        Me.VisualExtender.SetHyperlink(Me.chkVorgangCheck2, Hyperlink38)
        Me.chkVorgangCheck2.Location = New System.Drawing.Point(3, 46)
        Me.chkVorgangCheck2.Name = "chkVorgangCheck2"
        RequiredSign38.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.chkVorgangCheck2, RequiredSign38)
        Shadow39.Visible = False
        Me.VisualExtender.SetShadow(Me.chkVorgangCheck2, Shadow39)
        Me.chkVorgangCheck2.Size = New System.Drawing.Size(273, 20)
        CheckBoxStyle3.CheckStyle = CheckSignStyle3
        CheckBoxStyle3.LabelStyle = CheckBoxLabelStyle3
        Me.chkVorgangCheck2.Style = CheckBoxStyle3
        Me.VisualExtender.SetStyleSource(Me.chkVorgangCheck2, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Inherit)
        Me.chkVorgangCheck2.TabIndex = 3
        Me.chkVorgangCheck2.Text = "Vorgang 2 (Reparaturen / Rücksendungen) prüfen?"
        Me.chkVorgangCheck2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkVorgangCheck2.ValueForCheck = "1"
        Me.chkVorgangCheck2.ValueForUncheck = "0"
        '
        'chkVorgangCheck1
        '
        Caption39.Description = ""
        Caption39.Text = "Caption"
        Caption39.Underline = False
        Caption39.VisibleCaption = False
        Caption39.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.chkVorgangCheck1, Caption39)
        Me.chkVorgangCheck1.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkVorgangCheck1.Description = Nothing
        Flag39.Visible = False
        Me.VisualExtender.SetFlag(Me.chkVorgangCheck1, Flag39)
        Hyperlink39.Visible = False
        Me.VisualExtender.SetHyperlink(Me.chkVorgangCheck1, Hyperlink39)
        Me.chkVorgangCheck1.Location = New System.Drawing.Point(3, 20)
        Me.chkVorgangCheck1.Name = "chkVorgangCheck1"
        RequiredSign39.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.chkVorgangCheck1, RequiredSign39)
        Shadow40.Visible = False
        Me.VisualExtender.SetShadow(Me.chkVorgangCheck1, Shadow40)
        Me.chkVorgangCheck1.Size = New System.Drawing.Size(273, 20)
        CheckBoxStyle4.CheckStyle = CheckSignStyle4
        CheckBoxStyle4.LabelStyle = CheckBoxLabelStyle4
        Me.chkVorgangCheck1.Style = CheckBoxStyle4
        Me.VisualExtender.SetStyleSource(Me.chkVorgangCheck1, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Inherit)
        Me.chkVorgangCheck1.TabIndex = 0
        Me.chkVorgangCheck1.Text = "Vorgang 1 (Rechnungen) prüfen?"
        Me.chkVorgangCheck1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkVorgangCheck1.ValueForCheck = "1"
        Me.chkVorgangCheck1.ValueForUncheck = "0"
        '
        'GroupBoxMeldeverfahren
        '
        Caption40.Description = ""
        Caption40.Text = "Caption"
        Caption40.Underline = False
        Caption40.VisibleCaption = False
        Caption40.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.GroupBoxMeldeverfahren, Caption40)
        Me.GroupBoxMeldeverfahren.Controls.Add(Me.txtMeldeverfahrenImport)
        Me.GroupBoxMeldeverfahren.Controls.Add(Me.txtMeldeverfahrenExport)
        Me.GroupBoxMeldeverfahren.Controls.Add(Me.TCMeldeverfahren)
        Flag40.Visible = False
        Me.VisualExtender.SetFlag(Me.GroupBoxMeldeverfahren, Flag40)
        Hyperlink40.Visible = False
        Me.VisualExtender.SetHyperlink(Me.GroupBoxMeldeverfahren, Hyperlink40)
        Me.GroupBoxMeldeverfahren.Location = New System.Drawing.Point(12, 303)
        Me.GroupBoxMeldeverfahren.Name = "GroupBoxMeldeverfahren"
        RequiredSign40.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.GroupBoxMeldeverfahren, RequiredSign40)
        Shadow41.Visible = False
        Me.VisualExtender.SetShadow(Me.GroupBoxMeldeverfahren, Shadow41)
        Me.GroupBoxMeldeverfahren.Size = New System.Drawing.Size(727, 194)
        GroupBoxStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        GroupBoxStyle4.HeaderStyle = GroupBoxHeaderStyle4
        Me.GroupBoxMeldeverfahren.Style = GroupBoxStyle4
        Me.VisualExtender.SetStyleSource(Me.GroupBoxMeldeverfahren, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Inherit)
        Me.GroupBoxMeldeverfahren.TabIndex = 13
        Me.GroupBoxMeldeverfahren.Text = "Meldeverfahren"
        '
        'txtMeldeverfahrenImport
        '
        Caption41.Description = ""
        Caption41.Text = "Caption"
        Caption41.Underline = False
        Caption41.VisibleCaption = False
        Caption41.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.txtMeldeverfahrenImport, Caption41)
        Flag41.Visible = False
        Me.VisualExtender.SetFlag(Me.txtMeldeverfahrenImport, Flag41)
        Hyperlink41.Visible = False
        Me.VisualExtender.SetHyperlink(Me.txtMeldeverfahrenImport, Hyperlink41)
        Me.txtMeldeverfahrenImport.Location = New System.Drawing.Point(460, 12)
        Me.txtMeldeverfahrenImport.Name = "txtMeldeverfahrenImport"
        RequiredSign41.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.txtMeldeverfahrenImport, RequiredSign41)
        Shadow42.Visible = False
        Me.VisualExtender.SetShadow(Me.txtMeldeverfahrenImport, Shadow42)
        Me.txtMeldeverfahrenImport.Size = New System.Drawing.Size(48, 20)
        Me.VisualExtender.SetStyleSource(Me.txtMeldeverfahrenImport, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Inherit)
        Me.txtMeldeverfahrenImport.TabIndex = 3
        '
        'txtMeldeverfahrenExport
        '
        Caption42.Description = ""
        Caption42.Text = "Caption"
        Caption42.Underline = False
        Caption42.VisibleCaption = False
        Caption42.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.txtMeldeverfahrenExport, Caption42)
        Flag42.Visible = False
        Me.VisualExtender.SetFlag(Me.txtMeldeverfahrenExport, Flag42)
        Hyperlink42.Visible = False
        Me.VisualExtender.SetHyperlink(Me.txtMeldeverfahrenExport, Hyperlink42)
        Me.txtMeldeverfahrenExport.Location = New System.Drawing.Point(379, 12)
        Me.txtMeldeverfahrenExport.Name = "txtMeldeverfahrenExport"
        RequiredSign42.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.txtMeldeverfahrenExport, RequiredSign42)
        Shadow43.Visible = False
        Me.VisualExtender.SetShadow(Me.txtMeldeverfahrenExport, Shadow43)
        Me.txtMeldeverfahrenExport.Size = New System.Drawing.Size(48, 20)
        Me.VisualExtender.SetStyleSource(Me.txtMeldeverfahrenExport, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Inherit)
        Me.txtMeldeverfahrenExport.TabIndex = 2
        '
        'TCMeldeverfahren
        '
        Caption43.Description = ""
        Caption43.Text = "Caption"
        Caption43.Underline = False
        Caption43.VisibleCaption = False
        Caption43.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.TCMeldeverfahren, Caption43)
        Me.TCMeldeverfahren.Controls.Add(Me.TPExport)
        Flag43.Visible = False
        Me.VisualExtender.SetFlag(Me.TCMeldeverfahren, Flag43)
        Hyperlink43.Visible = False
        Me.VisualExtender.SetHyperlink(Me.TCMeldeverfahren, Hyperlink43)
        Me.TCMeldeverfahren.Location = New System.Drawing.Point(12, 25)
        Me.TCMeldeverfahren.Name = "TCMeldeverfahren"
        Me.TCMeldeverfahren.Pages.AddRange(New PureComponents.EntrySet.Controls.TabPage() {Me.TPExport, Me.TPImport})
        RequiredSign43.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.TCMeldeverfahren, RequiredSign43)
        Shadow44.Visible = False
        Me.VisualExtender.SetShadow(Me.TCMeldeverfahren, Shadow44)
        Me.TCMeldeverfahren.Size = New System.Drawing.Size(706, 166)
        TabControlStyle1.TabButtonStyle = TabButtonStyle1
        Me.TCMeldeverfahren.Style = TabControlStyle1
        Me.VisualExtender.SetStyleSource(Me.TCMeldeverfahren, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Inherit)
        Me.TCMeldeverfahren.TabIndex = 1
        '
        'TPExport
        '
        Caption44.Description = ""
        Caption44.Text = "Caption"
        Caption44.Underline = False
        Caption44.VisibleCaption = False
        Caption44.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.TPExport, Caption44)
        Me.TPExport.Controls.Add(Me.ComboInfoblattbezeichnung)
        Me.TPExport.Controls.Add(Me.lblInfoblattbezeichnung)
        Me.TPExport.Controls.Add(Me.RadExportRechLand)
        Me.TPExport.Controls.Add(Me.RadExportLiefland)
        Me.TPExport.Controls.Add(Me.RadExportInfoblatt)
        Flag44.Visible = False
        Me.VisualExtender.SetFlag(Me.TPExport, Flag44)
        Hyperlink44.Visible = False
        Me.VisualExtender.SetHyperlink(Me.TPExport, Hyperlink44)
        Me.TPExport.Location = New System.Drawing.Point(1, 22)
        Me.TPExport.Name = "TPExport"
        RequiredSign44.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.TPExport, RequiredSign44)
        Shadow45.Visible = False
        Me.VisualExtender.SetShadow(Me.TPExport, Shadow45)
        Me.TPExport.Size = New System.Drawing.Size(704, 143)
        TabControlStyle2.TabButtonStyle = TabButtonStyle2
        Me.TPExport.Style = TabControlStyle2
        Me.VisualExtender.SetStyleSource(Me.TPExport, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Inherit)
        Me.TPExport.TabIndex = 0
        Me.TPExport.Text = "Export von Waren"
        '
        'ComboInfoblattbezeichnung
        '
        Me.ComboInfoblattbezeichnung.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboInfoblattbezeichnung.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Caption45.Description = ""
        Caption45.Text = "Caption"
        Caption45.Underline = False
        Caption45.VisibleCaption = False
        Caption45.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.ComboInfoblattbezeichnung, Caption45)
        Me.ComboInfoblattbezeichnung.Description = Nothing
        Me.ComboInfoblattbezeichnung.DropDownMode = PureComponents.EntrySet.Controls.DropDownMode.ComboBox
        Flag45.Visible = False
        Me.VisualExtender.SetFlag(Me.ComboInfoblattbezeichnung, Flag45)
        Hyperlink45.Visible = False
        Me.VisualExtender.SetHyperlink(Me.ComboInfoblattbezeichnung, Hyperlink45)
        Mark31.Style = MarkStyle33
        Me.ComboInfoblattbezeichnung.LeftMark = Mark31
        Me.ComboInfoblattbezeichnung.Location = New System.Drawing.Point(431, 116)
        Me.ComboInfoblattbezeichnung.Name = "ComboInfoblattbezeichnung"
        Me.ComboInfoblattbezeichnung.ReadOnly = True
        RequiredSign45.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.ComboInfoblattbezeichnung, RequiredSign45)
        Mark32.Style = MarkStyle34
        Me.ComboInfoblattbezeichnung.RightMark = Mark32
        ScreenTip17.BackColor = System.Drawing.Color.WhiteSmoke
        ScreenTip17.BorderColor = System.Drawing.Color.DarkGray
        ScreenTip17.FadeColor = System.Drawing.Color.White
        ScreenTip17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        ScreenTip17.ForeColor = System.Drawing.Color.Black
        Me.ComboInfoblattbezeichnung.ScreenTip = ScreenTip17
        Shadow46.Visible = False
        Me.VisualExtender.SetShadow(Me.ComboInfoblattbezeichnung, Shadow46)
        Me.ComboInfoblattbezeichnung.Size = New System.Drawing.Size(260, 20)
        Me.ComboInfoblattbezeichnung.Sorted = True
        Me.ComboInfoblattbezeichnung.StickyLabel = StickyLabel17
        ComboBoxStyle16.FillStyle = PureComponents.EntrySet.FillStyle.Solid
        ComboBoxStyleList16.ItemStyle = ComboBoxStyleListItem16
        ComboBoxStyle16.ListStyle = ComboBoxStyleList16
        ControlProgressStyle17.BackColor = System.Drawing.Color.FromArgb(187, 220, 187)
        ControlProgressStyle17.FadeColor = System.Drawing.Color.White
        ComboBoxStyle16.ProgressStyle = ControlProgressStyle17
        Me.ComboInfoblattbezeichnung.Style = ComboBoxStyle16
        Me.VisualExtender.SetStyleSource(Me.ComboInfoblattbezeichnung, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Inherit)
        Me.ComboInfoblattbezeichnung.TabIndex = 14
        '
        'lblInfoblattbezeichnung
        '
        Me.lblInfoblattbezeichnung.BackColor = System.Drawing.Color.Transparent
        Caption46.Description = ""
        Caption46.Text = "Caption"
        Caption46.Underline = False
        Caption46.VisibleCaption = False
        Caption46.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.lblInfoblattbezeichnung, Caption46)
        Flag46.Visible = False
        Me.VisualExtender.SetFlag(Me.lblInfoblattbezeichnung, Flag46)
        Me.lblInfoblattbezeichnung.ForeColor = System.Drawing.Color.Black
        Hyperlink46.Visible = False
        Me.VisualExtender.SetHyperlink(Me.lblInfoblattbezeichnung, Hyperlink46)
        Me.lblInfoblattbezeichnung.Location = New System.Drawing.Point(370, 116)
        Me.lblInfoblattbezeichnung.Name = "lblInfoblattbezeichnung"
        RequiredSign46.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.lblInfoblattbezeichnung, RequiredSign46)
        Shadow47.Visible = False
        Me.VisualExtender.SetShadow(Me.lblInfoblattbezeichnung, Shadow47)
        Me.lblInfoblattbezeichnung.Size = New System.Drawing.Size(55, 20)
        LabelStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfoblattbezeichnung.Style = LabelStyle9
        Me.VisualExtender.SetStyleSource(Me.lblInfoblattbezeichnung, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Inherit)
        Me.lblInfoblattbezeichnung.TabIndex = 6
        Me.lblInfoblattbezeichnung.TabStop = False
        Me.lblInfoblattbezeichnung.Text = "Infoblatt:"
        '
        'RadExportRechLand
        '
        Caption47.Description = ""
        Caption47.Text = "Caption"
        Caption47.Underline = False
        Caption47.VisibleCaption = False
        Caption47.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.RadExportRechLand, Caption47)
        Me.RadExportRechLand.Description = Nothing
        Flag47.Visible = False
        Me.VisualExtender.SetFlag(Me.RadExportRechLand, Flag47)
        Hyperlink47.Visible = False
        Me.VisualExtender.SetHyperlink(Me.RadExportRechLand, Hyperlink47)
        Me.RadExportRechLand.Location = New System.Drawing.Point(14, 50)
        Me.RadExportRechLand.Name = "RadExportRechLand"
        RequiredSign47.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.RadExportRechLand, RequiredSign47)
        Shadow48.Visible = False
        Me.VisualExtender.SetShadow(Me.RadExportRechLand, Shadow48)
        Me.RadExportRechLand.Size = New System.Drawing.Size(677, 29)
        CheckBoxStyle5.CheckStyle = CheckSignStyle5
        CheckBoxStyle5.LabelStyle = CheckBoxLabelStyle5
        Me.RadExportRechLand.Style = CheckBoxStyle5
        Me.VisualExtender.SetStyleSource(Me.RadExportRechLand, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Inherit)
        Me.RadExportRechLand.TabIndex = 3
        Me.RadExportRechLand.Text = "Das Land der Rechnungsadresse wird als Meldeland benutzt. Soll der Vorgang NICHT " & _
            "gemeldet werden, dann tragen Sie in der Infoblatt-Bezeichnung das Wort NICHT ein" & _
            "!"
        '
        'RadExportLiefland
        '
        Caption48.Description = ""
        Caption48.Text = "Caption"
        Caption48.Underline = False
        Caption48.VisibleCaption = False
        Caption48.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.RadExportLiefland, Caption48)
        Me.RadExportLiefland.Description = Nothing
        Flag48.Visible = False
        Me.VisualExtender.SetFlag(Me.RadExportLiefland, Flag48)
        Hyperlink48.Visible = False
        Me.VisualExtender.SetHyperlink(Me.RadExportLiefland, Hyperlink48)
        Me.RadExportLiefland.Location = New System.Drawing.Point(14, 15)
        Me.RadExportLiefland.Name = "RadExportLiefland"
        RequiredSign48.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.RadExportLiefland, RequiredSign48)
        Shadow49.Visible = False
        Me.VisualExtender.SetShadow(Me.RadExportLiefland, Shadow49)
        Me.RadExportLiefland.Size = New System.Drawing.Size(677, 29)
        CheckBoxStyle6.CheckStyle = CheckSignStyle6
        CheckBoxStyle6.LabelStyle = CheckBoxLabelStyle6
        Me.RadExportLiefland.Style = CheckBoxStyle6
        Me.VisualExtender.SetStyleSource(Me.RadExportLiefland, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Inherit)
        Me.RadExportLiefland.TabIndex = 1
        Me.RadExportLiefland.Text = "Das Land der Lieferscheinadresse wird als Meldeland benutzt. Soll der Vorgang NIC" & _
            "HT gemeldet werden, dann tragen Sie in der Infoblatt-Bezeichnung das Wort NICHT " & _
            "ein!"
        '
        'RadExportInfoblatt
        '
        Caption49.Description = ""
        Caption49.Text = "Caption"
        Caption49.Underline = False
        Caption49.VisibleCaption = False
        Caption49.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.RadExportInfoblatt, Caption49)
        Me.RadExportInfoblatt.Description = Nothing
        Flag49.Visible = False
        Me.VisualExtender.SetFlag(Me.RadExportInfoblatt, Flag49)
        Hyperlink49.Visible = False
        Me.VisualExtender.SetHyperlink(Me.RadExportInfoblatt, Hyperlink49)
        Me.RadExportInfoblatt.Location = New System.Drawing.Point(14, 85)
        Me.RadExportInfoblatt.Name = "RadExportInfoblatt"
        RequiredSign49.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.RadExportInfoblatt, RequiredSign49)
        Shadow50.Visible = False
        Me.VisualExtender.SetShadow(Me.RadExportInfoblatt, Shadow50)
        Me.RadExportInfoblatt.Size = New System.Drawing.Size(677, 29)
        CheckBoxStyle7.CheckStyle = CheckSignStyle7
        CheckBoxStyle7.LabelStyle = CheckBoxLabelStyle7
        Me.RadExportInfoblatt.Style = CheckBoxStyle7
        Me.VisualExtender.SetStyleSource(Me.RadExportInfoblatt, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Inherit)
        Me.RadExportInfoblatt.TabIndex = 0
        Me.RadExportInfoblatt.Text = resources.GetString("RadExportInfoblatt.Text")
        '
        'TPImport
        '
        Caption50.Description = ""
        Caption50.Text = "Caption"
        Caption50.Underline = False
        Caption50.VisibleCaption = False
        Caption50.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.TPImport, Caption50)
        Me.TPImport.Controls.Add(Me.RadImportLiefland)
        Flag50.Visible = False
        Me.VisualExtender.SetFlag(Me.TPImport, Flag50)
        Hyperlink50.Visible = False
        Me.VisualExtender.SetHyperlink(Me.TPImport, Hyperlink50)
        Me.TPImport.Location = New System.Drawing.Point(1, 22)
        Me.TPImport.Name = "TPImport"
        RequiredSign50.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.TPImport, RequiredSign50)
        Shadow51.Visible = False
        Me.VisualExtender.SetShadow(Me.TPImport, Shadow51)
        Me.TPImport.Size = New System.Drawing.Size(704, 143)
        TabControlStyle3.TabButtonStyle = TabButtonStyle3
        Me.TPImport.Style = TabControlStyle3
        Me.VisualExtender.SetStyleSource(Me.TPImport, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Inherit)
        Me.TPImport.TabIndex = 1
        Me.TPImport.Text = "Import von Waren"
        '
        'RadImportLiefland
        '
        Caption51.Description = ""
        Caption51.Text = "Caption"
        Caption51.Underline = False
        Caption51.VisibleCaption = False
        Caption51.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.RadImportLiefland, Caption51)
        Me.RadImportLiefland.Description = Nothing
        Flag51.Visible = False
        Me.VisualExtender.SetFlag(Me.RadImportLiefland, Flag51)
        Hyperlink51.Visible = False
        Me.VisualExtender.SetHyperlink(Me.RadImportLiefland, Hyperlink51)
        Me.RadImportLiefland.Location = New System.Drawing.Point(14, 15)
        Me.RadImportLiefland.Name = "RadImportLiefland"
        RequiredSign51.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.RadImportLiefland, RequiredSign51)
        Shadow52.Visible = False
        Me.VisualExtender.SetShadow(Me.RadImportLiefland, Shadow52)
        Me.RadImportLiefland.Size = New System.Drawing.Size(677, 29)
        CheckBoxStyle8.CheckStyle = CheckSignStyle8
        CheckBoxStyle8.LabelStyle = CheckBoxLabelStyle8
        Me.RadImportLiefland.Style = CheckBoxStyle8
        Me.VisualExtender.SetStyleSource(Me.RadImportLiefland, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Inherit)
        Me.RadImportLiefland.TabIndex = 3
        Me.RadImportLiefland.Text = "Die Artikel werden beim Eintrag in der History gemeldet, wenn der Artikel was mit" & _
            " einer Kundennummer zu tun hat, die EU Auslandskunde ist und den Status Kreditor" & _
            " (Lieferant) hat."
        '
        'chkEXPORTNURMITUSTDID
        '
        Caption52.Description = ""
        Caption52.Text = "Caption"
        Caption52.Underline = False
        Caption52.VisibleCaption = False
        Caption52.VisibleShape = False
        Me.VisualExtender.SetCaption(Me.chkEXPORTNURMITUSTDID, Caption52)
        Me.chkEXPORTNURMITUSTDID.Description = Nothing
        Flag52.Visible = False
        Me.VisualExtender.SetFlag(Me.chkEXPORTNURMITUSTDID, Flag52)
        Hyperlink52.Visible = False
        Me.VisualExtender.SetHyperlink(Me.chkEXPORTNURMITUSTDID, Hyperlink52)
        Me.chkEXPORTNURMITUSTDID.Location = New System.Drawing.Point(24, 499)
        Me.chkEXPORTNURMITUSTDID.Name = "chkEXPORTNURMITUSTDID"
        RequiredSign52.Visible = False
        Me.VisualExtender.SetRequiredSign(Me.chkEXPORTNURMITUSTDID, RequiredSign52)
        Shadow53.Visible = False
        Me.VisualExtender.SetShadow(Me.chkEXPORTNURMITUSTDID, Shadow53)
        Me.chkEXPORTNURMITUSTDID.Size = New System.Drawing.Size(495, 15)
        CheckBoxStyle9.CheckStyle = CheckSignStyle9
        CheckBoxStyle9.LabelStyle = CheckBoxLabelStyle9
        Me.chkEXPORTNURMITUSTDID.Style = CheckBoxStyle9
        Me.VisualExtender.SetStyleSource(Me.chkEXPORTNURMITUSTDID, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Inherit)
        Me.chkEXPORTNURMITUSTDID.TabIndex = 14
        Me.chkEXPORTNURMITUSTDID.Text = "nur die Export-Vorgänge berücksichtigen, die eine UstdID im Vorgang hinterlegt ha" & _
            "ben"
        '
        'frmOptionen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        BackgroundStyle2.BackColor = System.Drawing.Color.FromArgb(225, 234, 251)
        BackgroundStyle2.BorderColor = System.Drawing.Color.FromArgb(0, 0, 160)
        BackgroundStyle2.FadeColor = System.Drawing.Color.FromArgb(130, 169, 240)
        BackgroundStyle2.ImageStyle = ImageStyle2
        WatermarkStyle2.Font = New System.Drawing.Font("Wingdings", 8.25!)
        BackgroundStyle2.WatermarkStyle = WatermarkStyle2
        Background1.Style = BackgroundStyle2
        Background1.Visible = True
        Me.VisualExtender.SetBackground(Me, Background1)
        Caption53.Description = ""
        CaptionStyle2.DefaultStyle = CaptionControlStyle5
        CaptionStyle2.DisabledStyle = CaptionControlStyle6
        CaptionStyle2.FocusStyle = CaptionControlStyle7
        CaptionStyle2.HoverStyle = CaptionControlStyle8
        Caption53.Style = CaptionStyle2
        Caption53.Text = "Caption"
        Caption53.Underline = False
        Caption53.VisibleCaption = False
        Caption53.VisibleShape = False
        Me.VisualExtender.SetCaption(Me, Caption53)
        Me.ClientSize = New System.Drawing.Size(754, 607)
        Me.Controls.Add(Me.chkEXPORTNURMITUSTDID)
        Me.Controls.Add(Me.GroupBoxMeldeverfahren)
        Me.Controls.Add(Me.GroupBoxVorgang)
        Me.Controls.Add(Me.GroupBoxSelektionsfelder)
        Me.Controls.Add(Me.grpIntrastat)
        Flag53.Visible = False
        Me.VisualExtender.SetFlag(Me, Flag53)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Hyperlink53.Style = HyperlinkStyle2
        Hyperlink53.Visible = False
        Me.VisualExtender.SetHyperlink(Me, Hyperlink53)
        Me.Name = "frmOptionen"
        RequiredSign53.Style = RequiredSignStyle2
        RequiredSign53.Visible = False
        Me.VisualExtender.SetRequiredSign(Me, RequiredSign53)
        Shadow54.Visible = False
        Me.VisualExtender.SetShadow(Me, Shadow54)
        Me.VisualExtender.SetStyleSource(Me, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Own)
        Me.Text = "frmEinstellungen"
        TitleStyle2.Alignment = System.Drawing.ContentAlignment.TopLeft
        TitleStyle2.BackColor = System.Drawing.Color.FromArgb(145, 179, 242)
        TitleStyle2.FadeColor = System.Drawing.Color.FromArgb(26, 97, 226)
        TitleStyle2.FillStyle = PureComponents.EntrySet.FillStyle.Gradient
        Indent1.X = 0
        Indent1.Y = 5
        TitleStyle2.Indent = Indent1
        TitleStyle2.SubtitleColor = System.Drawing.Color.FromArgb(128, 255, 255)
        TitleStyle2.TitleColor = System.Drawing.Color.White
        TitleStrip2.Alignment = PureComponents.EntrySet.Extenders.VisualExtender.TitleStripAlignment.Far
        TitleStrip2.BackColor = System.Drawing.Color.FromArgb(192, 255, 255)
        TitleStrip2.FadeColor = System.Drawing.Color.FromArgb(0, 192, 192)
        TitleStrip2.FillStyle = PureComponents.EntrySet.FillStyle.Gradient
        TitleStrip2.Size = 5
        TitleStyle2.TitleStrip = TitleStrip2
        Title1.Style = TitleStyle2
        Title1.SubtitleText = "Subtitle text / description"
        Title1.TitleText = "        Einstellungen"
        Title1.VisibleTitle = True
        Title1.VisibleTitleStrip = False
        Me.VisualExtender.SetTitle(Me, Title1)
        CType(Me.txtI_Kennnummer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VisualExtender, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblI_KennNummer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblI_Bundesland, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboI_Bundesland, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpIntrastat.ResumeLayout(False)
        Me.GroupBoxSelektionsfelder.ResumeLayout(False)
        Me.GroupBoxSelektionsfelder.PerformLayout()
        CType(Me.ComboArtGewStehtIn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblArtGewStehtIn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboArtBesMass, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblArtBesMass, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboArtGewichtIn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblArtGewichtIn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboArtSelURegion, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboArtSelULand, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboArtSelStatWarNr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblArtSelURegion, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblArtSelULand, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblSelStatWarNr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxVorgang.ResumeLayout(False)
        Me.GroupBoxVorgang.PerformLayout()
        CType(Me.ComboGeschaeftsart4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboGeschaeftsart3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboGeschaeftsart2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboGeschaeftsart1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboVorgangart4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboVorgangart3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboVorgangart2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboVorgangart1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxMeldeverfahren.ResumeLayout(False)
        Me.GroupBoxMeldeverfahren.PerformLayout()
        CType(Me.TCMeldeverfahren, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TCMeldeverfahren.ResumeLayout(False)
        Me.TPExport.ResumeLayout(False)
        CType(Me.ComboInfoblattbezeichnung, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblInfoblattbezeichnung, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadExportRechLand, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadExportLiefland, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadExportInfoblatt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TPImport.ResumeLayout(False)
        CType(Me.RadImportLiefland, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
