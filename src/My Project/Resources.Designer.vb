Namespace My.Resources

    ''' <summary>The images of Resources.resx, each kept there as PNG bytes.</summary>
    <Global.Microsoft.VisualBasic.HideModuleName()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("IxvaVia.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Private Function Resim(name As String) As System.Drawing.Bitmap
            Return New System.Drawing.Bitmap(New System.IO.MemoryStream(CType(ResourceManager.GetObject(name), Byte())))
        End Function

        ''' <summary>Blank placeholder image.</summary>
        Friend ReadOnly Property folder_16px() As System.Drawing.Bitmap
            Get
                Return Resim("folder_16px")
            End Get
        End Property

        ''' <summary>Blank placeholder image.</summary>
        Friend ReadOnly Property folder_32px() As System.Drawing.Bitmap
            Get
                Return Resim("folder_32px")
            End Get
        End Property

        ''' <summary>Blank placeholder image.</summary>
        Friend ReadOnly Property export_16x16() As System.Drawing.Bitmap
            Get
                Return Resim("export_16x16")
            End Get
        End Property

        ''' <summary>Blank placeholder image.</summary>
        Friend ReadOnly Property export_32x32() As System.Drawing.Bitmap
            Get
                Return Resim("export_32x32")
            End Get
        End Property

        ''' <summary>Blank placeholder image.</summary>
        Friend ReadOnly Property preview_16x16() As System.Drawing.Bitmap
            Get
                Return Resim("preview_16x16")
            End Get
        End Property

        ''' <summary>Blank placeholder image.</summary>
        Friend ReadOnly Property preview_32x32() As System.Drawing.Bitmap
            Get
                Return Resim("preview_32x32")
            End Get
        End Property

        ''' <summary>Blank placeholder image.</summary>
        Friend ReadOnly Property exportPdf16() As System.Drawing.Bitmap
            Get
                Return Resim("exportPdf16")
            End Get
        End Property

        ''' <summary>Blank placeholder image.</summary>
        Friend ReadOnly Property exportExcel16() As System.Drawing.Bitmap
            Get
                Return Resim("exportExcel16")
            End Get
        End Property

        ''' <summary>Blank placeholder image.</summary>
        Friend ReadOnly Property exportWord16() As System.Drawing.Bitmap
            Get
                Return Resim("exportWord16")
            End Get
        End Property

        ''' <summary>Blank placeholder image.</summary>
        Friend ReadOnly Property arama_16x161() As System.Drawing.Bitmap
            Get
                Return Resim("arama_16x161")
            End Get
        End Property

    End Module
End Namespace
