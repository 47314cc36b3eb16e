' Stand-in for DevExpress WinForms LookUpEdit: a ComboBox listing the DisplayMember of the rows of
' Properties.DataSource. EditValue is the picked row's ValueMember; Nothing shows NullText.
Namespace DevExpress.XtraEditors

    Public Class LookUpEdit
        Inherits TextEdit

        Private _values As New List(Of Object)

        Public Sub New()
            MyBase.New(New RepositoryItemLookUpEdit, New PickCombo With {.ReadOnlyText = True})
            AddHandler Combo.SelectedIndexChanged, AddressOf ComboPicked
        End Sub

        Public Shadows ReadOnly Property Properties As RepositoryItemLookUpEdit
            Get
                Return CType(Item, RepositoryItemLookUpEdit)
            End Get
        End Property

        Private ReadOnly Property Combo As PickCombo
            Get
                Return CType(Inner, PickCombo)
            End Get
        End Property

        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                Dim i = Combo.FindStringExact(value)
                EditValue = If(i >= 0, _values(i), Nothing)
            End Set
        End Property

        Protected Overrides Sub ShowValue()
            Dim i = _values.FindIndex(Function(v) RepositoryItemLookUpEditBase.Same(v, EditValue))
            Dim shown = If(i >= 0, Combo.GetItemText(Combo.Items(i)), If(EditValue Is Nothing OrElse IsDBNull(EditValue), Properties.NullText, EditValue.ToString()))
            Sync(Sub()
                     Combo.SelectedIndex = i
                     If Combo.Text <> shown Then Combo.Text = shown
                 End Sub)
        End Sub

        ' Typed text is not kept: the text always shows the value.
        Protected Overrides Sub InnerTextChanged(sender As Object, e As EventArgs)
            If Not Syncing AndAlso (Combo.SelectedIndex < 0 OrElse Combo.Text <> Combo.GetItemText(Combo.SelectedItem)) Then ShowValue()
        End Sub

        Private Sub ComboPicked(sender As Object, e As EventArgs)
            If Not Syncing AndAlso Combo.SelectedIndex >= 0 Then EditValue = _values(Combo.SelectedIndex)
        End Sub

        Friend Overrides Sub PropertiesChanged()
            Dim pairs = Properties.Pairs()
            _values = pairs.Select(Function(p) p.Key).ToList()
            Sync(Sub()
                     Combo.Items.Clear()
                     ' Only each row's display text is listed here, whereas a DevExpress
                     ' LookUpEdit shows its data source's columns in a grid popup.
                     Combo.Items.AddRange(pairs.Select(Function(p) CObj(p.Value)).ToArray())
                 End Sub)
            ShowValue()
        End Sub
    End Class

End Namespace
