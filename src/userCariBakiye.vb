' Shows a per-type balance summary for one account code in a grid. Getir opens its own connection
' from the connection string of Islemler.Command. It sums debit and credit rows grouped by type
' and currency code, then binds the result. An empty code or any error clears the grid instead.
Imports DevExpress.XtraEditors
Imports ObredexCommon
Imports System.Data.SqlClient
Public Class userCariBakiye
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Sub Getir(CarKod As String)
        Try
            Using BaglantiNesnesi As New SqlConnection(Islemler.Command.Connection.ConnectionString)
                If CarKod = "" Then
                    GridControl1.DataSource = ""
                Else
                    If BaglantiNesnesi.State = ConnectionState.Open Then
                        BaglantiNesnesi.Close()
                    End If
                    BaglantiNesnesi.Open()
                    Dim command As New SqlCommand
                    ' Type 3 rows are labelled 'Har.Adedi' and type 1 rows with a blank currency
                    ' code are labelled 'TL'. BAKIYE is debit minus credit, so 500 debit and 200
                    ' credit gives 300.
                    command.CommandText = "select CARRAKTIP,case when CARRAKTIP=3 then 'Har.Adedi' " & _
    " when CARRAKTIP=1 and CARDOVKOD='' then 'TL' else CARDOVKOD end CARDOVKOD," & vbNewLine _
                                   & "ISNULL(SUM(CARBORC),0) AS BORC," & vbNewLine _
                                   & "ISNULL(SUM(CARALACAK),0) AS ALACAK," & vbNewLine _
                                   & "ISNULL(SUM(CARBORC),0)-ISNULL(SUM(CARALACAK),0) AS BAKIYE " & vbNewLine _
                                   & "from CARMIZDEGER  WITH(NOLOCK) WHERE CARKOD=@CARKOD AND CARRAKTIP  IN (1,2,3)" & vbNewLine _
                                   & "GROUP BY CARRAKTIP,CARDOVKOD" & vbNewLine _
                                   & "order by CARRAKTIP"
                    command.Parameters.AddWithValue("@CARKOD", CarKod)
                    command.Connection = BaglantiNesnesi
                    Dim adp As New SqlDataAdapter(command)
                    Dim dt As New DataTable
                    adp.Fill(dt)
                    GridControl1.DataSource = dt
                    If BaglantiNesnesi.State = ConnectionState.Open Then
                        BaglantiNesnesi.Close()
                    End If

                End If
            End Using
        Catch ex As Exception

            ' Any failure, including a connection error, is swallowed and leaves the grid empty
            ' instead of showing earlier rows.
            GridControl1.DataSource = ""
        End Try

    End Sub

End Class
