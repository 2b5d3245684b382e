Imports System.Data.SqlClient

''' <summary>The SQL Server stand-in's rewrite rules and protocol parts that the controls' SQL rests on.</summary>
Public Class SqlServerStandInTests

    <Fact>
    Public Sub QueryText_NoLockCompanyPrefixIsNullConcatenationAndDeclareSet()
        Sql("DELETE FROM SATAKT WHERE SATAKTREFNO = 77")
        Sql("INSERT INTO SATAKT(SATAKTREFNO, SATAKTTAR, SATAKTACIKLAMA, SATAKTNEDEN) VALUES (77, '20261215 11:47:48', 'Onay', 'Fiyat'), (77, '20261215', 'Red', '')")
        Dim dt = Tablo("SELECT SATAKTACIKLAMA + case when SATAKTNEDEN='' then '' else ' - ' + SATAKTNEDEN END AS Metin, " &
                       "ISNULL((SELECT SUM(SATAKTREFNO) FROM IXVA..SATAKT WHERE 1=0),0) AS bos, SATAKTTAR " &
                       "FROM IXVA..SATAKT WITH (NOLOCK) WHERE '77'=SATAKTREFNO ORDER BY SATAKTTAR DESC")
        Assert.Equal({"Metin", "bos", "SATAKTTAR"}, dt.Columns.Cast(Of DataColumn).Select(Function(k) k.ColumnName))
        Assert.Equal({"Onay - Fiyat", "Red"}, dt.Rows.Cast(Of DataRow).Select(Function(r) r("Metin").ToString))
        Assert.Equal(0, CInt(dt.Rows(0)("bos")))
        Assert.Equal(New Date(2026, 12, 15, 11, 47, 48), CDate(dt.Rows(0)("SATAKTTAR")))
        dt = Tablo("DECLARE @N INT, @T VARCHAR(20)" & vbNewLine & "SET @N= '76'" & vbNewLine & "SET @T= @p0" & vbNewLine &
                   "SELECT @T AS T, COUNT(*) AS ADET FROM SATAKT WHERE SATAKTREFNO = @N + 1", "x")
        Assert.Equal("x", dt.Rows(0)("T").ToString)
        Assert.Equal(2L, CLng(dt.Rows(0)("ADET")))
    End Sub

    <Fact>
    Public Sub Inserts_ScopeIdentity_EmptyDateParameter_AndTypedResultColumns()
        Using cn As New SqlConnection(BaglantiCumlesi), command As New SqlCommand(
            "INSERT INTO TODEMEPLAN(ODEKAYNAKREFNO, ODEMODUL, ODETIP, ODETUTAR, ODEVADETAR) VALUES(@p0, 8, '1', @p1, @p2) SELECT SCOPE_IDENTITY()", cn)
            command.Parameters.AddWithValue("@p0", "78")
            command.Parameters.AddWithValue("@p1", 12.5D)
            command.Parameters.AddWithValue("@p2", "")
            cn.Open()
            Dim id = CInt(command.ExecuteScalar())
            Dim dt = Tablo("SELECT ODEID, ODETUTAR, ODEVADETAR, ODETIP FROM TODEMEPLAN WHERE ODEID = @p0", id)
            Assert.Equal({GetType(Integer), GetType(Decimal), GetType(Date), GetType(String)}, dt.Columns.Cast(Of DataColumn).Select(Function(k) k.DataType))
            Assert.Equal(12.5D, CDec(dt.Rows(0)("ODETUTAR")))
            Assert.Equal(New Date(1900, 1, 1), CDate(dt.Rows(0)("ODEVADETAR")))
        End Using
    End Sub

    <Fact>
    Public Sub FailingStatement_GivesSqlException_AndRollbackUndoesTheTransaction()
        Sql("DELETE FROM DEPO WHERE DEPKOD = 'RB'")
        Using cn As New SqlConnection(BaglantiCumlesi)
            cn.Open()
            Dim tran = cn.BeginTransaction()
            Dim command As New SqlCommand("INSERT INTO DEPO(DEPKOD, DEPADI) VALUES ('RB', 'Geri')", cn, tran)
            command.ExecuteNonQuery()
            command.CommandText = "INSERT INTO DEPO(YOKKOLON) VALUES (1)"
            Assert.Throws(Of SqlException)(Sub() command.ExecuteNonQuery())
            tran.Rollback()
            Assert.Equal(0, CInt(New SqlCommand("SELECT COUNT(*) FROM DEPO WHERE DEPKOD = 'RB'", cn).ExecuteScalar()))
        End Using
    End Sub
End Class
