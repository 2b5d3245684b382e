Imports System.Data.SqlClient
Imports ObredexCommon

Namespace Global.ObredexForms

    ''' <summary>
    ''' A dialog that lists rows from the company database; OK with a chosen row hands the chosen
    ''' rows to Sec and closes.
    ''' </summary>
    Public MustInherit Class FrmListBase
        Inherits Form

        ''' <summary>
        ''' MultiSelect keeps its default, so the user can pick several rows, and Tamam passes all
        ''' of them to Sec.
        ''' </summary>
        Protected ReadOnly Liste As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False,
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .Name = "Liste"}
        Private ReadOnly Sql As String

        ''' <summary>
        ''' The SQL is only stored here and runs in OnLoad, so building a derived form sends no
        ''' query.
        ''' </summary>
        Protected Sub New(baslik As String, sql As String)
            Me.Sql = sql
            Text = baslik
            StartPosition = FormStartPosition.CenterParent
            Dim btnTamam As New Button With {.Text = "Tamam", .Name = "btnTamam", .Dock = DockStyle.Bottom}
            ' Its DialogResult closes the modal dialog with Cancel without any handler, and
            ' CancelButton lets Esc do the same.
            Dim btnIptal As New Button With {.Text = "İptal", .Name = "btnIptal", .Dock = DockStyle.Bottom, .DialogResult = DialogResult.Cancel}
            ' btnTamam has no DialogResult, so the form closes only when Tamam sets one.
            AddHandler btnTamam.Click, AddressOf Tamam
            ' WinForms docks controls from the end of the collection backwards, so the bottom
            ' buttons take their place first and Liste, added first, fills what is left. btnIptal
            ' ends up lowest, with btnTamam above it.
            Controls.AddRange({Liste, btnTamam, btnIptal})
            CancelButton = btnIptal
        End Sub

        Protected Overrides Sub OnLoad(e As EventArgs)
            MyBase.OnLoad(e)
            ' A new connection is built from the shared command's connection string, so
            ' Islemler.Command and its parameters are left alone.
            Liste.DataSource = Obredex.Data.DataFill.Datatable(New SqlCommand(Sql, New SqlConnection(Islemler.Command.Connection.ConnectionString)))
        End Sub

        Private Sub Tamam(sender As Object, e As EventArgs)
            ' Sorting by Index hands rows over in grid order, whatever order they were clicked in.
            ' For example, clicking row 3 and then row 1 gives Sec row 1 and then row 3.
            Dim satirlar = Liste.SelectedRows.Cast(Of DataGridViewRow).OrderBy(Function(r) r.Index).
                Select(Function(r) CType(r.DataBoundItem, DataRowView).Row).ToList
            ' With no row selected, the dialog stays open, Sec is not called, and the derived
            ' Result keeps its earlier value.
            If satirlar.Count = 0 Then Exit Sub
            Sec(satirlar)
            ' This is set after Sec, so Result is already filled when ShowDialog returns OK to the
            ' caller.
            DialogResult = DialogResult.OK
        End Sub

        Protected MustOverride Sub Sec(satirlar As List(Of DataRow))
    End Class

    ''' <summary>Currency codes from DOVIZKOD.</summary>
    Public Class FrmListDovizKod
        Inherits FrmListBase

        Public Class DovizKodu
            Public Property DovKod As String
        End Class

        ''' <summary>
        ''' Result starts empty and stays empty if the user cancels.
        ''' </summary>
        Public Result As New List(Of DovizKodu)

        Public Sub New()
            MyBase.New("Döviz Kodları", "SELECT DOVKOD, DOVADI FROM DOVIZKOD ORDER BY DOVKOD")
        End Sub

        Protected Overrides Sub Sec(satirlar As List(Of DataRow))
            ' Only the code is handed back; DOVADI is shown in the list but dropped here.
            Result = satirlar.Select(Function(r) New DovizKodu With {.DovKod = r("DOVKOD").ToString}).ToList
        End Sub
    End Class

    ''' <summary>Currency rate types from DOVIZTUR.</summary>
    Public Class FrmListDovizTur
        Inherits FrmListBase

        Public Class DovizTuru
            Public Property DovTurKod As String
        End Class

        Public Result As New List(Of DovizTuru)

        Public Sub New()
            MyBase.New("Döviz Türleri", "SELECT DOVTURKOD, DOVTURADI FROM DOVIZTUR ORDER BY DOVTURKOD")
        End Sub

        Protected Overrides Sub Sec(satirlar As List(Of DataRow))
            Result = satirlar.Select(Function(r) New DovizTuru With {.DovTurKod = r("DOVTURKOD").ToString}).ToList
        End Sub
    End Class

End Namespace
