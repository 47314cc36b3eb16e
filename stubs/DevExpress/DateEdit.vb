' Stand-in for DevExpress WinForms DateEdit: a TextBox taking a typed date when the user leaves it or
' presses Enter. EditValue is a Date, or Nothing (shown empty); Text is the date's short text.
Namespace DevExpress.XtraEditors

    Public Class DateEdit
        Inherits TextEdit

        Public Sub New()
            MyBase.New(New RepositoryItemDateEdit, New TextBox)
        End Sub

        Public Shadows ReadOnly Property Properties As RepositoryItemDateEdit
            Get
                Return CType(Item, RepositoryItemDateEdit)
            End Get
        End Property

        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                Inner.Text = value
                Commit()
            End Set
        End Property

        Protected Overrides Sub InnerTextChanged(sender As Object, e As EventArgs)
        End Sub

        Protected Overrides Sub Commit()
            Dim s = Inner.Text.Trim()
            If s = Text Then Return
            Dim d As Date
            If s = "" Then
                EditValue = Nothing
            ElseIf Date.TryParse(s, d) Then
                EditValue = d
            Else
                ShowValue()
            End If
        End Sub
    End Class

End Namespace
