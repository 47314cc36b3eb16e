' Stand-in for the DevExpress WinForms repository items (RepositoryItem and its TextEdit, MemoEdit,
' ButtonEdit, ComboBox, DateEdit, LookUpEdit, GridLookUpEdit, CheckEdit and RadioGroup kinds): the
' settings of an editor, used as an editor's Properties or as a grid column's ColumnEdit.

Namespace DevExpress.XtraEditors.Repository

    Public Class RepositoryItem
        Inherits ComponentModel.Component
        Implements ComponentModel.ISupportInitialize

        ' The editor whose Properties this is, told when a setting it shows changes.
        Friend Owner As BaseEdit

        Public Property Name As String = ""
        Public Property AutoHeight As Boolean = True
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property DisplayFormat As New FormatInfo
        Public ReadOnly Property EditFormat As New FormatInfo

        ''' <summary>The text shown for a value (in the editor and in grid cells).</summary>
        Public Overridable Function GetDisplayText(editValue As Object) As String
            Return DisplayFormat.GetDisplayText(editValue)
        End Function

        Protected Sub OnChanged()
            Owner?.PropertiesChanged()
        End Sub

        Public Sub BeginInit() Implements ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ComponentModel.ISupportInitialize.EndInit
            OnChanged()
        End Sub
    End Class

    Public Class RepositoryItemTextEdit
        Inherits RepositoryItem

        Private _maxLength As Integer
        Public Property NullText As String = ""
        Public Property NullValuePrompt As String = ""
        Public Property BeepOnError As Boolean
        Public ReadOnly Property Mask As New MaskProperties
        Public ReadOnly Property MaskSettings As New MaskSettings

        Public Property MaxLength As Integer
            Get
                Return _maxLength
            End Get
            Set(value As Integer)
                _maxLength = value
                OnChanged()
            End Set
        End Property
    End Class

    Public Class RepositoryItemMemoEdit
        Inherits RepositoryItemTextEdit
    End Class

    Public Class RepositoryItemButtonEdit
        Inherits RepositoryItemTextEdit

        Private _style As TextEditStyles
        Public ReadOnly Property Buttons As New ItemCollection(Of EditorButton)
        Public Event ButtonClick(sender As Object, e As ButtonPressedEventArgs)
        Public Event Click As EventHandler

        Public Property TextEditStyle As TextEditStyles
            Get
                Return _style
            End Get
            Set(value As TextEditStyles)
                _style = value
                OnChanged()
            End Set
        End Property

        ''' <summary>Does what a click on the button does: ButtonClick, then Click (the grid's focused row is the one meant).</summary>
        Public Sub PerformClick(button As EditorButton)
            RaiseEvent ButtonClick(Me, New ButtonPressedEventArgs(button))
            RaiseEvent Click(Me, EventArgs.Empty)
        End Sub
    End Class

    Public Class RepositoryItemComboBox
        Inherits RepositoryItemButtonEdit

        Public ReadOnly Property Items As New ItemCollection(Of Object) With {.Changed = AddressOf OnChanged}
        Public Property PopupSizeable As Boolean
    End Class

    Public Class RepositoryItemDateEdit
        Inherits RepositoryItemButtonEdit

        Public ReadOnly Property CalendarTimeProperties As New RepositoryItemButtonEdit

        Public Overrides Function GetDisplayText(editValue As Object) As String
            ' A date is always shown in the short date pattern here, whatever DisplayFormat holds,
            ' unlike DevExpress, where a DateEdit's DisplayFormat decides the text.
            Return If(TypeOf editValue Is Date, CDate(editValue).ToShortDateString(), MyBase.GetDisplayText(editValue))
        End Function
    End Class

    ''' <summary>Shows the DisplayMember of the DataSource row whose ValueMember equals the value.</summary>
    Public Class RepositoryItemLookUpEditBase
        Inherits RepositoryItemButtonEdit

        Private _dataSource As Object
        Private _valueMember As String = ""
        Private _displayMember As String = ""

        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                _dataSource = value
                OnChanged()
            End Set
        End Property

        Public Property ValueMember As String
            Get
                Return _valueMember
            End Get
            Set(value As String)
                _valueMember = value
                OnChanged()
            End Set
        End Property

        Public Property DisplayMember As String
            Get
                Return _displayMember
            End Get
            Set(value As String)
                _displayMember = value
                OnChanged()
            End Set
        End Property

        Public Overrides Function GetDisplayText(editValue As Object) As String
            If editValue Is Nothing OrElse IsDBNull(editValue) Then Return NullText
            For Each p In Pairs()
                If Same(p.Key, editValue) Then Return p.Value
            Next
            Return editValue.ToString()
        End Function

        ' Values compare by equality or, across numeric types, by their text.
        Friend Shared Function Same(a As Object, b As Object) As Boolean
            If IsNull(a) OrElse IsNull(b) Then Return IsNull(a) AndAlso IsNull(b)
            Return a.Equals(b) OrElse a.ToString() = b.ToString()
        End Function

        Private Shared Function IsNull(v As Object) As Boolean
            Return v Is Nothing OrElse IsDBNull(v)
        End Function

        ' (value, display text) of each row of the data source.
        Friend Function Pairs() As List(Of KeyValuePair(Of Object, String))
            Dim result As New List(Of KeyValuePair(Of Object, String))
            Dim list As IList = If(TypeOf _dataSource Is ComponentModel.IListSource, CType(_dataSource, ComponentModel.IListSource).GetList(), TryCast(_dataSource, IList))
            If list Is Nothing Then Return result
            For Each row In list
                Dim text = Member(row, _displayMember)
                result.Add(New KeyValuePair(Of Object, String)(Member(row, _valueMember), If(IsNull(text), "", text.ToString())))
            Next
            Return result
        End Function

        Private Shared Function Member(row As Object, name As String) As Object
            If name = "" Then Return row
            Dim prop = ComponentModel.TypeDescriptor.GetProperties(row).Find(name, True)
            Return If(prop Is Nothing, Nothing, prop.GetValue(row))
        End Function
    End Class

    Public Class RepositoryItemLookUpEdit
        Inherits RepositoryItemLookUpEditBase
    End Class

    Public Class RepositoryItemGridLookUpEdit
        Inherits RepositoryItemLookUpEditBase

        Public Property PopupView As XtraGrid.Views.Grid.GridView
    End Class

    Public Class RepositoryItemCheckEdit
        Inherits RepositoryItem

        Private _caption As String = ""
        Private _glyphAlignment As HorzAlignment
        Public Property NullStyle As StyleIndeterminate

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = value
                OnChanged()
            End Set
        End Property

        Public Property GlyphAlignment As HorzAlignment
            Get
                Return _glyphAlignment
            End Get
            Set(value As HorzAlignment)
                _glyphAlignment = value
                OnChanged()
            End Set
        End Property
    End Class

    Public Class RepositoryItemRadioGroup
        Inherits RepositoryItem

        Private _columns As Integer
        Public ReadOnly Property Items As New ItemCollection(Of RadioGroupItem) With {.Changed = AddressOf OnChanged}

        Public Property Columns As Integer
            Get
                Return _columns
            End Get
            Set(value As Integer)
                _columns = value
                OnChanged()
            End Set
        End Property
    End Class

End Namespace

Namespace DevExpress.XtraEditors.Controls

    Public Enum ButtonPredefines
        Combo
        Delete
        Glyph
    End Enum

    Public Enum TextEditStyles
        Standard
        DisableTextEditor
        HideTextEditor
    End Enum

    Public Enum StyleIndeterminate
        Unchecked
    End Enum

    Public Class EditorButtonImageOptions
        Inherits ImageOptions
    End Class

    Public Class EditorButton
        Friend ReadOnly Kind As ButtonPredefines
        Friend ReadOnly Caption As String = ""
        Friend ReadOnly ImageOptions As EditorButtonImageOptions

        Public Sub New(kind As ButtonPredefines)
            Me.Kind = kind
            ImageOptions = New EditorButtonImageOptions
        End Sub

        ''' <summary>
        ''' Only kind, caption and image options are kept; width, enabled, visible, isLeft,
        ''' shortcut, the appearances, tool tip, tag and super tip are dropped in this stub, unlike
        ''' DevExpress, where EditorButton exposes each of them as a property.
        ''' </summary>
        Public Sub New(kind As ButtonPredefines, caption As String, width As Integer, enabled As Boolean, visible As Boolean, isLeft As Boolean,
                       imageOptions As EditorButtonImageOptions, shortcut As KeyShortcut, appearance As AppearanceObject,
                       appearanceHovered As AppearanceObject, appearancePressed As AppearanceObject, appearanceDisabled As AppearanceObject,
                       toolTip As String, tag As Object, superTip As Object, toolTipAnchor As ToolTipAnchor)
            Me.Kind = kind
            Me.Caption = caption
            Me.ImageOptions = If(imageOptions, New EditorButtonImageOptions)
        End Sub
    End Class

    Public Class ButtonPressedEventArgs
        Inherits EventArgs

        Public ReadOnly Property Button As EditorButton

        Public Sub New(button As EditorButton)
            Me.Button = button
        End Sub
    End Class

    Public Class RadioGroupItem
        Friend ReadOnly Value As Object
        Friend ReadOnly Description As String
        Friend ReadOnly Enabled As Boolean

        ''' <summary>
        ''' The tag is ignored in this stub, unlike DevExpress, where RadioGroupItem keeps it as
        ''' Tag.
        ''' </summary>
        Public Sub New(value As Object, description As String, Optional enabled As Boolean = True, Optional tag As Object = Nothing, Optional accessibleName As String = Nothing)
            Me.Value = value
            Me.Description = description
            Me.Enabled = enabled
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraEditors.Mask

    Public Class MaskSettings
        Private ReadOnly _values As New Dictionary(Of String, Object)

        Public Sub [Set](name As String, value As Object)
            _values(name) = value
        End Sub
    End Class

    Public Class MaskProperties
        Public Property BeepOnError As Boolean
    End Class

End Namespace
