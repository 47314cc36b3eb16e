' Stand-in for DevExpress WinForms XtraTabControl and XtraTabPage: a TabControl and its TabPages.
' PageVisible = False takes the page off the tab strip; True puts it back at its original position.
Namespace DevExpress.XtraTab

    Public Class XtraTabControl
        Inherits TabControl
        Implements ComponentModel.ISupportInitialize

        ' Every page ever added, in order, so a hidden page returns to its place.
        Private ReadOnly _allPages As New List(Of XtraTabPage)
        Private _selected As XtraTabPage

        Public Property SelectedTabPage As XtraTabPage
            Get
                Return TryCast(SelectedTab, XtraTabPage)
            End Get
            Set(value As XtraTabPage)
                _selected = value
                If TabPages.Contains(value) Then SelectedTab = value
            End Set
        End Property

        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            Dim page = TryCast(e.Control, XtraTabPage)
            If page IsNot Nothing AndAlso Not _allPages.Contains(page) Then _allPages.Add(page)
        End Sub

        Friend Sub ShowPage(page As XtraTabPage)
            If TabPages.Contains(page) Then Return
            Dim before = _allPages.TakeWhile(Function(p) p IsNot page).Count(Function(p) TabPages.Contains(p))
            TabPages.Insert(before, page)
        End Sub

        Public Sub BeginInit() Implements ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ComponentModel.ISupportInitialize.EndInit
            If _selected IsNot Nothing AndAlso TabPages.Contains(_selected) Then SelectedTab = _selected
        End Sub
    End Class

    Public Class XtraTabPage
        Inherits TabPage

        Private _pageVisible As Boolean = True
        Private _owner As XtraTabControl
        Public ReadOnly Property ImageOptions As New ImageOptions

        Public Property PageVisible As Boolean
            Get
                Return _pageVisible
            End Get
            Set(value As Boolean)
                If value = _pageVisible Then Return
                _pageVisible = value
                If _owner Is Nothing Then Return
                ' Hiding takes the page out of TabPages in this stub, unlike DevExpress, where a
                ' hidden page stays in TabPages and only its tab header is hidden.
                If value Then _owner.ShowPage(Me) Else _owner.TabPages.Remove(Me)
            End Set
        End Property

        Protected Overrides Sub OnParentChanged(e As EventArgs)
            MyBase.OnParentChanged(e)
            If TypeOf Parent Is XtraTabControl Then _owner = CType(Parent, XtraTabControl)
        End Sub
    End Class

End Namespace
