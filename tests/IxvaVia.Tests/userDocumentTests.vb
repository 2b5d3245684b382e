Imports ObredexCommon

''' <summary>
''' Each test gets a new instance of this class, so each one logs in and works in a folder of its
''' own, which Dispose deletes.
''' </summary>
Public Class userDocumentTests
    Implements IDisposable

    ''' <summary>
    ''' The GUID in "N" form has no dashes, so every run and every test gets a different folder name
    ''' under the temp path.
    ''' </summary>
    Private ReadOnly Kok As String = Path.Combine(Path.GetTempPath(), "ixva-doc-" & Guid.NewGuid.ToString("N"))
    Private Form As Form

    Public Sub New()
        Giris()
        Directory.CreateDirectory(Path.Combine(Kok, "b"))
        ' "b" is made before "a", so the expected "a", "b" order in the listing test comes from
        ' sorting and not from the order the folders were made.
        Directory.CreateDirectory(Path.Combine(Kok, "a"))
        ' The dot-prefixed folder and the file written below are the hidden entries that the
        ' listing test expects to be left out.
        Directory.CreateDirectory(Path.Combine(Kok, ".gizli"))
        ' In VB the array bound is the last index, so this writes 1536 bytes, which is 1536 / 1024
        ' = 1.5 KB; the empty y.pdf gives "0.0 KB".
        File.WriteAllBytes(Path.Combine(Kok, "z.txt"), New Byte(1535) {})
        File.WriteAllBytes(Path.Combine(Kok, "y.pdf"), New Byte() {})
        File.WriteAllText(Path.Combine(Kok, ".gizli.txt"), "")
    End Sub

    Private Function Ac(Optional admin As Integer = 0) As userDocument
        ' The constructor logged in with admin 0; logging in again here applies the admin flag
        ' before the control is made.
        Giris(admin)
        Dim c As New userDocument
        Form = Goster(c)
        Return c
    End Function

    Private Shared Function Adlar(c As userDocument) As String()
        ' Reads the "name" cell of each data row in grid order, so the result shows both filtering
        ' and sorting.
        Return Enumerable.Range(0, c.GridView1.DataRowCount).Select(Function(i) c.GridView1.GetRowCellValue(i, "name").ToString).ToArray
    End Function

    <Fact>
    Public Sub Getir_ListsFoldersThenFilesWithoutHiddenOnes()
        Dim c = Ac()
        c.Getir(Kok)
        Assert.Equal({"a", "b", "y.pdf", "z.txt"}, Adlar(c))
        ' Folders take rows 0 and 1, so y.pdf is row 2 and z.txt is row 3; a folder's size cell is
        ' empty.
        Assert.Equal("1.5 KB", c.GridView1.GetRowCellValue(3, "size"))
        Assert.Equal("0.0 KB", c.GridView1.GetRowCellValue(2, "size"))
        Assert.Equal("", c.GridView1.GetRowCellValue(0, "size"))
        Assert.Equal(".pdf", c.GridView1.GetRowCellValue(2, "extension"))
    End Sub

    <Fact>
    Public Sub Getir_WithCreate_MakesTheMissingFolder()
        Dim c = Ac()
        Dim yeni = Path.Combine(Kok, "yeni")
        c.Getir(yeni, True)
        Assert.True(Directory.Exists(yeni))
        Assert.Equal(0, c.GridView1.DataRowCount)
    End Sub

    <Fact>
    Public Sub Watcher_ListsTheFolderAgainWhenAFileComesAndGoes()
        Dim c = Ac()
        c.Getir(Kok)
        File.WriteAllText(Path.Combine(Kok, "x.txt"), "x")
        ' Bekle pumps messages, so the folder watcher's refresh can reach the grid; it gives up
        ' after its 5000 ms default.
        Assert.True(Bekle(Function() Adlar(c).Contains("x.txt")))
        File.Delete(Path.Combine(Kok, "x.txt"))
        Assert.True(Bekle(Function() Not Adlar(c).Contains("x.txt")))
    End Sub

    <Fact>
    Public Sub DoubleClickIntoAFolder_ThenBackButton_ReturnsToTheFirstPath()
        Dim c = Ac(admin:=1)
        c.Getir(Kok)
        ' Row 0 is folder "a", so the double click should open it, and "a" is empty.
        c.GridView1.FocusedRowHandle = 0
        CiftTikla(c.GridControl1)
        Assert.Equal(Path.Combine(Kok, "a"), c.txtPath.Text)
        Assert.Equal(0, c.GridView1.DataRowCount)
        c.SimpleButton1.PerformClick()
        Assert.Equal(Kok, c.txtPath.Text)
        Assert.Equal(4, c.GridView1.DataRowCount)
    End Sub

    <Fact>
    Public Sub PathBox_IsShownToAdminsOnly()
        Assert.True(Ac(admin:=1).txtPath.Visible)
        ' Closes the first form before Ac replaces the field, because Dispose only closes the last
        ' one.
        Form.Close()
        Assert.False(Ac(admin:=0).txtPath.Visible)
    End Sub

    <Fact>
    Public Sub GizleIslemler_LeavesOnlyTheGrid()
        Dim c = Ac(admin:=1)
        c.GizleIslemler()
        Assert.False(c.txtPath.Visible)
        Assert.False(c.SimpleButton1.Visible)
        Assert.False(c.PanelControl1.Visible)
        Assert.Equal(DockStyle.Fill, c.GridControl1.Dock)
        Assert.False(c.GridView1.OptionsSelection.MultiSelect)
    End Sub

    <Fact>
    Public Sub userDocumentPreview_Opens()
        ' The class is Friend: the host creates it by name, as the example does.
        Dim tip = GetType(userDocument).Assembly.GetType("IxvaVia.userDocumentPreview")
        ' Passing True lets Activator use a non-public constructor.
        Dim c = CType(Activator.CreateInstance(tip, True), UserControl)
        Form = Goster(c)
        Assert.True(c.Visible)
        Assert.NotEmpty(c.Controls)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Form?.Close()
        ' The recursive delete also removes anything the tests added, such as the "yeni" folder.
        Directory.Delete(Kok, True)
    End Sub
End Class
