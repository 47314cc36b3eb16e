' Stand-in for DevExpress WinForms RadioGroup: one RadioButton per RadioGroupItem, in
' Properties.Columns columns. SelectedIndex (-1 for none) and EditValue (the item's Value) are
' linked; a change raises SelectedIndexChanged, EditValueChanged and TextChanged.
Namespace DevExpress.XtraEditors

    Public Class RadioGroup
        Inherits BaseEdit

        Private _index As Integer = -1

        Public Event SelectedIndexChanged As EventHandler

        Public Sub New()
            MyBase.New(New RepositoryItemRadioGroup, New Panel)
            AddHandler Inner.Resize, Sub() Arrange()
        End Sub

        Public ReadOnly Property Properties As RepositoryItemRadioGroup
            Get
                Return CType(Item, RepositoryItemRadioGroup)
            End Get
        End Property

        Public Property SelectedIndex As Integer
            Get
                Return _index
            End Get
            Set(value As Integer)
                If value < -1 OrElse value >= Properties.Items.Count Then value = -1
                If value = _index Then Return
                _index = value
                Dim newValue = If(value >= 0, Properties.Items(value).Value, Nothing)
                If Object.Equals(newValue, EditValue) Then
                    ShowValue()
                    OnTextChanged(EventArgs.Empty)
                Else
                    EditValue = newValue
                End If
                RaiseEvent SelectedIndexChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Public Overrides Property Text As String
            Get
                Return If(_index >= 0, Properties.Items(_index).Description, "")
            End Get
            Set(value As String)
                Dim found = Properties.Items.FirstOrDefault(Function(i) i.Description = value)
                SelectedIndex = If(found Is Nothing, -1, Properties.Items.IndexOf(found))
            End Set
        End Property

        Protected Overrides Sub OnValueChanged()
            Dim i = MatchingIndex()
            Dim changed = i <> _index
            _index = i
            MyBase.OnValueChanged()
            If changed Then RaiseEvent SelectedIndexChanged(Me, EventArgs.Empty)
        End Sub

        ' The selected item if its value is EditValue, else the first item with that value.
        Private Function MatchingIndex() As Integer
            Dim items = Properties.Items
            If _index >= 0 AndAlso _index < items.Count AndAlso Object.Equals(items(_index).Value, EditValue) Then Return _index
            For i = 0 To items.Count - 1
                If Object.Equals(items(i).Value, EditValue) Then Return i
            Next
            Return -1
        End Function

        Protected Overrides Sub ShowValue()
            Sync(Sub()
                     For i = 0 To Inner.Controls.Count - 1
                         CType(Inner.Controls(i), RadioButton).Checked = (i = _index)
                     Next
                 End Sub)
        End Sub

        Friend Overrides Sub PropertiesChanged()
            Sync(Sub()
                     Inner.Controls.Clear()
                     For Each ri In Properties.Items
                         Dim rb As New RadioButton With {.Text = ri.Description, .Enabled = ri.Enabled}
                         AddHandler rb.CheckedChanged, AddressOf RadioChecked
                         Inner.Controls.Add(rb)
                     Next
                 End Sub)
            _index = MatchingIndex()
            ShowValue()
            Arrange()
        End Sub

        Private Sub RadioChecked(sender As Object, e As EventArgs)
            Dim rb = CType(sender, RadioButton)
            If Not Syncing AndAlso rb.Checked Then SelectedIndex = Inner.Controls.IndexOf(rb)
        End Sub

        Private Sub Arrange()
            Dim n = Inner.Controls.Count
            If n = 0 Then Return
            Dim cols = If(Properties.Columns > 0, Math.Min(Properties.Columns, n), n)
            Dim rows = (n + cols - 1) \ cols
            Dim w = Inner.ClientSize.Width \ cols, h = Inner.ClientSize.Height \ rows
            For i = 0 To n - 1
                Inner.Controls(i).SetBounds((i Mod cols) * w, (i \ cols) * h, w, h)
            Next
        End Sub
    End Class

End Namespace
