' Stand-in for the commercial PureComponents EntrySet control library (root namespace):
' the mark, fill and border settings the designers fill, kept as plain values without effect,
' the runtime licence key (only kept) and the base of the EntrySet components.
Imports System.ComponentModel

Public Class Mark : Public Property Style As MarkStyle : End Class
Public Class MarkStyle : End Class
Public Class Indent : Public Property X As Integer : Public Property Y As Integer : End Class
Public Enum FillStyle : Flat : Solid : Gradient : VerticalFade : End Enum
Public Enum BorderStyle : FixedSingle : InteractiveContainer : End Enum

Public NotInheritable Class Licensing
    Public Shared Property RunTimeLicenseKey As String
End Class

''' <summary>Base of the EntrySet components that the designers place on a form.</summary>
Public MustInherit Class HostedComponent
    Inherits Component
    Implements ISupportInitialize

    Public Property HostingForm As Form

    Public Sub BeginInit() Implements ISupportInitialize.BeginInit
    End Sub

    Public Overridable Sub EndInit() Implements ISupportInitialize.EndInit
    End Sub
End Class
