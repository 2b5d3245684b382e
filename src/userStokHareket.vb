' A user control that lists stock movement line items in a DevExpress grid and sets it up in its
' constructor. It fills the source-module and in/out flag lookups from enums, loads custom column
' captions, and applies Obredex.Editors.HaneBoy.Column settings to the numeric columns. It then
' hides the price columns unless the current user holds the stock price right. Double-clicks on
' the grid are passed on to the hosting form through a public event. Caption and permission errors
' are swallowed, so the control still loads with designer captions or hidden prices.
Imports DevExpress.XtraGrid.Views.Grid
Imports ObredexCommon

Public Class userStokHareket

    Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        Dim cvt As New Obredex.Convert
        Dim grdView As New Obredex.Views.Grid(GridViewUrunFisKalemListesi)
        grdView.ListeAyar(50, True)


        '-- Kaynak
        secKaynak.DataSource = cvt.EnumToDatatable(GetType(Obredex.Enums.Moduller))
        secKaynak.ValueMember = "ID"
        secKaynak.DisplayMember = "NAME"

        '-- Giriş Çıkış
        secGCFLAG.DataSource = cvt.EnumToDatatable(GetType(Obredex.Enums.Eta.Gcflag))
        secGCFLAG.ValueMember = "ID"
        secGCFLAG.DisplayMember = "NAME"


        ' Captions are loaded before the permission check, and a failure there leaves the designer
        ' captions in place.
        BaslikGetir()

        'HaneBoy
        GridViewUrunFisKalemListesi.Focus()
        ' Every numeric column here gets ButtonType.None; the Islemler.HaneBoy argument is chosen
        ' per column kind: Miktar, Fiyat, Tutar, DovizFiyat or DovizTutar.
        Obredex.Editors.HaneBoy.Column(colSTKHARMIKTAR, Islemler.HaneBoy.Miktar, Obredex.Editors.HaneBoy.ButtonType.None)
        Obredex.Editors.HaneBoy.Column(colSTKHARMIKTAR2, Islemler.HaneBoy.Miktar, Obredex.Editors.HaneBoy.ButtonType.None)
        Obredex.Editors.HaneBoy.Column(colSTKHARMIKTAR3, Islemler.HaneBoy.Miktar, Obredex.Editors.HaneBoy.ButtonType.None)
        Obredex.Editors.HaneBoy.Column(colSTKHARMIKTAR4, Islemler.HaneBoy.Miktar, Obredex.Editors.HaneBoy.ButtonType.None)
        Obredex.Editors.HaneBoy.Column(colSTKHARMIKTAR5, Islemler.HaneBoy.Miktar, Obredex.Editors.HaneBoy.ButtonType.None)
        Obredex.Editors.HaneBoy.Column(colSTKHARDOVFIYAT, Islemler.HaneBoy.DovizFiyat, Obredex.Editors.HaneBoy.ButtonType.None)
        Obredex.Editors.HaneBoy.Column(colSTKHARDOVKUR, Islemler.HaneBoy.DovizFiyat, Obredex.Editors.HaneBoy.ButtonType.None)
        Obredex.Editors.HaneBoy.Column(colSTKHARDOVTUTAR, Islemler.HaneBoy.DovizTutar, Obredex.Editors.HaneBoy.ButtonType.None)


        Obredex.Editors.HaneBoy.Column(colSTKHARKDVTUTAR, Islemler.HaneBoy.Tutar, Obredex.Editors.HaneBoy.ButtonType.None)
        Obredex.Editors.HaneBoy.Column(colSTKHARNETTUTAR, Islemler.HaneBoy.Tutar, Obredex.Editors.HaneBoy.ButtonType.None)
        Obredex.Editors.HaneBoy.Column(colSTKHARNETFIYAT, Islemler.HaneBoy.Fiyat, Obredex.Editors.HaneBoy.ButtonType.None)

        Obredex.Editors.HaneBoy.Column(colSTKHAROTVTUTAR, Islemler.HaneBoy.Tutar, Obredex.Editors.HaneBoy.ButtonType.None)
        Obredex.Editors.HaneBoy.Column(colSTKHARTOPLAMTUT, Islemler.HaneBoy.Tutar, Obredex.Editors.HaneBoy.ButtonType.None)

        Obredex.Editors.HaneBoy.Column(colSTKHARFIYAT, Islemler.HaneBoy.Fiyat, Obredex.Editors.HaneBoy.ButtonType.None)
        Obredex.Editors.HaneBoy.Column(colSTKHARMALIYET, Islemler.HaneBoy.Fiyat, Obredex.Editors.HaneBoy.ButtonType.None)

        Obredex.Editors.HaneBoy.Column(colSTKHARTUTAR, Islemler.HaneBoy.Tutar, Obredex.Editors.HaneBoy.ButtonType.None)


        Obredex.Editors.HaneBoy.Column(colSTKHARISKYUZ1, Islemler.HaneBoy.Fiyat, Obredex.Editors.HaneBoy.ButtonType.None)
        Obredex.Editors.HaneBoy.Column(colSTKHARISKYUZ2, Islemler.HaneBoy.Fiyat, Obredex.Editors.HaneBoy.ButtonType.None)
        Obredex.Editors.HaneBoy.Column(colSTKHARISKYUZ3, Islemler.HaneBoy.Fiyat, Obredex.Editors.HaneBoy.ButtonType.None)
        Obredex.Editors.HaneBoy.Column(colSTKHARISKYUZ4, Islemler.HaneBoy.Fiyat, Obredex.Editors.HaneBoy.ButtonType.None)
        Obredex.Editors.HaneBoy.Column(colSTKHARISKYUZ5, Islemler.HaneBoy.Fiyat, Obredex.Editors.HaneBoy.ButtonType.None)

        Obredex.Editors.HaneBoy.Column(colSTKHARISKYTUT1, Islemler.HaneBoy.Fiyat, Obredex.Editors.HaneBoy.ButtonType.None)

        Obredex.Editors.HaneBoy.Column(colSTKHARKDVMATRAH, Islemler.HaneBoy.Fiyat, Obredex.Editors.HaneBoy.ButtonType.None)
        Obredex.Editors.HaneBoy.Column(colSTKHARKDVTUTAR, Islemler.HaneBoy.Tutar, Obredex.Editors.HaneBoy.ButtonType.None)
        Obredex.Editors.HaneBoy.Column(colSTKHARKDVYUZ, Islemler.HaneBoy.Fiyat, Obredex.Editors.HaneBoy.ButtonType.None)


        ' Runs last, after all column setup, so the visibility it sets is final for construction.
        YetkiKontrol()

    End Sub


    Public Sub YetkiKontrol()
        Try

            ' Starts as False so any failure in the inner Try keeps prices hidden.
            Dim FiyatGoster As Boolean = False
            ' When the right cannot be read, prices stay hidden.
            Try
                Dim cls As New ObredexCommon.Obredex.Yetki.Controls(Islemler.KulInfo.KULYETKIKOD, Islemler.Command)
                FiyatGoster = cls.Stok(ObredexCommon.Obredex.Yetki.Stok.UrunGenelBilgi_Fiyatlari, False)
            Catch ex As Exception
            End Try

            ' Only columns whose Tag is set are considered; untagged columns keep their designer
            ' visibility.
            For Each column As DevExpress.XtraGrid.Columns.GridColumn In GridViewUrunFisKalemListesi.Columns
                If Not column.Tag Is Nothing Then
                    ' Case-sensitive substring test on the Tag text, so a Tag such as "DOVFIYAT"
                    ' also matches.
                    If column.Tag.ToString.Contains("FIYAT") Then
                        column.Visible = FiyatGoster
                        ' Also removing the column from the customization form stops the user from
                        ' showing a hidden price column again.
                        column.OptionsColumn.ShowInCustomizationForm = FiyatGoster
                    End If
                End If
            Next


        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Lets the host react to row double-clicks without reaching into the grid.
    ''' </summary>
    Public Event GridDoubleClick(sender As Object, e As EventArgs)

    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        ' Forwards the original sender, which is the grid control, not this user control.
        RaiseEvent GridDoubleClick(sender, e)
    End Sub


    Public Sub BaslikGetir()
        Try

            ' Title definitions are read for the Moduller.QUT module using the shared
            ' Islemler.Command.
            Dim cls As New Obredex.Data.Eta.Titles(Islemler.Command, Obredex.Enums.Moduller.QUT)

            ' Each Islem call returns three fields, Saha1 to Saha3, which map in order to the
            ' three special-code columns.
            With cls.Islem(Obredex.Data.Eta.Titles.Type.OzelKod)
                colSTKFISOZKOD1.Caption = .Saha1
                colSTKFISOZKOD2.Caption = .Saha2
                colSTKFISOZKOD3.Caption = .Saha3
            End With


            ' Same mapping for the three description columns; an exception in either block skips
            ' all later caption updates.
            With cls.Islem(Obredex.Data.Eta.Titles.Type.Aciklama)
                colSTKFISACIKLAMA1.Caption = .Saha1
                colSTKFISACIKLAMA2.Caption = .Saha2
                colSTKFISACIKLAMA3.Caption = .Saha3
            End With

        Catch ex As Exception

        End Try
    End Sub

End Class
