' Stand-in for the commercial PureComponents EntrySet control library (namespace
' Extenders.VisualExtender): the VisualExtender keeps the theme, titles, captions, flags,
' hyperlinks, required signs, shadows and backgrounds the designers set; only a visible caption
' shows (as a plain label left of its control), the other settings have no effect.
Imports System.ComponentModel

Namespace Extenders.VisualExtender

    Public Enum StyleSource : Inherit : Ignore : Own : Parent : Style : Theme : End Enum
    Public Enum TitleStripAlignment : Left : Top : Far : Bottom : End Enum

    Public Class Theme
        Public Property BackColor As Color
        Public Property ForeColor As Color
        Public Property SelectionColor As Color
        Public Property Brightness As Integer
    End Class
    Public Class Caption
        Public Property Text As String
        Public Property Description As String
        Public Property Underline As Boolean
        Public Property VisibleCaption As Boolean
        Public Property VisibleShape As Boolean
        Public Property Style As CaptionStyle
    End Class
    Public Class Captions
        Public Property VisibleCaption As Boolean
        Public Property VisibleShape As Boolean
        Public Property Style As CaptionStyle
    End Class
    Public Class CaptionStyle
        Public Property DefaultStyle As CaptionControlStyle
        Public Property DisabledStyle As CaptionControlStyle
        Public Property FocusStyle As CaptionControlStyle
        Public Property HoverStyle As CaptionControlStyle
    End Class
    Public Class CaptionControlStyle : End Class
    Public Class Flag : Public Property Visible As Boolean : End Class
    Public Class Shadow : Public Property Visible As Boolean : End Class
    Public Class Hyperlink : Public Property Visible As Boolean : Public Property Style As HyperlinkStyle : End Class
    Public Class Hyperlinks : Public Property Visible As Boolean : Public Property Style As HyperlinkStyle : End Class
    Public Class HyperlinkStyle : End Class
    Public Class RequiredSign : Public Property Visible As Boolean : Public Property Style As RequiredSignStyle : End Class
    Public Class RequiredSigns : Public Property Visible As Boolean : Public Property Style As RequiredSignStyle : End Class
    Public Class RequiredSignStyle : End Class
    Public Class Background : Public Property Visible As Boolean : Public Property Style As BackgroundStyle : End Class
    Public Class Backgrounds : Public Property Visible As Boolean : Public Property Style As BackgroundStyle : End Class
    Public Class BackgroundStyle
        Public Property BackColor As Color
        Public Property BorderColor As Color
        Public Property FadeColor As Color
        Public Property ImageStyle As ImageStyle
        Public Property WatermarkStyle As WatermarkStyle
    End Class
    Public Class ImageStyle : End Class
    Public Class WatermarkStyle : Public Property Font As Font : End Class
    Public Class Title
        Public Property TitleText As String
        Public Property SubtitleText As String
        Public Property VisibleTitle As Boolean
        Public Property VisibleTitleStrip As Boolean
        Public Property Style As TitleStyle
    End Class
    Public Class Titles : Public Property Visible As Boolean : Public Property Style As TitleStyle : End Class
    Public Class TitleStyle
        Public Property Alignment As ContentAlignment
        Public Property BackColor As Color
        Public Property FadeColor As Color
        Public Property FillStyle As FillStyle
        Public Property TitleColor As Color
        Public Property SubtitleColor As Color
        Public Property Indent As Indent
        Public Property TitleStrip As TitleStrip
    End Class
    Public Class TitleStrip
        Public Property Alignment As TitleStripAlignment
        Public Property BackColor As Color
        Public Property FadeColor As Color
        Public Property FillStyle As FillStyle
        Public Property Size As Integer
    End Class

    ''' <summary>Keeps the form-wide settings and, per control, the last setting of each kind.</summary>
    Public Class VisualExtender
        Inherits HostedComponent

        Public Property Theme As Theme
        Public Property Backgrounds As Backgrounds
        Public Property Captions As Captions
        Public Property Hyperlinks As Hyperlinks
        Public Property RequiredSigns As RequiredSigns
        Public Property [Shadows] As Shadow
        Public Property Titles As Titles
        Private ReadOnly Settings As New Dictionary(Of KeyValuePair(Of Control, Type), Object)

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Private Sub Keep(control As Control, setting As Object)
            Settings(New KeyValuePair(Of Control, Type)(control, setting.GetType)) = setting
        End Sub

        ''' <summary>Once the designer has placed the controls, shows each visible caption as a label left of its control.</summary>
        Public Overrides Sub EndInit()
            MyBase.EndInit()
            For Each setting In Settings
                Dim caption = TryCast(setting.Value, Caption)
                Dim control = setting.Key.Key
                If caption Is Nothing OrElse Not caption.VisibleCaption OrElse control.Parent Is Nothing Then Continue For
                control.Parent.Controls.Add(New Label With {.Text = caption.Text, .TextAlign = ContentAlignment.MiddleRight,
                                                            .Bounds = New Rectangle(control.Left - 94, control.Top, 90, control.Height)})
            Next
        End Sub

        Public Sub SetBackground(control As Control, background As Background)
            Keep(control, background)
        End Sub

        Public Sub SetCaption(control As Control, caption As Caption)
            Keep(control, caption)
        End Sub

        Public Sub SetFlag(control As Control, flag As Flag)
            Keep(control, flag)
        End Sub

        Public Sub SetHyperlink(control As Control, hyperlink As Hyperlink)
            Keep(control, hyperlink)
        End Sub

        Public Sub SetRequiredSign(control As Control, requiredSign As RequiredSign)
            Keep(control, requiredSign)
        End Sub

        Public Sub SetShadow(control As Control, shadow As Shadow)
            Keep(control, shadow)
        End Sub

        Public Sub SetStyleSource(control As Control, source As StyleSource)
            Keep(control, source)
        End Sub

        Public Sub SetTitle(control As Control, title As Title)
            Keep(control, title)
        End Sub
    End Class

End Namespace
