Namespace My.Resources

    ''' <summary>
    ''' Les images du projet, lues dans My Project/Resources.resx.
    ''' </summary>
    Friend Module Resources

        Private resourceMan As System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New System.Resources.ResourceManager("Privifen.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property NouvelAvion() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("NouvelAvion"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property OuvrirAvion() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("OuvrirAvion"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property EnregistreAvion() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("EnregistreAvion"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property EnregistreSousAvion() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("EnregistreSousAvion"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property FermerAvion() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("FermerAvion"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property quitter() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("quitter"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ciel3() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ciel3"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property modif() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("modif"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pasmodif() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pasmodif"), System.Drawing.Bitmap)
            End Get
        End Property

    End Module

End Namespace
