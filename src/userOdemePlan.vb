' A user control that edits the payment plan of one record of a module in a grid, reading and
' writing the TODEMEPLAN table of the database named by SirketName. Doldur loads the stored rows
' for a module and reference number, appends blank entry rows and fills the plan lookup through
' OdemeGetir. Kaydet replaces the stored rows with the grid's non-blank rows, using a command the
' caller supplies. The currency button puts a chosen currency code into the focused cell.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Data.SqlClient
Imports ObredexCommon
Imports ObredexForms
Imports ObredexCommon.Obredex
Imports ObredexCommon.Obredex.Editors.HaneBoy
Imports ObredexCommon.Obredex.Views
Imports ObredexCommon.Islemler

Public Class userOdemePlan
    Dim msg As New Editors.Messages
    Dim bekle As Boolean = False
    ''' <summary>
    ''' Used by Kaydet to turn grid amounts and dates into strings for the insert parameters.
    ''' </summary>
    Dim cvt As New Convert

    Public Sub New()

        InitializeComponent()

        Dim gridAyar As New Grid(GridViewOdemePlan)
        gridAyar.VeriListeAyar(50)
        ' Formats the amount column using the HaneBoy.Tutar setting, with no editor button.
        Column(colODETUTAR, HaneBoy.Tutar, ButtonType.None)

        With GridViewOdemePlan
            ' Focus starts cleared and filters removed, so every row is visible and editing begins
            ' at the first visible column.
            .FocusedRowHandle = -1
            .ClearFindFilter()
            .ClearColumnsFilter()
            .FocusedColumn = .VisibleColumns(0)
            .Focus()
        End With

    End Sub
    Public Sub OdemeGetir()
        Try

            Using SqlConnection2 As New SqlConnection(Command.Connection.ConnectionString)
                If SqlConnection2.State = ConnectionState.Open Then
                    SqlConnection2.Close()
                End If
                SqlConnection2.Open()
                Dim SelectCommand2 As New SqlCommand
                SelectCommand2.Connection = SqlConnection2
                ' Reads every plan category, unfiltered and without locks; the result only feeds
                ' the lookup editor.
                SelectCommand2.CommandText = "SELECT * FROM " & SirketName & "..FINPLANKAT WITH(NOLOCK)"
                Dim ds2 As New DataTable
                Dim da2 As New SqlDataAdapter(SelectCommand2)
                da2.Fill(ds2)
                lookOdeme.DataSource = ds2

                ' The lookup stores PLANKATID in the cell and shows PLANKATADI to the user.
                lookOdeme.ValueMember = "PLANKATID"
                lookOdeme.DisplayMember = "PLANKATADI"
            End Using

        Catch ex As Exception
            msg.Hata(ex)
        End Try

    End Sub
    Public Sub Kaydet(ByVal _refno As Integer, ByVal _modul As Enums.Moduller, ByVal command As SqlCommand)
        Try

            ' Moving focus off the rows commits any open cell edit, and clearing filters matters
            ' because DataRowCount only counts rows that pass the filter.
            With GridViewOdemePlan
                .FocusedRowHandle = -1
                .ClearFindFilter()
                .ClearColumnsFilter()
                .FocusedColumn = .VisibleColumns(0)
                .Focus()
            End With
            Try
                ' Deleting first makes each save a full replacement. It runs on the caller's
                ' command, so it shares that command's connection and any transaction on it.
                command.CommandText = "DELETE FROM " & SirketName & "..TODEMEPLAN WHERE ODEKAYNAKREFNO ='" & _refno & "'AND " & " ODEMODUL='" & _modul & "'"
                command.ExecuteNonQuery()
                For x As Integer = 0 To GridViewOdemePlan.DataRowCount - 1
                    ' Rows with a blank type are skipped, including the padding rows Doldur adds.
                    If GridViewOdemePlan.GetRowCellValue(x, "ODETIP").ToString().Trim() <> "" Then
                        command.CommandText = "INSERT INTO " & SirketName & "..TODEMEPLAN(ODEKAYNAKREFNO,ODEMODUL,ODETIP,ODETUTAR,ODEDOVKOD,ODEVADETAR,ODEACIKLAMA)" & vbNewLine _
                                & "VALUES('" & _refno & "','" & _modul & "',@ODETIP," & vbNewLine _
                                                & "@ODETUTAR," & vbNewLine _
                                                & "@ODEDOVKOD," & vbNewLine _
                                                & "@ODEVADETAR," & vbNewLine _
                       & "@ODEACIKLAMA) SELECT SCOPE_IDENTITY()"
                        command.Parameters.AddWithValue("@ODETIP", GridViewOdemePlan.GetRowCellValue(x, "ODETIP").ToString().Trim())
                        ' A blank amount is sent as "0"; anything else goes through
                        ' cvt.DecimalToSting.
                        command.Parameters.AddWithValue("@ODETUTAR", If(GridViewOdemePlan.GetRowCellValue(x, "ODETUTAR").ToString().Trim() = "", "0", cvt.DecimalToSting(GridViewOdemePlan.GetRowCellValue(x, "ODETUTAR").ToString().Trim())))
                        command.Parameters.AddWithValue("@ODEDOVKOD", GridViewOdemePlan.GetRowCellValue(x, "ODEDOVKOD").ToString().Trim())
                        ' A blank due date is sent as an empty string rather than converted.
                        command.Parameters.AddWithValue("@ODEVADETAR", If(GridViewOdemePlan.GetRowCellValue(x, "ODEVADETAR").ToString() = "", "", cvt.DateToSting(GridViewOdemePlan.GetRowCellValue(x, "ODEVADETAR"))))
                        command.Parameters.AddWithValue("@ODEACIKLAMA", GridViewOdemePlan.GetRowCellValue(x, "ODEACIKLAMA").ToString().Trim())

                        command.ExecuteNonQuery()
                        ' The parameters are removed after each insert, so the next row's
                        ' AddWithValue does not add duplicate names and the caller gets the
                        ' command back without them.
                        command.Parameters.RemoveAt("@ODETIP")
                        command.Parameters.RemoveAt("@ODETUTAR")
                        command.Parameters.RemoveAt("@ODEDOVKOD")
                        command.Parameters.RemoveAt("@ODEVADETAR")
                        command.Parameters.RemoveAt("@ODEACIKLAMA")

                    End If
                Next

                GridViewOdemePlan.FocusedRowHandle = 0
            Catch ex As Exception
                ' Errors go back to the caller, which owns the command and decides what to do with
                ' the failed save.
                Throw ex
            End Try
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    Public Sub Doldur(ByVal _modul As Enums.Moduller, ByVal _refno As Integer)
        Try
            Using SqlConnection1 As New SqlConnection(Command.Connection.ConnectionString)
                If SqlConnection1.State = ConnectionState.Open Then
                    SqlConnection1.Close()
                End If
                SqlConnection1.Open()
                Dim SelectCommand As New SqlCommand
                SelectCommand.Connection = SqlConnection1
                ' Filters on the same module and reference number that Kaydet deletes by, so a
                ' load followed by a save covers the same rows.
                SelectCommand.CommandText = "select * from " & SirketName & "..TODEMEPLAN WHERE ODEMODUL='" & _modul & "' AND ODEKAYNAKREFNO='" & _refno & "'  "
                Dim ds As New DataTable
                Dim da As New SqlDataAdapter(SelectCommand)
                da.Fill(ds)
                GridControlOdeme.DataSource = ds


                If SqlConnection1.State = ConnectionState.Open Then
                    SqlConnection1.Close()
                End If
            End Using
            ' Adds fifty empty rows for entry; for example, three stored rows show as 53 grid
            ' rows, and Kaydet later ignores the fifty blank ones.
            For x = 1 To 50
                GridViewOdemePlan.AddNewRow()

            Next


            ' Fills the plan lookup after the grid is bound, so the stored category IDs can be
            ' shown by name.
            OdemeGetir()
            GridViewOdemePlan.FocusedRowHandle = 0
            With GridViewOdemePlan
                .ClearFindFilter()
                .ClearColumnsFilter()
                .FocusedColumn = .VisibleColumns(0)
                .Focus()
            End With
        Catch Ex As Exception
            msg.Hata(Ex)
        End Try
    End Sub

    Private Sub btnDovKod_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles btnDovKod.ButtonClick
        Try
            Dim frm As New FrmListDovizKod

            If frm.ShowDialog = DialogResult.OK Then
                ' Writes the first selected result's currency code into the focused column of the
                ' focused row, whichever column that is.
                GridViewOdemePlan.SetFocusedRowCellValue(GridViewOdemePlan.FocusedColumn, frm.Result(0).DovKod)
            End If

        Catch ex As Exception
            msg.Hata(ex)
        End Try
    End Sub


End Class
