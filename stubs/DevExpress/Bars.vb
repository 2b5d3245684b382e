' Stand-in for DevExpress WinForms, built on plain WinForms: XtraBars. A Bar shows its links' items
' as a ToolStrip (Bar.ToolStrip) in its dock control: its StandaloneBarDockControl, or the manager's
' BarDockControl docked on its side. Clicking a button raises the item's ItemClick and then the
' BarManager's. PaintStyle (Caption: text; CaptionGlyph: text and image; Standard/CaptionInMenu:
' image alone when there is one), CaptionAlignment (where the text sits against the image) and the
' images (ImageOptions.Image/LargeImage, or ImageIndex/LargeImageIndex into BarManager.Images/
' LargeImages) are applied again whenever one of them changes. Docking panels are plain panels.
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraBars

    Public Enum BarItemPaintStyle
        Standard
        Caption
        CaptionGlyph
        CaptionInMenu
    End Enum

    Public Enum BarItemCaptionAlignment
        Bottom
        Right
        Left
        Top
    End Enum

    Public Enum BarDockStyle
        None
        Top
        Bottom
        Left
        Right
        Standalone
    End Enum

    Public Enum BarLinkUserDefines
        None
        PaintStyle
    End Enum

    Public Class BarShortcut
        ''' <summary>
        ''' The key is ignored in this stub, so ItemShortcut never fires the item; in DevExpress the
        ''' shortcut key raises the item's click.
        ''' </summary>
        Public Sub New(key As Keys)
        End Sub
    End Class

    Public Class ItemClickEventArgs
        Inherits EventArgs
        Public ReadOnly Property Item As BarItem
        Public Sub New(item As BarItem)
            Me.Item = item
        End Sub
    End Class

    ''' <summary>A collection whose Added tells the owner of each new member.</summary>
    Public Class OwnedCollection(Of T)
        Inherits Collection(Of T)
        Friend Added As Action(Of T)

        Public Sub AddRange(items As T())
            For Each i In items : Add(i) : Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As T)
            MyBase.InsertItem(index, item)
            Added?.Invoke(item)
        End Sub
    End Class

    Public Class BarManager
        Inherits Component
        Implements ISupportInitialize
        Private _initializing As Boolean
        Private _images, _largeImages As ImageCollection
        Public ReadOnly Property Bars As New OwnedCollection(Of Bar)
        Public ReadOnly Property Items As New OwnedCollection(Of BarItem)
        Public ReadOnly Property DockControls As New List(Of BarDockControl)
        Public ReadOnly Property RepositoryItems As New List(Of RepositoryItem)
        Public Property Form As Control
        Public Property MaxItemId As Integer
        Public Property DockManager As Docking.DockManager

        ''' <summary>Raised after an item's own ItemClick.</summary>
        Public Event ItemClick(sender As Object, e As ItemClickEventArgs)

        Public Sub New()
            Bars.Added = Sub(b)
                             b.Manager = Me
                             UpdateBars()
                         End Sub
            Items.Added = Sub(i) i.Manager = Me
        End Sub

        Public Sub New(container As IContainer)
            Me.New()
            container?.Add(Me)
        End Sub

        Public Property Images As ImageCollection
            Get
                Return _images
            End Get
            Set(value As ImageCollection)
                Watch(_images, value) : _images = value : UpdateBars()
            End Set
        End Property

        Public Property LargeImages As ImageCollection
            Get
                Return _largeImages
            End Get
            Set(value As ImageCollection)
                Watch(_largeImages, value) : _largeImages = value : UpdateBars()
            End Set
        End Property

        Private Sub Watch(old As ImageCollection, value As ImageCollection)
            If old IsNot Nothing Then RemoveHandler old.Changed, AddressOf ImagesChanged
            If value IsNot Nothing Then AddHandler value.Changed, AddressOf ImagesChanged
        End Sub

        Private Sub ImagesChanged(sender As Object, e As EventArgs)
            UpdateBars()
        End Sub

        Friend Sub RaiseItemClick(e As ItemClickEventArgs)
            RaiseEvent ItemClick(Me, e)
        End Sub

        ''' <summary>Shows every bar's buttons again as the items now are.</summary>
        Friend Sub UpdateBars()
            If _initializing Then Return
            For Each b In Bars : b.Build() : Next
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _initializing = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _initializing = False
            UpdateBars()
        End Sub
    End Class

    Public Class OptionsBar
        Public Property AllowQuickCustomization As Boolean = True
        Public Property DrawDragBorder As Boolean = True
        Public Property UseWholeRow As Boolean
    End Class

    Public Class Bar
        Friend Manager As BarManager
        Private _visible As Boolean = True
        Public Property BarName As String
        Public Property Text As String
        Public Property DockCol As Integer
        Public Property DockRow As Integer
        Public Property DockStyle As BarDockStyle
        Public Property FloatLocation As Point
        Public Property StandaloneBarDockControl As StandaloneBarDockControl
        Public ReadOnly Property OptionsBar As New OptionsBar
        Public ReadOnly Property LinksPersistInfo As New List(Of LinkPersistInfo)

        ''' <summary>The ToolStrip that shows the bar's items in its dock control.</summary>
        Public ReadOnly Property ToolStrip As New ToolStrip With {.GripStyle = ToolStripGripStyle.Hidden, .Dock = System.Windows.Forms.DockStyle.Fill}

        ''' <summary>False hides the bar's buttons.</summary>
        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value : Build()
            End Set
        End Property

        Friend Sub Build()
            Dim host As Control = StandaloneBarDockControl
            If host Is Nothing AndAlso Manager IsNot Nothing AndAlso DockStyle <> BarDockStyle.Standalone Then
                host = Manager.DockControls.FirstOrDefault(Function(d) Not TypeOf d Is StandaloneBarDockControl AndAlso CInt(d.Dock) = CInt(DockStyle))
            End If
            If host Is Nothing Then Return
            If ToolStrip.Parent IsNot host Then host.Controls.Add(ToolStrip)
            ToolStrip.Items.Clear()
            For Each link In LinksPersistInfo
                If link.BeginGroup AndAlso ToolStrip.Items.Count > 0 Then ToolStrip.Items.Add(New ToolStripSeparator)
                If link.Item.Manager Is Nothing Then link.Item.Manager = Manager
                ToolStrip.Items.Add(link.Item.CreateToolItem(link, False))
            Next
            ToolStrip.Visible = _visible
            If Not TypeOf host Is StandaloneBarDockControl AndAlso (host.Dock = System.Windows.Forms.DockStyle.Top OrElse host.Dock = System.Windows.Forms.DockStyle.Bottom) Then
                host.Height = If(_visible, ToolStrip.PreferredSize.Height, 0)
            End If
        End Sub
    End Class

    Public Class LinkPersistInfo
        Public ReadOnly Property Item As BarItem
        Public ReadOnly Property BeginGroup As Boolean
        Public ReadOnly Property UserDefines As BarLinkUserDefines
        Public ReadOnly Property PaintStyle As BarItemPaintStyle

        Public Sub New(item As BarItem)
            Me.Item = item
        End Sub

        Public Sub New(item As BarItem, beginGroup As Boolean)
            Me.Item = item : Me.BeginGroup = beginGroup
        End Sub

        Public Sub New(userDefines As BarLinkUserDefines, item As BarItem, paintStyle As BarItemPaintStyle)
            Me.Item = item : Me.UserDefines = userDefines : Me.PaintStyle = paintStyle
        End Sub

        Public Sub New(userDefines As BarLinkUserDefines, item As BarItem, keyTip As String, beginGroup As Boolean,
                       shown As Boolean, recent As Boolean, width As Integer, image As Image, paintStyle As BarItemPaintStyle)
            ' keyTip, shown, recent, width and image are dropped in this stub, while DevExpress
            ' keeps them on the link. Only BeginGroup and the paint style take effect.
            Me.New(userDefines, item, paintStyle)
            Me.BeginGroup = beginGroup
        End Sub
    End Class

    Public Class BarItem
        Inherits Component
        Friend Manager As BarManager
        Private _caption As String = ""
        Private _paintStyle As BarItemPaintStyle
        Private _paintStyleSet As Boolean
        Protected _captionAlignment As BarItemCaptionAlignment = BarItemCaptionAlignment.Right
        Public Property Id As Integer
        Public Property Name As String
        Public Property ItemShortcut As BarShortcut
        Public ReadOnly Property ImageOptions As New ImageOptions
        Public Event ItemClick(sender As Object, e As ItemClickEventArgs)

        Public Sub New()
            ImageOptions.Changed = Sub() Manager?.UpdateBars()
        End Sub

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = value : Manager?.UpdateBars()
            End Set
        End Property

        ''' <summary>Once set, this wins over the PaintStyle its links were given in the designer.</summary>
        Public Property PaintStyle As BarItemPaintStyle
            Get
                Return _paintStyle
            End Get
            Set(value As BarItemPaintStyle)
                _paintStyle = value : _paintStyleSet = True : Manager?.UpdateBars()
            End Set
        End Property

        Public Property CaptionAlignment As BarItemCaptionAlignment
            Get
                Return _captionAlignment
            End Get
            Set(value As BarItemCaptionAlignment)
                _captionAlignment = value : Manager?.UpdateBars()
            End Set
        End Property

        ''' <summary>Raises ItemClick, then the manager's ItemClick.</summary>
        Public Sub PerformClick()
            Dim e As New ItemClickEventArgs(Me)
            RaiseEvent ItemClick(Me, e)
            Manager?.RaiseItemClick(e)
        End Sub

        Friend Function CreateToolItem(link As LinkPersistInfo, inMenu As Boolean) As ToolStripItem
            Dim subItem = TryCast(Me, BarSubItem)
            Dim t As ToolStripItem = If(inMenu, New ToolStripMenuItem, If(subItem IsNot Nothing, CType(New ToolStripDropDownButton, ToolStripItem), New ToolStripButton))
            If subItem IsNot Nothing Then
                For Each l In subItem.LinksPersistInfo
                    If l.Item.Manager Is Nothing Then l.Item.Manager = Manager
                    CType(t, ToolStripDropDownItem).DropDownItems.Add(l.Item.CreateToolItem(l, True))
                Next
            Else
                AddHandler t.Click, Sub(s, e) PerformClick()
            End If
            t.Text = Caption : t.Name = Name : t.Tag = Me
            t.Image = GetImage()
            t.ImageScaling = ToolStripItemImageScaling.None
            Dim style = If(_paintStyleSet OrElse link Is Nothing OrElse link.UserDefines <> BarLinkUserDefines.PaintStyle, _paintStyle, link.PaintStyle)
            If inMenu Then
                t.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
            ElseIf style = BarItemPaintStyle.Caption OrElse t.Image Is Nothing Then
                t.DisplayStyle = ToolStripItemDisplayStyle.Text
            Else
                t.DisplayStyle = If(style = BarItemPaintStyle.CaptionGlyph, ToolStripItemDisplayStyle.ImageAndText, ToolStripItemDisplayStyle.Image)
            End If
            Select Case _captionAlignment
                Case BarItemCaptionAlignment.Bottom : t.TextImageRelation = TextImageRelation.ImageAboveText
                Case BarItemCaptionAlignment.Top : t.TextImageRelation = TextImageRelation.TextAboveImage
                Case BarItemCaptionAlignment.Left : t.TextImageRelation = TextImageRelation.TextBeforeImage
                Case Else : t.TextImageRelation = TextImageRelation.ImageBeforeText
            End Select
            Return t
        End Function

        ''' <summary>A large item prefers LargeImage, then LargeImages; every item then Image, then Images.</summary>
        Private Function GetImage() As Image
            Dim o = ImageOptions
            If TypeOf Me Is BarLargeButtonItem Then
                Dim large = If(o.LargeImage, Pick(Manager?.LargeImages, If(o.LargeImageIndex >= 0, o.LargeImageIndex, o.ImageIndex)))
                If large IsNot Nothing Then Return large
            End If
            Return If(o.Image, Pick(Manager?.Images, o.ImageIndex))
        End Function

        Private Shared Function Pick(images As ImageCollection, index As Integer) As Image
            Return If(images IsNot Nothing AndAlso index >= 0 AndAlso index < images.Images.Count, images.Images(index), Nothing)
        End Function
    End Class

    Public Class BarButtonItem
        Inherits BarItem
    End Class

    Public Class BarLargeButtonItem
        Inherits BarButtonItem
        Public Sub New()
            _captionAlignment = BarItemCaptionAlignment.Bottom
        End Sub
    End Class

    ''' <summary>
    ''' A check item here has no Checked state, and a click toggles nothing, unlike DevExpress,
    ''' where a click flips Checked.
    ''' </summary>
    Public Class BarCheckItem
        Inherits BarItem
    End Class

    Public Class BarHeaderItem
        Inherits BarItem
    End Class

    Public Class BarSubItem
        Inherits BarItem
        Public ReadOnly Property LinksPersistInfo As New List(Of LinkPersistInfo)
    End Class

    ''' <summary>
    ''' Edit and EditWidth are only stored. The bar shows this item as a plain button, not as the
    ''' editor DevExpress places in the bar.
    ''' </summary>
    Public Class BarEditItem
        Inherits BarItem
        Public Property Edit As RepositoryItem
        Public Property EditWidth As Integer
    End Class

    Public Class BarDockControl
        Inherits Panel
        Public Property Manager As BarManager
    End Class

    Public Class StandaloneBarDockControl
        Inherits BarDockControl
    End Class

End Namespace

Namespace DevExpress.XtraBars.Docking

    Public Enum DockingStyle
        Float
        Top
        Bottom
        Left
        Right
        Fill
    End Enum

    Public Enum DockVisibility
        Visible
        Hidden
        AutoHide
    End Enum

    Public Class DockingOptions
        Public Property ShowCloseButton As Boolean = True
        Public Property ShowMaximizeButton As Boolean = True
    End Class

    Public Class DockManager
        Inherits Component
        Implements ISupportInitialize
        Public ReadOnly Property AutoHideContainers As New List(Of AutoHideContainer)
        Public ReadOnly Property DockingOptions As New DockingOptions
        Public ReadOnly Property TopZIndexControls As New List(Of String)
        Public Property Form As Control
        Public Property MenuManager As Object

        Public Sub New(container As IContainer)
            container?.Add(Me)
        End Sub

        ''' <summary>
        ''' BeginInit and EndInit do nothing in this stub, and the manager does not lay out or
        ''' auto-hide panels as DevExpress docking does.
        ''' </summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A plain panel; Dock takes a DockingStyle (Float undocks).</summary>
    Public Class DockPanel
        Inherits Panel
        Public Property ActiveChild As DockPanel
        Public Property ID As Guid
        Public ReadOnly Property ImageOptions As New ImageOptions
        Public Property OriginalSize As Size
        Public Property SavedDock As DockingStyle
        Public Property SavedIndex As Integer
        Public Property Tabbed As Boolean
        Public Property Visibility As DockVisibility

        Public Shadows Property Dock As DockingStyle
            Get
                Return CType(MyBase.Dock, DockingStyle)
            End Get
            Set(value As DockingStyle)
                MyBase.Dock = CType(value, DockStyle)
            End Set
        End Property
    End Class

    Public Class ControlContainer
        Inherits Panel
    End Class

    Public Class AutoHideContainer
        Inherits Panel
    End Class

End Namespace
