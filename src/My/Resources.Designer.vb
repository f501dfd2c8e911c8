Option Strict On
Option Explicit On

Namespace My.Resources

    ''' <summary>The program's resources (My.Resources), read from Resources.resx.</summary>
    <Global.Microsoft.VisualBasic.HideModuleName()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager
        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("Digital_Cinema_Package_Creator.Resources", GetType(Resources).Assembly)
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

        Friend ReadOnly Property pic_ok() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pic_ok", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pic_nok() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pic_nok", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property black() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("black", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property nopicture() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("nopicture", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property dcpcdb() As Byte()
            Get
                Return CType(ResourceManager.GetObject("dcpcdb", resourceCulture), Byte())
            End Get
        End Property

        Friend ReadOnly Property sw1920xyz() As Byte()
            Get
                Return CType(ResourceManager.GetObject("sw1920xyz", resourceCulture), Byte())
            End Get
        End Property

        Friend ReadOnly Property sw2048xyz() As Byte()
            Get
                Return CType(ResourceManager.GetObject("sw2048xyz", resourceCulture), Byte())
            End Get
        End Property

        Friend ReadOnly Property sw1998xyz() As Byte()
            Get
                Return CType(ResourceManager.GetObject("sw1998xyz", resourceCulture), Byte())
            End Get
        End Property

        Friend ReadOnly Property sw858xyz() As Byte()
            Get
                Return CType(ResourceManager.GetObject("sw858xyz", resourceCulture), Byte())
            End Get
        End Property

        Friend ReadOnly Property sw3996xyz() As Byte()
            Get
                Return CType(ResourceManager.GetObject("sw3996xyz", resourceCulture), Byte())
            End Get
        End Property

        Friend ReadOnly Property sw1716xyz() As Byte()
            Get
                Return CType(ResourceManager.GetObject("sw1716xyz", resourceCulture), Byte())
            End Get
        End Property
    End Module
End Namespace
