Imports System.Data.SqlClient
Imports System.Globalization
Imports System.Reflection
Imports ObredexCommon

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' What the ERP does at login (fills Islemler), and the test's hands: showing a control on a form,
''' pumping messages, answering a modal dialog, double clicks, and test data through SqlClient.
''' </summary>
Public Module Ortam
    Public ReadOnly BaglantiCumlesi As String =
        If(Environment.GetEnvironmentVariable("IXVA_SQL"), "Data Source=127.0.0.1,1433;Initial Catalog=IXVA;User ID=sa;Password=test")

    Public Sub Giris(Optional admin As Integer = 0, Optional yetkiKod As String = "", Optional kulKod As String = "TEST")
        Threading.Thread.CurrentThread.CurrentCulture = CultureInfo.InvariantCulture
        Islemler.Command = New SqlCommand("", New SqlConnection(BaglantiCumlesi))
        Islemler.SirketName = "IXVA"
        Islemler.LayoutPath = Path.Combine(Path.GetTempPath(), "ixva-layouts-" & Process.GetCurrentProcess.Id)
        Islemler.KulKod = kulKod
        Islemler.KulInfo = New Islemler.Kullanici With {.KULADMIN = admin, .KULYETKIKOD = yetkiKod}
        Islemler.ApplicationName = "IxvaVia Test"
    End Sub

    ''' <summary>Logs in on a pool of one connection of its own, so one the code leaves open makes the next Open fail.</summary>
    Public Sub TekBaglanti()
        Islemler.Command = New SqlCommand("", New SqlConnection(BaglantiCumlesi & ";Max Pool Size=1;Connect Timeout=2;Application Name=" & Guid.NewGuid.ToString))
    End Sub

    ''' <summary>Whether the login's pool still has its connection free.</summary>
    Public Function BaglantiBos() As Boolean
        Using cn As New SqlConnection(Islemler.Command.Connection.ConnectionString)
            Try
                cn.Open()
            Catch ex As InvalidOperationException
                Return False
            End Try
        End Using
        Return True
    End Function

    ''' <summary>Logs in on a server that does not answer, as when the database is down.</summary>
    Public Sub Kopuk()
        Islemler.Command = New SqlCommand("", New SqlConnection(New SqlConnectionStringBuilder(BaglantiCumlesi) With {.DataSource = "127.0.0.1,1", .ConnectTimeout = 1}.ConnectionString))
    End Sub

    ''' <summary>Shows the control filling a new form.</summary>
    Public Function Goster(kontrol As Control) As Form
        Dim form As New Form With {.Size = New Size(1000, 600)}
        kontrol.Dock = DockStyle.Fill
        form.Controls.Add(kontrol)
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    ''' <summary>Pumps messages until the condition holds or the time is up.</summary>
    Public Function Bekle(kosul As Func(Of Boolean), Optional ms As Integer = 5000) As Boolean
        Dim sure = Stopwatch.StartNew
        Do Until kosul()
            If sure.ElapsedMilliseconds > ms Then Return False
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Return True
    End Function

    ''' <summary>Answers the next form of type T that the code under test shows modally.</summary>
    Public Sub Yanitla(Of T As Form)(yanit As Action(Of T), Optional kosul As Func(Of T, Boolean) = Nothing)
        Dim zamanlayici As New Timer With {.Interval = 50}
        AddHandler zamanlayici.Tick,
            Sub()
                Dim form = Application.OpenForms.OfType(Of T).FirstOrDefault(Function(f) f.Visible AndAlso (kosul Is Nothing OrElse kosul(f)))
                If form Is Nothing Then Exit Sub
                zamanlayici.Stop()
                yanit(form)
            End Sub
        zamanlayici.Start()
    End Sub

    ''' <summary>The control's DoubleClick, as the user's double click raises it.</summary>
    Public Sub CiftTikla(kontrol As Control)
        GetType(Control).GetMethod("OnDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(kontrol, {EventArgs.Empty})
    End Sub

    ''' <summary>The text the grid shows in the row's cell of that field.</summary>
    Public Function Gosterilen(grid As DevExpress.XtraGrid.GridControl, satir As Integer, alan As String) As String
        Return grid.InnerGrid.Rows(satir).Cells(Kolon(grid, alan)).FormattedValue.ToString
    End Function

    ''' <summary>A double click on the row's cell of that field, the gesture that presses a button editor.</summary>
    Public Sub CiftTikla(grid As DevExpress.XtraGrid.GridControl, satir As Integer, alan As String)
        GetType(DataGridView).GetMethod("OnCellDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).
            Invoke(grid.InnerGrid, {New DataGridViewCellEventArgs(Kolon(grid, alan), satir)})
    End Sub

    ''' <summary>The index of the grid's shown column of that field.</summary>
    Private Function Kolon(grid As DevExpress.XtraGrid.GridControl, alan As String) As Integer
        Return grid.InnerGrid.Columns.Cast(Of DataGridViewColumn).First(Function(k) k.DataPropertyName = alan).Index
    End Function

    ''' <summary>Closes the next message box titled with the application name; the result says whether one came.</summary>
    Public Function MesajKutusu() As Func(Of Boolean)
        Dim geldi = False
        Yanitla(Of Form)(Sub(f)
                             geldi = True
                             f.Close()
                         End Sub, Function(f) f.Text = Islemler.ApplicationName)
        Return Function() geldi
    End Function

    Public Function Bul(Of T As Control)(kap As Control, Optional ad As String = Nothing) As T
        Return Alt(kap).OfType(Of T).First(Function(c) ad Is Nothing OrElse c.Name = ad)
    End Function

    Private Iterator Function Alt(kap As Control) As IEnumerable(Of Control)
        For Each c As Control In kap.Controls
            Yield c
            For Each a In Alt(c)
                Yield a
            Next
        Next
    End Function

    ''' <summary>Runs SQL through SqlClient; the values go in as @p0, @p1, ...</summary>
    Public Sub Sql(metin As String, ParamArray degerler() As Object)
        Using cn As New SqlConnection(BaglantiCumlesi), command = Komut(metin, cn, degerler)
            cn.Open()
            command.ExecuteNonQuery()
        End Using
    End Sub

    Public Function Tablo(metin As String, ParamArray degerler() As Object) As DataTable
        Dim dt As New DataTable
        Using cn As New SqlConnection(BaglantiCumlesi), adp As New SqlDataAdapter(Komut(metin, cn, degerler))
            adp.Fill(dt)
        End Using
        Return dt
    End Function

    Private Function Komut(metin As String, cn As SqlConnection, degerler() As Object) As SqlCommand
        Dim command As New SqlCommand(metin, cn)
        For i = 0 To degerler.Length - 1
            command.Parameters.AddWithValue("@p" & i, degerler(i))
        Next
        Return command
    End Function
End Module

''' <summary>A test class that logs in first and shows its control on a form, which closes after each test.</summary>
Public MustInherit Class FormluTest
    Implements IDisposable

    Protected Form As Form

    Protected Sub New()
        Giris()
    End Sub

    Protected Function Ac(Of T As Control)(kontrol As T) As T
        Form = Goster(kontrol)
        Return kontrol
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Form?.Close()
    End Sub
End Class
