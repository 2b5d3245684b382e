' Shows the activity rows recorded against one SATAKTREFNO value in a grid. The constructor
' restores the user's saved layout for GridView2, and Getir binds the two lookup editors and then
' loads the rows for the given id, ordered by date.
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports ObredexCommon.Obredex.Data
Imports ObredexCommon.Obredex.Editors
Imports ObredexCommon.Obredex.Satinalma

Public Class obredexSatinalmaAktiviteList
    Dim Msg As New Messages(ObredexCommon.Islemler.ApplicationName)

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        Try
            ' If restoring the layout fails, the error is ignored and the form opens with its
            ' default layout, but preview rows also stay off because that line is skipped.
            Dim save As New SaveRestore(ObredexCommon.Islemler.LayoutPath, ObredexCommon.Islemler.KulKod)
            save.EventObject(Me.GridView2, Me.Name)
            Me.GridView2.OptionsView.ShowPreview = True
        Catch ex As Exception

        End Try
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Sub Getir(id As Integer)
        Try
            ' An id of zero only clears the grid, leaving the lookup editors without data.
            If id = 0 Then
                grid_aktiviteler.DataSource = ""

                Exit Sub
            End If

            secAktiviteTipi.DataSource = ISatinAlma.SatinAlmaTalepleri()
            secAktiviteTipi.ValueMember = "id"
            secAktiviteTipi.DisplayMember = "name"

            secKulKod.DataSource = ObredexCommon.Islemler.DtKullanicilar
            secKulKod.ValueMember = "KULKOD"
            secKulKod.DisplayMember = "KULADI"

            ' SATAKTACIKLAMA2 appends the reason only when it is not empty, so 'A' with 'B' gives
            ' 'A - B' while 'A' with '' gives 'A'.
            ObredexCommon.Islemler.Command.CommandText = "select *,
SATAKTACIKLAMA + case when  SATAKTNEDEN='' then '' else ' - ' + SATAKTNEDEN END as SATAKTACIKLAMA2
FROM SATAKT WITH(NOLOCK) WHERE '" & id & "'=SATAKTREFNO ORDER BY SATAKTTAR ASC"
            grid_aktiviteler.DataSource = DataFill.Datatable(ObredexCommon.Islemler.Command)
        Catch ex As Exception
            ' No rows of an earlier record stay on screen.
            grid_aktiviteler.DataSource = ""
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub GridView2_CustomDrawCell(sender As Object, e As RowCellCustomDrawEventArgs) Handles GridView2.CustomDrawCell
        Try
        Catch ex As Exception

        End Try
    End Sub
End Class
