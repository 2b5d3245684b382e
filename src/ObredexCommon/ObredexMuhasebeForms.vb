Imports System.Data.SqlClient
Imports ObredexCommon

Namespace Global.ObredexMuhasebeForms

    ''' <summary>The account's ledger: its MUHMIZDEGER rows by date with debit, credit and running balance.</summary>
    Public Class FrmRprMuhMuavin
        Inherits Form

        Private ReadOnly Liste As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .Name = "Liste"}

        Public Sub New(kod As String)
            Text = "Muavin - " & kod
            Size = New Size(700, 400)
            Controls.Add(Liste)
            ' Only rows with MUHRAKTIP=1 are read. MUHMIZID breaks ties between rows on the same
            ' date, so the running balance comes out in a fixed order.
            Dim command As New SqlCommand("SELECT MUHTAR TARIH, MUHACIKLAMA ACIKLAMA, MUHBORC BORC, MUHALACAK ALACAK FROM MUHMIZDEGER WHERE MUHKOD=@KOD AND MUHRAKTIP=1 ORDER BY MUHTAR, MUHMIZID",
                                          New SqlConnection(Islemler.Command.Connection.ConnectionString))
            command.Parameters.AddWithValue("@KOD", kod)
            Dim dt = ObredexCommon.Obredex.Data.DataFill.Datatable(command)
            ' BAKIYE is added after Fill because it is worked out here and not read from the
            ' table.
            dt.Columns.Add("BAKIYE", GetType(Decimal))
            Dim bakiye As Decimal = 0
            For Each satir As DataRow In dt.Rows
                ' Each row's balance is the previous one plus debit minus credit. For example, a
                ' row with BORC 100 and ALACAK 0 gives 100, and a next row with BORC 0 and ALACAK
                ' 30 gives 70.
                bakiye += CDec(satir("BORC")) - CDec(satir("ALACAK"))
                satir("BAKIYE") = bakiye
            Next
            Liste.DataSource = dt
        End Sub
    End Class

    ''' <summary>Account card: code and name of a MUHHESAP row, new or existing.</summary>
    Public Class FrmMuhasebeKarti
        Inherits Form

        Private ReadOnly txtKod As New TextBox With {.Name = "txtKod", .Dock = DockStyle.Top}
        Private ReadOnly txtAdi As New TextBox With {.Name = "txtAdi", .Dock = DockStyle.Top}
        ''' <summary>
        ''' Because this starts as True, saving a form on which neither YeniMuhasebeHesap nor
        ''' Eski_Hesap was called inserts a new row.
        ''' </summary>
        Private Yeni As Boolean = True

        Public Sub New()
            Text = "Muhasebe Kartı"
            Dim btnKaydet As New Button With {.Text = "Kaydet", .Name = "btnKaydet", .Dock = DockStyle.Bottom}
            AddHandler btnKaydet.Click, AddressOf Kaydet
            Controls.AddRange({txtAdi, txtKod, btnKaydet})
        End Sub

        ''' <summary>
        ''' Resets the form to insert mode with an editable, empty code.
        ''' </summary>
        Public Sub YeniMuhasebeHesap()
            Yeni = True
            txtKod.ReadOnly = False
            txtKod.Text = ""
            txtAdi.Text = ""
        End Sub

        Public Sub Eski_Hesap(kod As String)
            Dim command = Komut("SELECT MUHKOD, MUHADI1 FROM MUHHESAP WHERE MUHKOD=@KOD", kod)
            Dim dt = ObredexCommon.Obredex.Data.DataFill.Datatable(command)
            ' An unknown code switches the form to insert mode but keeps the code typed in, so
            ' Kaydet inserts a row under that code.
            If dt.Rows.Count = 0 Then YeniMuhasebeHesap() : txtKod.Text = kod : Exit Sub
            Yeni = False
            ' The code is the key in the UPDATE's WHERE clause. It is locked so that an edit
            ' cannot redirect the save to another account.
            txtKod.ReadOnly = True
            txtKod.Text = dt.Rows(0)("MUHKOD").ToString
            txtAdi.Text = dt.Rows(0)("MUHADI1").ToString
        End Sub

        Private Sub Kaydet(sender As Object, e As EventArgs)
            ' Yeni decides between INSERT and UPDATE. Both the code and the name are trimmed
            ' before saving.
            Dim command = Komut(If(Yeni, "INSERT INTO MUHHESAP(MUHKOD, MUHADI1) VALUES(@KOD, @ADI)",
                                   "UPDATE MUHHESAP SET MUHADI1=@ADI WHERE MUHKOD=@KOD"), txtKod.Text.Trim)
            command.Parameters.AddWithValue("@ADI", txtAdi.Text.Trim)
            ' The connection comes from Komut and belongs only to this command, so disposing it
            ' here leaves the shared session command open.
            Using command.Connection
                command.Connection.Open()
                command.ExecuteNonQuery()
            End Using
            ' Setting this closes the form when it was shown as a dialog and tells the caller the
            ' account was saved.
            DialogResult = DialogResult.OK
        End Sub

        Private Shared Function Komut(sql As String, kod As String) As SqlCommand
            Dim command As New SqlCommand(sql, New SqlConnection(Islemler.Command.Connection.ConnectionString))
            command.Parameters.AddWithValue("@KOD", kod)
            Return command
        End Function
    End Class

End Namespace
