' Stand-in for DevExpress WinForms BaseEdit, the base of the XtraEditors editors: a Control wrapping
' one WinForms control, holding EditValue and raising EditValueChanged and TextChanged when the
' value changes, whether the user or code changed it.
Namespace DevExpress.XtraEditors

    Public MustInherit Class BaseEdit
        Inherits Control

        Private _value As Object
        Private _syncing As Boolean
        Protected ReadOnly Item As RepositoryItem
        Protected ReadOnly Inner As Control

        Public Event EditValueChanged As EventHandler
        Public Property EnterMoveNextControl As Boolean
        Public Property MenuManager As Object

        Protected Sub New(item As RepositoryItem, inner As Control)
            Me.Item = item
            Me.Inner = inner
            item.Owner = Me
            inner.Dock = DockStyle.Fill
            Controls.Add(inner)
            AddHandler inner.KeyDown, AddressOf InnerKeyDown
            AddHandler inner.Leave, Sub() Commit()
        End Sub

        Public Property EditValue As Object
            Get
                Return _value
            End Get
            Set(value As Object)
                If Object.Equals(_value, value) Then Return
                _value = value
                OnValueChanged()
            End Set
        End Property

        Public Overrides Property Text As String
            Get
                If Item Is Nothing OrElse _value Is Nothing OrElse IsDBNull(_value) Then Return ""
                Return Item.GetDisplayText(_value)
            End Get
            Set(value As String)
                EditValue = value
            End Set
        End Property

        Public Shadows Function Focus() As Boolean
            Return Inner.Focus()
        End Function

        Protected Overridable Sub OnValueChanged()
            ShowValue()
            RaiseEvent EditValueChanged(Me, EventArgs.Empty)
            OnTextChanged(EventArgs.Empty)
        End Sub

        ''' <summary>Shows EditValue in the inner control (inside Sync, so it is not read back as input).</summary>
        Protected MustOverride Sub ShowValue()

        ''' <summary>Takes what the user typed into the inner control as the value, when it is taken on leaving.</summary>
        Protected Overridable Sub Commit()
        End Sub

        Friend Overridable Sub PropertiesChanged()
            ShowValue()
        End Sub

        ''' <summary>Runs a change of the inner control made by code; its events are then not user input.</summary>
        Protected Sub Sync(action As Action)
            _syncing = True
            Try
                action()
            Finally
                _syncing = False
            End Try
        End Sub

        Protected ReadOnly Property Syncing As Boolean
            Get
                Return _syncing
            End Get
        End Property

        Protected Overrides Sub OnLeave(e As EventArgs)
            Commit()
            MyBase.OnLeave(e)
        End Sub

        Private Sub InnerKeyDown(sender As Object, e As KeyEventArgs)
            If e.KeyCode <> Keys.Enter OrElse (TypeOf Inner Is TextBox AndAlso CType(Inner, TextBox).Multiline) Then Return
            Commit()
            If EnterMoveNextControl AndAlso Parent IsNot Nothing Then
                Parent.SelectNextControl(Me, True, True, True, True)
                e.SuppressKeyPress = True
            End If
        End Sub
    End Class

    ''' <summary>A ComboBox whose text the user cannot type into when ReadOnlyText is set (pick from the list only).</summary>
    Friend Class PickCombo
        Inherits ComboBox

        Public ReadOnlyText As Boolean

        ' Mono's text box in a combo is kept shorter than its text; as a multi-line box it takes the
        ' combo's inner height and shows the text's lowest pixels too (Enter adds no line, below).
        Public Sub New()
            Dim box = TryCast(GetType(ComboBox).GetField("textbox_ctrl", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)?.GetValue(Me), TextBox)
            If box IsNot Nothing Then box.Multiline = True : box.WordWrap = False
        End Sub

        Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
            If ReadOnlyText Then e.Handled = True
            MyBase.OnKeyPress(e)
        End Sub

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            If e.KeyCode = Keys.Enter Then e.SuppressKeyPress = True
            If ReadOnlyText AndAlso (e.KeyCode = Keys.Delete OrElse e.KeyCode = Keys.Back) Then e.SuppressKeyPress = True : e.Handled = True
            MyBase.OnKeyDown(e)
        End Sub

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            If ReadOnlyText AndAlso Not DroppedDown Then DroppedDown = True
        End Sub
    End Class

End Namespace
