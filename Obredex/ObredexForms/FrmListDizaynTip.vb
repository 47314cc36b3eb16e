Imports System.Drawing.Printing
Imports ObredexCommon
Imports ObredexCommon.Obredex.Enums.Design

Namespace ObredexForms
    ''' <summary>
    ''' Lists the print designs of a module and previews the chosen one for a record.
    ''' Stand-in for the original report designer, which is a renderer and is not rebuilt here: the
    ''' design is printed as a plain list of each field's name and value in a WinForms print preview.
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
            Dim belge As New PrintDocument With {.DocumentName = dizayn(0)}
            Dim sira = 0
            AddHandler belge.BeginPrint, Sub() sira = 0
            AddHandler belge.PrintPage,
                Sub(s, e)
                    Using yazi As New Font("Arial", 10)
                        Dim y As Single = e.MarginBounds.Top
                        While sira < Satirlar.Count AndAlso y + yazi.GetHeight(e.Graphics) <= e.MarginBounds.Bottom
                            e.Graphics.DrawString(Satirlar(sira), yazi, Brushes.Black, e.MarginBounds.Left, y)
                            y += yazi.GetHeight(e.Graphics)
                            sira += 1
                        End While
                    End Using
                    e.HasMorePages = sira < Satirlar.Count
                End Sub
            Using onizleme As New PrintPreviewDialog With {.Document = belge, .Width = 800, .Height = 900}
                onizleme.ShowDialog(Me)
            End Using
        End Sub
    End Class
End Namespace
