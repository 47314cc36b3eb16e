Imports ObredexCommon
Imports ObredexCommon.Obredex.Enums.Design

Namespace ObredexForms
    ''' <summary>
    ''' Lists the print designs of a module and previews the chosen one for a record.
    ''' Stand-in for the original report designer, which is a renderer and is not rebuilt here: the
    ''' design is drawn as a plain list of each field's name and value on A4 pages in a preview form
    ''' (Mono's own print preview needs an installed printer).
    ''' </summary>
    Public Class FrmListDizaynTip
        Inherits DevExpress.XtraEditors.XtraForm

        Private Shared ReadOnly Dizaynlar As New Dictionary(Of Moduller, String()) From {
            {Moduller.Is_Basvuru, {"İş Başvuru Formu", "TIK_ISEALIMADAY", "ADAYID"}}}

        Private ReadOnly Modul As Moduller
        Private ReadOnly KayitId As String
        Public ReadOnly Liste As New ListBox With {.Dock = DockStyle.Fill}
        ''' <summary>The lines of the last preview, as they are printed.</summary>
        Public ReadOnly Satirlar As New List(Of String)

        Public Sub New(modul As Moduller, id As String, filtre As String, parametre As String)
            Me.Modul = modul
            KayitId = id
            Text = "Dizayn Seçimi"
            Size = New Size(360, 260)
            StartPosition = FormStartPosition.CenterScreen
            Dim btnOnizle As New Button With {.Text = "Önizle", .Dock = DockStyle.Bottom}
            AddHandler btnOnizle.Click, Sub() Onizle()
            AddHandler Liste.DoubleClick, Sub() Onizle()
            Liste.Items.Add(Dizaynlar(modul)(0))
            Liste.SelectedIndex = 0
            Controls.AddRange({Liste, btnOnizle})
        End Sub

        Public Sub Onizle()
            If Liste.SelectedIndex < 0 Then Exit Sub
            Dim dizayn = Dizaynlar(Modul)
            Satirlar.Clear()
            Satirlar.Add(dizayn(0))
            Dim dt As DataTable
            Using baglanti As New SqlConnection(Islemler.Command.Connection.ConnectionString)
                dt = ObredexIK.Library.Repository.Sorgu(baglanti, "select * from " & Islemler.IKName & ".." & dizayn(1) & " where " & dizayn(2) & " = @pId",
                                              New SqlParameter("@pId", KayitId))
            End Using
            For Each satir As DataRow In dt.Rows
                For Each kolon As DataColumn In dt.Columns
                    Satirlar.Add(kolon.ColumnName & ": " & satir(kolon).ToString)
                Next
            Next
            Using onizleme As New Form With {.Text = "Baskı Önizleme - " & dizayn(0), .Size = New Size(860, 900), .StartPosition = FormStartPosition.CenterScreen}
                Dim sayfalar As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .AutoScroll = True, .FlowDirection = FlowDirection.TopDown, .WrapContents = False, .BackColor = Color.Gray}
                For Each sayfa In Sayfala()
                    sayfalar.Controls.Add(New PictureBox With {.Image = sayfa, .Size = sayfa.Size, .Margin = New Padding(12)})
                Next
                onizleme.Controls.Add(sayfalar)
                onizleme.ShowDialog(Me)
            End Using
        End Sub

        ''' <summary>Draws the lines on A4 pages (96 dpi) with 60 px margins.</summary>
        Private Function Sayfala() As List(Of Bitmap)
            Dim sayfalar As New List(Of Bitmap)
            Using yazi As New Font("Arial", 10)
                Dim satirBoyu = yazi.Height + 2
                Dim sayfaBasina = (1123 - 120) \ satirBoyu
                For ilk = 0 To Satirlar.Count - 1 Step sayfaBasina
                    Dim sayfa As New Bitmap(794, 1123)
                    Using g = Graphics.FromImage(sayfa)
                        g.Clear(Color.White)
                        For i = ilk To Math.Min(ilk + sayfaBasina, Satirlar.Count) - 1
                            g.DrawString(Satirlar(i), yazi, Brushes.Black, 60, 60 + (i - ilk) * satirBoyu)
                        Next
                    End Using
                    sayfalar.Add(sayfa)
                Next
            End Using
            Return sayfalar
        End Function
    End Class
End Namespace
