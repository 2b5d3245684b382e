' Shows one stock code's quantity balance per warehouse in GridControl1. Getir runs the query off
' the calling thread through GetData, which takes the company database from Islemler.SirketName
' and reuses the connection string of Islemler.Command. A failed query yields an empty table
' rather than an error, and an empty code or any exception in Getir clears the grid.
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports System.Threading
Imports ObredexCommon
Public Class userStokBakiye
    Dim StkKod As String = ""
    Public Sub New()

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
        Dim Dt As New DataTable
        Try
            Using cnn As New SqlConnection(Islemler.Command.Connection.ConnectionString)
                If cnn.State = ConnectionState.Open Then cnn.Close()
                cnn.Open()
                Using cmd As New SqlCommand
                    cmd.Connection = cnn
                    ' The inner query counts each movement as BORC when STKHARGCFLAG is 1 and as
                    ' ALACAK when it is 2, and skips rows whose STKHAROZELFIS is not 0. The outer
                    ' query sums these per depot, so rows of 10 and 5 in and 3 out give BAKIYE 12.
                    cmd.CommandText = "SELECT STKHARANADEPO STKDEPO," & vbCrLf &
                        "STKHARANADEPO +  '-' + ISNULL((SELECT DEPADI FROM " & sirketname & "..DEPO WITH(NOLOCK) WHERE DEPO.DEPKOD = STKHARANADEPO),'') DEPOADI,ISNULL(SUM(BORC),0) BORC," & vbCrLf &
                        "ISNULL(SUM(ALACAK),0) ALACAK," & vbCrLf &
                        "ISNULL(SUM(BORC)-SUM(ALACAK),0) BAKIYE" & vbCrLf &
                        "FROM (" & vbCrLf &
                        "select STKHARANADEPO," & vbCrLf &
                        "CASE WHEN STKHARGCFLAG=1 THEN STKHARMIKTAR ELSE 0 END AS BORC," & vbCrLf &
                        "CASE WHEN STKHARGCFLAG=2 THEN STKHARMIKTAR ELSE 0 END AS ALACAK" & vbCrLf &
                        "from " & sirketname & "..STKHAR WITH(NOLOCK) WHERE STKHARSTKKOD=@Kod AND STKHAROZELFIS=0)AA" & vbCrLf &
                        "GROUP BY STKHARANADEPO ORDER BY STKHARANADEPO"
                    cmd.Parameters.AddWithValue("@Kod", Kod)
                    Dim adp As New SqlDataAdapter(cmd)
                    adp.Fill(Dt)
                End Using
                If cnn.State = ConnectionState.Open Then cnn.Close()
            End Using
        Catch ex As Exception


        End Try

        Return Dt
    End Function
    Dim Timer1 As New System.Timers.Timer
    Public Async Sub Getir(Kod As String)

        Try
            Dim Dt As DataTable
            ' An empty code clears the grid without querying.
            If Kod <> "" Then
                Dt = Await Task.Run(Function() GetData(Kod))

                ' Await resumes on the calling context, so the grid is bound there.
                GridControl1.DataSource = Dt
            Else
                GridControl1.DataSource = ""
            End If
        Catch ex As Exception
            GridControl1.DataSource = ""
        End Try
    End Sub
End Class
