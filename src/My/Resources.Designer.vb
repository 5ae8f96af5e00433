Option Strict On
Option Explicit On

' My.Resources of Herd Books (Resources.resx): the pictures are blank placeholders and the
' sounds short silent WAV files.

Namespace My.Resources

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("WindowsApplication1.Resources", GetType(Resources).Assembly)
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

        Friend ReadOnly Property calf_copy() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("calf_copy", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property calfbook1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("calfbook1", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property cover() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("cover", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property defaltphoto() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("defaltphoto", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property cowmoo() As Global.System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("cowmoo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property crows() As Global.System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("crows", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property owl() As Global.System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("owl", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property staple_02() As Global.System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("staple_02", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property svbeep() As Global.System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("svbeep", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property BixsBreed() As String
            Get
                Return ResourceManager.GetString("BixsBreed", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Bixscolor() As String
            Get
                Return ResourceManager.GetString("Bixscolor", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MPINFO() As String
            Get
                Return ResourceManager.GetString("MPINFO", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
