' Shows the contents of one folder in a grid and lets the user move between folders and open
' files. Getir sets the folder and records the first folder it is given as the root for the up
' button. It then calls TumunuListele, which rebuilds the shared table Dt from FolderList and
' FileList. After that, TumunuListele points the file watcher at that folder, so created or
' deleted entries rebuild the list again. Both list methods add row values by position in the
' column order set by InitializeUserDocument, so the constructor must run it before any listing.
Imports System.IO
Imports DevExpress.Data.Helpers
Imports DevExpress.Utils
Imports DevExpress.XtraGrid
Imports ObredexCommon
Imports ObredexResources

Partial Public Class userDocument
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents FileSystemWatcher1 As FileSystemWatcher
    Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem3 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem4 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem5 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItem1 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItem6 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem7 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem8 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem9 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem10 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Public WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Public WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents panelContainer1 As DevExpress.XtraBars.Docking.DockPanel
    Friend WithEvents DockPanel2 As DevExpress.XtraBars.Docking.DockPanel
    Friend WithEvents DockPanel2_Container As DevExpress.XtraBars.Docking.ControlContainer
    Friend WithEvents UserObredexPreview1 As ObredexPreview.userObredexPreview
    Friend WithEvents BarEditItem1 As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents BarEditItem2 As DevExpress.XtraBars.BarEditItem
    Friend WithEvents chkOnIzleme As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents hideContainerRight As DevExpress.XtraBars.Docking.AutoHideContainer
    Friend WithEvents btnDownload As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barCheckOnIzleme As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents btnUpload As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barSubDosyaTuru As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnTurHepsi As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnTurPdf As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnTurExcel As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnTurWord As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnTurResim As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnExport As DevExpress.XtraBars.BarButtonItem

    ''' <summary>
    ''' Hides the path box, toolbar, up button and side panel, lets the grid fill the control and
    ''' allows one selected row at a time; nothing in this class shows them again.
    ''' </summary>
    Sub GizleIslemler()
        txtPath.Visible = False
        Bar1.Visible = False
        SimpleButton1.Visible = False
        StandaloneBarDockControl1.Visible = False
        SeparatorControl5.Visible = False
        GridControl1.Dock = DockStyle.Fill
        PanelControl1.Visible = False
        GridView1.OptionsSelection.MultiSelect = False
    End Sub

    Public Sub New()
        InitializeComponent()
        InitializeUserDocument()
    End Sub

    Private Sub InitializeUserDocument()
        ' The column order is a contract: FolderList and FileList pass row values by position, so
        ' adding, removing or moving a column here shifts every value they store.
        Dt.Columns.Add("Klasor", GetType(Boolean))
        Dt.Columns.Add("resim", GetType(Image))
        Dt.Columns.Add("name", GetType(String))
        Dt.Columns.Add("fullname", GetType(String))
        Dt.Columns.Add("size", GetType(String))
        Dt.Columns.Add("creationtime", GetType(Date))
        Dt.Columns.Add("lasttime", GetType(Date))
        Dt.Columns.Add("extension", GetType(String))
        Temizle()

        ' The path box is shown only when Islemler.KulInfo.KULADMIN equals 1; any other value
        ' hides it.
        If Islemler.KulInfo.KULADMIN = 1 Then
            txtPath.Visible = True
        Else
            txtPath.Visible = False
        End If
        GridView1.ShowFindPanel()
    End Sub
    ''' <summary>Empties the list and the file details panel, which the designer fills with sample text.</summary>
    Private Sub Temizle()
        Dt.Rows.Clear()
        For Each bilgi As Control In {InfoName, InfoSize, InfoUzanti, InfoOlusturmaZamani, InfoDuzenlenmeZamani, InfoUretici, InfoVersion, InfoUrun, InfoTelifHakki, InfoOzgun, InfoYol, InfoKonum}
            bilgi.Text = ""
        Next
        chkReadOnly.Checked = False
        chkArsiv.Checked = False
        PictureEdit1.Image = Nothing
    End Sub

    ''' <summary>
    ''' Folder shown now; TumunuListele, the up button and the path box double click all read it.
    ''' </summary>
    Dim Path As String
    Dim Dt As New DataTable
    Dim Msg As New Obredex.Editors.Messages(Islemler.ApplicationName)
    ''' <summary>
    ''' When Olustur is True, a missing directory is created first. Errors here and in the
    ''' single-argument overload go to Msg.Hata.
    ''' </summary>
    Public Sub Getir(Fpath As String, Olustur As Boolean)
        Try
            If Olustur = True Then
                ' An existing folder is left as it is; if creating it throws, the listing below is
                ' skipped.
                If My.Computer.FileSystem.DirectoryExists(Fpath) = True Then
                Else
                    My.Computer.FileSystem.CreateDirectory(Fpath)
                End If
            End If
            Getir(Fpath)
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Public Sub Getir(Fpath As String)
        Try
            ' The Tag keeps the first non-empty path given and is set only while it is still
            ' Nothing or empty, so later calls leave it alone. For example, Getir("C:\Docs")
            ' followed by Getir("C:\Docs\A") keeps "C:\Docs" as the root.
            If SimpleButton1.Tag IsNot Nothing Then
                If SimpleButton1.Tag.ToString = "" Then
                    SimpleButton1.Tag = Fpath
                Else
                End If
            Else
                SimpleButton1.Tag = Fpath
            End If

            Dt.Rows.Clear()
            Path = Fpath
            txtPath.Text = Path
            GridControl1.DataSource = Dt
            TumunuListele()
        Catch ex As Exception
            ' The watcher stops following the folder shown before; the next listing starts it again.
            FileSystemWatcher1.EnableRaisingEvents = False
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub TumunuListele()
        ' A blank Path means no folder has been given, so nothing is listed and the watcher is
        ' left as it was.
        If String.IsNullOrWhiteSpace(Path) Then
            Return
        End If
        Dt.Rows.Clear()
        ' Folders are added before files, and each group is sorted by its full path text.
        FolderList(Path)
        FileList(Path)

        GridControl1.DataSource = Dt
        ' The watcher is moved to the folder only after listing, so the events it raises later
        ' refer to the folder now shown.
        FileSystemWatcher1.Path = Path
        FileSystemWatcher1.EnableRaisingEvents = True

    End Sub


    ''' <summary>
    ''' Only creation and deletion are wired to this handler. It rebuilds the whole list instead of
    ''' touching one row, so renames and content changes do not refresh the list here.
    ''' </summary>
    Private Sub FileSystemWatcher1_Changed(sender As Object, e As FileSystemEventArgs) Handles FileSystemWatcher1.Created, FileSystemWatcher1.Deleted
        TumunuListele()
    End Sub

    ''' <summary>
    ''' A folder row opens that folder in this control; a file row opens the file with the system's
    ''' program.
    ''' </summary>
    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        Try
            ' A negative handle means no data row is focused, so nothing opens.
            If GridView1.FocusedRowHandle < 0 Then Exit Sub
            If CBool(GridView1.GetFocusedRowCellValue("Klasor")) Then
                Getir(GridView1.GetFocusedRowCellValue("fullname").ToString)
            Else
                Process.Start(GridView1.GetFocusedRowCellValue("fullname").ToString)
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Goes one folder up while below the first path kept in the Tag; from anywhere else it goes back
    ''' to that first path.
    ''' </summary>
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        ' Any error, for example when no path has been shown yet and the Tag is empty, ends the
        ' click with no message.
        Try
            ' Both paths are made full and lose trailing separators so they compare alike. With
            ' root "C:\Docs", "C:\Docs\A\B" matches and goes to "C:\Docs\A", while "C:\Docs"
            ' itself does not match and is reloaded. The added separator keeps "C:\Docs2" from
            ' counting as below "C:\Docs".
            Dim ilk As String = System.IO.Path.GetFullPath(SimpleButton1.Tag.ToString).TrimEnd(System.IO.Path.DirectorySeparatorChar)
            Dim simdiki As String = System.IO.Path.GetFullPath(Path).TrimEnd(System.IO.Path.DirectorySeparatorChar)
            If simdiki.StartsWith(ilk & System.IO.Path.DirectorySeparatorChar) Then
                Getir(Directory.GetParent(simdiki).FullName)
            Else
                Getir(ilk)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>Opens the shown folder with the system's file browser.</summary>
    Private Sub txtPath_DoubleClick(sender As Object, e As EventArgs) Handles txtPath.DoubleClick
        Try
            ' Path here is the field; when it is empty, Process.Start throws and the error is
            ' shown.
            Process.Start(Path)
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ' Dosya yükleme durumu kontrolü için değişken
    Dim _dosyaYuklemeDevamEdiyor As Boolean = False
    ''' <summary>
    ''' Adds one row per visible subfolder, with the folder icon and an empty size and extension. A
    ''' folder counts as hidden when the Hidden bit is set in its attribute mask.
    ''' </summary>
    Public Sub FolderList(ByVal FolderPath As String)
        Try
            ' If the folder cannot be read, no folders are listed. A folder that goes while the
            ' listing runs is left out, and the others are still listed.
            For Each foundFile As String In Directory.GetDirectories(FolderPath, "*", SearchOption.TopDirectoryOnly).OrderBy(Function(file) file)
                Try
                    Dim DirInfo As New DirectoryInfo(foundFile)
                    If (DirInfo.Attributes And FileAttributes.Hidden) = FileAttributes.Hidden Then Continue For
                    Dt.Rows.Add(True, My.Resources.folder_32px, DirInfo.Name, DirInfo.FullName, "", DirInfo.CreationTime, DirInfo.LastWriteTime, "")
                Catch ex As Exception
                End Try
            Next
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The parameter Path hides the Path field inside this method; TumunuListele passes the field
    ''' in.
    ''' </summary>
    Public Sub FileList(ByVal Path As String)
        ' As with folders, a folder that cannot be read lists no files.
        Try
            Dim DIO As New IO
            For Each foundFile As String In Directory.GetFiles(Path, "*", SearchOption.TopDirectoryOnly).OrderBy(Function(file) file)
                ' A file that goes while the listing runs is left out, and the others are still listed.
                Try
                    Dim fInfo As New FileInfo(foundFile)
                    If (fInfo.Attributes And FileAttributes.Hidden) = FileAttributes.Hidden Then Continue For
                    ' Size is the byte count divided by 1024, rounded and shown with one decimal
                    ' in the current culture's format. For example, 1536 bytes gives "1.5 KB" and
                    ' an empty file gives "0.0 KB". The value is stored as text in the size
                    ' column.
                    Dt.Rows.Add(False, DIO.Dosyabitmap(fInfo.FullName), fInfo.Name, fInfo.FullName, (Math.Round((fInfo.Length / 1024), 1)).ToString("N1") + " KB", fInfo.CreationTime, fInfo.LastWriteTime, fInfo.Extension)
                Catch ex As Exception
                End Try
            Next
        Catch ex As Exception
        End Try
    End Sub

End Class
