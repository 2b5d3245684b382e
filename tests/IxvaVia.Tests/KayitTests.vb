Imports System.Data.SqlClient
Imports ObredexCommon
Imports ObredexCommon.Obredex.Enums
Imports ObredexForms
Imports ObredexMuhasebeForms

''' <summary>The controls that save, the dialogs the controls open, and per-user grid layouts.</summary>
Public Class KayitTests
    Inherits FormluTest

    ''' <summary>
    ''' xUnit builds a new instance for each test, so these lookup rows are reset before every test.
    ''' The tests below expect code 2 to show as 'Maaş' and 1 as 'Kira', and the pickers to find
    ''' 'USD', 'EUR' and 'S' here.
    ''' </summary>
    Public Sub New()
        Sql("DELETE FROM FINPLANKAT")
        Sql("INSERT INTO FINPLANKAT(PLANKATID, PLANKATADI) VALUES (1, 'Kira'), (2, 'Maaş')")
        Sql("DELETE FROM DOVIZKOD")
        Sql("INSERT INTO DOVIZKOD(DOVKOD, DOVADI) VALUES ('EUR', 'Euro'), ('USD', 'Dolar')")
        Sql("DELETE FROM DOVIZTUR")
        Sql("INSERT INTO DOVIZTUR(DOVTURKOD, DOVTURADI) VALUES ('A', 'Alış'), ('S', 'Satış')")
    End Sub

    ''' <summary>Runs the save on an open connection of the caller's, as the host does.</summary>
    Private Shared Sub Kaydet(kayit As Action(Of SqlCommand))
        ' The command has empty text but is bound to the open connection, and the Using block
        ' closes that connection as soon as the save returns.
        Using cn As New SqlConnection(BaglantiCumlesi)
            cn.Open()
            kayit(New SqlCommand("", cn))
        End Using
    End Sub

    ''' <summary>
    ''' Each row becomes its values joined by '|', each formatted by ToString in the current
    ''' culture, with DBNull giving an empty string. The expected strings assume dates as MM/dd/yyyy
    ''' HH:mm:ss and a '.' decimal point, as in '100.0000'.
    ''' </summary>
    Private Shared Function Satirlar(dt As DataTable) As String()
        Return dt.Rows.Cast(Of DataRow).Select(Function(r) String.Join("|", r.ItemArray)).ToArray
    End Function

    ''' <summary>Picks the row with that text in the open list dialog and presses OK, or Cancel when Nothing.</summary>
    Private Shared Sub Sec(Of T As FrmListBase)(kod As String)
        Yanitla(Of T)(Sub(f)
                          Dim liste = Bul(Of DataGridView)(f, "Liste")
                          If kod Is Nothing Then Bul(Of Button)(f, "btnIptal").PerformClick() : Exit Sub
                          ' Clearing first leaves the chosen row as the only selected one,
                          ' whatever the list selected on opening. First throws if no row's first
                          ' cell has that text.
                          liste.ClearSelection()
                          liste.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells(0).Value.ToString = kod).Selected = True
                          Bul(Of Button)(f, "btnTamam").PerformClick()
                      End Sub)
    End Sub

    <Fact>
    Public Sub DetayTan_Kaydet_ReplacesTheLines_SkipsBlankRows_AndKeepsGridPositions()
        ' Once KUMAŞ is added, module 1 topic '23' has three headings: RENK as item 1, BEDEN as
        ' item 2 and KUMAŞ as item 3. Ref 7 has one stored line, 'Kırmızı' as item 1.
        OkumaTests.Basliklar()
        Sql("INSERT INTO BASLIKTAN(BASKOD, BASACIKBOY, BASITEMNO, BASMODUL, BASKONU) VALUES ('KUMAŞ', 20, 3, 1, '23')")
        Dim c = Ac(New userDetayTan)
        c.Doldur(Moduller.Stok, 7, "STK1")
        ' Row 0 overwrites 'Kırmızı', row 1 holds only spaces and row 2 is KUMAŞ. Keeping items 1
        ' and 3 means whitespace counts as blank and the item number follows the heading, not the
        ' grid position.
        For Each satir In {(0, "Mavi"), (1, "  "), (2, "Pamuk")}
            c.GridViewDetay.FocusedRowHandle = satir.Item1
            c.GridViewDetay.SetFocusedRowCellValue("ACIKDETAY", satir.Item2)
        Next
        Kaydet(Sub(command) c.Kaydet(7, Moduller.Stok, "STK1", 23, command))
        Assert.Equal({"1|Mavi", "3|Pamuk"}, Satirlar(Tablo("SELECT ACIKITEMNO, ACIKDETAY FROM ACIKLAMALAR WHERE ACIKKOD = 'STK1' AND ACIKREFNO = 7 ORDER BY ACIKITEMNO")))
        ' Ref 8's line must survive, so the save replaces only the lines of the ref it is given.
        Assert.Single(Tablo("SELECT * FROM ACIKLAMALAR WHERE ACIKKOD = 'STK1' AND ACIKREFNO = 8").Rows)
        c.Doldur(Moduller.Stok, 7, "STK1")
        Assert.Equal({"Mavi", "", "Pamuk"}, Enumerable.Range(0, 3).Select(Function(i) c.GridViewDetay.GetRowCellValue(i, "ACIKDETAY").ToString))
    End Sub

    Private Shared Sub Plan(c As userFinansTopluPlan, satir As Integer, vade As String, tutar As Object, odenen As Object, Optional odeme As String = "", Optional aciklama As String = "")
        c.GridViewFinansOdemePlan.FocusedRowHandle = satir
        c.GridViewFinansOdemePlan.SetFocusedRowCellValue("FINPLNVADETAR", If(vade = "", DBNull.Value, CObj(Date.ParseExact(vade, "yyyyMMdd", Nothing))))
        c.GridViewFinansOdemePlan.SetFocusedRowCellValue("FINPLNTUTAR", tutar)
        c.GridViewFinansOdemePlan.SetFocusedRowCellValue("FINPLNODENENTUTAR", odenen)
        c.GridViewFinansOdemePlan.SetFocusedRowCellValue("FINPLNODEMETAR", If(odeme = "", DBNull.Value, CObj(Date.ParseExact(odeme, "yyyyMMdd", Nothing))))
        c.GridViewFinansOdemePlan.SetFocusedRowCellValue("FINPLNACIKLAMA", aciklama)
        c.GridViewFinansOdemePlan.SetFocusedRowCellValue("FINPLNKATEGORI", "2")
    End Sub

    <Fact>
    Public Sub FinansTopluPlan_NewPlanSaves_OldPlanLoads_AndAFailingSaveKeepsTheOldPlan()
        Sql("DELETE FROM FINPLN WHERE FINPLNKAYNAKID = 42")
        TekBaglanti()
        Dim c = Ac(New userFinansTopluPlan)
        c.yenitopluplan()
        Assert.True(BaglantiBos())
        ' A new plan starts with 51 rows, and the row header text is 1-based, so index 50 shows
        ' '51'.
        Assert.Equal(51, c.GridViewFinansOdemePlan.DataRowCount)
        Assert.True(Bekle(Function() "51".Equals(c.GridControl1.InnerGrid.Rows(50).HeaderCell.Value)))
        ' Row 0 is paid in full, row 1 has no due date, and row 2 has 60 of 100 paid. Only rows 0
        ' and 2 are expected to be saved, with paid flags 1 and 0, and row 2's missing payment
        ' date stored as 1900-01-01.
        Plan(c, 0, "20261215", 100D, 100D, "20261210", "Kira")
        Plan(c, 1, "", 5D, 0D)
        Plan(c, 2, "20270115", 100D, 60D)
        Assert.Equal("Maaş", Gosterilen(c.GridControl1, 0, "FINPLNKATEGORI"))
        c.Kaydet(42, Moduller.Finans, "120.001", "Acme")
        Const Secim = "SELECT FINPLNTOPID, FINPLNVADETAR, FINPLNTUTAR, FINPLNODEMETAR, FINPLNODENDIFLAG, FINPLNKATEGORI, FINPLNKARTKODU, FINPLNKAYNAK FROM FINPLN WHERE FINPLNKAYNAKID = 42 ORDER BY FINPLNID"
        Dim kayitli = Satirlar(Tablo(Secim))
        Assert.True(BaglantiBos())
        Assert.Equal({"0|12/15/2026 00:00:00|100.0000|12/10/2026 00:00:00|1|2|120.001|5",
                      "42|01/15/2027 00:00:00|100.0000|01/01/1900 00:00:00|0|2|120.001|5"}, kayitli)

        c.eskitopluplan(42, Moduller.Finans)
        Assert.Equal(2 + 26, c.GridViewFinansOdemePlan.DataRowCount)
        Assert.Equal("Kira", c.GridViewFinansOdemePlan.GetRowCellValue(0, "FINPLNACIKLAMA"))
        ' Index 2 is the first row after the two saved ones. Its 300-character description is
        ' expected to make the save fail, and the unchanged table then shows the earlier rows were
        ' kept intact.
        Plan(c, 2, "20270201", 1D, 0D, aciklama:=New String("x"c, 300))
        Dim kutu = MesajKutusu()
        c.Kaydet(42, Moduller.Finans, "120.001", "Acme")
        Assert.True(kutu())
        Assert.Equal(kayitli, Satirlar(Tablo(Secim)))
        Assert.True(BaglantiBos())
    End Sub

    <Fact>
    Public Sub FinansTopluPlan_CurrencyPickers_FillTheFocusedRow_AndCancelLeavesIt()
        Dim c = Ac(New userFinansTopluPlan)
        ' Each picker is set up before row 3's cell is double-clicked. Cancelling the currency
        ' picker afterwards must leave the earlier 'USD' in place.
        c.yenitopluplan()
        Sec(Of FrmListDovizKod)("USD")
        CiftTikla(c.GridControl1, 3, "FINPLNDDOVIZKODU")
        Assert.Equal("USD", c.GridViewFinansOdemePlan.GetRowCellValue(3, "FINPLNDDOVIZKODU"))
        ' The rate type column starts hidden; the user shows it from the column chooser.
        c.GridViewFinansOdemePlan.Columns("FINPLNDOVIZTURU").Visible = True
        Sec(Of FrmListDovizTur)("S")
        CiftTikla(c.GridControl1, 3, "FINPLNDOVIZTURU")
        Assert.Equal("S", c.GridViewFinansOdemePlan.GetRowCellValue(3, "FINPLNDOVIZTURU"))
        Sec(Of FrmListDovizKod)(Nothing)
        CiftTikla(c.GridControl1, 3, "FINPLNDDOVIZKODU")
        Assert.Equal("USD", c.GridViewFinansOdemePlan.GetRowCellValue(3, "FINPLNDDOVIZKODU"))
    End Sub

    <Fact>
    Public Sub OdemePlan_DoldurAndKaydet_SkipBlankTypes_AndSaveABlankAmountAsZero()
        Sql("DELETE FROM TODEMEPLAN WHERE ODEKAYNAKREFNO = 9")
        ' One stored line, type '1' with 250 TL due 2026-12-20, so the load gives it plus 50 more
        ' rows, and its type shows as 'Kira'.
        Sql("INSERT INTO TODEMEPLAN(ODEKAYNAKREFNO, ODEMODUL, ODETIP, ODETUTAR, ODEDOVKOD, ODEVADETAR, ODEACIKLAMA) VALUES (9, 4, '1', 250, 'TL', '20261220', 'Eski')")
        TekBaglanti()
        Dim c = Ac(New userOdemePlan)
        c.Doldur(Moduller.Satinalma, 9)
        Assert.True(BaglantiBos())
        Assert.Equal(1 + 50, c.GridViewOdemePlan.DataRowCount)
        Assert.Equal("Kira", Gosterilen(c.GridControlOdeme, 0, "ODETIP"))
        ' Row 1 gets a type but no amount or date, and row 2 gets an amount but no type. Only row
        ' 1 is expected to be added, after the stored row, with amount 0.0000, due date 1900-01-01
        ' and the 'EUR' picked for it.
        c.GridViewOdemePlan.FocusedRowHandle = 1
        c.GridViewOdemePlan.SetFocusedRowCellValue("ODETIP", "2")
        c.GridViewOdemePlan.SetFocusedRowCellValue("ODEACIKLAMA", "Yeni")
        c.GridViewOdemePlan.FocusedRowHandle = 2
        c.GridViewOdemePlan.SetFocusedRowCellValue("ODETUTAR", 70D)
        Sec(Of FrmListDovizKod)("EUR")
        CiftTikla(c.GridControlOdeme, 1, "ODEDOVKOD")
        Kaydet(Sub(command) c.Kaydet(9, Moduller.Satinalma, command))
        Assert.Equal({"1|250.0000|TL|12/20/2026 00:00:00|Eski", "2|0.0000|EUR|01/01/1900 00:00:00|Yeni"},
                     Satirlar(Tablo("SELECT ODETIP, ODETUTAR, ODEDOVKOD, ODEVADETAR, ODEACIKLAMA FROM TODEMEPLAN WHERE ODEKAYNAKREFNO = 9 AND ODEMODUL = 4 ORDER BY ODEID")))
    End Sub

    Private Shared Sub Hesap()
        ' Account 100.01 gets three movements, inserted out of date order: type 1 'Açılış' 1000/0
        ' on 2026-12-01, type 1 'Satış' 500/400 on 2026-12-02, and type 2 'Başka' 99/0. 100.02 is
        ' removed so the card test can create it.
        Sql("DELETE FROM MUHHESAP WHERE MUHKOD IN ('100.01', '100.02')")
        Sql("DELETE FROM MUHMIZDEGER WHERE MUHKOD = '100.01'")
        Sql("INSERT INTO MUHHESAP(MUHKOD, MUHADI1) VALUES ('100.01', 'Kasa')")
        Sql("INSERT INTO MUHMIZDEGER(MUHKOD, MUHRAKTIP, MUHTAR, MUHACIKLAMA, MUHBORC, MUHALACAK) VALUES " &
            "('100.01', 1, '20261202', 'Satış', 500, 400), ('100.01', 1, '20261201', 'Açılış', 1000, 0), ('100.01', 2, '20261202', 'Başka', 99, 0)")
    End Sub

    <Fact>
    Public Sub MuhasebeAlt_LedgerButton_ShowsTheAccountsRowsWithRunningBalance()
        Hesap()
        Dim c = Ac(New userMuhasebeAlt)
        c.Getir("100.01")
        Dim bakiyeler As String() = Nothing
        ' The ledger is expected to list only type 1 rows, oldest first, with a running MUHBORC
        ' minus MUHALACAK balance: 1000, then 1000 + 500 − 400 = 1100. The type 2 row's 99 is left
        ' out.
        Yanitla(Of FrmRprMuhMuavin)(Sub(f)
                                        Dim liste = Bul(Of DataGridView)(f, "Liste")
                                        bakiyeler = liste.Rows.Cast(Of DataGridViewRow).Select(Function(r) $"{r.Cells("ACIKLAMA").Value}:{CDec(r.Cells("BAKIYE").Value):0}").ToArray
                                        f.Close()
                                    End Sub)
        c.SimpleButton2.PerformClick()
        Assert.Equal({"Açılış:1000", "Satış:1100"}, bakiyeler)
    End Sub

    <Fact>
    Public Sub MuhasebeAlt_AccountCard_NewOneIsEmptyAndSaves_ExistingOneIsFilledAndSaves()
        Hesap()
        Dim c = Ac(New userMuhasebeAlt)
        c.Getir("100.01")
        Dim gorulen As String = Nothing
        ' SimpleButton4 is expected to open an empty card whose save creates 100.02. SimpleButton1
        ' opens a card filled from the loaded account, whose save renames 100.01. Each response is
        ' set up before its click.
        Yanitla(Of FrmMuhasebeKarti)(Sub(f)
                                         gorulen = Bul(Of TextBox)(f, "txtKod").Text & "|" & Bul(Of TextBox)(f, "txtAdi").Text
                                         Bul(Of TextBox)(f, "txtKod").Text = "100.02"
                                         Bul(Of TextBox)(f, "txtAdi").Text = "Banka"
                                         Bul(Of Button)(f, "btnKaydet").PerformClick()
                                     End Sub)
        c.SimpleButton4.PerformClick()
        Assert.Equal("|", gorulen)
        Yanitla(Of FrmMuhasebeKarti)(Sub(f)
                                         gorulen = Bul(Of TextBox)(f, "txtKod").Text & "|" & Bul(Of TextBox)(f, "txtAdi").Text
                                         Bul(Of TextBox)(f, "txtAdi").Text = "Ana Kasa"
                                         Bul(Of Button)(f, "btnKaydet").PerformClick()
                                     End Sub)
        c.SimpleButton1.PerformClick()
        Assert.Equal("100.01|Kasa", gorulen)
        Assert.Equal({"100.01|Ana Kasa", "100.02|Banka"}, Satirlar(Tablo("SELECT MUHKOD, MUHADI1 FROM MUHHESAP WHERE MUHKOD IN ('100.01', '100.02') ORDER BY MUHKOD")))
    End Sub

    <Fact>
    Public Sub SaveRestore_BringsBackAUsersLayout_AndNotForAnotherUser()
        Dim kolonlar = Function(c As obredexSatinalmaAktiviteList) String.Join(",", c.GridView2.VisibleColumns.Select(Function(k) k.FieldName))
        ' A fresh user code on each run keeps layouts saved by earlier runs from applying.
        Giris(kulKod:="LAYOUT-A-" & Guid.NewGuid.ToString("N"))
        Dim ilk = Ac(New obredexSatinalmaAktiviteList)
        Dim varsayilan = kolonlar(ilk)
        ' Hiding one column and moving another to the front must change the visible list.
        ' Reopening under the same user is expected to give the changed columns, and a second new
        ' user the defaults.
        ilk.GridView2.Columns("SATAKTKULKOD").Visible = False
        ilk.GridView2.Columns("SATAKTACIKLAMA").VisibleIndex = 0
        Dim degisen = kolonlar(ilk)
        Assert.NotEqual(varsayilan, degisen)
        Form.Close()
        Form.Dispose()
        Assert.Equal(degisen, kolonlar(Ac(New obredexSatinalmaAktiviteList)))
        Form.Close()
        Giris(kulKod:="LAYOUT-B-" & Guid.NewGuid.ToString("N"))
        Assert.Equal(varsayilan, kolonlar(Ac(New obredexSatinalmaAktiviteList)))
    End Sub
End Class
