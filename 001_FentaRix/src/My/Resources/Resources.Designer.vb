Option Strict On
Option Explicit On


Namespace My.Resources
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "2.0.0.0"), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Public Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        '<summary>
        '  Returns the cached ResourceManager instance used by this class.
        '</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("FentaRix.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property

        '<summary>
        '  Overrides the current thread's CurrentUICulture property for all
        '  resource lookups using this strongly typed resource class.
        '</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        Public ReadOnly Property Grand_Piano___Fazioli___major_A__middle() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("Grand_Piano___Fazioli___major_A__middle", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Grand_Piano___Fazioli___major_A_middle() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("Grand_Piano___Fazioli___major_A_middle", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Grand_Piano___Fazioli___major_B_middle() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("Grand_Piano___Fazioli___major_B_middle", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Grand_Piano___Fazioli___major_C__middle() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("Grand_Piano___Fazioli___major_C__middle", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Grand_Piano___Fazioli___major_C_middle() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("Grand_Piano___Fazioli___major_C_middle", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Grand_Piano___Fazioli___major_D__middle() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("Grand_Piano___Fazioli___major_D__middle", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Grand_Piano___Fazioli___major_D_middle() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("Grand_Piano___Fazioli___major_D_middle", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Grand_Piano___Fazioli___major_E_middle() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("Grand_Piano___Fazioli___major_E_middle", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Grand_Piano___Fazioli___major_F__middle() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("Grand_Piano___Fazioli___major_F__middle", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Grand_Piano___Fazioli___major_F_middle() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("Grand_Piano___Fazioli___major_F_middle", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Grand_Piano___Fazioli___major_G__middle() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("Grand_Piano___Fazioli___major_G__middle", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Grand_Piano___Fazioli___major_G_middle() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("Grand_Piano___Fazioli___major_G_middle", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Grand_Piano___Fazioli___minor_chords___A_m_higher() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("Grand_Piano___Fazioli___minor_chords___A_m_higher", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Grand_Piano___Fazioli___minor_chords___Am_higher() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("Grand_Piano___Fazioli___minor_chords___Am_higher", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Grand_Piano___Fazioli___minor_chords___Bm_higher() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("Grand_Piano___Fazioli___minor_chords___Bm_higher", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Grand_Piano___Fazioli___minor_chords___C_m_higher() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("Grand_Piano___Fazioli___minor_chords___C_m_higher", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Grand_Piano___Fazioli___minor_chords___Cm_higher() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("Grand_Piano___Fazioli___minor_chords___Cm_higher", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Grand_Piano___Fazioli___minor_chords___D_m_higher() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("Grand_Piano___Fazioli___minor_chords___D_m_higher", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Grand_Piano___Fazioli___minor_chords___Dm_higher() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("Grand_Piano___Fazioli___minor_chords___Dm_higher", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Grand_Piano___Fazioli___minor_chords___Em_higher() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("Grand_Piano___Fazioli___minor_chords___Em_higher", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Grand_Piano___Fazioli___minor_chords___F_m_higher() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("Grand_Piano___Fazioli___minor_chords___F_m_higher", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Grand_Piano___Fazioli___minor_chords___Fm_higher() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("Grand_Piano___Fazioli___minor_chords___Fm_higher", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Grand_Piano___Fazioli___minor_chords___G_m_higher() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("Grand_Piano___Fazioli___minor_chords___G_m_higher", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Grand_Piano___Fazioli___minor_chords___Gm_higher() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("Grand_Piano___Fazioli___minor_chords___Gm_higher", resourceCulture)
            End Get
        End Property

        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Public ReadOnly Property res_Computer_link() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("res_Computer_link", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Public ReadOnly Property resAol() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("resAol", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Public ReadOnly Property resAppbk() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("resAppbk", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Public ReadOnly Property resApps() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("resApps", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Public ReadOnly Property resArrow_out() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("resArrow_out", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Public ReadOnly Property resBackground_Off_White() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("resBackground_Off_White", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Public ReadOnly Property resBeta() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("resBeta", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Public ReadOnly Property resBkgmain() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("resBkgmain", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Public ReadOnly Property resBlah() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("resBlah", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Public ReadOnly Property resBrowser() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("resBrowser", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Public ReadOnly Property resBulletie() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("resBulletie", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Public ReadOnly Property resCd() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("resCd", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Public ReadOnly Property resCog() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("resCog", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Public ReadOnly Property resControl_eject() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("resControl_eject", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Public ReadOnly Property resControl_eject_blue() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("resControl_eject_blue", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Public ReadOnly Property resControl_end() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("resControl_end", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Public ReadOnly Property resControl_fastforward() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("resControl_fastforward", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Public ReadOnly Property resControl_pause() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("resControl_pause", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Public ReadOnly Property resControl_play() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("resControl_play", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Public ReadOnly Property resControl_rewind() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("resControl_rewind", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Public ReadOnly Property resControl_start() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("resControl_start", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Public ReadOnly Property resControl_stop() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("resControl_stop", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Public ReadOnly Property resCross() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("resCross", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Public ReadOnly Property resDelete() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("resDelete", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Public ReadOnly Property resDonate() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("resDonate", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Public ReadOnly Property resElim_lg_btn() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("resElim_lg_btn", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Public ReadOnly Property resError() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("resError", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Public ReadOnly Property resErrorWeb() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("resErrorWeb", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Public ReadOnly Property resFavorites_blue() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("resFavorites_blue", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Public ReadOnly Property resFilm() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("resFilm", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Public ReadOnly Property resFolder() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("resFolder", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Public ReadOnly Property resFullscreen() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("resFullscreen", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Public ReadOnly Property resGet_Info() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("resGet_Info", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Public ReadOnly Property resHeart() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("resHeart", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Public ReadOnly Property resHelp() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("resHelp", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Public ReadOnly Property resHelp2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("resHelp2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Public ReadOnly Property resId3v2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("resId3v2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Public ReadOnly Property resInformation() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("resInformation", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Public ReadOnly Property resLaptoppower() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("resLaptoppower", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Public ReadOnly Property resLastfm_red() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("resLastfm_red", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Public ReadOnly Property resLastfmic() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("resLastfmic", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Public ReadOnly Property resLoader() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("resLoader", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Public ReadOnly Property resLock() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("resLock", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Public ReadOnly Property resLock1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("resLock1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Public ReadOnly Property resMeamod_gold() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("resMeamod_gold", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Public ReadOnly Property resMeamod_reporter() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("resMeamod_reporter", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Public ReadOnly Property resMeamodreporter_logo_small() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("resMeamodreporter_logo_small", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Public ReadOnly Property resMicon() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("resMicon", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Public ReadOnly Property resMisc() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("resMisc", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Public ReadOnly Property resMovies() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("resMovies", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Public ReadOnly Property resMtv() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("resMtv", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Public ReadOnly Property resMultimedia() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("resMultimedia", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Public ReadOnly Property resMusicstore() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("resMusicstore", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Public ReadOnly Property resNav_bkg() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("resNav_bkg", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Public ReadOnly Property resNetwork() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("resNetwork", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Public ReadOnly Property resNocoverartblack() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("resNocoverartblack", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Public ReadOnly Property resNocoverartlarge() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("resNocoverartlarge", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Public ReadOnly Property resNocoverartwhite() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("resNocoverartwhite", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Public ReadOnly Property resOCDS_logo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("resOCDS_logo", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Public ReadOnly Property resOgomedia_app() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("resOgomedia_app", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Public ReadOnly Property resOgomp_logo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("resOgomp_logo", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Public ReadOnly Property resOgoop_logo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("resOgoop_logo", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Public ReadOnly Property resOgoop_spalsh_v21() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("resOgoop_spalsh_v21", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Public ReadOnly Property resOgoop_splash_v2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("resOgoop_splash_v2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Public ReadOnly Property resFentaRix_smalllogo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("resFentaRix_smalllogo", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Public ReadOnly Property resFentaRix_theme_default() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("resFentaRix_theme_default", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Public ReadOnly Property resFentaRix_theme_office2007black() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("resFentaRix_theme_office2007black", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Public ReadOnly Property resFentaRix_theme_office2007blue() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("resFentaRix_theme_office2007blue", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Public ReadOnly Property resFentaRix_theme_purple() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("resFentaRix_theme_purple", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Public ReadOnly Property resFentaRix_theme_white() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("resFentaRix_theme_white", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Public ReadOnly Property resFentaRixlogo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("resFentaRixlogo", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Public ReadOnly Property resOpenHS() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("resOpenHS", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Public ReadOnly Property resOsi() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("resOsi", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Public ReadOnly Property resPage() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("resPage", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Public ReadOnly Property resPause() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("resPause", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Public ReadOnly Property resPbmywn() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("resPbmywn", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Public ReadOnly Property resPlanet() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("resPlanet", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Public ReadOnly Property resPlay() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("resPlay", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Public ReadOnly Property resPlugin() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("resPlugin", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Public ReadOnly Property resProtectGreen() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("resProtectGreen", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Public ReadOnly Property resRedbeta() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("resRedbeta", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Public ReadOnly Property resRepair() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("resRepair", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Public ReadOnly Property resSecurity() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("resSecurity", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Public ReadOnly Property resSound_full() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("resSound_full", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Public ReadOnly Property resSound_low() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("resSound_low", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Public ReadOnly Property resSound_mute() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("resSound_mute", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Public ReadOnly Property resSound_none() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("resSound_none", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Public ReadOnly Property resSpeaker() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("resSpeaker", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Public ReadOnly Property resSpeaker_mute() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("resSpeaker_mute", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Public ReadOnly Property resStop() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("resStop", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Public ReadOnly Property resStopimg() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("resStopimg", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '<summary>
        '  Looks up a localized resource of type System.IO.UnmanagedMemoryStream.
        '</summary>
        Public ReadOnly Property resStrangelet() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("resStrangelet", resourceCulture)
            End Get
        End Property

        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Public ReadOnly Property resStream() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("resStream", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Public ReadOnly Property resSun() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("resSun", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Public ReadOnly Property resSunIco() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("resSunIco", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Public ReadOnly Property resUAC() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("resUAC", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Public ReadOnly Property resWeb() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("resWeb", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Public ReadOnly Property resWlm() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("resWlm", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Public ReadOnly Property resWorld() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("resWorld", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Public ReadOnly Property resYahoo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("resYahoo", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Public ReadOnly Property resYoutube() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("resYoutube", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

    End Module
End Namespace
