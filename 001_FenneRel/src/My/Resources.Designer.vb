Option Strict On
Option Explicit On

Namespace My.Resources

    '''<summary>
    '''  The program's own resources (My/Resources.resx): texts, and blank placeholders for its images.
    '''</summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("FenneRel.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property

        Friend ReadOnly Property btn_CerrarFrm() As String
            Get
                Return ResourceManager.GetString("btn_CerrarFrm", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property msg_version() As String
            Get
                Return ResourceManager.GetString("msg_version", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property sharpCVRed() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("sharpCVRed", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
