' Stand-in for DevExpress WinForms, built on plain WinForms: DevExpress.Utils (appearance, formats,
' image lists), DevExpress.Data and DevExpress.LookAndFeel, as far as IxvaVia's files use them.
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.Drawing
Imports System.Globalization
Imports System.Windows.Forms

Namespace DevExpress.Utils

    Public Enum DefaultBoolean
        [Default]
        [True]
        [False]
    End Enum

    Public Enum FormatType
        None
        Numeric
        DateTime
        Custom
    End Enum

    Public Enum HorzAlignment
        [Default]
        Near
        Center
        Far
    End Enum

    Public Enum ToolTipAnchor
        [Default]
    End Enum

    ''' <summary>How a value is shown: FormatString applied to numbers and dates when FormatType is set.</summary>
    Public Class FormatInfo
        Public Property FormatType As FormatType
        Public Property FormatString As String = ""

        ''' <summary>The value as text, e.g. 1100D with Numeric "n2" gives "1,100.00" in en-US.</summary>
        Public Function Format(value As Object) As String
            If value Is Nothing OrElse IsDBNull(value) Then Return ""
            Dim f = TryCast(value, IFormattable)
            If FormatType <> FormatType.None AndAlso FormatString <> "" AndAlso f IsNot Nothing Then
                Try
                    Return f.ToString(FormatString, CultureInfo.CurrentCulture)
                Catch ex As FormatException
                End Try
            End If
            Return System.Convert.ToString(value, CultureInfo.CurrentCulture)
        End Function
    End Class

    Public Class TextOptions
        Public Property HAlignment As HorzAlignment
    End Class

    Public Class AppearanceOptions
        Public Property UseFont As Boolean
        Public Property UseForeColor As Boolean
        Public Property UseBackColor As Boolean
        Public Property UseBorderColor As Boolean
        Public Property UseTextOptions As Boolean
    End Class

    Public Class AppearanceObject
        Public Property Font As Font
        Public Property ForeColor As Color
        Public Property BackColor As Color
        Public Property BorderColor As Color
        Public ReadOnly Property Options As New AppearanceOptions
        Public ReadOnly Property TextOptions As New TextOptions

        ''' <summary>The WinForms alignment for HAlignment (MiddleLeft when Default).</summary>
        Friend Function Alignment() As DataGridViewContentAlignment
            Select Case TextOptions.HAlignment
                Case HorzAlignment.Center : Return DataGridViewContentAlignment.MiddleCenter
                Case HorzAlignment.Far : Return DataGridViewContentAlignment.MiddleRight
                Case Else : Return DataGridViewContentAlignment.MiddleLeft
            End Select
        End Function
    End Class

    Public Class SerializableAppearanceObject
        Inherits AppearanceObject
    End Class

    Public Class KeyShortcut
        ''' <summary>
        ''' The key is discarded in this stub, unlike DevExpress, whose KeyShortcut keeps it and
        ''' exposes it through its Key property.
        ''' </summary>
        Public Sub New(key As Keys)
        End Sub
    End Class

    ''' <summary>Image, LargeImage and their indexes into the owner's image lists; Changed tells the owner.</summary>
    Public Class ImageOptions
        Friend Changed As Action
        Private _image, _largeImage As Image
        Private _imageIndex, _largeImageIndex As Integer

        Public Sub New()
            _imageIndex = -1 : _largeImageIndex = -1
        End Sub

        Public Property Image As Image
            Get
                Return _image
            End Get
            Set(value As Image)
                _image = value : Changed?.Invoke()
            End Set
        End Property

        Public Property LargeImage As Image
            Get
                Return _largeImage
            End Get
            Set(value As Image)
                _largeImage = value : Changed?.Invoke()
            End Set
        End Property

        Public Property ImageIndex As Integer
            Get
                Return _imageIndex
            End Get
            Set(value As Integer)
                _imageIndex = value : Changed?.Invoke()
            End Set
        End Property

        Public Property LargeImageIndex As Integer
            Get
                Return _largeImageIndex
            End Get
            Set(value As Integer)
                _largeImageIndex = value : Changed?.Invoke()
            End Set
        End Property

        Public Property Alignment As ContentAlignment
        Public Property ImageToTextAlignment As DevExpress.XtraEditors.ImageAlignToText
    End Class

    ''' <summary>What a designer's resx stores for an ImageCollection: its images.</summary>
    Public Class ImageCollectionStreamer
        Public ReadOnly Property Images As New List(Of Image)
    End Class

    ''' <summary>The images of an ImageCollection; SetKeyName on a missing index is ignored.</summary>
    Public Class ImageCollectionImages
        Inherits Collection(Of Image)
        Friend Changed As Action
        Private ReadOnly Keys As New Dictionary(Of Integer, String)

        Public Sub SetKeyName(index As Integer, name As String)
            Keys(index) = name
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As Image)
            MyBase.InsertItem(index, item) : Changed?.Invoke()
        End Sub
        Protected Overrides Sub SetItem(index As Integer, item As Image)
            MyBase.SetItem(index, item) : Changed?.Invoke()
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index) : Changed?.Invoke()
        End Sub
        Protected Overrides Sub ClearItems()
            MyBase.ClearItems() : Changed?.Invoke()
        End Sub
    End Class

    Public Class ImageCollection
        Inherits Component
        Implements ISupportInitialize

        ''' <summary>Raised when images are added, removed or replaced.</summary>
        Public Event Changed As EventHandler
        Public ReadOnly Property Images As New ImageCollectionImages
        Public Property ImageSize As New Size(16, 16)

        Public Sub New()
            Images.Changed = Sub() RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Public Sub New(container As IContainer)
            Me.New()
            container?.Add(Me)
        End Sub

        ''' <summary>Nothing gives an empty collection; a streamer's images replace the current ones.</summary>
        Public WriteOnly Property ImageStream As ImageCollectionStreamer
            Set(value As ImageCollectionStreamer)
                Images.Clear()
                If value IsNot Nothing Then
                    For Each i In value.Images : Images.Add(i) : Next
                End If
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

Namespace DevExpress.Data

    ''' <summary>
    ''' Only Sum and Count exist in this stub; DevExpress also defines None, Min, Max, Average and
    ''' Custom.
    ''' </summary>
    Public Enum SummaryItemType
        Sum
        Count
    End Enum

    ''' <summary>
    ''' Only None exists in this stub; DevExpress also defines Ascending and Descending.
    ''' </summary>
    Public Enum ColumnSortOrder
        None
    End Enum

End Namespace

Namespace DevExpress.Data.Mask

    Public Class NumericMaskManager
    End Class

End Namespace

Namespace DevExpress.Data.Helpers

    ''' <summary>Only so that the namespace, imported by userDocument, exists.</summary>
    Public NotInheritable Class NamespaceAnchor
    End Class

End Namespace

Namespace DevExpress.LookAndFeel

    Public NotInheritable Class DXSkinColors
        Public NotInheritable Class ForeColors
            ''' <summary>
            ''' A fixed colour in this stub, unlike DevExpress, where this skin colour follows the
            ''' active skin.
            ''' </summary>
            Public Shared ReadOnly Property Question As Color = Color.FromArgb(0, 114, 198)
        End Class
    End Class

End Namespace
