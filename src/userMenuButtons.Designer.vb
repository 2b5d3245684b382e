<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class userMenuButtons
    Inherits System.Windows.Forms.UserControl

    'Control overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Control Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Component Designer
    'It can be modified using the Component Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(userMenuButtons))
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.ButtonKaydet = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.ButtonKaydetYeni = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.ButtonSil = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.ButtonYeni = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.ButtonYazdir = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.ButtonListe = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.ButtonKapat = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.ButtonOnceki = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.ButtonSonraki = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.Image32 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.BarHeaderItem1 = New DevExpress.XtraBars.BarHeaderItem()
        Me.Image16 = New DevExpress.Utils.ImageCollection(Me.components)
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image16, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Images = Me.Image32
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.ButtonKaydet, Me.ButtonKaydetYeni, Me.ButtonYeni, Me.BarHeaderItem1, Me.ButtonSil, Me.ButtonYazdir, Me.ButtonListe, Me.ButtonKapat, Me.ButtonOnceki, Me.ButtonSonraki})
        Me.BarManager1.LargeImages = Me.Image32
        Me.BarManager1.MaxItemId = 10
        '
        'Bar1
        '
        Me.Bar1.BarName = "Tools"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.ButtonKaydet, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.ButtonKaydetYeni, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.ButtonSil, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.ButtonYeni, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.ButtonYazdir, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.ButtonListe, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.ButtonKapat, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.ButtonOnceki, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.ButtonSonraki, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar1.OptionsBar.AllowQuickCustomization = False
        Me.Bar1.OptionsBar.DrawDragBorder = False
        Me.Bar1.OptionsBar.UseWholeRow = True
        Me.Bar1.Text = "Tools"
        '
        'ButtonKaydet
        '
        Me.ButtonKaydet.Caption = "Kaydet"
        Me.ButtonKaydet.Id = 0
        Me.ButtonKaydet.ImageOptions.ImageIndex = 0
        Me.ButtonKaydet.ImageOptions.LargeImageIndex = 0
        Me.ButtonKaydet.Name = "ButtonKaydet"
        '
        'ButtonKaydetYeni
        '
        Me.ButtonKaydetYeni.Caption = "Kaydet && Yeni"
        Me.ButtonKaydetYeni.Id = 1
        Me.ButtonKaydetYeni.ImageOptions.ImageIndex = 1
        Me.ButtonKaydetYeni.Name = "ButtonKaydetYeni"
        '
        'ButtonSil
        '
        Me.ButtonSil.Caption = "Sil"
        Me.ButtonSil.Id = 4
        Me.ButtonSil.ImageOptions.ImageIndex = 3
        Me.ButtonSil.Name = "ButtonSil"
        '
        'ButtonYeni
        '
        Me.ButtonYeni.Caption = "Yeni"
        Me.ButtonYeni.Id = 2
        Me.ButtonYeni.ImageOptions.ImageIndex = 2
        Me.ButtonYeni.Name = "ButtonYeni"
        '
        'ButtonYazdir
        '
        Me.ButtonYazdir.Caption = "Yazdır"
        Me.ButtonYazdir.Id = 5
        Me.ButtonYazdir.ImageOptions.ImageIndex = 8
        Me.ButtonYazdir.Name = "ButtonYazdir"
        '
        'ButtonListe
        '
        Me.ButtonListe.Caption = "Liste"
        Me.ButtonListe.Id = 6
        Me.ButtonListe.ImageOptions.ImageIndex = 4
        Me.ButtonListe.Name = "ButtonListe"
        '
        'ButtonKapat
        '
        Me.ButtonKapat.Caption = "Kapat"
        Me.ButtonKapat.Id = 7
        Me.ButtonKapat.ImageOptions.ImageIndex = 5
        Me.ButtonKapat.Name = "ButtonKapat"
        '
        'ButtonOnceki
        '
        Me.ButtonOnceki.Caption = "Önceki"
        Me.ButtonOnceki.Id = 8
        Me.ButtonOnceki.ImageOptions.ImageIndex = 6
        Me.ButtonOnceki.Name = "ButtonOnceki"
        '
        'ButtonSonraki
        '
        Me.ButtonSonraki.Caption = "Sonraki"
        Me.ButtonSonraki.Id = 9
        Me.ButtonSonraki.ImageOptions.ImageIndex = 7
        Me.ButtonSonraki.Name = "ButtonSonraki"
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(769, 56)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 80)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(769, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 56)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 24)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(769, 56)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 24)
        '
        'Image32
        '
        Me.Image32.ImageSize = New System.Drawing.Size(32, 32)
        Me.Image32.ImageStream = CType(resources.GetObject("Image32.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.Image32.Images.SetKeyName(0, "save_32x32.png")
        Me.Image32.Images.SetKeyName(1, "saveas_32x32.png")
        Me.Image32.Images.SetKeyName(2, "additem_32x32.png")
        Me.Image32.Images.SetKeyName(3, "removeitem_32x32.png")
        Me.Image32.Images.SetKeyName(4, "chartsshowlegend_32x32.png")
        Me.Image32.Images.SetKeyName(5, "close_32x32.png")
        Me.Image32.Images.SetKeyName(6, "prev_32x32.png")
        Me.Image32.Images.SetKeyName(7, "next_32x32.png")
        Me.Image32.Images.SetKeyName(8, "print_32x32.png")
        '
        'BarHeaderItem1
        '
        Me.BarHeaderItem1.Caption = "Sil"
        Me.BarHeaderItem1.Id = 3
        Me.BarHeaderItem1.Name = "BarHeaderItem1"
        '
        'Image16
        '
        Me.Image16.ImageStream = CType(resources.GetObject("Image16.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.Image16.Images.SetKeyName(0, "save_16x16.png")
        Me.Image16.Images.SetKeyName(1, "saveas_16x16.png")
        Me.Image16.Images.SetKeyName(2, "additem_16x16.png")
        Me.Image16.Images.SetKeyName(3, "removeitem_16x16.png")
        Me.Image16.Images.SetKeyName(4, "chartsshowlegend_16x16.png")
        Me.Image16.Images.SetKeyName(5, "close_16x16.png")
        Me.Image16.Images.SetKeyName(6, "prev_16x16.png")
        Me.Image16.Images.SetKeyName(7, "next_16x16.png")
        Me.Image16.Images.SetKeyName(8, "print_16x16.png")
        '
        'userMenuButtons
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "userMenuButtons"
        Me.Size = New System.Drawing.Size(769, 80)
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image16, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Public WithEvents ButtonKaydet As DevExpress.XtraBars.BarLargeButtonItem
    Public WithEvents ButtonKaydetYeni As DevExpress.XtraBars.BarLargeButtonItem
    Public WithEvents ButtonSil As DevExpress.XtraBars.BarLargeButtonItem
    Public WithEvents ButtonYeni As DevExpress.XtraBars.BarLargeButtonItem
    Public WithEvents ButtonYazdir As DevExpress.XtraBars.BarLargeButtonItem
    Public WithEvents ButtonListe As DevExpress.XtraBars.BarLargeButtonItem
    Public WithEvents ButtonKapat As DevExpress.XtraBars.BarLargeButtonItem
    Public WithEvents ButtonOnceki As DevExpress.XtraBars.BarLargeButtonItem
    Public WithEvents ButtonSonraki As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents BarHeaderItem1 As DevExpress.XtraBars.BarHeaderItem
    Friend WithEvents Image32 As DevExpress.Utils.ImageCollection
    Friend WithEvents Image16 As DevExpress.Utils.ImageCollection
    Public WithEvents Bar1 As DevExpress.XtraBars.Bar
    Public WithEvents BarManager1 As DevExpress.XtraBars.BarManager

End Class
