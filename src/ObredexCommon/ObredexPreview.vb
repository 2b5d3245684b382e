Imports System.IO

Namespace Global.ObredexPreview

    ''' <summary>Shows the file at Path when it is an image; anything else leaves it blank.</summary>
    Public Class userObredexPreview
        Inherits UserControl

        Private ReadOnly Resim As New PictureBox With {.Dock = DockStyle.Fill, .SizeMode = PictureBoxSizeMode.Zoom, .Name = "Resim"}
        Private _Path As String = ""

        Public Sub New()
            Controls.Add(Resim)
        End Sub

        Public Property Path As String
            Get
                Return _Path
            End Get
            Set(value As String)
                _Path = value
                Resim.Image = Nothing
                Try
                    ' Read through a stream so the file is not kept locked.
                    Resim.Image = Image.FromStream(New MemoryStream(File.ReadAllBytes(value)))
                Catch ex As Exception
                End Try
            End Set
        End Property
    End Class

End Namespace

Namespace Global.ObredexResources

    ''' <summary>Images for files.</summary>
    Public Class IO
        ''' <summary>An image for the file's type: PDF, Excel and Word files get their own, others none.</summary>
        Public Function Dosyabitmap(path As String) As Image
            Select Case System.IO.Path.GetExtension(path).ToLowerInvariant
                Case ".pdf" : Return Global.IxvaVia.My.Resources.exportPdf16
                Case ".xls", ".xlsx" : Return Global.IxvaVia.My.Resources.exportExcel16
                Case ".doc", ".docx" : Return Global.IxvaVia.My.Resources.exportWord16
                Case Else : Return Nothing
            End Select
        End Function
    End Class

End Namespace
