' Stand-in for DevExpress WinForms, built on plain WinForms: the XtraEditors controls derive from the
' matching WinForms controls (SimpleButton from Button, TextEdit from TextBox, ...), so Click,
' DoubleClick, TextChanged, Enabled and Load are the framework's own. Repository items hold editor
' settings; a grid column uses them through GridColumn.ColumnEdit.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors

    Public Enum LabelAutoSizeMode
        [Default]
        None
    End Enum

    Public Enum ImageAlignToText
        None
        LeftCenter
        TopCenter
    End Enum

    Public Enum ExpressionEditorMode
        Standard
        AutoComplete
    End Enum

    Public Enum FormatCondition
        None
        GreaterOrEqual
    End Enum

    Public Class FormatConditionRuleValue
        Public Property Condition As FormatCondition
        Public Property PredefinedName As String
        Public Property Value1 As Object
    End Class

    Public Class XtraUserControl
        Inherits UserControl
    End Class

    Public Class SimpleButton
        Inherits Button
        Public ReadOnly Property ImageOptions As New ImageOptions
        Public Sub New()
            ImageOptions.Changed = Sub() Image = ImageOptions.Image
        End Sub
    End Class

    ''' <summary>A Label that sizes itself to its text unless AutoSizeMode is None.</summary>
    Public Class LabelControl
        Inherits Label
        Private _autoSizeMode As LabelAutoSizeMode
        Public ReadOnly Property ImageOptions As New ImageOptions
        Public ReadOnly Property Appearance As New AppearanceObject
        Public Property ImageAlignToText As ImageAlignToText
        Public Shadows Property BorderStyle As BorderStyles

        Public Sub New()
            AutoSize = True
            ImageOptions.Changed = Sub()
                                       Image = ImageOptions.Image
                                       ImageAlign = ContentAlignment.MiddleLeft
                                   End Sub
        End Sub

        Public Property AutoSizeMode As LabelAutoSizeMode
            Get
                Return _autoSizeMode
            End Get
            Set(value As LabelAutoSizeMode)
                _autoSizeMode = value
                AutoSize = value <> LabelAutoSizeMode.None
            End Set
        End Property
    End Class

    Public Class CheckEdit
        Inherits CheckBox
        Public ReadOnly Property Properties As New RepositoryItemCheckEdit
        Public Sub New()
            Properties.Changed = Sub()
                                     Text = Properties.Caption
                                     AutoCheck = Not Properties.ReadOnly
                                 End Sub
        End Sub
    End Class

    Public Class PanelControl
        Inherits Panel
        Implements ISupportInitialize
        Public Shadows Property BorderStyle As BorderStyles
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A horizontal line across the middle of the control.</summary>
    Public Class SeparatorControl
        Inherits Control
        Implements ISupportInitialize
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            e.Graphics.DrawLine(SystemPens.ControlDark, 0, Height \ 2, Width, Height \ 2)
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class PictureEdit
        Inherits PictureBox
        Public ReadOnly Property Properties As New RepositoryItemPictureEdit
        Public Property EnterMoveNextControl As Boolean
        Public Sub New()
            SizeMode = PictureBoxSizeMode.Zoom
        End Sub
    End Class

    ''' <summary>
    ''' A TextBox with an EditValue: setting EditValue shows it formatted by Properties.DisplayFormat
    ''' (Numeric "n2" shows 1100D as "1,100.00" in en-US); setting Text, or typing, sets EditValue to
    ''' the text.
    ''' </summary>
    Public Class TextEdit
        Inherits TextBox
        Private _editValue As Object
        Private _showing As Boolean
        Public ReadOnly Property Properties As New RepositoryItemTextEdit
        ''' <summary>
        ''' Only stored: Enter does not move focus here, unlike DevExpress, where True makes Enter
        ''' move focus to the next control.
        ''' </summary>
        Public Property EnterMoveNextControl As Boolean

        Public Sub New()
            Properties.Changed = Sub()
                                     MyBase.ReadOnly = Properties.ReadOnly
                                     MaxLength = If(Properties.MaxLength > 0, Properties.MaxLength, 32767)
                                     Select Case Properties.Appearance.TextOptions.HAlignment
                                         Case HorzAlignment.Far : TextAlign = HorizontalAlignment.Right
                                         Case HorzAlignment.Center : TextAlign = HorizontalAlignment.Center
                                         Case Else : TextAlign = HorizontalAlignment.Left
                                     End Select
                                 End Sub
        End Sub

        Public Property EditValue As Object
            Get
                Return _editValue
            End Get
            Set(value As Object)
                _editValue = value
                _showing = True
                Try
                    ' Only DisplayFormat is used, even while the editor has focus; DevExpress
                    ' switches to Properties.EditFormat while the value is being edited.
                    MyBase.Text = Properties.DisplayFormat.Format(value)
                Finally
                    _showing = False
                End Try
            End Set
        End Property

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            If Not _showing Then _editValue = MyBase.Text
            MyBase.OnTextChanged(e)
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraEditors.Controls

    Public Enum BorderStyles
        [Default]
        NoBorder
    End Enum

    Public Enum ButtonPredefines
        Combo
        Ellipsis
        Glyph
    End Enum

    Public Enum PictureSizeMode
        Clip
        Squeeze
    End Enum

    Public Enum StyleIndeterminate
        Grayed
        Unchecked
    End Enum

    Public Enum TextEditStyles
        Standard
        HideTextEditor
    End Enum

    Public Enum CheckBoxStyle
        [Default]
        SvgToggle1
    End Enum

    Public Class EditorButtonImageOptions
        Public Property Image As Image
    End Class

    Public Class EditorButton
        Public Property Kind As ButtonPredefines
        Public Property Caption As String = ""

        Public Sub New()
        End Sub

        Public Sub New(kind As ButtonPredefines)
            Me.Kind = kind
        End Sub

        Public Sub New(kind As ButtonPredefines, caption As String, width As Integer, enabled As Boolean, visible As Boolean,
                       isLeft As Boolean, imageOptions As EditorButtonImageOptions, shortcut As KeyShortcut,
                       appearance As AppearanceObject, appearanceHovered As AppearanceObject,
                       appearancePressed As AppearanceObject, appearanceDisabled As AppearanceObject,
                       toolTip As String, tag As Object, superTip As Object, toolTipAnchor As ToolTipAnchor)
            ' Only Kind and Caption are kept. Width, enabled, visible, image, shortcut,
            ' appearances and tool tips are dropped, whereas DevExpress applies them to the
            ' button.
            Me.Kind = kind : Me.Caption = caption
        End Sub
    End Class

    Public Class ButtonPressedEventArgs
        Inherits EventArgs
        Public ReadOnly Property Button As EditorButton
        Public Sub New(button As EditorButton)
            Me.Button = button
        End Sub
    End Class

    Public Class LookUpColumnInfo
        Public Property FieldName As String
        Public Property Caption As String
        Public Property Width As Integer

        Public Sub New(fieldName As String, caption As String)
            Me.FieldName = fieldName : Me.Caption = caption
        End Sub

        Public Sub New(fieldName As String, caption As String, width As Integer)
            Me.New(fieldName, caption)
            Me.Width = width
        End Sub

        Public Sub New(fieldName As String, caption As String, width As Integer, formatType As FormatType, formatString As String,
                       visible As Boolean, alignment As HorzAlignment, sortOrder As DevExpress.Data.ColumnSortOrder,
                       allowSort As DefaultBoolean)
            ' The format, visibility, alignment and sort arguments are dropped here; DevExpress
            ' uses them for this column of the dropdown list.
            Me.New(fieldName, caption, width)
        End Sub
    End Class

    Public Class MaskSettings
        ''' <summary>
        ''' The values are only stored and nothing reads them, so no input mask limits typing. In
        ''' DevExpress these settings define the editor's mask.
        ''' </summary>
        Private ReadOnly Values As New Dictionary(Of String, Object)
        Public Sub [Set](name As String, value As Object)
            Values(name) = value
        End Sub
    End Class

    Public Class CheckBoxOptions
        Public Property Style As CheckBoxStyle
    End Class

End Namespace

Namespace DevExpress.XtraEditors.Repository

    ''' <summary>Editor settings; Changed lets an owning control apply them (called from EndInit too).</summary>
    Public Class RepositoryItem
        Inherits Component
        Implements ISupportInitialize
        Friend Changed As Action
        Private _readOnly As Boolean
        Public Property Name As String
        Public Property AutoHeight As Boolean = True
        Public Property BorderStyle As BorderStyles
        Public ReadOnly Property Appearance As New AppearanceObject

        Public Property [ReadOnly] As Boolean
            Get
                Return _readOnly
            End Get
            Set(value As Boolean)
                _readOnly = value : Changed?.Invoke()
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Changed?.Invoke()
        End Sub
    End Class

    ''' <summary>In a grid column, MaxLength limits what can be typed in its cells.</summary>
    Public Class RepositoryItemTextEdit
        Inherits RepositoryItem
        Private _maxLength As Integer
        Public ReadOnly Property DisplayFormat As New FormatInfo
        Public ReadOnly Property EditFormat As New FormatInfo
        Public ReadOnly Property MaskSettings As New MaskSettings
        Public Property NullText As String = ""

        Public Property MaxLength As Integer
            Get
                Return _maxLength
            End Get
            Set(value As Integer)
                _maxLength = value : Changed?.Invoke()
            End Set
        End Property
    End Class

    ''' <summary>
    ''' In a grid, the user presses the editor's button by double-clicking a cell of a column that
    ''' uses this editor: the grid focuses that cell's row and column, then raises ButtonClick.
    ''' </summary>
    Public Class RepositoryItemButtonEdit
        Inherits RepositoryItemTextEdit
        Public ReadOnly Property Buttons As New List(Of EditorButton)
        Public Property TextEditStyle As TextEditStyles
        Public Event ButtonClick(sender As Object, e As ButtonPressedEventArgs)

        ''' <summary>Raises ButtonClick for the button.</summary>
        Public Sub PerformClick(button As EditorButton)
            RaiseEvent ButtonClick(Me, New ButtonPressedEventArgs(button))
        End Sub
    End Class

    ''' <summary>Shows, for a value, the DisplayMember of the DataSource row whose ValueMember matches it.</summary>
    Public Class RepositoryItemLookUpEdit
        Inherits RepositoryItemButtonEdit
        Public Property DataSource As Object
        Public Property ValueMember As String = ""
        Public Property DisplayMember As String = ""
        Public ReadOnly Property Columns As New List(Of LookUpColumnInfo)

        ''' <summary>The DisplayMember text for the value (compared as text, so 1 and "1" match); NullText when none.</summary>
        Public Function GetDisplayText(value As Object) As String
            Dim row = FindRow(value, ValueMember)
            Return If(row Is Nothing, NullText, System.Convert.ToString(Field(row, DisplayMember)))
        End Function

        ''' <summary>The ValueMember value of the row whose DisplayMember text is the text, or Nothing.</summary>
        Friend Function GetValue(text As String) As Object
            Dim row = FindRow(text, DisplayMember)
            Return If(row Is Nothing, Nothing, Field(row, ValueMember))
        End Function

        Private Function FindRow(value As Object, member As String) As Object
            Dim list = TryCast(ListBindingHelper.GetList(DataSource), IList)
            If list Is Nothing OrElse value Is Nothing OrElse IsDBNull(value) Then Return Nothing
            For Each row In list
                If System.Convert.ToString(Field(row, member)) = value.ToString Then Return row
            Next
            Return Nothing
        End Function

        Private Shared Function Field(row As Object, member As String) As Object
            Dim p = TypeDescriptor.GetProperties(row).Find(member, True)
            Return If(p Is Nothing, Nothing, p.GetValue(row))
        End Function
    End Class

    Public Class RepositoryItemDateEdit
        Inherits RepositoryItemButtonEdit
        Public ReadOnly Property CalendarTimeProperties As New RepositoryItemButtonEdit
    End Class

    Public Class RepositoryItemComboBox
        Inherits RepositoryItemButtonEdit
        ''' <summary>
        ''' This stub has no dropdown, so these items never reach the user; in DevExpress they are
        ''' the dropdown's choices.
        ''' </summary>
        Public ReadOnly Property Items As New List(Of Object)
    End Class

    Public Class RepositoryItemImageEdit
        Inherits RepositoryItemButtonEdit
        Public Property SizeMode As PictureSizeMode
    End Class

    Public Class RepositoryItemCalcEdit
        Inherits RepositoryItemButtonEdit
    End Class

    Public Class RepositoryItemCheckEdit
        Inherits RepositoryItem
        Private _caption As String = ""
        Public Property NullStyle As StyleIndeterminate
        Public ReadOnly Property CheckBoxOptions As New CheckBoxOptions

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = value : Changed?.Invoke()
            End Set
        End Property
    End Class

    ''' <summary>In a grid column, the cells show the value as a picture.</summary>
    Public Class RepositoryItemPictureEdit
        Inherits RepositoryItem
        Public Property SizeMode As PictureSizeMode
        Public Property AllowFocused As Boolean = True
        Public Property AllowZoom As DefaultBoolean
        Public Property PictureAlignment As ContentAlignment
        Public Property ShowEditMenuItem As DefaultBoolean
        Public Property ShowMenu As Boolean = True
        Public Property ShowZoomSubMenu As DefaultBoolean
    End Class

End Namespace
