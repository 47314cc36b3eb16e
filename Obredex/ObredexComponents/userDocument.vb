Namespace ObredexComponents
    ''' <summary>
    ''' Lists the files of a folder, adds files to it and deletes them.
    ''' </summary>
    Public Class userDocument
        Inherits UserControl

        ''' <summary>
        ''' Getir sets the folder, and Ekle and Sil work in whichever folder was last passed to
        ''' Getir.
        ''' </summary>
        Private Klasor As String = ""
        ''' <summary>
        ''' The first column holds the bare file name, and Sil joins that name back onto Klasor to
        ''' find the file.
        ''' </summary>
        Public ReadOnly Liste As New ListView With {.Dock = DockStyle.Fill, .View = View.Details, .FullRowSelect = True}

        Public Sub New()
            Liste.Columns.Add("Dosya", 400)
            Liste.Columns.Add("Boyut", 100)
            Liste.Columns.Add("Tarih", 150)
            Dim cubuk As New FlowLayoutPanel With {.Dock = DockStyle.Top, .Height = 32}
            Dim btnEkle As New Button With {.Text = "Dosya Ekle", .AutoSize = True}
            Dim btnSil As New Button With {.Text = "Sil", .AutoSize = True}
            AddHandler btnEkle.Click,
                Sub()
                    Using dlg As New OpenFileDialog With {.Multiselect = True}
                        If dlg.ShowDialog() = DialogResult.OK Then Ekle(dlg.FileNames)
                    End Using
                End Sub
            AddHandler btnSil.Click,
                Sub()
                    ' The question is asked only when at least one row is selected; the box's
                    ' caption is this control's Text.
                    If Liste.SelectedItems.Count > 0 AndAlso MessageBox.Show("Seçili Dosyalar Silinsin Mi?", Text, MessageBoxButtons.OKCancel) = DialogResult.OK Then Sil()
                End Sub
            cubuk.Controls.AddRange({btnEkle, btnSil})
            ' Liste is added first, so the docking layout gives cubuk its top strip before the
            ' Fill list takes the rest.
            Controls.AddRange({Liste, cubuk})
        End Sub

        ''' <summary>Shows the folder's files; creates the folder first when olustur is True.</summary>
        Public Sub Getir(klasor As String, Optional olustur As Boolean = False)
            Me.Klasor = klasor
            If olustur Then IO.Directory.CreateDirectory(klasor)
            Liste.Items.Clear()
            ' Without olustur, a missing folder leaves the list empty instead of throwing.
            If Not IO.Directory.Exists(klasor) Then Exit Sub
            ' Only files are listed, sorted by name; subfolders are skipped.
            For Each dosya In New IO.DirectoryInfo(klasor).GetFiles().OrderBy(Function(f) f.Name)
                ' Size is shown in bytes with group separators, and the date uses the current
                ' culture's short date and time pattern; for example, in en-US 1234567 bytes shows
                ' as 1,234,567.
                Liste.Items.Add(New ListViewItem({dosya.Name, dosya.Length.ToString("N0"), dosya.LastWriteTime.ToString("g")}))
            Next
        End Sub

        ''' <summary>Copies the files into the folder.</summary>
        Public Sub Ekle(dosyalar As String())
            ' Creating the folder here lets adding work even when Getir was called without olustur
            ' for a folder that does not exist.
            IO.Directory.CreateDirectory(Klasor)
            For Each dosya In dosyalar
                ' Overwrite is True, so a file with the same name replaces the one in the folder;
                ' two picked files with the same name from different folders leave only the later
                ' one.
                IO.File.Copy(dosya, IO.Path.Combine(Klasor, IO.Path.GetFileName(dosya)), True)
            Next
            ' Reloads from disk so the list matches the folder.
            Getir(Klasor)
        End Sub

        ''' <summary>Deletes the selected files from the folder.</summary>
        Public Sub Sil()
            For Each oge As ListViewItem In Liste.SelectedItems
                ' oge.Text is the first column, the file name.
                IO.File.Delete(IO.Path.Combine(Klasor, oge.Text))
            Next
            Getir(Klasor)
        End Sub
    End Class
End Namespace
