' Lets a user enter a bulk payment plan for one source record in a grid and writes it to the
' company's FINPLN table. A caller first binds the grid with yenitopluplan, which gives an empty
' FINPLN-shaped table, or with eskitopluplan, which loads the rows already stored for a source id
' and module; both then add blank rows to type into. Kaydet later reads every grid row that has a
' due date and, in one transaction, deletes what is stored for that source and inserts the grid
' rows in its place. Saving therefore replaces the stored set rather than merging into it.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid

Public Class userFinansTopluPlan
    ''' <summary>
    ''' Handlers report caught exceptions through its Hata method.
    ''' </summary>
    Dim Msg As New ObredexCommon.Obredex.Editors.Messages(ObredexCommon.Islemler.ApplicationName)
    Public Sub New()
        ' Bu çağrı Windows Form Tasarımcısı için gereklidir.
        InitializeComponent()
        ' Both amount columns get the editor set up by HaneBoy.Column with the HaneBoy.Tutar
        ' setting and a calculator button; Kaydet later reads these cells with CDec.
        ObredexCommon.Obredex.Editors.HaneBoy.Column(colFINPLNODENENTUTAR, ObredexCommon.Islemler.HaneBoy.Tutar, ObredexCommon.Obredex.Editors.HaneBoy.ButtonType.btnHesapMakinesi)
        ObredexCommon.Obredex.Editors.HaneBoy.Column(colFINPLNTUTAR, ObredexCommon.Islemler.HaneBoy.Tutar, ObredexCommon.Obredex.Editors.HaneBoy.ButtonType.btnHesapMakinesi)
        ' Starts with no focused row and no active filter, with the cursor in the first visible
        ' column; VisibleColumns.Item(0) needs at least one visible column.
        GridViewFinansOdemePlan.FocusedRowHandle = -1
        GridViewFinansOdemePlan.ClearFindFilter()
        GridViewFinansOdemePlan.ClearColumnsFilter()
        GridViewFinansOdemePlan.FocusedColumn = GridViewFinansOdemePlan.VisibleColumns.Item(0)
        GridViewFinansOdemePlan.Focus()

    End Sub

    Private Sub userFinansTopluPlan_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' If loading fails the error is shown. The lookup stays empty, and categories show as
        ' blank text.
        Try
            Using cnCategoryTable = New SqlConnection(ObredexCommon.Islemler.Command.Connection.ConnectionString)
                If cnCategoryTable.State = ConnectionState.Open Then cnCategoryTable.Close()
                cnCategoryTable.Open()
                Dim cmdCategoryTable As SqlCommand = New SqlCommand
                cmdCategoryTable.Connection = cnCategoryTable
                cmdCategoryTable.CommandText = "select * from FINPLANKAT with(nolock) ORDER BY PLANKATID"
                Dim sdaCategoryTable As SqlDataAdapter = New SqlDataAdapter(cmdCategoryTable)
                Dim dtCategoryTable As New DataTable
                sdaCategoryTable.Fill(dtCategoryTable)
                If cnCategoryTable.State = ConnectionState.Open Then cnCategoryTable.Close()
                ' The lookup stores PLANKATID as a cell's value and shows PLANKATADI as its text.
                lookKategori.DataSource = dtCategoryTable
                lookKategori.ValueMember = "PLANKATID"
                lookKategori.DisplayMember = "PLANKATADI"
            End Using
        Catch ex As Exception
            Msg.Hata(ex)
        End Try

        ' Grid settings and the saved layout sit in their own Try, so a failed category query does
        ' not stop them; the layout is kept per layout path, user code and this control's Name.
        Try
            Dim gridview As New ObredexCommon.Obredex.Views.Grid(GridViewFinansOdemePlan)
            gridview.VeriListeAyar(50)

            Dim sr As New ObredexCommon.Obredex.Editors.SaveRestore(ObredexCommon.Islemler.LayoutPath, ObredexCommon.Islemler.KulKod)
            sr.EventObject(GridViewFinansOdemePlan, Name)
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Starts a new plan: the grid gets an empty table with FINPLN's columns, so typed rows carry
    ''' the column names Kaydet reads by name.
    ''' </summary>
    Public Sub yenitopluplan()
        Try
            Dim cnFilterGrid = New SqlConnection(ObredexCommon.Islemler.Command.Connection.ConnectionString)
            ' If the schema query fails, the error is shown and the grid is emptied, so no rows
            ' of an earlier plan stay to be saved under the new source.
            Try
                If cnFilterGrid.State = ConnectionState.Open Then cnFilterGrid.Close()
                cnFilterGrid.Open()
                Dim cmdFilterGrid As SqlCommand = New SqlCommand
                cmdFilterGrid.Connection = cnFilterGrid
                ' WHERE 1=0 returns no rows but still gives the DataTable every FINPLN column. The
                ' SirketName prefix points the query at the current company's database.
                cmdFilterGrid.CommandText = "SELECT * FROM " & ObredexCommon.Islemler.SirketName & "..FINPLN WITH(NOLOCK) WHERE 1=0"
                Dim dtFilterGrid As New DataTable
                Dim sdaFilterGrid As New SqlDataAdapter(cmdFilterGrid)
                sdaFilterGrid.Fill(dtFilterGrid)
                GridControl1.DataSource = dtFilterGrid
            Catch ex As Exception
                GridControl1.DataSource = Nothing
                Msg.Hata(ex)
                ' Leaving here also skips the blank rows, since there is no table to add them to.
                Exit Sub
            Finally
                cnFilterGrid.Close()
            End Try

            ' 0 To 50 is inclusive, so 51 blank rows are added; they cost nothing at save time
            ' because Kaydet skips rows without a due date.
            For i As Integer = 0 To 50
                GridViewFinansOdemePlan.AddNewRow()
            Next

            GridViewFinansOdemePlan.ClearFindFilter()
            GridViewFinansOdemePlan.ClearColumnsFilter()
            GridViewFinansOdemePlan.FocusedColumn = GridViewFinansOdemePlan.VisibleColumns.Item(0)
            GridViewFinansOdemePlan.Focus()
            GridViewFinansOdemePlan.FocusedRowHandle = 0

        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Saves the grid as the plan of the source given by kaynakrefno and kaynakmodul. The grid must
    ''' already be bound by yenitopluplan or eskitopluplan. All deletes and inserts share one
    ''' transaction, so after any error nothing from this call stays stored, and the error is shown.
    ''' </summary>
    Public Sub Kaydet(kaynakrefno As Integer, kaynakmodul As ObredexCommon.Obredex.Enums.Moduller, carkod As String, unvan As String)

        Dim cn As SqlConnection = Nothing
        Dim tran As SqlClient.SqlTransaction = Nothing

        Try
            ' Grid filtrelerini temizle
            GridViewFinansOdemePlan.ClearFindFilter()
            GridViewFinansOdemePlan.ClearColumnsFilter()
            GridViewFinansOdemePlan.FocusedColumn = GridViewFinansOdemePlan.VisibleColumns.Item(0)
            GridViewFinansOdemePlan.Focus()
            ' Taking focus off the current row ends its editing before the cells are read below.
            GridViewFinansOdemePlan.FocusedRowHandle = -1

            Dim cvt As New ObredexCommon.Obredex.Convert
            Dim i As Integer = 0
            ' Reassigned for each saved row before use, so no amount carries over between rows.
            Dim ftutar, fodenentutar As Decimal
            ftutar = 0
            fodenentutar = 0

            ' Bağlantıyı aç
            cn = New SqlConnection(ObredexCommon.Islemler.Command.Connection.ConnectionString)
            If cn.State = ConnectionState.Open Then cn.Close()
            cn.Open()

            ' Transaction başlat
            Dim cmd As New SqlCommand()
            cmd.Connection = cn
            ' Because the delete runs in this transaction too, a failed insert also undoes the
            ' delete and the old plan survives.
            tran = cn.BeginTransaction()
            cmd.Transaction = tran

            ' Eski kayıtları sil
            ' When the source id is 0, nothing is deleted and the new rows are added next to
            ' whatever is already stored under FINPLNKAYNAKID 0.
            If kaynakrefno <> 0 Then
                ' Removes the whole stored plan of this source; rows loaded by eskitopluplan come
                ' back only because they are still in the grid.
                cmd.CommandText = "DELETE FROM " & ObredexCommon.Islemler.SirketName & "..FINPLN WHERE FINPLNKAYNAKID=@kaynakid AND FINPLNKAYNAK=@kaynakmodul"
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("@kaynakid", kaynakrefno)
                cmd.Parameters.AddWithValue("@kaynakmodul", kaynakmodul)
                cmd.ExecuteNonQuery()
            End If

            ' Grid'deki her satır için kayıt yap
            For i2 As Integer = 0 To GridViewFinansOdemePlan.DataRowCount - 1

                ' A row is saved only if its due date is filled; blank padding rows and rows with
                ' no due date are skipped even if other cells hold values.
                If GridViewFinansOdemePlan.GetRowCellValue(i2, "FINPLNVADETAR").ToString.Trim <> "" Then

                    ' Değerleri al ve temizle
                    Dim fvadetar = If(GridViewFinansOdemePlan.GetRowCellValue(i2, "FINPLNVADETAR").ToString.Trim = "", "", CDate(GridViewFinansOdemePlan.GetRowCellValue(i2, "FINPLNVADETAR").ToString.Trim).ToString("yyyyMMdd"))
                    ' Dates are parsed by CDate under the current culture and stored as yyyyMMdd
                    ' text; a value that does not parse throws and rolls back the whole save.
                    Dim fodemetar = If(GridViewFinansOdemePlan.GetRowCellValue(i2, "FINPLNODEMETAR").ToString.Trim = "", "", CDate(GridViewFinansOdemePlan.GetRowCellValue(i2, "FINPLNODEMETAR").ToString.Trim).ToString("yyyyMMdd"))
                    ' An empty amount cell counts as 0, so a row with only a due date is saved
                    ' with zero amounts.
                    ftutar = If(GridViewFinansOdemePlan.GetRowCellValue(i2, "FINPLNTUTAR").ToString.Trim = "", 0D, CDec(GridViewFinansOdemePlan.GetRowCellValue(i2, "FINPLNTUTAR").ToString.Trim))
                    fodenentutar = If(GridViewFinansOdemePlan.GetRowCellValue(i2, "FINPLNODENENTUTAR").ToString.Trim = "", 0D, CDec(GridViewFinansOdemePlan.GetRowCellValue(i2, "FINPLNODENENTUTAR").ToString.Trim))
                    Dim faciklama = If(GridViewFinansOdemePlan.GetRowCellValue(i2, "FINPLNACIKLAMA").ToString.Trim = "", "", GridViewFinansOdemePlan.GetRowCellValue(i2, "FINPLNACIKLAMA").ToString.Trim)
                    Dim fislem = If(GridViewFinansOdemePlan.GetRowCellValue(i2, "FINPLNISLEM").ToString.Trim = "", "", GridViewFinansOdemePlan.GetRowCellValue(i2, "FINPLNISLEM").ToString.Trim)
                    ' An empty plan date falls back to today, in the same yyyyMMdd form.
                    Dim ftarih = If(GridViewFinansOdemePlan.GetRowCellValue(i2, "FINPLNTAR").ToString.Trim = "", Now.ToString("yyyyMMdd"), CDate(GridViewFinansOdemePlan.GetRowCellValue(i2, "FINPLNTAR").ToString.Trim).ToString("yyyyMMdd"))
                    Dim fkategori = If(GridViewFinansOdemePlan.GetRowCellValue(i2, "FINPLNKATEGORI").ToString.Trim = "", "", GridViewFinansOdemePlan.GetRowCellValue(i2, "FINPLNKATEGORI").ToString.Trim)
                    Dim fdovizkod = If(GridViewFinansOdemePlan.GetRowCellValue(i2, "FINPLNDDOVIZKODU").ToString.Trim = "", "", GridViewFinansOdemePlan.GetRowCellValue(i2, "FINPLNDDOVIZKODU").ToString.Trim)
                    Dim fdovizturu = If(GridViewFinansOdemePlan.GetRowCellValue(i2, "FINPLNDOVIZTURU").ToString.Trim = "", "", GridViewFinansOdemePlan.GetRowCellValue(i2, "FINPLNDOVIZTURU").ToString.Trim)
                    Dim fkarttipi = If(GridViewFinansOdemePlan.GetRowCellValue(i2, "FINPLNKARTTIPI").ToString.Trim = "", "", GridViewFinansOdemePlan.GetRowCellValue(i2, "FINPLNKARTTIPI").ToString.Trim)
                    Dim fkartkodu = If(GridViewFinansOdemePlan.GetRowCellValue(i2, "FINPLNKARTKODU").ToString.Trim = "", "", GridViewFinansOdemePlan.GetRowCellValue(i2, "FINPLNKARTKODU").ToString.Trim)
                    Dim fkartunvan = If(GridViewFinansOdemePlan.GetRowCellValue(i2, "FINPLNKARTUNVAN").ToString.Trim = "", "", GridViewFinansOdemePlan.GetRowCellValue(i2, "FINPLNKARTUNVAN").ToString.Trim)

                    ' INSERT sorgusu
                    cmd.CommandText = "INSERT INTO " & ObredexCommon.Islemler.SirketName & "..FINPLN(
                FINPLNTOPID, FINPLNFIRMA, FINPLNTAR, FINPLNKATEGORI, FINPLNISLEM, FINPLNKARTTIPI, FINPLNKARTKODU, FINPLNKARTUNVAN,
                FINPLNODEMESEKLI, FINPLNVADETAR, FINPLNACIKLAMA, FINPLNTUTAR, FINPLNDDOVIZKODU, FINPLNDOVIZTURU, FINPLNODEMETAR,
                FINPLNODENENTUTAR, FINPLNODENDIFLAG, FINPLNTEKRARTIPI, FINPLNTEKRARSAYISI, FINPLNTEKRARHSONU, FINPLNILKKULKOD,
                FINPLNSONKULKOD, FINPLNILKTAR, FINPLNSONTAR, FINPLNKAYNAKID, FINPLNKAYNAK
            ) VALUES (
                @topid, @firma, @tar, @kategori, @islem, @karttip, @kartkodu, @kartunvan, @odemesekli, @vadetar, @aciklama, @tutar, @dovkod, @dovtur, @odemetar,
                @odenentutar, @odeniflag, @tekrartipi, @tekrarsayisi, @tekrarhsonu, @ilkkulkod, @sonkulkod, @ilktar, @sontar, @kaynakid, @kaynakmodul
            )"

                    cmd.Parameters.Clear()
                    ' Only the first inserted row gets 0 here; every later one gets kaynakrefno.
                    ' The counter i counts inserted rows, not grid rows. With kaynakrefno 42 and
                    ' three rows that have a due date, the values are 0, 42, 42.
                    cmd.Parameters.AddWithValue("@topid", If(i > 0, kaynakrefno, 0))
                    cmd.Parameters.AddWithValue("@firma", 0)
                    cmd.Parameters.AddWithValue("@tar", ftarih)
                    cmd.Parameters.AddWithValue("@kategori", fkategori)
                    cmd.Parameters.AddWithValue("@islem", fislem)
                    ' Card type, code and title come from the fixed value Cari and the caller's
                    ' carkod and unvan, not from the grid.
                    cmd.Parameters.AddWithValue("@karttip", "Cari")
                    cmd.Parameters.AddWithValue("@kartkodu", carkod)
                    cmd.Parameters.AddWithValue("@kartunvan", unvan)
                    cmd.Parameters.AddWithValue("@odemesekli", "")
                    cmd.Parameters.AddWithValue("@vadetar", fvadetar)
                    cmd.Parameters.AddWithValue("@aciklama", faciklama)
                    ' Amounts are passed as text built by DecimalToSting from the decimal's string
                    ' form.
                    cmd.Parameters.AddWithValue("@tutar", cvt.DecimalToSting(CStr(ftutar)))
                    cmd.Parameters.AddWithValue("@dovkod", fdovizkod)
                    cmd.Parameters.AddWithValue("@dovtur", fdovizturu)
                    cmd.Parameters.AddWithValue("@odemetar", fodemetar)
                    cmd.Parameters.AddWithValue("@odenentutar", cvt.DecimalToSting(CStr(fodenentutar)))
                    ' The paid flag is 1 only on exact equality: 100 and 100 give 1, 100 and 40
                    ' give 0, and two empty cells give 0 and 0, so also 1.
                    cmd.Parameters.AddWithValue("@odeniflag", If(ftutar <> fodenentutar, 0, 1))
                    ' Repeat settings are fixed to no repetition with zero counts.
                    cmd.Parameters.AddWithValue("@tekrartipi", "False")
                    cmd.Parameters.AddWithValue("@tekrarsayisi", 0)
                    cmd.Parameters.AddWithValue("@tekrarhsonu", 0)
                    cmd.Parameters.AddWithValue("@ilkkulkod", ObredexCommon.Islemler.KulKod)
                    cmd.Parameters.AddWithValue("@sonkulkod", ObredexCommon.Islemler.KulKod)
                    ' Both stamps take this moment because each save inserts fresh rows, so a
                    ' reloaded plan loses its earlier creation stamp.
                    cmd.Parameters.AddWithValue("@ilktar", Now.ToString("yyyyMMdd HH:mm:ss"))
                    cmd.Parameters.AddWithValue("@sontar", Now.ToString("yyyyMMdd HH:mm:ss"))
                    cmd.Parameters.AddWithValue("@kaynakid", kaynakrefno)
                    cmd.Parameters.AddWithValue("@kaynakmodul", kaynakmodul)

                    cmd.ExecuteNonQuery()
                    ' Counted only after a successful insert, which is what the @topid rule above
                    ' relies on.
                    i += 1

                End If
            Next
            ' Reached only after every insert; any exception before this goes to the Catch, which
            ' rolls back.
            tran.Commit()

            ' Grid filtrelerini temizle
            GridViewFinansOdemePlan.ClearFindFilter()
            GridViewFinansOdemePlan.ClearColumnsFilter()
            GridViewFinansOdemePlan.FocusedColumn = GridViewFinansOdemePlan.VisibleColumns.Item(0)
            GridViewFinansOdemePlan.Focus()
            GridViewFinansOdemePlan.FocusedRowHandle = -1

        Catch ex As Exception
            ' A failing rollback is ignored, so the error shown is the one that stopped the save.
            If tran IsNot Nothing Then
                Try
                    tran.Rollback()
                Catch
                End Try
            End If
            Msg.Hata(ex)
        Finally
            ' Runs on success and failure; cn is still Nothing if the failure came before it was
            ' created.
            If cn IsNot Nothing Then cn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Loads the stored plan of one source and module into the grid in FINPLNID order for editing,
    ''' then adds 26 blank rows (0 To 25) for new entries.
    ''' </summary>
    Public Sub eskitopluplan(kaynakrefno As Integer, kaynakmodul As ObredexCommon.Obredex.Enums.Moduller)
        Try

            Using cn = New SqlConnection(ObredexCommon.Islemler.Command.Connection.ConnectionString)
                If cn.State = ConnectionState.Open Then cn.Close()
                cn.Open()
                Dim cmd As SqlCommand = New SqlCommand
                cmd.Connection = cn
                cmd.CommandText = "SELECT * FROM " & ObredexCommon.Islemler.SirketName & "..FINPLN WITH(NOLOCK) WHERE FINPLNKAYNAKID=@kaynakid AND FINPLNKAYNAK=@kaynakmodul ORDER BY FINPLNID"
                ' Both values are sent as strings, the module as its integer value.
                cmd.Parameters.AddWithValue("@kaynakid", CStr(kaynakrefno))
                cmd.Parameters.AddWithValue("@kaynakmodul", CStr(CInt(kaynakmodul)))
                Dim sda As SqlDataAdapter = New SqlDataAdapter(cmd)
                Dim dt As New DataTable
                sda.Fill(dt)

                If cn.State = ConnectionState.Open Then cn.Close()
                ' Binding replaces whatever the grid held, including unsaved rows of an earlier
                ' plan.
                GridControl1.DataSource = dt
            End Using

            For i As Integer = 0 To 25
                GridViewFinansOdemePlan.AddNewRow()
            Next
            GridViewFinansOdemePlan.ClearFindFilter()
            GridViewFinansOdemePlan.ClearColumnsFilter()
            GridViewFinansOdemePlan.FocusedColumn = GridViewFinansOdemePlan.VisibleColumns.Item(0)
            GridViewFinansOdemePlan.Focus()
            GridViewFinansOdemePlan.FocusedRowHandle = 0

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Shows 1-based numbers in the row indicator, left-aligned: handle 0 shows 1, handle 4 shows
    ''' 5. Negative handles get no number.
    ''' </summary>
    Public Sub indicator(ByVal sender As Object,
                               ByVal e As RowIndicatorCustomDrawEventArgs) _
                           Handles GridViewFinansOdemePlan.CustomDrawRowIndicator
        Try
            If e.Info.IsRowIndicator And e.RowHandle >= 0 Then
                e.Info.DisplayText = (e.RowHandle + 1).ToString

                e.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
            End If

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the currency code list; on OK the first chosen item's DovKod goes into the focused
    ''' row's FINPLNDDOVIZKODU cell, and on cancel the cell stays as it was.
    ''' </summary>
    Private Sub secDovizKod_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles secDovizKod.ButtonClick
        Try
            Dim frmListForm = New ObredexForms.FrmListDovizKod
            If frmListForm.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                GridViewFinansOdemePlan.SetFocusedRowCellValue("FINPLNDDOVIZKODU", frmListForm.Result.Item(0).DovKod)
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern as the currency code picker, writing the first chosen item's DovTurKod into
    ''' FINPLNDOVIZTURU.
    ''' </summary>
    Private Sub secDovizTur_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles secDovizTur.ButtonClick
        Try
            Dim frmListForm = New ObredexForms.FrmListDovizTur
            If frmListForm.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                GridViewFinansOdemePlan.SetFocusedRowCellValue("FINPLNDOVIZTURU", frmListForm.Result.Item(0).DovTurKod)
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

End Class
