Imports System.IO
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid

Namespace Global.ObredexCommon.Obredex.Editors

    ''' <summary>Message boxes titled with the application name.</summary>
    Public Class Messages
        Private ReadOnly Baslik As String

        Public Sub New()
            Me.New(Islemler.ApplicationName)
        End Sub

        Public Sub New(appName As String)
            Baslik = appName
        End Sub

        Public Sub Hata(ex As Exception)
            MessageBox.Show(ex.Message, Baslik, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Sub
    End Class

    ''' <summary>
    ''' Keeps a grid's layout per user: the file is LayoutPath\KulKod\name.xml.
    ''' </summary>
    Public Class SaveRestore
        Private ReadOnly Klasor As String

        Public Sub New(layoutPath As String, kulKod As String)
            Klasor = System.IO.Path.Combine(layoutPath, kulKod)
        End Sub

        ''' <summary>Restores the view's saved layout, and saves it again when its grid goes away.</summary>
        Public Sub EventObject(view As GridView, name As String)
            Dim dosya As String = System.IO.Path.Combine(Klasor, name & ".xml")
            If File.Exists(dosya) Then view.RestoreLayoutFromXml(dosya)
            AddHandler view.GridControl.Disposed,
                Sub()
                    Directory.CreateDirectory(Klasor)
                    view.SaveLayoutToXml(dosya)
                End Sub
        End Sub
    End Class

    ''' <summary>Number formats of grid columns.</summary>
    Public Class HaneBoy
        Public Enum ButtonType
            None
            btnHesapMakinesi
        End Enum

        ''' <summary>Shows the column's numbers with the given decimals; btnHesapMakinesi adds a calculator editor.</summary>
        Public Shared Sub Column(column As GridColumn, hane As Integer, tip As ButtonType)
            column.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            column.DisplayFormat.FormatString = "n" & hane
            If tip = ButtonType.btnHesapMakinesi Then column.ColumnEdit = New RepositoryItemCalcEdit
        End Sub
    End Class

End Namespace
