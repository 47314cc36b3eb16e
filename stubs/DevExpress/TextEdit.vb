' Stand-in for DevExpress WinForms TextEdit and MemoEdit: a TextBox. Typing sets EditValue to the
' typed text; setting EditValue (a string or, with a numeric mask, a number) shows its display text.
Namespace DevExpress.XtraEditors

    Public Class TextEdit
        Inherits BaseEdit

        Public Sub New()
            Me.New(New RepositoryItemTextEdit, New TextBox)
        End Sub

        Protected Sub New(item As RepositoryItem, inner As Control)
            MyBase.New(item, inner)
            AddHandler inner.TextChanged, AddressOf InnerTextChanged
        End Sub

        Public ReadOnly Property Properties As RepositoryItemTextEdit
            Get
                Return CType(Item, RepositoryItemTextEdit)
            End Get
        End Property

        Protected Overrides Sub ShowValue()
            Sync(Sub() If Inner.Text <> Text Then Inner.Text = Text)
        End Sub

        Protected Overridable Sub InnerTextChanged(sender As Object, e As EventArgs)
            If Not Syncing Then EditValue = Inner.Text
        End Sub

        Friend Overrides Sub PropertiesChanged()
            ' A MaxLength of 0 caps the text at 32767 characters here, unlike DevExpress, where 0
            ' means no limit.
            If TypeOf Inner Is TextBoxBase Then CType(Inner, TextBoxBase).MaxLength = If(Properties.MaxLength > 0, Properties.MaxLength, 32767)
            MyBase.PropertiesChanged()
        End Sub
    End Class

    Public Class MemoEdit
        Inherits TextEdit

        Public Sub New()
            MyBase.New(New RepositoryItemMemoEdit, New TextBox With {.Multiline = True, .AcceptsReturn = True, .ScrollBars = ScrollBars.Vertical})
        End Sub

        Public Shadows ReadOnly Property Properties As RepositoryItemMemoEdit
            Get
                Return CType(Item, RepositoryItemMemoEdit)
            End Get
        End Property
    End Class

End Namespace
