'------------------------------------------------------------------------------
' Stark typisierte Ressourcenklasse für My Project\Resources.resx.
'------------------------------------------------------------------------------

Option Strict On
Option Explicit On

Namespace My.Resources

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("Sahne.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        Friend ReadOnly Property NeuAuswahl() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("NeuAuswahl", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property NeuAuswahl1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("NeuAuswahl1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Sahne() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Sahne", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property SahneLogo() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("SahneLogo", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property TeamviewerIcon() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("TeamviewerIcon", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _stop() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_stop", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property accept() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("accept", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property csblankorund() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("csblankorund", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property csblankorund1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("csblankorund1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property database_add() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("database_add", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property database_key() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("database_key", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property door_out() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("door_out", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property email() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("email", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property folder_star() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("folder_star", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property help() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("help", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property info() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("info", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property world() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("world", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property wrench() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("wrench", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property wrench_orange() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("wrench_orange", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
