Namespace My.Resources

    'Strongly typed access to Resources.resx (the art is a blank placeholder).
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("ObmeVia.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property Droideka() As System.Drawing.Icon
            Get
                Return CType(ResourceManager.GetObject("Droideka"), System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property Battle_Droid() As System.Drawing.Icon
            Get
                Return CType(ResourceManager.GetObject("Battle_Droid"), System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property BRAVATRA_1a() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("BRAVATRA_1a"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BRAVATRA_1a_bot() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("BRAVATRA_1a_bot"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BRAVATRA_2b_Seite_1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("BRAVATRA_2b_Seite_1"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BRAVATRA_2b_Seite_2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("BRAVATRA_2b_Seite_2"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BRAVATRA_2b_Seite_3() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("BRAVATRA_2b_Seite_3"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property adbt() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("adbt"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property adbb() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("adbb"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
