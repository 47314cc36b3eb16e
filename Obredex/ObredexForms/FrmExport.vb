Imports DevExpress.XtraGrid.Views.Grid

Namespace ObredexForms
    ''' <summary>
    ''' Writes a grid's visible columns (captions) and rows, as shown, to a file that a spreadsheet
    ''' opens (semicolon-separated, UTF-8).
    ''' </summary>
    Public Class FrmExport
        Inherits DevExpress.XtraEditors.XtraForm

        ''' <summary>
        ''' Columns and rows are read when Yaz runs, so hiding, filtering or reordering before the
        ''' button is pressed changes the file.
        ''' </summary>
        Private ReadOnly View As GridView

        Public Sub New(view As GridView, baslik As String)
            Me.View = view
            Text = baslik
            Size = New Size(360, 120)
            StartPosition = FormStartPosition.CenterScreen
            Dim btnKaydet As New Button With {.Text = "Dosyaya Kaydet", .Dock = DockStyle.Fill}
            AddHandler btnKaydet.Click,
                Sub()
                    ' The suggested file name is the form's caption plus .csv.
                    Using dlg As New SaveFileDialog With {.Filter = "CSV (*.csv)|*.csv", .FileName = baslik & ".csv"}
                        If dlg.ShowDialog(Me) = DialogResult.OK Then
                            Yaz(dlg.FileName)
                            ' The form closes only when the dialog is confirmed and Yaz returns.
                            Close()
                        End If
                    End Using
                End Sub
            Controls.Add(btnKaydet)
        End Sub

        Public Sub Yaz(dosya As String)
            ' Hidden columns are skipped, and the order follows VisibleIndex on screen, not the
            ' Columns collection.
            Dim kolonlar = View.Columns.Cast(Of DevExpress.XtraGrid.Columns.GridColumn).Where(Function(c) c.Visible).OrderBy(Function(c) c.VisibleIndex).ToList()
            Dim satirlar As New List(Of String) From {String.Join(";", kolonlar.Select(Function(c) Alan(c.Caption)))}
            ' Row handles 0 to DataRowCount - 1 are the data rows that pass the current filter, in
            ' sort order; group rows have negative handles and are not written.
            For i = 0 To View.DataRowCount - 1
                Dim satir = i
                ' Display text means lookup names and formatted dates are written as shown, not as
                ' raw values.
                satirlar.Add(String.Join(";", kolonlar.Select(Function(c) Alan(View.GetRowCellDisplayText(satir, c)))))
            Next
            ' UTF8Encoding(True) writes a byte order mark, which lets spreadsheet programs read
            ' non-ASCII letters as UTF-8.
            IO.File.WriteAllLines(dosya, satirlar, New Text.UTF8Encoding(True))
        End Sub

        Private Shared Function Alan(deger As String) As String
            ' A field is quoted only when needed, with inner quotes doubled: a;b becomes "a;b",
            ' and say "x" becomes "say ""x""".
            If deger.IndexOfAny({";"c, """"c, ControlChars.Cr, ControlChars.Lf}) < 0 Then Return deger
            Return """" & deger.Replace("""", """""") & """"
        End Function
    End Class
End Namespace
