Namespace My.Resources

    ' Images of the program's toolbars and menus; each PNG under Resources/ is a blank placeholder.
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("Veiculos.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property Car_Repair_Blue_2_icon() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Car_Repair_Blue_2_icon"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _22() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_22"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _next() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_next"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property accept() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("accept"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property add() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("add"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property add1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("add1"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property back() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("back"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property car1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("car1"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property car_entrada_saida() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("car_entrada_saida"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property clock() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("clock"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property consulta_movimentação() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("consulta_movimentação"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property database() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("database"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property database_lock() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("database_lock"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property folder_remove() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("folder_remove"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property gas_icon() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("gas_icon"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property home() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("home"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property home1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("home1"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property image_multi() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("image_multi"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property link_icon_excel_16x16() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("link_icon_excel_16x16"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property printer() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("printer"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property printer1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("printer1"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property process() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("process"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property process3() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("process3"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property remove() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("remove"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property remove1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("remove1"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property search() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("search"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property search1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("search1"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property search_add() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("search_add"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property time_icon_colaborador() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("time_icon_colaborador"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property user() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("user"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property user2() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("user2"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property users() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("users"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property users1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("users1"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property drarorix_logo() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("drarorix_logo"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property logo_veiculos() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("logo_veiculos"), Global.System.Drawing.Bitmap)
            End Get
        End Property

    End Module
End Namespace
