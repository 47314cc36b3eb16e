' Stand-in for DevExpress WinForms bars: BarItem/BarButtonItem (raising ItemClick, also on its
' ItemShortcut pressed in the manager's form), BarManager, Bar and BarDockControl. A dock control
' shows, as buttons, the links of the visible bars docked on its side of the form.
Namespace DevExpress.XtraBars

    Public Enum BarItemPaintStyle
        CaptionGlyph
    End Enum

    Public Enum BarLinkUserDefines
        PaintStyle
    End Enum

    Public Enum BarDockStyle
        Top
        Bottom
    End Enum

    Public Enum BarCanDockStyle
        Bottom
    End Enum

    Public Class BarShortcut
        Friend ReadOnly Key As Keys

        Public Sub New(key As Keys)
            Me.Key = key
        End Sub
    End Class

    Public Class ItemClickEventArgs
        Inherits EventArgs

        Public ReadOnly Property Item As BarItem

        Public Sub New(item As BarItem)
            Me.Item = item
        End Sub
    End Class

    Public Class BarItem
        Inherits ComponentModel.Component

        Public Property Caption As String = ""
        Public Property Id As Integer
        Public Property Name As String = ""
        Public Property AllowHtmlText As DefaultBoolean
        Public Property ItemShortcut As BarShortcut
        Public Property RibbonStyle As Ribbon.RibbonItemStyles
        Public ReadOnly Property ImageOptions As New ImageOptions

        Public Event ItemClick(sender As Object, e As ItemClickEventArgs)

        ''' <summary>Does what a click on the item does: raises ItemClick.</summary>
        Public Sub PerformClick()
            RaiseEvent ItemClick(Me, New ItemClickEventArgs(Me))
        End Sub

        ' The button showing this item on a ribbon or bar.
        Friend Function CreateButton(large As Boolean) As Button
            Dim b As New Button With {.Text = Caption, .Name = Name, .AutoSize = True, .Tag = Me}
            Dim img = If(large AndAlso ImageOptions.LargeImage IsNot Nothing, ImageOptions.LargeImage, ImageOptions.Image)
            If img IsNot Nothing Then
                b.Image = img
                b.TextImageRelation = If(large, TextImageRelation.ImageAboveText, TextImageRelation.ImageBeforeText)
            End If
            AddHandler b.Click, Sub() PerformClick()
            Return b
        End Function
    End Class

    Public Class BarButtonItem
        Inherits BarItem
    End Class

    Public Class LinkPersistInfo
        Friend ReadOnly Item As BarItem

        ''' <summary>
        ''' The userDefine and paintStyle arguments are ignored here and only the item is kept, so
        ''' CreateButton alone decides the button. DevExpress keeps both on the link and draws it in
        ''' that PaintStyle.
        ''' </summary>
        Public Sub New(userDefine As BarLinkUserDefines, item As BarItem, paintStyle As BarItemPaintStyle)
            Me.Item = item
        End Sub
    End Class

    ''' <summary>
    ''' These options are only stored here. In DevExpress they control the quick customization
    ''' button, the drag border, wrapping links onto several lines and stretching the bar over its
    ''' row.
    ''' </summary>
    Public Class BarOptions
        Public Property AllowQuickCustomization As Boolean = True
        Public Property DrawDragBorder As Boolean = True
        Public Property MultiLine As Boolean
        Public Property UseWholeRow As Boolean
    End Class

    Public Class Bar
        Private _visible As Boolean = True
        Friend Manager As BarManager

        Public Property BarName As String = ""
        Public Property Text As String = ""
        Public Property DockCol As Integer
        Public Property DockStyle As BarDockStyle
        Public Property CanDockStyle As BarCanDockStyle
        Public ReadOnly Property OptionsBar As New BarOptions
        Public ReadOnly Property LinksPersistInfo As New ItemCollection(Of LinkPersistInfo)

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                Manager?.ShowBars()
            End Set
        End Property
    End Class

    Public Class BarManager
        Inherits ComponentModel.Component
        Implements ComponentModel.ISupportInitialize

        Public ReadOnly Property Bars As New ItemCollection(Of Bar) With {.Changed = Sub() Bars.ToList().ForEach(Sub(b) b.Manager = Me)}
        Public ReadOnly Property DockControls As New ItemCollection(Of BarDockControl)
        Public ReadOnly Property Items As New ItemCollection(Of BarItem)
        Private _form As Control
        Public Property MainMenu As Bar
        Public Property StatusBar As Bar
        Public Property MaxItemId As Integer

        Public Property Form As Control
            Get
                Return _form
            End Get
            Set(value As Control)
                _form = value
                TryCast(value, XtraEditors.XtraForm)?.BarItems.Add(Items)
            End Set
        End Property

        Public Sub New(container As ComponentModel.IContainer)
            container?.Add(Me)
        End Sub

        Friend Sub ShowBars()
            For Each dc In DockControls
                dc.ShowBars(Me)
            Next
        End Sub

        Public Sub BeginInit() Implements ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ComponentModel.ISupportInitialize.EndInit
            ShowBars()
        End Sub
    End Class

    Public Class BarDockControl
        Inherits Control

        Public Property Manager As BarManager

        Friend Sub ShowBars(manager As BarManager)
            Dim side = If(Dock = DockStyle.Top, BarDockStyle.Top, If(Dock = DockStyle.Bottom, BarDockStyle.Bottom, CType(-1, BarDockStyle)))
            Dim flow As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .WrapContents = False}
            ' Bars are shown in the order of the Bars collection and DockCol is not read, while
            ' DevExpress orders the bars on a dock row by DockCol.
            For Each bar In manager.Bars.Where(Function(b) b.Visible AndAlso b.DockStyle = side)
                For Each link In bar.LinksPersistInfo
                    flow.Controls.Add(link.Item.CreateButton(False))
                Next
            Next
            Controls.Clear()
            Controls.Add(flow)
            Dim hasButtons = flow.Controls.Count > 0
            Visible = hasButtons
            If hasButtons Then Height = flow.Controls.Cast(Of Control).Max(Function(c) c.PreferredSize.Height) + 6
        End Sub
    End Class

End Namespace
