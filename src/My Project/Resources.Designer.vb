Namespace My.Resources
    ' The images of Resources.resx, read by the forms' designer files.
    Friend Module Resources
        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("Password_Manager_DALVEZA.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property Upload() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Upload"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property stop900() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("stop900"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property accessories_dictionary() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("accessories_dictionary"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Disquette_v2() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Disquette_v2"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property IE_73D() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("IE_73D"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Search__16_() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Search__16_"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Content_Copier__2_1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Content_Copier__2_1"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Content_Copier__2_() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Content_Copier__2_"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property URL_History() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("URL_History"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property User_525() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("User_525"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property password() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("password"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bannash1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("bannash1"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _2uparrow() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_2uparrow"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Help__12_() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Help__12_"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property banner4() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("banner4"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bras() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("bras"), Global.System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
