Option Strict On
Option Explicit On

Namespace My.Resources

    'The project's own resources (My/Resources.resx): blank placeholder images.
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("ZENRETIX.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property addInfoBand() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("addInfoBand"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property data_doctor_icon() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("data_doctor_icon"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property data_doctor_icon1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("data_doctor_icon1"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
