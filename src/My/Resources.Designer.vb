Option Strict On
Option Explicit On

Namespace My.Resources

    ''' <summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("MineVia.Resources", GetType(Resources).Assembly)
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

        Friend ReadOnly Property EMIDocumentLogo() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("EMIDocumentLogo", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ICONA_AVG() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ICONA_AVG", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ICONA_AVG1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ICONA_AVG1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ICONA_NML() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ICONA_NML", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ICONA_PKN() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ICONA_PKN", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ICONA_PKP() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ICONA_PKP", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ICONA_QP() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ICONA_QP", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ICONA_SMP() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ICONA_SMP", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ICONB_AVG() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ICONB_AVG", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ICONB_AVG1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ICONB_AVG1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ICONB_NML() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ICONB_NML", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ICONB_PKN() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ICONB_PKN", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ICONB_PKP() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ICONB_PKP", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ICONB_QP() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ICONB_QP", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ICONB_SMP() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ICONB_SMP", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ICONBLANK() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ICONBLANK", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ICONC_AVG() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ICONC_AVG", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ICONC_AVG1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ICONC_AVG1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ICONC_NML() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ICONC_NML", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ICONC_PKN() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ICONC_PKN", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ICONC_PKP() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ICONC_PKP", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ICONC_QP() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ICONC_QP", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ICONC_SMP() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ICONC_SMP", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ICOND_AVG() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ICOND_AVG", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ICOND_AVG1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ICOND_AVG1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ICOND_NML() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ICOND_NML", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ICOND_PKN() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ICOND_PKN", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ICOND_PKP() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ICOND_PKP", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ICOND_QP() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ICOND_QP", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ICOND_SMP() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ICOND_SMP", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property MainPB() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("MainPB", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property DeltaMarkerPoint() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("DeltaMarkerPoint", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property MarkerPoint() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("MarkerPoint", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Pause_icon() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Pause_icon", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Play_icon() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Play_icon", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property tr_AC_W() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("tr_AC_W", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property tr_AMAX() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("tr_AMAX", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property tr_AMIN() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("tr_AMIN", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property tr_AVIEW() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("tr_AVIEW", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property tr_BC_W() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("tr_BC_W", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property tr_BLANK() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("tr_BLANK", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property tr_BMAX() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("tr_BMAX", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property tr_BMIN() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("tr_BMIN", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property tr_BVIEW() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("tr_BVIEW", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property tr_CC_W() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("tr_CC_W", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property tr_CMAX() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("tr_CMAX", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property tr_CMIN() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("tr_CMIN", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property tr_CVIEW() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("tr_CVIEW", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property tr_DC_W() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("tr_DC_W", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property tr_DMAX() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("tr_DMAX", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property tr_DMIN() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("tr_DMIN", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property tr_DVIEW() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("tr_DVIEW", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property blueback() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("blueback", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
