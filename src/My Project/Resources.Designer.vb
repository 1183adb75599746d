Option Strict On
Option Explicit On

Namespace My.Resources

    ''' <summary>
    ''' Typed access to the project's resources (My Project/Resources.resx).
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleName()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("Modbus.Resources", GetType(Resources).Assembly)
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

        ''' <summary>
        ''' The per-model data of prodotti.xml.
        ''' </summary>
        Friend ReadOnly Property prodotti() As String
            Get
                Return ResourceManager.GetString("prodotti", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' The calibration defaults of default_dati_3019.xml.
        ''' </summary>
        Friend ReadOnly Property default_dati_3019() As String
            Get
                Return ResourceManager.GetString("default_dati_3019", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property french_flag_small() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("french_flag_small", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
