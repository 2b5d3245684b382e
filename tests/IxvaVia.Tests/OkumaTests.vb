Imports ObredexCommon
Imports ObredexCommon.Obredex.Enums

''' <summary>The controls that read the company database, through the SQL Server stand-in.</summary>
Public Class OkumaTests
    Inherits FormluTest

    ''' <summary>
    ''' A DBNull cell gives an empty string, while a Nothing value throws.
    ''' </summary>
    Private Shared Function Hucre(view As DevExpress.XtraGrid.Views.Grid.GridView, satir As Integer, alan As String) As String
        Return view.GetRowCellValue(satir, alan).ToString
    End Function

    Private Shared Sub Aktiviteler()
        ' Ref 5 gets two activities inserted newest first: 'Onay' on 2026-12-02 by BE with reason
        ' 'Fiyat', and 'Talep' on 2026-12-01 by AY with none. Ref 6 has one more.
        Sql("DELETE FROM SATAKT WHERE SATAKTREFNO IN (5, 6)")
        Sql("DELETE FROM SATAKTTIP")
        Sql("DELETE FROM KULLANICI WHERE KULKOD IN ('AY', 'BE')")
        Sql("INSERT INTO SATAKTTIP(SATTIPID, SATTIPADI) VALUES (1, 'Talep'), (2, 'Onay')")
        Sql("INSERT INTO KULLANICI(KULKOD, KULADI, KULADMIN, KULYETKIKOD) VALUES ('AY', 'Ayşe', 0, ''), ('BE', 'Berk', 0, '')")
        Sql("INSERT INTO SATAKT(SATAKTREFNO, SATAKTTAR, SATAKTTIPI, SATAKTACIKLAMA, SATAKTNEDEN, SATAKTKULKOD) VALUES " &
            "(5, '20261202 10:00', 2, 'Onay', 'Fiyat', 'BE'), (5, '20261201 09:00', 1, 'Talep', '', 'AY'), (6, '20261201', 1, 'Başka', '', 'AY')")
        ' Replacing the shared user table lets the lists below show BE as 'Berk'.
        Islemler.DtKullanicilar = Tablo("SELECT KULKOD, KULADI FROM KULLANICI")
    End Sub

    <Fact>
    Public Sub ObredexSatAktiviteList_Getir_ShowsActivitiesOldestFirstWithNames_AndZeroClears()
        Aktiviteler()
        Dim c = Ac(New _ObredexSatAktiviteList)
        ' Row 0 is 'Talep', the older one though inserted second, so the list runs oldest first.
        ' Its type shows as 'Talep' from SATAKTTIP, and row 1's user shows as 'Berk'.
        c.Getir(5)
        Assert.Equal(2, c.GridView1.DataRowCount)
        Assert.Equal("Talep", Hucre(c.GridView1, 0, "SATAKTACIKLAMA"))
        Assert.Equal("Talep", Gosterilen(c, 0, "SATAKTTIPI"))
        Assert.Equal("Berk", Gosterilen(c, 1, "SATAKTKULKOD"))
        c.Getir(0)
        Assert.Equal(0, c.GridView1.DataRowCount)
    End Sub

    <Fact>
    Public Sub SatinalmaAktiviteList_Getir_AddsTheReasonToThePreviewText()
        Aktiviteler()
        Dim c = Ac(New obredexSatinalmaAktiviteList)
        c.Getir(5)
        ' The preview joins description and reason with ' - ' only when a reason exists: 'Onay -
        ' Fiyat' against plain 'Talep'.
        Assert.Equal("Onay - Fiyat", Hucre(c.GridView2, 1, "SATAKTACIKLAMA2"))
        Assert.Equal("Talep", Hucre(c.GridView2, 0, "SATAKTACIKLAMA2"))
        Assert.Equal("Onay", Gosterilen(c.grid_aktiviteler, 1, "SATAKTTIPI"))
        Kopuk()
        Dim kutu = MesajKutusu()
        ' Ref 6 has a seeded row, so an empty grid here shows the failed load left nothing behind,
        ' and the box check expects the failure to be reported.
        c.Getir(6)
        Assert.True(kutu())
        Assert.Equal(0, c.GridView2.DataRowCount)
        c.Getir(0)
        Assert.Equal(0, c.GridView2.DataRowCount)
    End Sub

    <Fact>
    Public Sub CariBakiye_Getir_GivesOneRowPerTypeAndCurrency_AndEmptyCodeClears()
        ' Expected CARBORC minus CARALACAK per row: type 1 with blank currency gives 500 − 120 =
        ' 380 under 'TL', type 1 USD gives 100 − 30 = 70, and a 'Har.Adedi' row with 3 comes
        ' third. Account 120.002's row stays out.
        Sql("DELETE FROM CARMIZDEGER WHERE CARKOD IN ('120.001', '120.002')")
        Sql("INSERT INTO CARMIZDEGER(CARKOD, CARRAKTIP, CARDOVKOD, CARBORC, CARALACAK) VALUES " &
            "('120.001', 1, '', 500, 0), ('120.001', 1, '', 0, 120), ('120.001', 1, 'USD', 100, 30), " &
            "('120.001', 3, 'USD', 4, 1), ('120.001', 4, '', 9, 0), ('120.002', 1, '', 7, 0)")
        Dim c = Ac(New userCariBakiye)
        c.Getir("120.001")
        ' ToDictionary throws on a repeated currency, so it also checks that each key has only one
        ' row.
        Dim satirlar = Enumerable.Range(0, c.GridViewCariBakiye.DataRowCount).ToDictionary(
            Function(i) Hucre(c.GridViewCariBakiye, i, "CARDOVKOD"), Function(i) CDec(c.GridViewCariBakiye.GetRowCellValue(i, "BAKIYE")))
        Assert.Equal(3, satirlar.Count)
        Assert.Equal(380D, satirlar("TL"))
        Assert.Equal(70D, satirlar("USD"))
        Assert.Equal(3D, satirlar("Har.Adedi"))
        Assert.Equal("Har.Adedi", Hucre(c.GridViewCariBakiye, 2, "CARDOVKOD"))
        c.Getir("")
        Assert.Equal(0, c.GridViewCariBakiye.DataRowCount)
    End Sub

    ''' <summary>
    ''' Module 1 topic '23' has RENK (item 1, length 30) and BEDEN (item 2, length 40), and topic
    ''' '13' has KART (length 50). The module 6 rows give the captions tested in StokHareket. Ref
    ''' 8's line is for another ref.
    ''' </summary>
    Friend Shared Sub Basliklar()
        Sql("DELETE FROM BASLIKTAN")
        Sql("DELETE FROM ACIKLAMALAR WHERE ACIKKOD = 'STK1'")
        Sql("INSERT INTO BASLIKTAN(BASKOD, BASACIKBOY, BASITEMNO, BASMODUL, BASKONU) VALUES " &
            "('RENK', 30, 1, 1, '23'), ('BEDEN', 40, 2, 1, '23'), ('KART', 50, 1, 1, '13'), " &
            "('Bölge', 0, 1, 6, '22'), ('Şube', 0, 2, 6, '22'), ('Not', 0, 1, 6, '23')")
        Sql("INSERT INTO ACIKLAMALAR(ACIKMODUL, ACIKKONU, ACIKTIP, ACIKKOD, ACIKREFNO, ACIKITEMNO, ACIKDETAY) VALUES " &
            "(1, 23, 2, 'STK1', 7, 1, 'Kırmızı'), (1, 23, 2, 'STK1', 8, 2, 'Başka fiş')")
    End Sub

    <Fact>
    Public Sub DetayTan_Doldur_GivesARowPerHeadingWithTheSavedText_AndTheFirstHeadingsLength()
        Basliklar()
        Dim c = Ac(New userDetayTan)
        ' Ref 7 has text only for item 1, so row 1 is empty. MaxLength follows the first heading's
        ' length: 30 for RENK, and 50 when ref 0 brings up KART.
        c.Doldur(Moduller.Stok, 7, "STK1")
        Assert.Equal(2, c.GridViewDetay.DataRowCount)
        Assert.Equal("Kırmızı", Hucre(c.GridViewDetay, 0, "ACIKDETAY"))
        Assert.Equal("", Hucre(c.GridViewDetay, 1, "ACIKDETAY"))
        Assert.Equal(30, c.txtDetay.MaxLength)
        c.Doldur(Moduller.Stok, 0, "STK1")
        Assert.Equal("KART", Hucre(c.GridViewDetay, 0, "ACIKKOD"))
        Assert.Equal(50, c.txtDetay.MaxLength)
    End Sub

    <Fact>
    Public Sub DetayTan_RowIndicator_ShowsTheHeading()
        Basliklar()
        Dim c = Ac(New userDetayTan)
        c.Doldur(Moduller.Stok, 7, "STK1")
        Dim liste = c.GridControlDetay.InnerGrid
        Assert.True(Bekle(Function() "BEDEN".Equals(liste.Rows(1).HeaderCell.Value)))
        Assert.Equal("RENK", liste.Rows(0).HeaderCell.Value)
    End Sub

    <Fact>
    Public Sub MuhasebeAlt_Getir_ShowsNameAndBalance_ButtonsFollowTheName_AndEmptyOrUnknownCodeClears()
        ' 100.01's balance is expected as 1000 + 500 − 400 = 1100, with the type 2 row's 99 left
        ' out. Its display '1,100.00' assumes ',' grouping. 100.02 has no rows and gives 0.
        Sql("DELETE FROM MUHHESAP WHERE MUHKOD IN ('100.01', '100.02')")
        Sql("DELETE FROM MUHMIZDEGER WHERE MUHKOD IN ('100.01', '100.02')")
        Sql("INSERT INTO MUHHESAP(MUHKOD, MUHADI1) VALUES ('100.01', 'Kasa'), ('100.02', 'Banka')")
        Sql("INSERT INTO MUHMIZDEGER(MUHKOD, MUHRAKTIP, MUHTAR, MUHACIKLAMA, MUHBORC, MUHALACAK) VALUES " &
            "('100.01', 1, '20261201', 'Açılış', 1000, 0), ('100.01', 1, '20261202', 'Satış', 500, 400), ('100.01', 2, '20261202', 'Başka', 99, 0)")
        TekBaglanti()
        Dim c = Ac(New userMuhasebeAlt)
        c.Getir("100.01")
        Assert.Equal("Kasa", c.TextEdit3.Text)
        Assert.Equal(1100D, CDec(c.TextEdit1.EditValue))
        Assert.Equal("1,100.00", c.TextEdit1.Text)
        Assert.True(c.SimpleButton1.Enabled AndAlso c.SimpleButton2.Enabled AndAlso c.SimpleButton3.Enabled)
        Assert.True(BaglantiBos())
        c.Getir("100.02")
        Assert.Equal("Banka", c.TextEdit3.Text)
        Assert.Equal(0D, CDec(c.TextEdit1.EditValue))
        ' Each code is tried after loading 100.01, so clearing is checked from a filled state:
        ' empty name, balance 0 and three disabled buttons, while SimpleButton4 stays enabled.
        For Each kod In {"", "100.99"}
            c.Getir("100.01")
            c.Getir(kod)
            Assert.Equal("", c.TextEdit3.Text)
            Assert.Equal(0D, CDec(c.TextEdit1.EditValue))
            Assert.False(c.SimpleButton1.Enabled OrElse c.SimpleButton2.Enabled OrElse c.SimpleButton3.Enabled)
        Next
        Assert.True(c.SimpleButton4.Enabled)
    End Sub

    Private Shared Sub StokHareketleri()
        ' For S1, lot L1 in D1 is 10 in (flag 1) minus 3.5 out (flag 2) = 6.5. L2 in D2 is 2,
        ' since the 50 marked STKHAROZELFIS 1 and the flag 3 row of 7 are expected to stay out. S2
        ' is ignored.
        Sql("DELETE FROM STKHAR WHERE STKHARSTKKOD IN ('S1', 'S2')")
        Sql("DELETE FROM DEPO")
        Sql("INSERT INTO DEPO(DEPKOD, DEPADI) VALUES ('D1', 'Merkez')")
        Sql("INSERT INTO STKHAR(STKHARSTKKOD, STKHARPARTINO, STKHARANADEPO, STKHARGCFLAG, STKHARMIKTAR, STKHAROZELFIS) VALUES " &
            "('S1', 'L1', 'D1', 1, 10, 0), ('S1', 'L1', 'D1', 2, 3.5, 0), ('S1', 'L2', 'D2', 1, 2, 0), " &
            "('S1', 'L2', 'D2', 1, 50, 1), ('S1', 'L2', 'D2', 3, 7, 0), ('S2', 'L1', 'D1', 1, 99, 0)")
    End Sub

    <Fact>
    Public Sub PartiBakiye_Getir_GivesTheBalancePerLot_AndEmptyCodeClears()
        StokHareketleri()
        Dim c = Ac(New userPartiBakiye)
        c.Getir("S1")
        Assert.True(Bekle(Function() c.GridView1.DataRowCount = 2))
        Assert.Equal({"L1", "L2"}, {Hucre(c.GridView1, 0, "STKHARPARTINO"), Hucre(c.GridView1, 1, "STKHARPARTINO")})
        Assert.Equal({6.5D, 2D}, {CDec(c.GridView1.GetRowCellValue(0, "BAKIYE")), CDec(c.GridView1.GetRowCellValue(1, "BAKIYE"))})
        c.Getir("")
        Assert.True(Bekle(Function() c.GridView1.DataRowCount = 0))
    End Sub

    <Fact>
    Public Sub StokBakiye_Getir_GivesTheBalancePerWarehouse_AndEmptyCodeClears()
        StokHareketleri()
        Dim c = Ac(New userStokBakiye)
        c.Getir("S1")
        Assert.True(Bekle(Function() c.GridView1.DataRowCount = 2))
        ' D2 has no DEPO row, so its name part is empty: 'D2-'.
        Assert.Equal({"D1-Merkez", "D2-"}, {Hucre(c.GridView1, 0, "DEPOADI"), Hucre(c.GridView1, 1, "DEPOADI")})
        Assert.Equal({6.5D, 2D}, {CDec(c.GridView1.GetRowCellValue(0, "BAKIYE")), CDec(c.GridView1.GetRowCellValue(1, "BAKIYE"))})
        c.Getir("")
        Assert.True(Bekle(Function() c.GridView1.DataRowCount = 0))
    End Sub

    <Fact>
    Public Sub StokHareket_SetsLookupsCaptionsAndFormats_AndHidesPricesWithoutThePermission()
        Basliklar()
        Sql("DELETE FROM YETKI")
        Sql("INSERT INTO YETKI(YETKIKOD, YETKIMODUL, YETKIITEM, YETKIDEGER) VALUES ('G0', 'STOK', 1, 0), ('G1', 'STOK', 1, 1)")
        ' G0's STOK item 1 value 0 is expected to hide the price column and drop it from the
        ' column chooser, and G1's value 1 to show it.
        Giris(yetkiKod:="G0")
        Dim c = Ac(New userStokHareket)
        ' The source lookup holds one row per Moduller value, and the direction lookup names ID 2
        ' 'Cikis'.
        Assert.Equal([Enum].GetValues(GetType(Moduller)).Length, CType(c.secKaynak.DataSource, DataTable).Rows.Count)
        Assert.Equal("Cikis", CType(c.secGCFLAG.DataSource, DataTable).Select("ID = 2")(0)("NAME"))
        Assert.Equal("Bölge", c.colSTKFISOZKOD1.Caption)
        Assert.Equal("Şube", c.colSTKFISOZKOD2.Caption)
        Assert.Equal("Not", c.colSTKFISACIKLAMA1.Caption)
        Assert.Equal("n" & Islemler.HaneBoy.Miktar, c.colSTKHARMIKTAR.DisplayFormat.FormatString)
        Assert.False(c.colSTKHARFIYAT.Visible)
        Assert.False(c.colSTKHARFIYAT.OptionsColumn.ShowInCustomizationForm)
        Form.Close()
        Giris(yetkiKod:="G1")
        c = Ac(New userStokHareket)
        Assert.True(c.colSTKHARFIYAT.Visible)
        Kopuk()
        ' After Kopuk, a newly built control is expected to hide the price column, even though the
        ' last login used G1.
        Assert.False(New userStokHareket().colSTKHARFIYAT.Visible)
        Dim gonderen As Object = Nothing
        ' GridDoubleClick is expected to pass the grid itself as sender.
        AddHandler c.GridDoubleClick, Sub(s, e) gonderen = s
        CiftTikla(c.GridControl1)
        Assert.Same(c.GridControl1, gonderen)
    End Sub
End Class
