Namespace My.Resources

    <Global.Microsoft.VisualBasic.HideModuleName()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("JK_Magazyn5.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property Zielony() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Zielony", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Grad_niebieski_Jasny31() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Grad_niebieski_Jasny31", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property COFNIJ() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("COFNIJ", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property FILTR_SKASUJ() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("FILTR_SKASUJ", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property FILTRUJ() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("FILTRUJ", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property connected_data_big() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("connected_data_big", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property W_Dol2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("W_Dol2", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
