' Shows the name and balance of an accounting account chosen by code, and opens related forms for
' it. Getir stores the code, reads the name from MUHHESAP, then sums debit minus credit from
' MUHMIZDEGER rows with MUHRAKTIP=1 on the same connection and command. Writing the name into
' TextEdit3 raises its TextChanged handler, so three buttons turn on or off with whether a name
' was found. The card and statement buttons pass the stored code on. Every handler catches
' exceptions and drops them silently.
Imports System.Data.SqlClient


#Disable Warning BC42105 ' Fonksiyon bir değer döndürmeyecek
#Disable Warning BC42106 ' Bir fonksiyon değeri atanamaz
Public Class userMuhasebeAlt
    Sub New()

        InitializeComponent()

    End Sub
    ''' <summary>
    ''' Set at the start of Getir, before any query, so it holds the last requested code even when
    ''' the lookup fails or finds nothing.
    ''' </summary>
    Dim MuhKod As String = ""
    Private Sub UserMuhasebeAlt_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
    Public Sub Getir(Kod As String)

        Try
            MuhKod = Kod
            ' An empty code clears the display; emptying TextEdit3 turns the three buttons off
            ' through its TextChanged handler.
            If Kod = "" Then
                TextEdit3.Text = ""
                TextEdit1.EditValue = 0D
                TextEdit2.EditValue = 0D

            Else
                Using baglanti As New SqlConnection(ObredexCommon.Islemler.Command.Connection.ConnectionString)

                    baglanti.Open()
                    Dim cmd As New SqlCommand("SELECT * FROM MUHHESAP WHERE MUHKOD=@Kod", baglanti)
                    cmd.Parameters.AddWithValue("@Kod", Kod)

                    Dim dr As SqlDataReader = cmd.ExecuteReader()

                    If dr.Read() Then

                        TextEdit3.Text = dr("MUHADI1")
                        ' The reader is closed before the command is rerun with new text; the @Kod
                        ' parameter stays attached and is reused.
                        dr.Close()

                        ' Example: debits 500 and 200 with a credit of 300 give a balance of 400.
                        cmd.CommandText = "SELECT SUM(MUHBORC) -SUM(MUHALACAK) BAKIYE FROM  MUHMIZDEGER WHERE MUHKOD=@Kod AND MUHRAKTIP=1"
                        dr = cmd.ExecuteReader

                        If dr.Read Then
                            ' When no rows match, SUM returns NULL and the balance shows 0.
                            TextEdit1.EditValue = If(IsDBNull(dr("BAKIYE")), 0D, CDec(dr("BAKIYE").ToString()))
                            dr.Close()
                        Else


                            dr.Close()

                        End If


                    Else
                        dr.Close()
                        ' No such account: the old name and balance go, and the buttons follow the name.
                        TextEdit3.Text = ""
                        TextEdit1.EditValue = 0D
                    End If
                End Using

            End If


        Catch ex As Exception

        End Try

    End Sub
    Private Sub TextEdit3_TextChanged(sender As Object, e As EventArgs) Handles TextEdit3.TextChanged


        Try
            Dim Etkin As Boolean = False
            ' The buttons are on only while an account name is shown.
            If TextEdit3.Text = "" Then
                Etkin = False
            Else
                Etkin = True
            End If


            SimpleButton1.Enabled = Etkin
            SimpleButton2.Enabled = Etkin
            SimpleButton3.Enabled = Etkin
        Catch ex As Exception

        End Try

    End Sub
    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click


        Try
            ' Opens the statement form modally for the stored code.
            Dim Frm As New ObredexMuhasebeForms.FrmRprMuhMuavin(MuhKod)
            Frm.ShowDialog()
        Catch ex As Exception

        End Try

    End Sub
    Private Sub SimpleButton4_Click(sender As Object, e As EventArgs) Handles SimpleButton4.Click


        Try
            ' Opens the account card in new-account mode whatever is loaded; SimpleButton4 is not
            ' switched by TextEdit3.
            Dim Frm As New ObredexMuhasebeForms.FrmMuhasebeKarti
            Frm.YeniMuhasebeHesap()
            Frm.ShowDialog()
        Catch ex As Exception

        End Try

    End Sub
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click


        Try
            Dim Frm As New ObredexMuhasebeForms.FrmMuhasebeKarti
            ' Opens the existing card for the stored code.
            Frm.Eski_Hesap(MuhKod)
            Frm.ShowDialog()
        Catch ex As Exception

        End Try

    End Sub

End Class
#Enable Warning BC42106 ' Bir fonksiyon değeri atanamaz
#Enable Warning BC42105 ' Fonksiyon bir değer döndürmeyecek
