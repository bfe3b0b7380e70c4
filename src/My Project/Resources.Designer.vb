Namespace My.Resources

    'Strongly typed access to My Project/Resources.resx: the images that the designers use.
    <Global.Microsoft.VisualBasic.HideModuleName()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager
        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("EvteVo.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property additem_16x16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("additem_16x16", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property additem_16x161() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("additem_16x161", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property additem_16x162() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("additem_16x162", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property additem_16x163() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("additem_16x163", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property additem_32x32() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("additem_32x32", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property additem_32x321() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("additem_32x321", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property additem_32x322() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("additem_32x322", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property additem_32x323() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("additem_32x323", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property apply_16x16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("apply_16x16", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property apply_16x161() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("apply_16x161", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property apply_16x162() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("apply_16x162", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property apply_16x164() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("apply_16x164", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property close_16x16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("close_16x16", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property close_16x162() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("close_16x162", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property close_32x32() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("close_32x32", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property close_32x321() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("close_32x321", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property contact_16x161() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("contact_16x161", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property contact_32x321() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("contact_32x321", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property currency_16x16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("currency_16x16", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property edit_16x16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("edit_16x16", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property edit_32x32() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("edit_32x32", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property editcontact_16x16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("editcontact_16x16", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property editcontact_32x32() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("editcontact_32x32", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property edittask_16x16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("edittask_16x16", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property exportfile_16x16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("exportfile_16x16", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property exportfile_16x161() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("exportfile_16x161", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property exportfile_32x321() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("exportfile_32x321", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property first_16x16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("first_16x16", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property first_32x32() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("first_32x32", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property info_16x16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("info_16x16", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property information_16x16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("information_16x16", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property last_16x16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("last_16x16", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property last_32x32() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("last_32x32", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pageinfo_16x16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pageinfo_16x16", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property print_16x16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("print_16x16", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property print_32x32() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("print_32x32", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property refreshallpivottable_16x16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("refreshallpivottable_16x16", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property refreshallpivottable_32x32() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("refreshallpivottable_32x32", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property saveandnew_16x16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("saveandnew_16x16", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property saveandnew_32x32() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("saveandnew_32x32", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

    End Module
End Namespace
