Imports DevExpress.XtraBars

Public Class userMenuButtonsTests
    Implements IDisposable

    ''' <summary>
    ''' Field initializers run for each test instance, so every test gets a new menu that is already
    ''' shown on a form.
    ''' </summary>
    Private ReadOnly Menu As New userMenuButtons
    Private ReadOnly Form As Form = Goster(Menu)

    Private Function Dugmeler() As IEnumerable(Of ToolStripItem)
        ' The assertions check the ToolStrip items that the bar's buttons are rendered as, not the
        ' BarItems themselves.
        Return Menu.Bar1.ToolStrip.Items.OfType(Of ToolStripButton)
    End Function

    <Fact>
    Public Sub Styles_ReachEveryButton()
        ' The designer's image streams are not in the repository: blank pictures stand in for them.
        For i = 0 To 8
            ' Adds nine images of each size, one for each of the nine buttons counted below, so
            ' each button has an image.
            Menu.Image16.Images.Add(New Bitmap(16, 16))
            Menu.Image32.Images.Add(New Bitmap(32, 32))
        Next
        ' Caption paint style with Right alignment should give text-only buttons with the image
        ' before the text, and the small image style should give 16-pixel images.
        Menu.ParamPaintSyle = BarItemPaintStyle.Caption
        Menu.ParamCaptionStyle = BarItemCaptionAlignment.Right
        Menu.ParamImageStyle = userMenuButtons.EIParamImageStyle.Kucuk
        Assert.Equal(9, Dugmeler.Count)
        Assert.All(Dugmeler, Sub(d) Assert.Equal(ToolStripItemDisplayStyle.Text, d.DisplayStyle))
        Assert.All(Dugmeler, Sub(d) Assert.Equal(TextImageRelation.ImageBeforeText, d.TextImageRelation))
        Assert.All(Dugmeler, Sub(d) Assert.Equal(16, d.Image.Width))
        ' Changing all three styles again checks that every change reaches each button, not just
        ' the first setting.
        Menu.ParamPaintSyle = BarItemPaintStyle.CaptionGlyph
        Menu.ParamCaptionStyle = BarItemCaptionAlignment.Bottom
        Menu.ParamImageStyle = userMenuButtons.EIParamImageStyle.Buyuk
        Assert.All(Dugmeler, Sub(d) Assert.Equal(ToolStripItemDisplayStyle.ImageAndText, d.DisplayStyle))
        Assert.All(Dugmeler, Sub(d) Assert.Equal(TextImageRelation.ImageAboveText, d.TextImageRelation))
        Assert.All(Dugmeler, Sub(d) Assert.Equal(32, d.Image.Width))
    End Sub

    <Fact>
    Public Sub AButtonClick_RaisesItemClickForTheHost()
        Dim tiklanan As BarItem = Nothing
        AddHandler Menu.ButtonSil.ItemClick, Sub(s, e) tiklanan = e.Item
        ' Finds the tool strip button whose text matches ButtonSil's caption; First takes the
        ' first button that matches.
        CType(Dugmeler.First(Function(d) d.Text = Menu.ButtonSil.Caption), ToolStripButton).PerformClick()
        ' Same checks that the event carries the very BarItem instance the host subscribed to.
        Assert.Same(Menu.ButtonSil, tiklanan)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Form.Close()
    End Sub
End Class
