' Stand-in for DevExpress WinForms ComboBoxEdit: a ComboBox listing Properties.Items. EditValue is the
' picked item or the typed text (typing is off with TextEditStyle DisableTextEditor); it does not
' change when the items are cleared or refilled. SelectedItem/SelectedIndex follow EditValue.
Namespace DevExpress.XtraEditors

    Public Class ComboBoxEdit
        Inherits TextEdit

        Public Sub New()
            MyBase.New(New RepositoryItemComboBox, New PickCombo)
            AddHandler Combo.SelectedIndexChanged, AddressOf InnerTextChanged
        End Sub

        Public Shadows ReadOnly Property Properties As RepositoryItemComboBox
            Get
                Return CType(Item, RepositoryItemComboBox)
            End Get
        End Property

        Private ReadOnly Property Combo As PickCombo
            Get
                Return CType(Inner, PickCombo)
            End Get
        End Property

        Public Property SelectedIndex As Integer
            Get
                Return Properties.Items.IndexOf(EditValue)
            End Get
            Set(value As Integer)
                EditValue = If(value >= 0 AndAlso value < Properties.Items.Count, Properties.Items(value), Nothing)
            End Set
        End Property

        Public Property SelectedItem As Object
            Get
                Dim i = SelectedIndex
                Return If(i >= 0, Properties.Items(i), Nothing)
            End Get
            Set(value As Object)
                SelectedIndex = Properties.Items.IndexOf(value)
            End Set
        End Property

        Protected Overrides Sub ShowValue()
            Sync(Sub()
                     Dim i = SelectedIndex
                     If Combo.SelectedIndex <> i Then Combo.SelectedIndex = i
                     If Combo.Text <> Text Then Combo.Text = Text
                 End Sub)
        End Sub

        Protected Overrides Sub InnerTextChanged(sender As Object, e As EventArgs)
            If Syncing Then Return
            Dim i = Combo.SelectedIndex
            If i >= 0 AndAlso i < Properties.Items.Count AndAlso Combo.Text = Combo.GetItemText(Combo.Items(i)) Then
                EditValue = Properties.Items(i)
            ElseIf Properties.TextEditStyle = TextEditStyles.Standard Then
                EditValue = Combo.Text
            Else
                ShowValue()
            End If
        End Sub

        Friend Overrides Sub PropertiesChanged()
            Sync(Sub()
                     Combo.Items.Clear()
                     Combo.Items.AddRange(Properties.Items.ToArray())
                 End Sub)
            ' HideTextEditor is handled like DisableTextEditor here: the text stays shown and only
            ' picks from the list are taken, whereas DevExpress hides the text area for
            ' HideTextEditor.
            Combo.ReadOnlyText = Properties.TextEditStyle <> TextEditStyles.Standard
            Combo.MaxLength = Properties.MaxLength
            ShowValue()
        End Sub
    End Class

End Namespace
