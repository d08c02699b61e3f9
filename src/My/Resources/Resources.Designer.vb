Namespace My.Resources
    
    '''<summary>
    '''  Een sterk getypte resourceklasse, bedoeld om vertaalde tekenreeksen op te zoeken enz.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources
        
        Private resourceMan As Global.System.Resources.ResourceManager
        
        Private resourceCulture As Global.System.Globalization.CultureInfo
        
        '''<summary>
        '''  Retourneert de in deze klasse gebruikte, in de cache opgeslagen ResourceManager-instantie.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("MelreRia.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '''<summary>
        '''  Overschrijft de CurrentUICulture-eigenschap van de huidige thread voor alle
        '''  resourceopzoekingen met behulp van deze sterk getypte resourceklasse.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property
        
        '''<summary>
        '''  Zoekt een gelokaliseerde resource van een System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property A_Bookmark() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("A Bookmark", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Zoekt een gelokaliseerde resource van een System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property A_Bookmark_2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("A Bookmark 2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Zoekt een gelokaliseerde resource van een System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property A_Bookmark1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("A Bookmark1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Zoekt een gelokaliseerde resource van een System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property add_bookmark_image_medium() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("add bookmark image medium", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Zoekt een gelokaliseerde resource van een System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property add_bookmark_image_small() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("add bookmark image small", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Zoekt een gelokaliseerde resource van een System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property add_bookmark_image_white() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("add bookmark image white", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Zoekt een gelokaliseerde resource van een System.Drawing.Icon.
        '''</summary>
        Friend ReadOnly Property add_tab_button_new_non_trans() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("add_tab_button_new_non_trans", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Zoekt een gelokaliseerde resource van een System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property added_bookmark_image_medium() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("added bookmark image medium", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Zoekt een gelokaliseerde resource van een System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property added_bookmark_image_small() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("added bookmark image small", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Zoekt een gelokaliseerde resource van een System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ajax_loader() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ajax-loader", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Zoekt een gelokaliseerde resource van een System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Apps_TOP_small() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Apps TOP small", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Zoekt een gelokaliseerde resource van een System.Drawing.Icon.
        '''</summary>
        Friend ReadOnly Property Apps_TOP_small_icon() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("Apps_TOP_small_icon", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Zoekt een gelokaliseerde resource van een System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Back() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Back", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Zoekt een gelokaliseerde resource van een System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Back_Fullscreen() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Back Fullscreen", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Zoekt een gelokaliseerde resource van een System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property blocked_medium() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("blocked medium", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Zoekt een gelokaliseerde resource van een System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property blocked_small() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("blocked small", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Zoekt een gelokaliseerde resource van een System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property bookmark_icon() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bookmark icon", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Zoekt een gelokaliseerde resource van een System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property bookmark_icon_selected() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bookmark icon selected", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Zoekt een gelokaliseerde resource van een System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property bookmark_icon_selected_small() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bookmark icon selected small", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Zoekt een gelokaliseerde resource van een System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property bookmark_icon_selected_small1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bookmark icon selected small1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Zoekt een gelokaliseerde resource van een System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property bookmark_icon_smaller() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bookmark icon smaller", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Zoekt een gelokaliseerde resource van een System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property bookmark_icon_smallerer() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bookmark icon smallerer", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Zoekt een gelokaliseerde resource van een System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Bookmark_Normal() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Bookmark Normal", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Zoekt een gelokaliseerde resource van een System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Bookmarks_TOP_checked() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Bookmarks TOP checked", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Zoekt een gelokaliseerde resource van een System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Bookmarks_TOP_none() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Bookmarks_TOP_none", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Zoekt een gelokaliseerde resource van een System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Broken() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Broken", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Zoekt een gelokaliseerde resource van een System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property bv03363() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bv03363", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Zoekt een gelokaliseerde resource van een System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property bv03364() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bv03364", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Zoekt een gelokaliseerde resource van een System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Certificate_Error_Hover() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Certificate_Error_Hover", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Zoekt een gelokaliseerde tekenreeks.
        '''</summary>
        Friend ReadOnly Property CertificateError() As String
            Get
                Return ResourceManager.GetString("CertificateError", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Zoekt een gelokaliseerde resource van een System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Checked_MelreRia_3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Checked MelreRia 3", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Zoekt een gelokaliseerde resource van een System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Checked_NON_MelreRia_3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Checked-NON MelreRia 3", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Zoekt een gelokaliseerde resource van een System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property close_click() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("close click", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Zoekt een gelokaliseerde resource van een System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property close_hover() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("close hover", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Zoekt een gelokaliseerde resource van een System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property close_normal() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("close normal", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Zoekt een gelokaliseerde resource van een System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Collate_Image() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Collate Image", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Zoekt een gelokaliseerde resource van een System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Collate_Image_Yes() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Collate Image Yes", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Zoekt een gelokaliseerde resource van een System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property development_51() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("development_51", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Zoekt een gelokaliseerde resource van een System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property development_52() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("development_52", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Zoekt een gelokaliseerde resource van een System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Download_Busy() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Download_Busy", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Zoekt een gelokaliseerde resource van een System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Download_Done() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Download_Done", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Zoekt een gelokaliseerde resource van een System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Downloads() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Downloads", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Zoekt een gelokaliseerde resource van een System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Error_Logo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Error Logo", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Zoekt een gelokaliseerde resource van een System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property glass_non_conered() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("glass non conered", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Zoekt een gelokaliseerde resource van een System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property loading_double_illusion() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("loading double illusion", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Zoekt een gelokaliseerde resource van een System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Login_Icon() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Login Icon", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Zoekt een gelokaliseerde resource van een System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Login_Request_Icon() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Login Request Icon", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Zoekt een gelokaliseerde resource van een System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Login_Request_Icon1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Login Request Icon1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Zoekt een gelokaliseerde resource van een System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Logo_Watermark() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Logo Watermark", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Zoekt een gelokaliseerde resource van een System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property MelreRia_3___Bookmark_Checked() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MelreRia 3 - Bookmark Checked", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Zoekt een gelokaliseerde resource van een System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property MelreRia_3___Bookmark_Normal() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MelreRia 3 - Bookmark Normal", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Zoekt een gelokaliseerde resource van een System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property MelreRia_redesigned_logo_blue_large_trusted_page() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MelreRia redesigned logo blue large trusted page", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Zoekt een gelokaliseerde resource van een System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property MelreRia_redesigned_logo_blue_small_trusted_page() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MelreRia redesigned logo blue small trusted page", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Zoekt een gelokaliseerde resource van een System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Lumia_logo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Lumia_logo", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Zoekt een gelokaliseerde resource van een System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Not_Safe() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Not Safe", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Zoekt een gelokaliseerde resource van het type System.Byte[].
        '''</summary>
        Friend ReadOnly Property OpenSans_Bold_0() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("OpenSans_Bold_0", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Zoekt een gelokaliseerde resource van het type System.Byte[].
        '''</summary>
        Friend ReadOnly Property OpenSans_BoldItalic() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("OpenSans_BoldItalic", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Zoekt een gelokaliseerde resource van het type System.Byte[].
        '''</summary>
        Friend ReadOnly Property OpenSans_ExtraBold() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("OpenSans_ExtraBold", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Zoekt een gelokaliseerde resource van het type System.Byte[].
        '''</summary>
        Friend ReadOnly Property OpenSans_ExtraBoldItalic() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("OpenSans_ExtraBoldItalic", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Zoekt een gelokaliseerde resource van het type System.Byte[].
        '''</summary>
        Friend ReadOnly Property OpenSans_Italic() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("OpenSans_Italic", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Zoekt een gelokaliseerde resource van het type System.Byte[].
        '''</summary>
        Friend ReadOnly Property OpenSans_Light() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("OpenSans_Light", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Zoekt een gelokaliseerde resource van het type System.Byte[].
        '''</summary>
        Friend ReadOnly Property OpenSans_LightItalic() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("OpenSans_LightItalic", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Zoekt een gelokaliseerde resource van het type System.Byte[].
        '''</summary>
        Friend ReadOnly Property OpenSans_Regular() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("OpenSans_Regular", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Zoekt een gelokaliseerde resource van het type System.Byte[].
        '''</summary>
        Friend ReadOnly Property OpenSans_Semibold() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("OpenSans_Semibold", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Zoekt een gelokaliseerde resource van het type System.Byte[].
        '''</summary>
        Friend ReadOnly Property OpenSans_SemiboldItalic() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("OpenSans_SemiboldItalic", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Zoekt een gelokaliseerde resource van een System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Page() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Page", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Zoekt een gelokaliseerde tekenreeks.
        '''</summary>
        Friend ReadOnly Property preview() As String
            Get
                Return ResourceManager.GetString("preview", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Zoekt een gelokaliseerde resource van een System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property preview_bkgrnd() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("preview_bkgrnd", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Zoekt een gelokaliseerde resource van een System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Print_Fail_Notification() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Print Fail Notification", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Zoekt een gelokaliseerde resource van een System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Print_Notification() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Print Notification", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Zoekt een gelokaliseerde resource van een System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Print_Success_Notification() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Print Success Notification", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Zoekt een gelokaliseerde resource van een System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property qc_expand() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("qc expand", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Zoekt een gelokaliseerde resource van een System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property qc_norm() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("qc norm", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Zoekt een gelokaliseerde resource van een System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property qc_NSW_close() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("qc NSW close", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Zoekt een gelokaliseerde resource van een System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property qc_NSW_open() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("qc NSW open", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Zoekt een gelokaliseerde resource van een System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property qc_NW_close() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("qc NW close", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Zoekt een gelokaliseerde resource van een System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property qc_NW_close1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("qc NW close1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Zoekt een gelokaliseerde resource van een System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property qc_NW_expanded() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("qc NW expanded", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Zoekt een gelokaliseerde resource van een System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property qc_NW_open() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("qc NW open", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Zoekt een gelokaliseerde resource van een System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property qc_NW_open1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("qc NW open1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Zoekt een gelokaliseerde resource van een System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property qc_open() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("qc open", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Zoekt een gelokaliseerde resource van een System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Reflection() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Reflection", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Zoekt een gelokaliseerde resource van een System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property refresh_20() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("refresh-20", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Zoekt een gelokaliseerde resource van een System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property refresh_201() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("refresh-201", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Zoekt een gelokaliseerde resource van een System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property refresh_202() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("refresh-202", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Zoekt een gelokaliseerde resource van een System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property refresh_203() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("refresh-203", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Zoekt een gelokaliseerde resource van een System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Refresh_Icon() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Refresh Icon", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Zoekt een gelokaliseerde resource van een System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Refresh_Icon_improv() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Refresh Icon improv", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Zoekt een gelokaliseerde resource van een System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Refresh_Icon_nw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Refresh Icon nw", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Zoekt een gelokaliseerde resource van een System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Refresh_Icon_nw1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Refresh Icon nw1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Zoekt een gelokaliseerde resource van een System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Safe() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Safe", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Zoekt een gelokaliseerde resource van een System.Drawing.Icon.
        '''</summary>
        Friend ReadOnly Property Settings_Logo_and_Icon() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("Settings_Logo_and_Icon", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Zoekt een gelokaliseerde resource van een System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property star_16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("star-16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Zoekt een gelokaliseerde resource van een System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property star_16_white() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("star-16 white", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Zoekt een gelokaliseerde resource van een System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property star_16_white_selected() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("star-16 white selected", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Zoekt een gelokaliseerde resource van een System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Stop_Icon() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Stop Icon", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Zoekt een gelokaliseerde resource van een System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Stop_Icon1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Stop Icon1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Zoekt een gelokaliseerde resource van een System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property transparent_loading() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("transparent_loading", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Zoekt een gelokaliseerde resource van een System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property TX_Audio_Off() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("TX Audio Off", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Zoekt een gelokaliseerde resource van een System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property TX_Audio_Off1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("TX Audio Off1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Zoekt een gelokaliseerde resource van een System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property TX_Audio_On() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("TX Audio On", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Zoekt een gelokaliseerde resource van een System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property TX_Audio_On1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("TX Audio On1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Zoekt een gelokaliseerde resource van een System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property VoiceRecEN() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("VoiceRecEN", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Zoekt een gelokaliseerde resource van een System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property VoiceRecFAIL() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("VoiceRecFAIL", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Zoekt een gelokaliseerde resource van een System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property VoiceRecON() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("VoiceRecON", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Zoekt een gelokaliseerde resource van een System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property wallpaper_custom() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("wallpaper custom", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Zoekt een gelokaliseerde resource van een System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property warning() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("warning", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Action_button_info_icon1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Action_button_info_icon1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Paper_tile_texture() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Paper_tile_texture", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Status_dialog_warning_icon() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Status_dialog_warning_icon", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property check_box_checked() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("check_box_checked", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property check_box_indeterminate() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("check_box_indeterminate", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property check_box_unchecked() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("check_box_unchecked", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property icon_padlock_icon() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icon_padlock_icon", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property page_world_icon() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("page_world_icon", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property white_back_shadow() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("white_back_shadow", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property ErrorPage() As String
            Get
                Return ResourceManager.GetString("ErrorPage", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
