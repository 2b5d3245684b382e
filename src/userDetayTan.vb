' Edits numbered detail text lines for a record and writes them back. Doldur reads the template
' rows for a module, using topic 23 when a reference number is given and 13 otherwise. It pairs
' each row with any stored detail text by item number and binds the rows to GridViewDetay. Kaydet
' then replaces the stored lines through a command supplied by the caller, so it runs on the
' caller's connection and any transaction on it. The row indicator shows each row's ACIKKOD.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports ObredexCommon
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Views.Grid
Imports ObredexPreview
Public Class userDetayTan
    Dim msg As New Obredex.Editors.Messages

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

#Region "Detay İşlemleri"

    Dim bekle As Boolean = False


    ''' <summary>
    ''' Draws the row's ACIKKOD value in the indicator column, left-aligned. Any exception during
    ''' drawing, such as a missing cell value, is ignored.
    ''' </summary>
    Public Sub indicatorAdresler(sender As Object, e As RowIndicatorCustomDrawEventArgs) Handles GridViewDetay.CustomDrawRowIndicator
        Try
            If e.Info.IsRowIndicator And e.RowHandle >= 0 Then
                e.Info.DisplayText = GridViewDetay.GetRowCellValue(e.RowHandle, "ACIKKOD").ToString
                e.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
            End If
        Catch ex As Exception
        End Try
    End Sub

    Public Sub Kaydet(_refno As Integer, _modul As Obredex.Enums.Moduller, _kod As String, _konu As Integer, command As SqlCommand)
        Try
            ' Moving focus off the rows and clearing filters commits any pending cell edit. It
            ' also makes DataRowCount cover every row rather than only the filtered ones.
            GridViewDetay.FocusedRowHandle = -1
            GridViewDetay.ClearFindFilter()
            GridViewDetay.ClearColumnsFilter()
            GridViewDetay.FocusedColumn = GridViewDetay.VisibleColumns(0)
            GridViewDetay.Focus()
            Try
                ' Deletes all type 2 lines for this topic, module, reference and code before
                ' reinserting them, so saving replaces the stored lines instead of appending to
                ' them.
                command.CommandText = "DELETE FROM " & Islemler.SirketName & "..ACIKLAMALAR WHERE ACIKKONU ='" & _konu & _
                "'AND ACIKMODUL='" & _modul & "' AND ACIKREFNO='" & _refno & "' AND ACIKKOD=@KOD AND ACIKTIP=2"
                Dim prmSilKod As SqlParameter = command.Parameters.AddWithValue("@KOD", _kod)
                command.ExecuteNonQuery()
                ' Parameters are removed after each execution because the command is shared, and
                ' adding @KOD again would otherwise leave two parameters with that name.
                command.Parameters.Remove(prmSilKod)
                Dim sayac As Integer = 0
                For i As Integer = 0 To GridViewDetay.DataRowCount - 1
                    ' sayac counts every grid row, including blank ones that are skipped. Item
                    ' numbers therefore follow grid position: with a blank second row, the third
                    ' row is stored as item 3.
                    sayac += 1
                    If GridViewDetay.GetRowCellValue(i, "ACIKDETAY").ToString.Trim <> "" Then
                        command.CommandText = "INSERT INTO " & Islemler.SirketName & "..ACIKLAMALAR(ACIKMODUL,ACIKKONU,ACIKTIP,ACIKKOD,ACIKREFNO,ACIKITEMNO,ACIKDETAY)" & vbNewLine & _
                        "VALUES('" & _modul & "','" & _konu & "','" & 2 & "',@KOD,'" & _refno & "','" & sayac & "',@DETAY)"
                        Dim prmKod As SqlParameter = command.Parameters.AddWithValue("@KOD", _kod)
                        Dim prmDetay As SqlParameter = command.Parameters.AddWithValue("@DETAY", GridViewDetay.GetRowCellValue(i, "ACIKDETAY").ToString.Trim)
                        command.ExecuteNonQuery()
                        command.Parameters.Remove(prmKod)
                        command.Parameters.Remove(prmDetay)
                    End If

                Next
                GridViewDetay.FocusedRowHandle = 0
            Catch ex As Exception
                ' Errors propagate to the caller that owns the command.
                Throw ex
            End Try
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Public Sub Doldur(_modul As Obredex.Enums.Moduller, _refno As Integer, _kod As String)

        Try
            Using BaglantiNesnesi As New SqlConnection(Islemler.Command.Connection.ConnectionString)
                If BaglantiNesnesi.State = ConnectionState.Open Then
                    BaglantiNesnesi.Close()
                End If
                BaglantiNesnesi.Open()

                Dim command As New SqlCommand
                command.Connection = BaglantiNesnesi
                command.CommandText = "DECLARE @REFNO INT,@KOD VARCHAR(40),@MODUL AS INT" & vbNewLine & _
                "SET @REFNO= '" & _refno & "'" & vbNewLine & _
                "SET @KOD= @PKOD " & vbNewLine & _
                "SET @MODUL= '" & _modul & "'" & vbNewLine & _
                "SELECT BASKOD ACIKKOD,BASACIKBOY,ISNULL((SELECT ACIKDETAY FROM " & Islemler.SirketName & "..ACIKLAMALAR WITH(NOLOCK) WHERE ACIKMODUL=@MODUL AND ACIKREFNO=@REFNO AND " & vbNewLine & _
                "ACIKKOD=@KOD AND ACIKITEMNO=BASITEMNO AND ACIKTIP=2),'') ACIKDETAY,BASITEMNO ACIKITEMNO" & vbNewLine & _
                "FROM " & Islemler.SirketName & "..BASLIKTAN WITH(NOLOCK) WHERE BASLIKTAN.BASMODUL=@MODUL and BASLIKTAN.BASKONU=CASE WHEN @REFNO<>0 THEN '23' ELSE '13' END"
                command.Parameters.AddWithValue("@PKOD", _kod)

                Dim dt As New DataTable
                Dim adp As New SqlDataAdapter(command)
                adp.Fill(dt)
                If dt.Rows.Count <> 0 Then
                    ' The detail editor's MaxLength comes from the first template row's
                    ' BASACIKBOY, so every line shares that limit.
                    txtDetay.MaxLength = dt.Rows(0).Item("BASACIKBOY").ToString.Trim
                End If
                GridControlDetay.DataSource = dt
                If BaglantiNesnesi.State = ConnectionState.Open Then
                    BaglantiNesnesi.Close()
                End If
            End Using
        Catch ex As Exception

            ' Load errors are reported through msg.Hata instead of being rethrown.
            msg.Hata(ex)
        End Try
    End Sub

#End Region

End Class
