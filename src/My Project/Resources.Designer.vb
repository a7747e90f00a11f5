Option Strict On
Option Explicit On

Namespace My.Resources

    ''' <summary>
    ''' The images in Resources.resx (blank placeholders), read through one ResourceManager.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleName()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("AMSuite.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property AMS_Back1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("AMS_Back1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property NBButton() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("NBButton", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property NBpaperY() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("NBpaperY", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property W95MBX01() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("W95MBX01", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property W95MBX04() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("W95MBX04", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ARW03RT() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ARW03RT", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ERASE02() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ERASE02", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property PENCIL01() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("PENCIL01", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property EARTH() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("EARTH", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property NOTE10C() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("NOTE10C", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property DISK06() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("DISK06", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property CLSDFOLD() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("CLSDFOLD", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property KEY04() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("KEY04", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

    End Module
End Namespace
