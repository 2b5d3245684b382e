Imports System.Data.SqlClient
Imports System.Globalization
Imports DevExpress.XtraGrid.Views.Grid

Namespace Global.ObredexCommon.Obredex

    ''' <summary>Conversions between what the user types and what the SQL text takes.</summary>
    Public Class Convert
        ''' <summary>A number typed in the current culture, as invariant text: "1.234,5" (tr-TR) gives "1234.5".</summary>
        Public Function DecimalToSting(text As String) As String
            Return Decimal.Parse(text, NumberStyles.Any, CultureInfo.CurrentCulture).ToString(CultureInfo.InvariantCulture)
        End Function

        ''' <summary>A date as "yyyyMMdd".</summary>
        Public Function DateToSting(value As Object) As String
            Return CDate(value).ToString("yyyyMMdd")
        End Function

        ''' <summary>A table with the columns ID and NAME, a row per member of the enum.</summary>
        Public Function EnumToDatatable(type As Type) As DataTable
            Dim dt As New DataTable
            dt.Columns.Add("ID", GetType(Integer))
            dt.Columns.Add("NAME", GetType(String))
            For Each deger In [Enum].GetValues(type)
                dt.Rows.Add(CInt(deger), [Enum].GetName(type, deger))
            Next
            Return dt
        End Function
    End Class

End Namespace

Namespace Global.ObredexCommon.Obredex.Enums

    ''' <summary>The ERP's modules; the values are stored in the module columns.</summary>
    Public Enum Moduller
        Stok = 1
        Cari = 2
        Muhasebe = 3
        Satinalma = 4
        Finans = 5
        QUT = 6
    End Enum

End Namespace

Namespace Global.ObredexCommon.Obredex.Enums.Eta

    ''' <summary>Direction of a stock movement.</summary>
    Public Enum Gcflag
        Giris = 1
        Cikis = 2
    End Enum

End Namespace

Namespace Global.ObredexCommon.Obredex.Views

    ''' <summary>Common settings of the ERP's grids.</summary>
    Public Class Grid
        Private ReadOnly View As GridView

        Public Sub New(view As GridView)
            Me.View = view
        End Sub

        ''' <summary>An editable data-entry grid; width is the row indicator's width.</summary>
        Public Sub VeriListeAyar(width As Integer)
            View.IndicatorWidth = width
            View.OptionsBehavior.Editable = True
            View.OptionsView.ShowGroupPanel = False
        End Sub

        ''' <summary>A read-only list grid; grupPaneli shows the group panel.</summary>
        Public Sub ListeAyar(width As Integer, grupPaneli As Boolean)
            View.IndicatorWidth = width
            View.OptionsBehavior.Editable = False
            View.OptionsView.ShowGroupPanel = grupPaneli
        End Sub
    End Class

End Namespace

Namespace Global.ObredexCommon.Obredex.Data

    Public Module DataFill
        ''' <summary>Fills a table from the command; the adapter opens and closes its connection.</summary>
        Public Function Datatable(command As SqlCommand) As DataTable
            Dim dt As New DataTable
            Using adp As New SqlDataAdapter(command)
                adp.Fill(dt)
            End Using
            Return dt
        End Function
    End Module

End Namespace

Namespace Global.ObredexCommon.Obredex.Data.Eta

    ''' <summary>
    ''' The module's captions from BASLIKTAN. BASKONU codes: the tens digit is 1 for cards and 2 for
    ''' slips, the units 2 for special codes, 3 for descriptions (userDetayTan reads 13 and 23).
    ''' Items 1 to 3 of a subject are the captions of fields 1 to 3.
    ''' </summary>
    Public Class Titles
        Public Enum Type
            OzelKod = 22
            Aciklama = 23
        End Enum

        Public Class Basliklar
            Public Saha1 As String = ""
            Public Saha2 As String = ""
            Public Saha3 As String = ""
        End Class

        Private ReadOnly Command As SqlCommand
        Private ReadOnly Modul As Enums.Moduller

        Public Sub New(command As SqlCommand, modul As Enums.Moduller)
            Me.Command = command
            Me.Modul = modul
        End Sub

        Public Function Islem(tip As Type) As Basliklar
            Command.CommandText = "SELECT BASITEMNO, BASKOD FROM BASLIKTAN WHERE BASMODUL=@BASMODUL AND BASKONU=@BASKONU"
            Dim prmModul = Command.Parameters.AddWithValue("@BASMODUL", CInt(Modul))
            Dim prmKonu = Command.Parameters.AddWithValue("@BASKONU", CInt(tip))
            Try
                Dim sonuc As New Basliklar
                For Each satir As DataRow In DataFill.Datatable(Command).Rows
                    Select Case CInt(satir("BASITEMNO"))
                        Case 1 : sonuc.Saha1 = satir("BASKOD").ToString
                        Case 2 : sonuc.Saha2 = satir("BASKOD").ToString
                        Case 3 : sonuc.Saha3 = satir("BASKOD").ToString
                    End Select
                Next
                Return sonuc
            Finally
                Command.Parameters.Remove(prmModul)
                Command.Parameters.Remove(prmKonu)
            End Try
        End Function
    End Class

End Namespace

Namespace Global.ObredexCommon.Obredex.Yetki

    ''' <summary>Permission items of the stock module (YETKIITEM).</summary>
    Public Enum Stok
        UrunGenelBilgi_Fiyatlari = 1
    End Enum

    ''' <summary>Reads a permission group's rights from YETKI.</summary>
    Public Class Controls
        Private ReadOnly YetkiKod As String
        Private ReadOnly Command As SqlCommand

        Public Sub New(yetkiKod As String, command As SqlCommand)
            Me.YetkiKod = yetkiKod
            Me.Command = command
        End Sub

        ''' <summary>Whether the group has the stock right; varsayilan when the table has no row for it.</summary>
        Public Function Stok(item As Yetki.Stok, varsayilan As Boolean) As Boolean
            Command.CommandText = "SELECT YETKIDEGER FROM YETKI WHERE YETKIKOD=@YETKIKOD AND YETKIMODUL=@YETKIMODUL AND YETKIITEM=@YETKIITEM"
            Dim prms = {Command.Parameters.AddWithValue("@YETKIKOD", YetkiKod),
                        Command.Parameters.AddWithValue("@YETKIMODUL", "STOK"),
                        Command.Parameters.AddWithValue("@YETKIITEM", CInt(item))}
            Try
                Dim dt = Data.DataFill.Datatable(Command)
                Return If(dt.Rows.Count = 0, varsayilan, CInt(dt.Rows(0)("YETKIDEGER")) = 1)
            Finally
                For Each prm In prms
                    Command.Parameters.Remove(prm)
                Next
            End Try
        End Function
    End Class

End Namespace

Namespace Global.ObredexCommon.Obredex.Satinalma

    Public Module ISatinAlma
        ''' <summary>The purchase activity types, with the columns id and name.</summary>
        Public Function SatinAlmaTalepleri() As DataTable
            Dim command As New SqlCommand("SELECT SATTIPID id, SATTIPADI name FROM SATAKTTIP ORDER BY SATTIPID",
                                          New SqlConnection(Islemler.Command.Connection.ConnectionString))
            Return Data.DataFill.Datatable(command)
        End Function
    End Module

End Namespace
