Imports System.Configuration
Imports System.Data.SqlClient
Imports ObredexCommon

''' <summary>
''' The library's host: logs in as the ERP does (fills Islemler from its config and the KULLANICI
''' table), then shows the control named on the command line, loaded through its own method with
''' the arguments given, e.g. "userCariBakiye 120.001" or "userDocument /tmp".
''' </summary>
Module Program
    <STAThread>
    Sub Main(args As String())
        Dim ayar = ConfigurationManager.AppSettings
        Islemler.Command = New SqlCommand("", New SqlConnection(ConfigurationManager.ConnectionStrings("Ixva").ConnectionString))
        Islemler.SirketName = ayar("SirketName")
        Islemler.KulKod = ayar("KulKod")
        Islemler.LayoutPath = ayar("LayoutPath")
        Islemler.ApplicationName = "IxvaVia"
        Islemler.Command.CommandText = "SELECT KULKOD, KULADI, KULADMIN, KULYETKIKOD FROM KULLANICI ORDER BY KULKOD"
        Islemler.DtKullanicilar = Obredex.Data.DataFill.Datatable(Islemler.Command)
        Dim kullanici = Islemler.DtKullanicilar.Rows.Cast(Of DataRow).FirstOrDefault(Function(r) r("KULKOD").ToString = Islemler.KulKod)
        If kullanici IsNot Nothing Then
            Islemler.KulInfo = New Islemler.Kullanici With {.KULADMIN = CInt(kullanici("KULADMIN")), .KULYETKIKOD = kullanici("KULYETKIKOD").ToString}
        End If

        Dim kontrol = CType(Activator.CreateInstance(GetType(IxvaVia.userCariBakiye).Assembly.GetType("IxvaVia." & args(0), True), True), Control)
        Dim form As New Form With {.Text = args(0), .Size = New Size(1000, 600)}
        kontrol.Dock = DockStyle.Fill
        form.Controls.Add(kontrol)
        AddHandler form.Shown, Sub() Yukle(kontrol, args.Skip(1).ToArray)
        Application.Run(form)
    End Sub

    ''' <summary>Calls the control's loading method whose parameters take the arguments.</summary>
    Private Sub Yukle(kontrol As Control, degerler As String())
        For Each ad In {"Getir", "Doldur", "eskitopluplan", "yenitopluplan"}
            Dim metot = kontrol.GetType.GetMethods.FirstOrDefault(Function(m) m.Name = ad AndAlso m.GetParameters.Length = degerler.Length)
            If metot Is Nothing Then Continue For
            metot.Invoke(kontrol, metot.GetParameters.Select(Function(p, i) Cevir(degerler(i), p.ParameterType)).ToArray)
            Exit Sub
        Next
    End Sub

    Private Function Cevir(deger As String, tip As Type) As Object
        Return If(tip.IsEnum, [Enum].Parse(tip, deger), System.Convert.ChangeType(deger, tip))
    End Function
End Module
