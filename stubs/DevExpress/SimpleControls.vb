' Stand-in for DevExpress WinForms SimpleButton (a Button), LabelControl (a Label), GroupControl
' (a GroupBox with a caption), SplitContainerControl (a SplitContainer with Panel1/Panel2) and
' XtraForm (a Form running its bar items' shortcuts).
Namespace DevExpress.XtraEditors

    Public Class SimpleButton
        Inherits Button

        Public ReadOnly Property ImageOptions As New ImageOptions

        Public Sub New()
            ImageOptions.Changed = Sub()
                                       Image = ImageOptions.Image
                                       TextImageRelation = TextImageRelation.ImageBeforeText
                                   End Sub
        End Sub

        ''' <summary>Raises Click when the button is enabled, also while it is on a tab page not shown.</summary>
        Public Shadows Sub PerformClick()
            If Enabled Then OnClick(EventArgs.Empty)
        End Sub
    End Class

    Public Class LabelControl
        Inherits Label

        Public Sub New()
            AutoSize = True
        End Sub
    End Class

    Public Class GroupControl
        Inherits GroupBox
        Implements ComponentModel.ISupportInitialize

        Private _showCaption As Boolean = True
        Public ReadOnly Property CaptionImageOptions As New ImageOptions
        Public Property CustomHeaderButtonsLocation As GroupElementLocation

        Public Property ShowCaption As Boolean
            Get
                Return _showCaption
            End Get
            Set(value As Boolean)
                _showCaption = value
                Invalidate()
            End Set
        End Property

        ' Without a caption only the frame is drawn.
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            If _showCaption Then
                MyBase.OnPaint(e)
            Else
                e.Graphics.DrawRectangle(SystemPens.ControlDark, 0, 0, Width - 1, Height - 1)
            End If
        End Sub

        Public Sub BeginInit() Implements ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>One side of a SplitContainerControl.</summary>
    Public Class SplitGroupPanel
        Inherits Panel
        Implements ComponentModel.ISupportInitialize

        Public Sub BeginInit() Implements ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class SplitContainerControl
        Inherits SplitContainer
        Implements ComponentModel.ISupportInitialize

        Public Shadows ReadOnly Property Panel1 As New SplitGroupPanel With {.Dock = DockStyle.Fill}
        Public Shadows ReadOnly Property Panel2 As New SplitGroupPanel With {.Dock = DockStyle.Fill}

        Public Sub New()
            MyBase.Panel1.Controls.Add(Panel1)
            MyBase.Panel2.Controls.Add(Panel2)
        End Sub

        ''' <summary>Width of Panel1.</summary>
        Public Property SplitterPosition As Integer
            Get
                Return SplitterDistance
            End Get
            Set(value As Integer)
                Try
                    SplitterDistance = value
                Catch ex As Exception
                End Try
            End Set
        End Property

        Private Sub BeginInit1() Implements ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Private Sub EndInit1() Implements ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class XtraForm
        Inherits Form

        Public ReadOnly Property IconOptions As New ImageOptions
        ' The items of the form's ribbon and bar managers.
        Friend ReadOnly BarItems As New List(Of IEnumerable(Of XtraBars.BarItem))

        ' An item's shortcut pressed anywhere in the form does what a click on the item does.
        Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean
            Dim item = BarItems.SelectMany(Function(items) items).FirstOrDefault(Function(i) i.ItemShortcut IsNot Nothing AndAlso i.ItemShortcut.Key = keyData)
            If item Is Nothing Then Return MyBase.ProcessCmdKey(msg, keyData)
            item.PerformClick()
            Return True
        End Function
    End Class

End Namespace
