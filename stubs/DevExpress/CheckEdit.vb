' Stand-in for DevExpress WinForms CheckEdit: a CheckBox captioned Properties.Caption. Checked
' follows EditValue (a Boolean); CheckedChanged and EditValueChanged are raised on a change.
Namespace DevExpress.XtraEditors

    Public Class CheckEdit
        Inherits BaseEdit

        Public Event CheckedChanged As EventHandler

        Public Sub New()
            MyBase.New(New RepositoryItemCheckEdit, New CheckBox)
            AddHandler Box.CheckedChanged, Sub() If Not Syncing Then EditValue = Box.Checked
        End Sub

        Public ReadOnly Property Properties As RepositoryItemCheckEdit
            Get
                Return CType(Item, RepositoryItemCheckEdit)
            End Get
        End Property

        Private ReadOnly Property Box As CheckBox
            Get
                Return CType(Inner, CheckBox)
            End Get
        End Property

        Public Property Checked As Boolean
            Get
                Return TypeOf EditValue Is Boolean AndAlso CBool(EditValue)
            End Get
            Set(value As Boolean)
                EditValue = value
            End Set
        End Property

        Public Overrides Property Text As String
            Get
                Return If(Item Is Nothing, "", Properties.Caption)
            End Get
            Set(value As String)
                Properties.Caption = value
            End Set
        End Property

        Protected Overrides Sub OnValueChanged()
            MyBase.OnValueChanged()
            RaiseEvent CheckedChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub ShowValue()
            Sync(Sub() Box.Checked = Checked)
        End Sub

        Friend Overrides Sub PropertiesChanged()
            Box.Text = Properties.Caption
            ' Every alignment but Far puts the box at the left here, so Center does not center the
            ' box as it does in DevExpress.
            Box.CheckAlign = If(Properties.GlyphAlignment = HorzAlignment.Far, ContentAlignment.MiddleRight, ContentAlignment.MiddleLeft)
            ShowValue()
        End Sub
    End Class

End Namespace
