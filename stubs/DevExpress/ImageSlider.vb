' Stand-in for DevExpress WinForms ImageSlider: shows Images(CurrentImageIndex) in a zooming
' PictureBox, with arrow buttons to step through the images.
Namespace DevExpress.XtraEditors.Controls

    Public Class ImageSlider
        Inherits Control
        Implements ComponentModel.ISupportInitialize

        Private ReadOnly _picture As New PictureBox With {.Dock = DockStyle.Fill, .SizeMode = PictureBoxSizeMode.Zoom}
        Private _index As Integer = -1

        Public ReadOnly Property Images As New ItemCollection(Of Image) With {.Changed = AddressOf ShowCurrent}
        ''' <summary>
        ''' Appearance and LayoutMode are only stored here, and the picture always zooms to fit,
        ''' while in DevExpress, LayoutMode sets how each image is fitted.
        ''' </summary>
        Public ReadOnly Property Appearance As New AppearanceObject
        Public Property LayoutMode As DevExpress.Utils.Drawing.ImageLayoutMode

        Public Sub New()
            Dim prev As New Button With {.Text = "<", .Dock = DockStyle.Left, .Width = 24}
            Dim [next] As New Button With {.Text = ">", .Dock = DockStyle.Right, .Width = 24}
            AddHandler prev.Click, Sub() CurrentImageIndex -= 1
            AddHandler [next].Click, Sub() CurrentImageIndex += 1
            Controls.AddRange(New Control() {_picture, prev, [next]})
        End Sub

        ''' <summary>Index of the image shown; -1 when there is none. Out-of-range values are clamped.</summary>
        Public Property CurrentImageIndex As Integer
            Get
                Return _index
            End Get
            Set(value As Integer)
                _index = value
                ShowCurrent()
            End Set
        End Property

        Private Sub ShowCurrent()
            _index = Math.Max(If(Images.Count > 0, 0, -1), Math.Min(_index, Images.Count - 1))
            _picture.Image = If(_index >= 0, Images(_index), Nothing)
        End Sub

        Public Sub BeginInit() Implements ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
