' Shows per-lot stock balances for one stock code in a grid. Getir runs the query off the UI
' thread and binds the result, the one-argument GetData adds the company name from Islemler, and
' the two-argument overload builds and runs the SQL.
Imports System.Data.SqlClient
Imports System.Timers
Imports ObredexCommon
Imports ObredexCommon.Islemler
Imports System.Threading
Public Class userPartiBakiye
    Private StkKod As String = ""
    Private Timer1 As New System.Timers.Timer
    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    Private Function GetData(Kod As String) As DataTable
        Try
            Return GetData(Kod, Islemler.SirketName)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Private Function GetData(Kod As String, sirketname As String) As DataTable
        Dim Tablo As New DataTable
        Try
            Using cnn As New SqlConnection(Command.Connection.ConnectionString)
                If cnn.State = ConnectionState.Open Then cnn.Close()
                cnn.Open()
                Using x As New SqlCommand
                    x.Connection = cnn
                    ' Each STKHAR row counts as BORC when its flag is 1 and as ALACAK when it is
                    ' 2, and other flags add 0 to both; BAKIYE is BORC minus ALACAK per lot, so 10
                    ' in and 4 out gives 6.
                    x.CommandText = "SELECT STKHARPARTINO  STKHARPARTINO,ISNULL(SUM(BORC),0) BORC,
ISNULL(SUM(ALACAK),0) ALACAK,ISNULL(SUM(BORC)-SUM(ALACAK),0) BAKIYE FROM (
" & "select STKHARPARTINO,
CASE WHEN STKHARGCFLAG=1 THEN STKHARMIKTAR ELSE 0 END AS BORC,
CASE WHEN STKHARGCFLAG=2 THEN STKHARMIKTAR ELSE 0 END AS ALACAK
from " & sirketname & "..STKHAR WITH(NOLOCK) WHERE STKHARSTKKOD=@STKKOD AND STKHAROZELFIS=0)AA
GROUP BY STKHARPARTINO ORDER BY STKHARPARTINO"
                    x.Parameters.AddWithValue("@STKKOD", If(Kod = "", "STKHARSTKKOD", Kod))
                    Dim da As New SqlDataAdapter(x)
                    da.Fill(Tablo)
                End Using
                If cnn.State = ConnectionState.Open Then cnn.Close()
            End Using
        Catch ex As Exception

        End Try
        ' Errors are caught and dropped, so callers get an empty or partly filled table instead of
        ' an exception.
        Return Tablo
    End Function

    Public Async Sub Getir(Kod As String)

        Try
            ' An empty code clears the grid without querying the database.
            If Kod <> "" Then
                Dim sonuc = Await Task.Run(Function() GetData(Kod))
                GridControl1.DataSource = sonuc
            Else
                GridControl1.DataSource = ""
            End If
        Catch ex As Exception
            GridControl1.DataSource = ""
        End Try

    End Sub

End Class
