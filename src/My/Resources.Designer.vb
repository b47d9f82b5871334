Namespace My.Resources

    ''' <summary>
    ''' The strings and clock images of the program, read from My/Resources.resx.
    ''' </summary>
    Friend Module Resources

        Private _resourceManager As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If _resourceManager Is Nothing Then
                    _resourceManager = New Global.System.Resources.ResourceManager("DesktopAlarmClock.Resources", GetType(Resources).Assembly)
                End If
                Return _resourceManager
            End Get
        End Property

        Friend ReadOnly Property BadgeBlue() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("BadgeBlue"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BadgeGreen() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("BadgeGreen"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BadgePurple() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("BadgePurple"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BadgeYellow() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("BadgeYellow"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property DishBlue() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("DishBlue"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property DishGold() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("DishGold"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property DishGray() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("DishGray"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property DishPink() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("DishPink"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property DishYellow() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("DishYellow"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property FlagDishAm() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("FlagDishAm"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property FlagDishCa() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("FlagDishCa"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property FlagDishRu() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("FlagDishRu"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property FlagDishUk() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("FlagDishUk"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property FlagDishUs() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("FlagDishUs"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property FlagPlainAm() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("FlagPlainAm"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property FlagPlainCa() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("FlagPlainCa"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property FlagPlainRu() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("FlagPlainRu"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property FlagPlainUk() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("FlagPlainUk"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property FlagPlainUs() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("FlagPlainUs"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property MSDownloads() As String
            Get
                Return ResourceManager.GetString("MSDownloads")
            End Get
        End Property

        Friend ReadOnly Property UpdatesLink() As String
            Get
                Return ResourceManager.GetString("UpdatesLink")
            End Get
        End Property

    End Module

End Namespace
