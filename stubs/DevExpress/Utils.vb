' Stand-in for DevExpress WinForms utility types (DevExpress.Utils: appearance, format, image and
' shortcut settings, DXSkinColors, mask manager types). Plain stored settings; the controls of this
' stand-in read only the few that change what they show.

Namespace DevExpress.Utils

    Public Enum DefaultBoolean
        [True]
        [False]
        [Default]
    End Enum

    Public Enum HorzAlignment
        [Default]
        Center
        Far
    End Enum

    Public Enum FormatType
        None
        Numeric
        DateTime
        Custom
    End Enum

    Public Enum ToolTipAnchor
        [Default]
    End Enum

    Public Enum GroupElementLocation
        [Default]
        AfterText
    End Enum

    ''' <summary>A format applied to values shown as text (String.Format with FormatString).</summary>
    Public Class FormatInfo
        Public Property FormatType As FormatType
        Public Property FormatString As String = ""

        Public Function GetDisplayText(value As Object) As String
            If value Is Nothing OrElse IsDBNull(value) Then Return ""
            If FormatType <> FormatType.None AndAlso FormatString <> "" AndAlso TypeOf value Is IFormattable Then
                Return CType(value, IFormattable).ToString(FormatString, Nothing)
            End If
            Return value.ToString()
        End Function
    End Class

    Public Class AppearanceOptions
        Public Property UseBackColor As Boolean
        Public Property UseBorderColor As Boolean
        Public Property UseFont As Boolean
        Public Property UseTextOptions As Boolean
    End Class

    Public Class TextOptions
        Public Property HAlignment As HorzAlignment
    End Class

    Public Class AppearanceObject
        Public Property BackColor As Color
        Public Property BorderColor As Color
        Public Property Font As Font
        Public ReadOnly Property Options As New AppearanceOptions
        Public ReadOnly Property TextOptions As New TextOptions
    End Class

    Public Class SerializableAppearanceObject
        Inherits AppearanceObject
    End Class

    ''' <summary>
    ''' The key is dropped in this stub, unlike DevExpress, whose KeyShortcut keeps it as Key.
    ''' </summary>
    Public Class KeyShortcut
        Public Sub New(key As Keys)
        End Sub
    End Class

    ''' <summary>Images of a button, tab page, group caption or form icon.</summary>
    Public Class ImageOptions
        Private _image, _largeImage As Image
        Friend Changed As Action

        Public Property Image As Image
            Get
                Return _image
            End Get
            Set(value As Image)
                _image = value
                Changed?.Invoke()
            End Set
        End Property

        Public Property LargeImage As Image
            Get
                Return _largeImage
            End Get
            Set(value As Image)
                _largeImage = value
                Changed?.Invoke()
            End Set
        End Property
    End Class

End Namespace

Namespace DevExpress.Utils.Drawing
    Public Enum ImageLayoutMode
        Squeeze
    End Enum
End Namespace

Namespace DevExpress.LookAndFeel
    Public Class DXSkinColors
        Public Class ForeColors
            ''' <summary>
            ''' These are fixed colors in this stub, unlike DevExpress, where they follow the active
            ''' skin.
            ''' </summary>
            Public Shared ReadOnly Property Question As Color = Color.FromArgb(43, 121, 221)
            Public Shared ReadOnly Property ControlText As Color = SystemColors.ControlText
        End Class
    End Class
End Namespace

Namespace DevExpress.Data.Mask
    ' Only named through GetType(...) in mask settings.
    Public Class NumericMaskManager
    End Class
    Public Class RegExpMaskManager
    End Class
    Public Class RegularMaskManager
    End Class
End Namespace
