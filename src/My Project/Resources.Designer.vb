Namespace My.Resources

    ''' <summary>
    ''' Testi (String + numero + X_Lang_Value) e immagini di Resources.resx.
    ''' </summary>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("Cota_2023.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property Exit_07() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Exit_07"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property del_01() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("del_01"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property del_02() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("del_02"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Save_01() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Save_01"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Scrivi_02() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Scrivi_02"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property delete_04() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("delete_04"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Find_01() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Find_01"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Find_03() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Find_03"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Find_04() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Find_04"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _248() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_248"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _223() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_223"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _227() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_227"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _281() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_281"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _81() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_81"), Global.System.Drawing.Bitmap)
            End Get
        End Property

    End Module

End Namespace
