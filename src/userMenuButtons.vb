''' <summary>
''' Keeps three appearance settings for a bar of nine buttons and applies each new value to the
''' controls as soon as it is set. The paint style and caption setters copy the value to every
''' button one by one. The image setter instead swaps the image lists on BarManager1. Each setter
''' stores the value in its backing field first, so the getter returns the last value assigned.
''' </summary>
Public Class userMenuButtons

    Private _ParamPaintStyle As DevExpress.XtraBars.BarItemPaintStyle = DevExpress.XtraBars.BarItemPaintStyle.Standard
    Public Property ParamPaintSyle() As DevExpress.XtraBars.BarItemPaintStyle
        Get
            Return _ParamPaintStyle
        End Get
        Set(value As DevExpress.XtraBars.BarItemPaintStyle)
            _ParamPaintStyle = value
            ' A button added to the bar later is not covered unless it is added to this list of
            ' assignments.
            ButtonKaydet.PaintStyle = value
            ButtonKaydetYeni.PaintStyle = value
            ButtonYeni.PaintStyle = value
            ButtonSil.PaintStyle = value
            ButtonYazdir.PaintStyle = value
            ButtonListe.PaintStyle = value
            ButtonKapat.PaintStyle = value
            ButtonOnceki.PaintStyle = value
            ButtonSonraki.PaintStyle = value
        End Set
    End Property

    Private _ParamCaptionAlignment As DevExpress.XtraBars.BarItemCaptionAlignment = DevExpress.XtraBars.BarItemCaptionAlignment.Bottom
    Public Property ParamCaptionStyle() As DevExpress.XtraBars.BarItemCaptionAlignment
        Get
            Return _ParamCaptionAlignment
        End Get
        Set(value As DevExpress.XtraBars.BarItemCaptionAlignment)
            _ParamCaptionAlignment = value
            ButtonKaydet.CaptionAlignment = value
            ButtonKaydetYeni.CaptionAlignment = value
            ButtonYeni.CaptionAlignment = value
            ButtonSil.CaptionAlignment = value
            ButtonYazdir.CaptionAlignment = value
            ButtonListe.CaptionAlignment = value
            ButtonKapat.CaptionAlignment = value
            ButtonOnceki.CaptionAlignment = value
            ButtonSonraki.CaptionAlignment = value
        End Set
    End Property

    Public Enum EIParamImageStyle
        Kucuk = 0
        Buyuk = 1
    End Enum
    ''' <summary>
    ''' Has no initializer, so it starts as Kucuk (0).
    ''' </summary>
    Private _ParamImageStyle As EIParamImageStyle
    Public Property ParamImageStyle() As EIParamImageStyle
        Get
            Return _ParamImageStyle
        End Get
        Set(value As EIParamImageStyle)
            _ParamImageStyle = value
            ' Both Images and LargeImages get the same list, so small and large lookups give one
            ' size. Any value other than Kucuk selects Image32, including an integer cast to the
            ' enum such as 5.
            If value = EIParamImageStyle.Kucuk Then
                BarManager1.Images = Image16
                BarManager1.LargeImages = Image16
            Else
                BarManager1.Images = Image32
                BarManager1.LargeImages = Image32
            End If
        End Set
    End Property


End Class
