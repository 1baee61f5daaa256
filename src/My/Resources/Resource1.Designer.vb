Option Strict On
Option Explicit On


Namespace My.Resources

    '''<summary>
    '''  Classe di risorse fortemente tipizzata per la ricerca di stringhe localizzate e così via.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "16.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()> _
    Friend Class Resource1

        Private Shared resourceMan As Global.System.Resources.ResourceManager

        Private Shared resourceCulture As Global.System.Globalization.CultureInfo

        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")> _
        Friend Sub New()
            MyBase.New()
        End Sub

        '''<summary>
        '''  Restituisce l'istanza di ResourceManager nella cache utilizzata da questa classe.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("Anticollisione_Client.Resource1", GetType(Resource1).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property

        '''<summary>
        '''  Esegue l'override della proprietà CurrentUICulture del thread corrente per tutte le
        '''  ricerche di risorse eseguite utilizzando questa classe di risorse fortemente tipizzata.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend Shared Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        ''' <summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        ''' </summary>
        Friend Shared ReadOnly Property AT() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AT", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        ''' </summary>
        Friend Shared ReadOnly Property b245960a() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("b245960a", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        ''' </summary>
        Friend Shared ReadOnly Property dash3d() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dash3d", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        ''' </summary>
        Friend Shared ReadOnly Property icons8_aiuto_80() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icons8_aiuto_80", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        ''' </summary>
        Friend Shared ReadOnly Property icons8_info_popup_100() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icons8_info_popup_100", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        ''' </summary>
        Friend Shared ReadOnly Property icons8_informazioni_40__1_() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icons8_informazioni_40__1_", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        ''' </summary>
        Friend Shared ReadOnly Property icons8_sblocca_2_64() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icons8_sblocca_2_64", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        ''' </summary>
        Friend Shared ReadOnly Property UWB_ZONE() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("UWB_ZONE", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property
    End Class
End Namespace
