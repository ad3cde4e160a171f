' Stand-in for the commercial PureComponents EntrySet control library (namespace Controls):
' each control is the matching System.Windows.Forms control; styles, marks, screen tips and
' sticky labels are kept as plain properties and have no effect (no custom painting).
Imports System.ComponentModel

Namespace Controls

    Public Enum DropDownMode : ComboBox : AllChangeSupress : End Enum

    Public Class ControlProgressStyle : Public Property BackColor As Color : Public Property FadeColor As Color : End Class
    Public Class LabelStyle
        Public Property BackColor As Color
        Public Property ForeColor As Color
        Public Property Font As Font
        Public Property BorderStyle As BorderStyle
    End Class
    Public Class ButtonStyle : Public Property Font As Font : End Class
    Public Class EditBoxStyle : Public Property Font As Font : Public Property ProgressStyle As ControlProgressStyle : End Class
    Public Class ComboBoxStyle
        Public Property FillStyle As FillStyle
        Public Property ListStyle As ComboBoxStyleList
        Public Property ProgressStyle As ControlProgressStyle
    End Class
    Public Class ComboBoxStyleList : Public Property ItemStyle As ComboBoxStyleListItem : End Class
    Public Class ComboBoxStyleListItem : End Class
    Public Class CheckBoxStyle : Public Property CheckStyle As CheckSignStyle : Public Property LabelStyle As CheckBoxLabelStyle : End Class
    Public Class CheckSignStyle : End Class
    Public Class CheckBoxLabelStyle : End Class
    Public Class GroupBoxStyle : Public Property Font As Font : Public Property HeaderStyle As GroupBoxHeaderStyle : End Class
    Public Class GroupBoxHeaderStyle : End Class
    Public Class TabControlStyle : Public Property TabButtonStyle As TabButtonStyle : End Class
    Public Class TabButtonStyle : End Class
    Public Class DividerStyle : End Class
    Public Class StickyLabel : End Class
    Public Class ScreenTip
        Public Property BackColor As Color
        Public Property BorderColor As Color
        Public Property FadeColor As Color
        Public Property ForeColor As Color
        Public Property Font As Font
    End Class

    ''' <summary>Keeps the control that shows the focused control's description.</summary>
    Public Class ControlHighlight
        Inherits HostedComponent
        Public Property DescriptionControl As Control
    End Class

    Public Class Label
        Inherits System.Windows.Forms.Label
        Implements ISupportInitialize
        Public Property Style As LabelStyle

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            SuspendLayout()
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            ResumeLayout()
        End Sub
    End Class

    Public Class Button
        Inherits System.Windows.Forms.Button
        Implements ISupportInitialize
        Public Property Description As String
        Public Property Style As ButtonStyle

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            SuspendLayout()
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            ResumeLayout()
        End Sub
    End Class

    Public Class EditBox
        Inherits TextBox
        Implements ISupportInitialize
        Public Property Description As String
        Public Property HintText As String
        Public Property LeftMark As New Mark
        Public Property RightMark As New Mark
        Public Property ScreenTip As ScreenTip
        Public Property StickyLabel As StickyLabel
        Public Property Style As EditBoxStyle

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            SuspendLayout()
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            ResumeLayout()
        End Sub
    End Class

    Public Class ComboBox
        Inherits System.Windows.Forms.ComboBox
        Implements ISupportInitialize
        Public Property Description As String
        Public Property DropDownMode As DropDownMode
        Public Property CaretColor As Color
        Public Property LeftMark As New Mark
        Public Property RightMark As New Mark
        Public Property ScreenTip As ScreenTip
        Public Property StickyLabel As StickyLabel
        Public Property Style As ComboBoxStyle

        Public Property DropDownVisibleItems As Integer
            Get
                Return MaxDropDownItems
            End Get
            Set(value As Integer)
                MaxDropDownItems = value
            End Set
        End Property

        ''' <summary>Read-only: the text cannot be typed, an entry can still be chosen from the list.</summary>
        Public Property [ReadOnly] As Boolean
            Get
                Return DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            End Get
            Set(value As Boolean)
                DropDownStyle = If(value, System.Windows.Forms.ComboBoxStyle.DropDownList, System.Windows.Forms.ComboBoxStyle.DropDown)
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            SuspendLayout()
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            ResumeLayout()
        End Sub
    End Class

    Public Class CheckBox
        Inherits System.Windows.Forms.CheckBox
        Public Property Description As String
        Public Property Style As CheckBoxStyle
        Public Property ValueForCheck As String
        Public Property ValueForUncheck As String
    End Class

    Public Class RadioButton
        Inherits System.Windows.Forms.RadioButton
        Implements ISupportInitialize
        Public Property Description As String
        Public Property Style As CheckBoxStyle

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            SuspendLayout()
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            ResumeLayout()
        End Sub
    End Class

    Public Class GroupBox
        Inherits System.Windows.Forms.GroupBox
        Public Property Style As GroupBoxStyle
    End Class

    Public Class Divider
        Inherits Control
        Public Property Style As DividerStyle
    End Class

    Public Class TabPage
        Inherits System.Windows.Forms.TabPage
        Public Property Style As TabControlStyle
    End Class

    Public Class TabControl
        Inherits System.Windows.Forms.TabControl
        Implements ISupportInitialize
        Public Property Style As TabControlStyle

        ''' <summary>The tab pages of this control.</summary>
        Public ReadOnly Property Pages As Collections.TabPageCollection

        Public Sub New()
            _Pages = New Collections.TabPageCollection(Me)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            SuspendLayout()
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            ResumeLayout()
        End Sub
    End Class

End Namespace

Namespace Collections

    ''' <summary>The pages of an EntrySet TabControl, held in the control's TabPages.</summary>
    Public Class TabPageCollection
        Private ReadOnly Owner As System.Windows.Forms.TabControl

        Public Sub New(owner As System.Windows.Forms.TabControl)
            Me.Owner = owner
        End Sub

        ''' <summary>Adds the pages in order; a page the designer already added to Controls stays where it is.</summary>
        Public Sub AddRange(pages As Controls.TabPage())
            For Each page In pages
                If Not Owner.TabPages.Contains(page) Then Owner.TabPages.Add(page)
            Next
        End Sub
    End Class

End Namespace
