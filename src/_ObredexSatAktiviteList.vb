' Loads the SATAKT rows whose SATAKTREFNO matches a given id into the grid, setting two lookup
' editors first and restoring the user's saved grid layout at construction.
Imports ObredexCommon

Public Class _ObredexSatAktiviteList
    Dim Msg As New Obredex.Editors.Messages(Islemler.ApplicationName)

    Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Try
            ' Any layout error is swallowed, so the form still opens.
            Dim layout As New Obredex.Editors.SaveRestore(Islemler.LayoutPath, Islemler.KulKod)
            layout.EventObject(GridView1, Name)
        Catch ex As Exception

        End Try

    End Sub

    Sub Getir(ByVal id As Integer)
        Try
            ' Zero means no record, so the grid is emptied and the lookups and query are skipped.
            If id = 0 Then DataSource = "" : Exit Sub
            secAktiviteTipi.DataSource = Obredex.Satinalma.ISatinAlma.SatinAlmaTalepleri()
            secAktiviteTipi.ValueMember = "id"
            secAktiviteTipi.DisplayMember = "name"
            secKulKod.DataSource = Islemler.DtKullanicilar
            secKulKod.ValueMember = "KULKOD"
            secKulKod.DisplayMember = "KULADI"
            ' SATAKTTAR ascending puts the earliest rows first.
            Islemler.Command.CommandText = "select * FROM SATAKT WITH(NOLOCK) WHERE '" & id & "'=SATAKTREFNO ORDER BY SATAKTTAR ASC"
            DataSource = Obredex.Data.DataFill.Datatable(Islemler.Command)
        Catch ex As Exception
            ' No rows of an earlier record stay on screen.
            DataSource = ""
            Msg.Hata(ex)
        End Try
    End Sub
End Class
