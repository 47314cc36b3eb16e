' Stand-in for DevExpress WinForms RibbonForm and RibbonControl (with RibbonPage and
' RibbonPageGroup): a strip docked at the top of the form showing the items linked in the groups of
' the first page (or, with no pages, all items) as buttons raising their ItemClick.
Namespace DevExpress.XtraBars.Ribbon

    Public Enum RibbonItemStyles
        [Default]
        Large
    End Enum

    Public Enum ShowPageHeadersMode
        [Default]
        Show
    End Enum

    Public Class RibbonForm
        Inherits XtraEditors.XtraForm

        Private _ribbon As RibbonControl

        Public Property Ribbon As RibbonControl
            Get
                Return _ribbon
            End Get
            Set(value As RibbonControl)
                _ribbon = value
                BarItems.Add(value.Items)
            End Set
        End Property
    End Class

    Public Class RibbonQuickAccessToolbar
        Public Property ShowCustomizeItem As Boolean = True
    End Class

    Public Class RibbonPageGroupItemLinkCollection
        Friend ReadOnly Links As New List(Of KeyValuePair(Of BarItem, Boolean))

        Public Sub Add(item As BarItem, Optional beginGroup As Boolean = False)
            Links.Add(New KeyValuePair(Of BarItem, Boolean)(item, beginGroup))
        End Sub
    End Class

    Public Class RibbonPageGroup
        Inherits ComponentModel.Component

        Public Property Name As String = ""
        Public Property CaptionButtonVisible As DefaultBoolean
        Public ReadOnly Property ItemLinks As New RibbonPageGroupItemLinkCollection
    End Class

    Public Class RibbonPage
        Inherits ComponentModel.Component

        Public Property Name As String = ""
        Public Property Text As String = ""
        Public ReadOnly Property Groups As New ItemCollection(Of RibbonPageGroup)
    End Class

    Public Class RibbonControl
        Inherits Control
        Implements ComponentModel.ISupportInitialize

        Public ReadOnly Property ExpandCollapseItem As New BarItem
        Public ReadOnly Property Items As New ItemCollection(Of BarItem)
        Public ReadOnly Property Pages As New ItemCollection(Of RibbonPage)
        Public ReadOnly Property Toolbar As New RibbonQuickAccessToolbar
        Public Property MaxItemId As Integer
        Public Property ShowApplicationButton As DefaultBoolean
        Public Property ShowDisplayOptionsMenuButton As DefaultBoolean
        Public Property ShowExpandCollapseButton As DefaultBoolean
        Public Property ShowMoreCommandsButton As DefaultBoolean
        Public Property ShowPageHeadersInFormCaption As DefaultBoolean
        Public Property ShowPageHeadersMode As ShowPageHeadersMode
        Public Property ShowQatLocationSelector As Boolean = True
        Public Property ShowToolbarCustomizeItem As Boolean = True

        Public Sub New()
            Dock = DockStyle.Top
        End Sub

        ' Rebuilds the buttons from the pages, groups and items.
        Private Sub ShowItems()
            Dim flow As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .WrapContents = False, .Padding = New Padding(4)}
            Dim links As New List(Of KeyValuePair(Of BarItem, Boolean))
            If Pages.Count > 0 Then
                For Each g In Pages(0).Groups
                    Dim startsGroup = links.Count > 0
                    For Each l In g.ItemLinks.Links
                        links.Add(New KeyValuePair(Of BarItem, Boolean)(l.Key, l.Value OrElse startsGroup))
                        startsGroup = False
                    Next
                Next
            Else
                links.AddRange(Items.Where(Function(i) i IsNot ExpandCollapseItem).Select(Function(i) New KeyValuePair(Of BarItem, Boolean)(i, False)))
            End If
            For Each link In links
                Dim b = link.Key.CreateButton(link.Key.RibbonStyle = RibbonItemStyles.Large)
                ' Where DevExpress draws a new group or a separator, this stub only gives the
                ' button a 16-pixel left margin, for a link that begins a group and for the first
                ' link of each later group.
                If link.Value Then b.Margin = New Padding(16, b.Margin.Top, b.Margin.Right, b.Margin.Bottom)
                flow.Controls.Add(b)
            Next
            Controls.Clear()
            Controls.Add(flow)
            If flow.Controls.Count > 0 Then Height = flow.Controls.Cast(Of Control).Max(Function(c) c.PreferredSize.Height) + 16
        End Sub

        Public Sub BeginInit() Implements ComponentModel.ISupportInitialize.BeginInit
        End Sub

        ''' <summary>
        ''' The strip is built once here; pages, groups or items changed after EndInit are not
        ''' shown, unlike DevExpress, whose ribbon updates as they change.
        ''' </summary>
        Public Sub EndInit() Implements ComponentModel.ISupportInitialize.EndInit
            ShowItems()
        End Sub
    End Class

End Namespace
