' Adds and edits the rows of four in-memory DataTables shown in the form's grids: work experience
' (dtTecrube), education (dtEgitim), foreign languages (dtYabanciDil) and skills (dtBeceriler).
' Each section follows the same cycle. Double-clicking a grid row copies its cells into the
' section's editors and stores that row's table index in a Secim field. The add button then
' validates the editors and either appends a row, when the field is -1 or below, or overwrites the
' stored row, before calling AcceptChanges and the section's ...Yeni routine. The Secim fields are
' the state shared between the double-click and button handlers, so a button's behavior depends on
' the last row loaded.
Imports ObredexCommon
Imports ObredexComponents
Imports ObredexCommon.Obredex.Editors
Partial Public Class FrmIseAlim
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    ''' <summary>
    ''' Checks the required experience editors in order, stopping at the first empty one and
    ''' focusing it, then adds or updates a dtTecrube row depending on SecimTecrube.
    ''' </summary>
    Private Sub btnTecru_Click(sender As Object, e As EventArgs) Handles btnTecru.Click
        Try
            If txtTecrubeIsyeriAdi.Text = "" Then
                msg.Mesaj("Lütfen İşyeri İsmi Giriniz..", True)
                txtTecrubeIsyeriAdi.Focus()
                Exit Sub
            End If
            If txtTecrubeGorev.Text = "" Then
                msg.Mesaj("Lütfen Görev Giriniz...", True)
                txtTecrubeGorev.Focus()
                Exit Sub
            End If
            If txtTecrubeDTGirisTarihi.EditValue = Nothing Then
                Msg.Mesaj("Lütfen Başlangıç Tarihi Giriniz..", True)
                txtTecrubeDTGirisTarihi.Focus()
                Exit Sub
            End If
            If txtTecrubeDTCikisTarihi.EditValue = Nothing Then
                msg.Mesaj("Lütfen Bitiş Tarihi Giriniz..", True)
                txtTecrubeDTCikisTarihi.Focus()
                Exit Sub
            End If

            ' Both dates become fixed-width yyyyMMdd digit strings, whose text order matches
            ' calendar order and ignores the time of day. For example, with start and end in the
            ' same month, days 15 and 10 give strings ending "15" and "10", so the start is
            ' greater and the entry is rejected, while equal dates pass.
            If CDate(txtTecrubeDTGirisTarihi.EditValue).ToString("yyyyMMdd") > CDate(txtTecrubeDTCikisTarihi.EditValue).ToString("yyyyMMdd") Then
                msg.Mesaj("İşe Giriş Tarihini Çıkış Tarihinden Büyük Girdiniz...", True)
                Exit Sub
            End If


            If SecimTecrube <= -1 Then
                ' Values are positional and must follow dtTecrube's column order, with the first
                ' two columns set to 0 for a new row. The dates are stored as Date, which the
                ' double-click handler reads back through CDate.
                dtTecrube.Rows.Add(0, 0, txtTecrubeIsyeriAdi.Text, txtTecrubeGorev.Text, CDate(txtTecrubeDTGirisTarihi.EditValue), CDate(txtTecrubeDTCikisTarihi.EditValue), txtTecrubeToplamCalisma.Text, txtTecrubeAyrilmaSebebi.Text, txTecrubeAciklama.Text)
            Else
                ' SecimTecrube is a position in dtTecrube.Rows taken by the double-click handler,
                ' so the same row is reached here by position. If that position no longer exists,
                ' ElementAtOrDefault returns Nothing and the Item access throws into the Catch.
                dtTecrube.AsEnumerable.ElementAtOrDefault(SecimTecrube).Item("TECFIRMA") = txtTecrubeIsyeriAdi.Text
                dtTecrube.AsEnumerable.ElementAtOrDefault(SecimTecrube).Item("TECGOREV") = txtTecrubeGorev.Text
                dtTecrube.AsEnumerable.ElementAtOrDefault(SecimTecrube).Item("TECGIRTAR") = CDate(txtTecrubeDTGirisTarihi.EditValue)
                dtTecrube.AsEnumerable.ElementAtOrDefault(SecimTecrube).Item("TECCIKTAR") = CDate(txtTecrubeDTCikisTarihi.EditValue)
                dtTecrube.AsEnumerable.ElementAtOrDefault(SecimTecrube).Item("TECTOPLAMCALISMA") = txtTecrubeToplamCalisma.Text
                dtTecrube.AsEnumerable.ElementAtOrDefault(SecimTecrube).Item("TECAYRILISNEDEN") = txtTecrubeAyrilmaSebebi.Text
                dtTecrube.AsEnumerable.ElementAtOrDefault(SecimTecrube).Item("TECACIK1") = txTecrubeAciklama.Text
            End If
            ' AcceptChanges returns every row to the Unchanged state and removes rows marked
            ' Deleted.
            dtTecrube.AcceptChanges()
            TecrubeYeni()

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub TecrubeGridControl_DoubleClick(sender As Object, e As EventArgs) Handles TecrubeGridControl.DoubleClick
        Try
            ' Negative handles are not data rows (group rows, for example), so double-clicking one
            ' leaves the editors and the selection unchanged.
            If GridTecrube.FocusedRowHandle >= 0 Then
                ' The index comes from dtTecrube.Rows rather than the grid handle, because the
                ' grid may sort or filter rows into an order different from the table's.
                SecimTecrube = dtTecrube.Rows.IndexOf(GridTecrube.GetFocusedDataRow())
                txtTecrubeIsyeriAdi.Text = GridTecrube.GetFocusedRowCellValue("TECFIRMA").ToString.Trim
                txtTecrubeGorev.Text = GridTecrube.GetFocusedRowCellValue("TECGOREV").ToString.Trim
                ' Dates go through their string form. An empty cell gives an empty string that
                ' CDate cannot convert, so the handler stops here and reports through Msg.Hata,
                ' with the first two editors already filled.
                txtTecrubeDTGirisTarihi.EditValue = CDate(GridTecrube.GetFocusedRowCellValue("TECGIRTAR").ToString.Trim)
                txtTecrubeDTCikisTarihi.EditValue = CDate(GridTecrube.GetFocusedRowCellValue("TECCIKTAR").ToString.Trim)
                txtTecrubeToplamCalisma.Text = GridTecrube.GetFocusedRowCellValue("TECTOPLAMCALISMA").ToString.Trim
                txtTecrubeAyrilmaSebebi.Text = GridTecrube.GetFocusedRowCellValue("TECAYRILISNEDEN").ToString.Trim
                txTecrubeAciklama.Text = GridTecrube.GetFocusedRowCellValue("TECACIK1").ToString.Trim
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub btnTecrubeYeni_Click(sender As Object, e As EventArgs) Handles btnTecrubeYeni.Click
        TecrubeYeni()
    End Sub

    ''' <summary>
    ''' Unlike the other add handlers, these required-field checks run outside the Try, and only the
    ''' row write is guarded.
    ''' </summary>
    Private Sub btnOgrenimDurumuEkle_Click(sender As Object, e As EventArgs) Handles btnOgrenimDurumuEkle.Click
        If txtODurumuMezunOkul.Text = "" Then
            Msg.Mesaj("Lütfen Okul İsmi Giriniz...", True)
            txtODurumuMezunOkul.Focus()
            Exit Sub
        End If
        If txtODurumuOkulBolum.Text = "" Then
            Msg.Mesaj("Lütfen Bölüm İsmi Giriniz...", True)
            txtODurumuOkulBolum.Focus()
            Exit Sub
        End If
        If txtODurumuSehir.EditValue = Nothing Then
            msg.Mesaj("Lütfen Şehir Seçiniz..", True)
            txtODurumuSehir.Focus()
            Exit Sub
        End If
        Try
            If SecimEgitim <= -1 Then
                ' CDec throws on an empty or non-numeric grade average, so the exception reaches
                ' the Catch before any row is added.
                dtEgitim.Rows.Add(0, 0, txtODurumuMezunOkul.Text, txtODurumuOkulBolum.Text, txtODurumuSehir.SelectedItem, txtODurumuDTBaslamaTarihi.EditValue, txtODurumuDTBitisTarihi.EditValue, CDec(txtODurumuNotOrtalamasi.Text))
            Else
                dtEgitim.AsEnumerable.ElementAtOrDefault(SecimEgitim).Item("OGROKUL") = txtODurumuMezunOkul.Text
                dtEgitim.AsEnumerable.ElementAtOrDefault(SecimEgitim).Item("OGROKULBOLUM") = txtODurumuOkulBolum.Text
                ' The city column holds the combo's SelectedItem object, which the double-click
                ' handler writes back to the combo as text.
                dtEgitim.AsEnumerable.ElementAtOrDefault(SecimEgitim).Item("OGRIL") = txtODurumuSehir.SelectedItem
                dtEgitim.AsEnumerable.ElementAtOrDefault(SecimEgitim).Item("OGRBASTAR") = CDate(txtODurumuDTBaslamaTarihi.EditValue)
                dtEgitim.AsEnumerable.ElementAtOrDefault(SecimEgitim).Item("OGRBITTAR") = CDate(txtODurumuDTBitisTarihi.EditValue)
                ' This conversion comes last in the edit path. With an invalid grade, the columns
                ' above are already changed when the exception reaches the Catch, and
                ' AcceptChanges is skipped.
                dtEgitim.AsEnumerable.ElementAtOrDefault(SecimEgitim).Item("OGRNOTORT") = CDec(txtODurumuNotOrtalamasi.Text)
            End If
            dtEgitim.AcceptChanges()
            OgrenimDurumuYeni()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try

    End Sub

    Private Sub EgitimGridControl_DoubleClick(sender As Object, e As EventArgs) Handles EgitimGridControl.DoubleClick
        Try
            If GridViewEgitim.FocusedRowHandle >= 0 Then
                SecimEgitim = dtEgitim.Rows.IndexOf(GridViewEgitim.GetFocusedDataRow())
                txtODurumuMezunOkul.Text = GridViewEgitim.GetFocusedRowCellValue("OGROKUL").ToString.Trim
                txtODurumuOkulBolum.Text = GridViewEgitim.GetFocusedRowCellValue("OGROKULBOLUM").ToString.Trim
                txtODurumuSehir.Text = GridViewEgitim.GetFocusedRowCellValue("OGRIL").ToString.Trim
                txtODurumuDTBaslamaTarihi.EditValue = CDate(GridViewEgitim.GetFocusedRowCellValue("OGRBASTAR").ToString.Trim)
                txtODurumuDTBitisTarihi.EditValue = CDate(GridViewEgitim.GetFocusedRowCellValue("OGRBITTAR").ToString.Trim)
                ' The grade is restored as a Decimal EditValue, while the add handler reads the
                ' editor's Text.
                txtODurumuNotOrtalamasi.EditValue = CDec(GridViewEgitim.GetFocusedRowCellValue("OGRNOTORT").ToString.Trim)
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnOgrenimDurumuYeni_Click(sender As Object, e As EventArgs) Handles btnOgrenimDurumuYeni.Click
        OgrenimDurumuYeni()
    End Sub

    Private Sub btnODurumuYabanciDilEkle_Click(sender As Object, e As EventArgs) Handles btnODurumuYabanciDilEkle.Click
        Try
            ' The comparison is late-bound on Object. In Visual Basic, Nothing compares equal to
            ' an empty string, so an empty item also counts as no selection.
            If txtODurumuYabanciDil.SelectedItem = Nothing Then
                msg.Mesaj("Lütfen Dil Seçiniz..", True)
                txtODurumuYabanciDil.Focus()
                Exit Sub
            End If
            ' Kontrol counts grid rows other than the one under edit whose DILAD text exactly
            ' equals the chosen language.
            Dim Kontrol As Integer = 0
            ' The scan walks the grid's data rows, so rows hidden by a grid filter are not
            ' compared. Each grid row is mapped back to its table index so it can be compared with
            ' SecimYabanciDil.
            For i As Integer = 0 To GridViewYabanciDil.DataRowCount - 1
                If dtYabanciDil.Rows.IndexOf(GridViewYabanciDil.GetDataRow(i)) <> SecimYabanciDil AndAlso txtODurumuYabanciDil.SelectedItem = GridViewYabanciDil.GetRowCellValue(i, "DILAD").ToString Then
                    Kontrol += 1
                End If
            Next
            If SecimYabanciDil <= -1 Then
                ' In add mode any match means the language is already listed.
                If Kontrol >= 1 Then
                    msg.Mesaj("Seçmiş Olduğunuz Dil Tabloda Var..", True)
                    txtODurumuYabanciDil.Focus()
                    Exit Sub
                Else
                    ' Reading, writing and speaking levels are stored as the radio groups'
                    ' SelectedIndex values, which the double-click handler restores with CInt.
                    dtYabanciDil.Rows.Add(0, 0, txtODurumuYabanciDil.SelectedItem, txtODurumuRBOkuma.SelectedIndex, txtODurumuRBYazma.SelectedIndex, txtODurumuRBKonusma.SelectedIndex)
                End If
            Else
                ' In edit mode the row being edited is not counted, so any match is another row.
                If Kontrol >= 1 Then
                    msg.Mesaj("Seçmiş Olduğunuz Dil Tabloda Var..", True)
                    txtODurumuYabanciDil.Focus()
                    Exit Sub
                Else
                    ' Edit mode overwrites the row at the table index stored by the double-click
                    ' handler, by position, as in the other sections.
                    dtYabanciDil.AsEnumerable.ElementAtOrDefault(SecimYabanciDil).Item("DILAD") = txtODurumuYabanciDil.SelectedItem
                    dtYabanciDil.AsEnumerable.ElementAtOrDefault(SecimYabanciDil).Item("DILOKUMA") = txtODurumuRBOkuma.SelectedIndex
                    dtYabanciDil.AsEnumerable.ElementAtOrDefault(SecimYabanciDil).Item("DILYAZMA") = txtODurumuRBYazma.SelectedIndex
                    dtYabanciDil.AsEnumerable.ElementAtOrDefault(SecimYabanciDil).Item("DILKONUSMA") = txtODurumuRBKonusma.SelectedIndex
                End If
            End If
            dtYabanciDil.AcceptChanges()
            YabancidilYeni()
        Catch ex As Exception
            msg.Hata(ex)
        End Try
    End Sub
    Private Sub YabanciDilGridControl_DoubleClick(sender As Object, e As EventArgs) Handles YabanciDilGridControl.DoubleClick
        Try
            If GridViewYabanciDil.FocusedRowHandle >= 0 Then
                ' A table index, not a grid handle, so both the duplicate scan and the edit branch
                ' can compare against it.
                SecimYabanciDil = dtYabanciDil.Rows.IndexOf(GridViewYabanciDil.GetFocusedDataRow())
                txtODurumuYabanciDil.Text = GridViewYabanciDil.GetFocusedRowCellValue("DILAD").ToString.Trim
                txtODurumuRBOkuma.SelectedIndex = CInt(GridViewYabanciDil.GetFocusedRowCellValue("DILOKUMA").ToString.Trim)
                txtODurumuRBYazma.SelectedIndex = CInt(GridViewYabanciDil.GetFocusedRowCellValue("DILYAZMA").ToString.Trim)
                txtODurumuRBKonusma.SelectedIndex = CInt(GridViewYabanciDil.GetFocusedRowCellValue("DILKONUSMA").ToString.Trim)
            End If
        Catch ex As Exception
            msg.Hata(ex)
        End Try

    End Sub
    Private Sub btnODurumuYabanciDilYeni_Click(sender As Object, e As EventArgs) Handles btnODurumuYabanciDilYeni.Click
        Try
            YabancidilYeni()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btnBecerilerEkle_Click(sender As Object, e As EventArgs) Handles btnBecerilerEkle.Click
        Try
            ' The same late-bound Nothing comparison as the language check, so an empty type item
            ' also counts as missing.
            If txtBecerilerCBTipi.SelectedItem = Nothing Then
                Msg.Mesaj("Lütfen Tip Seçiniz..", True)
                txtBecerilerCBTipi.Focus()
                Exit Sub
            End If
            If txtBecerilerAdi.Text = "" Then
                Msg.Mesaj("Lütfen Beceri Adı Giriniz..", True)
                txtBecerilerAdi.Focus()
                Exit Sub
            End If
            ' Unlike the language check, this loop walks dtBeceriler itself, so i is already a
            ' table index that can be compared with SecimBeceriler, and rows hidden in the grid
            ' are still checked. The match is exact text, so different case or extra spaces count
            ' as a different name.
            For i As Integer = 0 To dtBeceriler.Rows.Count - 1
                ' The row under edit is skipped so it does not match its own name, and so are rows
                ' deleted from the grid. In add mode the index is negative, so every other row is
                ' checked.
                If i <> SecimBeceriler AndAlso dtBeceriler.Rows(i).RowState <> DataRowState.Deleted AndAlso txtBecerilerAdi.Text = dtBeceriler.AsEnumerable.ElementAtOrDefault(i).Item("BECERIADI").ToString Then
                    Msg.Mesaj("Beceri Daha Önce Eklenmiş...", True)
                    txtBecerilerAdi.Focus()
                    Exit Sub
                End If
            Next
            If SecimBeceriler <= -1 Then
                ' Values are positional in dtBeceriler's column order; the skill level is the
                ' radio group's SelectedIndex.
                dtBeceriler.Rows.Add(0, 0, txtBecerilerCBTipi.SelectedItem, txtBecerilerAdi.Text, txtBecerilerRBDerece.SelectedIndex, txtBecerilerAciklama.Text)
            Else
                dtBeceriler.AsEnumerable.ElementAtOrDefault(SecimBeceriler).Item("BECERITIP") = txtBecerilerCBTipi.SelectedItem
                dtBeceriler.AsEnumerable.ElementAtOrDefault(SecimBeceriler).Item("BECERIADI") = txtBecerilerAdi.Text
                dtBeceriler.AsEnumerable.ElementAtOrDefault(SecimBeceriler).Item("BECERIDERECE") = txtBecerilerRBDerece.SelectedIndex
                dtBeceriler.AsEnumerable.ElementAtOrDefault(SecimBeceriler).Item("BECERIACIK") = txtBecerilerAciklama.Text

            End If
            dtBeceriler.AcceptChanges()
            BecerilerYeni()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try


    End Sub
    Private Sub BecerilerGridControl_DoubleClick(sender As Object, e As EventArgs) Handles BecerilerGridControl.DoubleClick
        Try
            If GridBeceriler.FocusedRowHandle >= 0 Then
                ' The table index stored here lets the duplicate loop skip this row and lets the
                ' edit branch overwrite it.
                SecimBeceriler = dtBeceriler.Rows.IndexOf(GridBeceriler.GetFocusedDataRow())
                ' Values are trimmed on load, so stored trailing spaces are lost the next time the
                ' row is saved from the editors.
                txtBecerilerCBTipi.Text = GridBeceriler.GetFocusedRowCellValue("BECERITIP").ToString.Trim
                txtBecerilerAdi.Text = GridBeceriler.GetFocusedRowCellValue("BECERIADI").ToString.Trim
                txtBecerilerRBDerece.SelectedIndex = CInt(GridBeceriler.GetFocusedRowCellValue("BECERIDERECE").ToString.Trim)
                txtBecerilerAciklama.Text = GridBeceriler.GetFocusedRowCellValue("BECERIACIK").ToString.Trim
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try

    End Sub
    ''' <summary>
    ''' Clears the skill editors through BecerilerYeni, with any failure reported through Msg.Hata
    ''' like the other skill handlers.
    ''' </summary>
    Private Sub txtBecerilerYeni_Click(sender As Object, e As EventArgs) Handles txtBecerilerYeni.Click
        Try
            BecerilerYeni()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try

    End Sub

End Class
