Namespace My.Resources

    'The project's images, read from Resources.resx.
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("QUAREVAN.Resources", GetType(Resources).Assembly)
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

        Friend ReadOnly Property add__3_() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("add__3_", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property add_photo() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("add_photo", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property add_user() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("add_user", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property attorney() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("attorney", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property back() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("back", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property barcode_scanner() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("barcode_scanner", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bouton_fermer__1_() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("bouton_fermer__1_", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property camera() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("camera", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property capture() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("capture", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property credit_card_ezgif_com_gif_maker() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("credit_card_ezgif_com_gif_maker", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property delete_button() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("delete_button", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property dm() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("dm", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property edit() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("edit", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property email__1_() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("email__1_", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property eye() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("eye", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property F() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("F", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property F1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("F1", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fingerprint() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("fingerprint", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property G() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("G", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property hide() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("hide", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property image__2_() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("image__2_", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property lawbook() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("lawbook", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property lawyer__2_() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("lawyer__2_", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property lawyer__3_() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("lawyer__3_", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property legal_document() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("legal_document", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property man() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("man", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property management() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("management", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property mark() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mark", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property menu_burger() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("menu_burger", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property new_folder() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("new_folder", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property notification() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("notification", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property placeholder() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("placeholder", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property previous() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("previous", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property question_mark() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("question_mark", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property R() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("R", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Rech() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Rech", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property reset() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("reset", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property sign__1_() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("sign__1_", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property sync() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("sync", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property sync1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("sync1", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property team() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("team", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property visualisation_de_documents() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("visualisation_de_documents", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property warning() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("warning", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
