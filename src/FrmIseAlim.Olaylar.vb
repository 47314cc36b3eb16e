' Loads one job applicant into this form and handles the form's field checks, row deletions,
' navigation buttons and photo list. EskiIseAlim reads the applicant row by ID into the editors,
' then runs one SqlCommand and one SqlDataAdapter through eight child-table queries and two
' document queries, refilling the form's DataTables and binding most of them to grids. Bekle is
' the shared unsaved-edits flag: the TextChanged handler sets it, the end of EskiIseAlim clears
' it, and the New button and FormClosing check it. The Leave handlers only warn and refocus,
' except the child count (negatives reset to 0) and the ID number (cleared when rejected).
Imports ObredexCommon
Imports ObredexCommon.Obredex
Imports ObredexIK
Partial Public Class FrmIseAlim
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    ''' <summary>
    ''' Fills the form from the applicant whose ADAYID equals alimID. When no row matches, only the
    ''' reader is closed and the editors, grids and flags stay as they were. The connection is left
    ''' open on exit; the next call closes and reopens it.
    ''' </summary>
    Public Sub EskiIseAlim(ByVal alimID As Integer)
        Try

            ' Closing first means Open is never called on an already open connection.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim Command1 As New SqlClient.SqlCommand
            Command1.Connection = Baglan
            ' The adapter holds a reference to Command1, so each later change to its text and
            ' parameters is what the next Fill runs.
            Dim da As New SqlClient.SqlDataAdapter(Command1)
            Command1.Parameters.Clear()
            Command1.CommandText = "select * from " & Islemler.IKName & "..TIK_ISEALIMADAY where ADAYID=@pADAYID"
            Command1.Parameters.AddWithValue("@pADAYID", SqlValue(alimID))
            ' Only the first matching row is read, because each field assignment below reads
            ' reader once.
            Dim reader As SqlClient.SqlDataReader = Command1.ExecuteReader
            If reader.Read = True Then

                ' CBool of an empty string throws, so a null or blank flag column ends the load in
                ' the catch block, leaving earlier fields set and later fields unchanged.
                txtTcFlag.EditValue = CBool(reader("ADAYTCFLAG").ToString.Trim)
                txtAdi.Text = reader("ADAYADI").ToString.Trim
                txtSoyadi.Text = reader("ADAYSOYAD").ToString.Trim
                txtTCno.Text = reader("ADAYTCNO").ToString.Trim
                txtBasvuruTarihi.EditValue = Con.StringToDate(reader("ADAYBASVURTAR").ToString.Trim)
                ' Boolean columns map to radio indexes as False to 0 and True to 1, so a stored
                ' True selects the second option.
                txtCinsiyet.SelectedIndex = If(CBool(reader("ADAYCINSIYET").ToString.Trim) = False, 0, 1)
                txtdtDogumTarihi.EditValue = Con.StringToDate(reader("ADAYDOGTAR").ToString.Trim)
                txtDogumYeri.Text = reader("ADAYDOGYER").ToString.Trim
                txtCbMedeniHali.SelectedItem = reader("ADAYMEDENIHAL").ToString.Trim
                txtRBEhliyet.SelectedIndex = If(CBool(reader("ADAYEHLIYETFLAG").ToString.Trim) = False, 0, 1)
                txtEhliyetSinifi.SelectedItem = reader("ADAYEHLIYETSINIF").ToString.Trim
                txtCBbasvuruSekli.SelectedItem = reader("ADAYBASVURUSEKLI").ToString.Trim
                txtRBEsDurumu.SelectedIndex = If(CBool(reader("ADAYESDURUM").ToString.Trim) = False, 0, 1)
                txtEsinizMeslegi.Text = reader("ADAYESMESLEK").ToString.Trim
                txtCocukSayisi.Text = reader("ADAYCOCUKSAY").ToString.Trim
                txtAskerlikDurumu.SelectedItem = reader("ADAYASKERLIKDURUM").ToString.Trim
                txtTecilTarihi.EditValue = Con.StringToDate(reader("ADAYTECILTAR").ToString.Trim)
                txtRBsabika.SelectedIndex = If(CBool(reader("ADAYSABIKAFLAG").ToString.Trim) = False, 0, 1)
                txtSBozlukDurumu.SelectedIndex = If(CBool(reader("ADAYOZURFLAG").ToString.Trim) = False, 0, 1)
                txtTelefon.EditValue = reader("ADAYTELNO").ToString.Trim
                txtTelefon2.EditValue = reader("ADAYTELNO2").ToString.Trim
                txtMail.Text = reader("ADAYEPOSTA").ToString.Trim
                txtEviniz.SelectedItem = reader("ADAYEVDURUM").ToString.Trim
                txtAdres.Text = reader("ADAYADRES").ToString.Trim
                ' CDec and CInt of an empty string throw too, so these numeric columns must hold a
                ' value for loading to continue.
                txtUcretBeklenti.EditValue = CDec(reader("ADAYUCRETBEKLENTI").ToString.Trim)
                txtBasvurlanDepartman.EditValue = CInt(reader("ADAYBASVURUDEP").ToString.Trim)
                txtBasvurulanPozisyon.Text = reader("ADAYBASVURUPOZISYON").ToString.Trim
                txtRBVardiya.SelectedIndex = If(CBool(reader("ADAYVARDIYAFLAG").ToString.Trim) = False, 0, 1)
                txtRBfazlaMesai.SelectedIndex = If(CBool(reader("ADAYMESAIFLAG").ToString.Trim) = False, 0, 1)
                txtRBseyehatEngeli.SelectedIndex = If(CBool(reader("ADAYSEYEHATFLAG").ToString.Trim) = False, 0, 1)
                txtKanGurubu.SelectedItem = reader("ADAYKANGRUBU").ToString.Trim
                txtRBsigaraKullanimi.SelectedIndex = If(CBool(reader("ADAYSIGARAFLAG").ToString.Trim) = False, 0, 1)
                txtRBfizikselEngel.SelectedIndex = If(CBool(reader("ADAYFIZIKENGELFLAG").ToString.Trim) = False, 0, 1)
                txtGecirilenHastalik.Text = reader("ADAYGECIRHASTALIK").ToString.Trim
                txtRBkronikRahatsizlik.SelectedIndex = If(CBool(reader("ADAYKRONIKFLAG").ToString.Trim) = False, 0, 1)
                txtGecirilenAmeliyatlar.Text = reader("ADAYGECIRAMELIYAT").ToString.Trim
                txtAciklama1.Text = reader("ADAYACIK1").ToString.Trim
                txtAciklama2.Text = reader("ADAYACIK2").ToString.Trim
                txtAciklama3.Text = reader("ADAYACIK3").ToString.Trim
                txtAciklama4.Text = reader("ADAYACIK4").ToString.Trim
                txtAciklama5.Text = reader("ADAYACIK5").ToString.Trim
                ' txtAdayId marks a loaded record: the delete and document buttons do nothing, or
                ' only warn, while it is empty.
                txtAdayId.Text = reader("ADAYID").ToString


                ' The reader must be closed before the same connection runs the adapter fills; an
                ' open reader would block the next command on it.
                reader.Close()

                ' Parameters are cleared before every new query on this shared command, or a
                ' second @pADAYID would be added beside the first.
                Command1.Parameters.Clear()
                Command1.CommandText = "select * from " & Islemler.IKName & "..TIK_ISEALIMBAGLANTI WHERE ADAYID=@pADAYID"
                Command1.Parameters.AddWithValue("@pADAYID", SqlValue(alimID))
                da.SelectCommand = Command1
                ' Fill adds rows to what the table already holds, so clearing first keeps rows of
                ' a previously loaded applicant out of the grid.
                dtBaglanti.Rows.Clear()
                da.Fill(dtBaglanti)
                GridControlBaglanti.DataSource = dtBaglanti

                Command1.Parameters.Clear()
                Command1.CommandText = "select * from " & Islemler.IKName & "..TIK_ISEALIMSERTIFIKA where ADAYID=@pADAYID "
                Command1.Parameters.AddWithValue("@pADAYID", SqlValue(alimID))
                da.SelectCommand = Command1
                dtSertifika.Rows.Clear()
                da.Fill(dtSertifika)
                GridControlSertifika.DataSource = dtSertifika

                Command1.Parameters.Clear()
                Command1.CommandText = "select * from " & Islemler.IKName & "..TIK_ISEALIMBECERI where ADAYID=@pADAYID "
                Command1.Parameters.AddWithValue("@pADAYID", SqlValue(alimID))
                da.SelectCommand = Command1
                dtBeceriler.Rows.Clear()
                da.Fill(dtBeceriler)
                BecerilerGridControl.DataSource = dtBeceriler

                Command1.Parameters.Clear()
                Command1.CommandText = "select * from " & Islemler.IKName & "..TIK_ISEALIMDIL where ADAYID=@pADAYID "
                Command1.Parameters.AddWithValue("@pADAYID", SqlValue(alimID))
                da.SelectCommand = Command1
                dtYabanciDil.Rows.Clear()
                da.Fill(dtYabanciDil)
                YabanciDilGridControl.DataSource = dtYabanciDil

                Command1.Parameters.Clear()
                Command1.CommandText = "select * from " & Islemler.IKName & "..TIK_ISEALIMHOBI where ADAYID=@pADAYID "
                Command1.Parameters.AddWithValue("@pADAYID", SqlValue(alimID))
                da.SelectCommand = Command1
                dtHobiler.Rows.Clear()
                da.Fill(dtHobiler)
                HobiGridControl.DataSource = dtHobiler

                Command1.Parameters.Clear()
                Command1.CommandText = "select * from " & Islemler.IKName & "..TIK_ISEALIMOGRENIM where ADAYID=@pADAYID "
                Command1.Parameters.AddWithValue("@pADAYID", SqlValue(alimID))
                da.SelectCommand = Command1
                dtEgitim.Rows.Clear()
                da.Fill(dtEgitim)
                EgitimGridControl.DataSource = dtEgitim

                Command1.Parameters.Clear()
                Command1.CommandText = "select * from " & Islemler.IKName & "..TIK_ISEALIMREFERANS where ADAYID=@pADAYID "
                Command1.Parameters.AddWithValue("@pADAYID", SqlValue(alimID))
                da.SelectCommand = Command1
                dtReferans.Rows.Clear()
                da.Fill(dtReferans)
                GridControlReferans.DataSource = dtReferans

                Command1.Parameters.Clear()
                Command1.CommandText = "select * from " & Islemler.IKName & "..TIK_ISEALIMTECRUBE where ADAYID=@pADAYID "
                Command1.Parameters.AddWithValue("@pADAYID", SqlValue(alimID))
                da.SelectCommand = Command1
                dtTecrube.Rows.Clear()
                da.Fill(dtTecrube)

                ' Documents are matched on DOKPERID, which holds the applicant ID here.
                ' SelectCommand is not reassigned because the adapter already points at Command1.
                dtOzlukAday.Rows.Clear()
                Command1.Parameters.Clear()
                Command1.CommandText = "SELECT * FROM " & Islemler.IKName & "..TIK_DOKUMAN WHERE DOKPERID=@pDOKPERID"
                Command1.Parameters.AddWithValue("@pDOKPERID", SqlValue(alimID))
                da.Fill(dtOzlukAday)

                dtOzluk.Rows.Clear()
                Command1.Parameters.Clear()
                ' Lists the document types flagged DOSISEALIM=1, each with SAYI from a correlated
                ' count of this applicant's TIK_DOKUMAN rows with that code. With two stored
                ' documents of code X, the X row shows SAYI 2, and a type with none shows 0.
                Command1.CommandText = "SELECT DOSACIKLAMA, DOSGECTAR,DOSKOD,DOSISEALIM," & vbCrLf &
                                 "DOSZORUNLULUK,(select count(*) from " & Islemler.IKName & "..TIK_DOKUMAN " &
                                 "WHERE DOKPERID=@pDOKPERID AND DOKDOSKOD=DOSKOD) as SAYI " &
                                 "FROM " & Islemler.IKName & "..TIK_TANOZLUK WHERE DOSISEALIM=1 " &
                                 "order BY DOSZORUNLULUK,DOSACIKLAMA"
                Command1.Parameters.AddWithValue("@pDOKPERID", SqlValue(alimID))
                da.Fill(dtOzluk)

                ' The folder path is IseAlimPath with the ID appended directly, with no separator
                ' added here; ID 42 adds "42" to the end.
                UserDocument1.Getir(Islemler.Path.IseAlimPath & alimID.ToString.Trim)

                TecrubeGridControl.DataSource = dtTecrube

                ' The Degisiklik flags and Bekle are reset last because every editor assignment
                ' above fires the shared TextChanged handler, which sets Bekle. Resetting here
                ' makes the freshly loaded record count as unchanged.
                SertifikaDegisiklik = False
                BaglantiDegisiklik = False
                ReferansDegisiklik = False
                TecrubeDegisiklik = False
                HobilerDegisiklik = False
                EgitimDegisiklik = False
                YabanciDilDegisiklik = False
                BecerilerDegisiklik = False
                OzlukDegisiklik = False
                Bekle = False

            Else
                reader.Close()
            End If

        Catch ex As Exception
            ' Any failure, including a bad conversion, is reported through Msg.Hata; the steps
            ' already done are not rolled back.
            Msg.Hata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Keeps the child count between 0 and 15. Empty text counts as 0, and non-numeric text makes
    ''' CInt throw into the catch block.
    ''' </summary>
    Private Sub txtCocukSayisi_Leave(sender As Object, e As EventArgs) Handles txtCocukSayisi.Leave
        Try
            Dim say As Integer = If(txtCocukSayisi.Text = "", 0, CInt(txtCocukSayisi.Text))
            ' A value over 15 is kept after the warning; focus is sent back so it can be
            ' corrected. "20" stays 20.
            If say > 15 Then
                Msg.Mesaj("Çocuk Sayısını Büyük Girdiniz..", True)
                txtCocukSayisi.Focus()
                Exit Sub
            ElseIf say < 0 Then
                Msg.Mesaj("Çocuk Sayısını Negatif Girdiniz..", True)
                txtCocukSayisi.Focus()
                ' A negative count is replaced, so "-2" becomes "0". This text change also fires
                ' the TextChanged handler and sets Bekle.
                txtCocukSayisi.Text = 0
                Exit Sub
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try

    End Sub

    Private Sub txtUcretBeklenti_Leave(sender As Object, e As EventArgs) Handles txtUcretBeklenti.Leave
        Try
            ' An empty editor counts as 0. A negative value gets a warning and focus back but
            ' stays in the field.
            Dim ucd As Decimal = If(txtUcretBeklenti.EditValue = Nothing, 0, CDec(txtUcretBeklenti.EditValue))
            If ucd < 0 Then
                Msg.Mesaj("Ücreti Negatif Bir Değer Girdiniz...", True)
                txtUcretBeklenti.Focus()
                Exit Sub
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub txtTCno_Leave(sender As Object, e As EventArgs) Handles txtTCno.Leave
        Try
            ' Underscores are stripped before checking, so an untouched masked field reduces to an
            ' empty string and is not checked.
            Dim stno As String = txtTCno.Text.Trim.Replace("_", "")

            If stno = "" Then Exit Sub
            Dim hes As New Calculate.Hesapla
            ' txtTcFlag.Checked is passed along with the number. A rejected number is cleared from
            ' the field.
            If hes.TcKontrol(stno, txtTcFlag.Checked) = False Then
                Msg.Mesaj("Geçersiz TC Kimlik No ...", True)
                txtTCno.Text = ""
                Exit Sub
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Rejects an application date later than today. Both dates are formatted as fixed-width
    ''' yyyyMMdd strings, so string comparison follows calendar order and only the day counts: any
    ''' time today passes.
    ''' </summary>
    Private Sub txtBasvuruTarihi_Leave(sender As Object, e As EventArgs) Handles txtBasvuruTarihi.Leave
        Try
            Dim tr As String = CDate(txtBasvuruTarihi.EditValue).ToString("yyyyMMdd")
            Dim ns As String = Now.ToString("yyyyMMdd")
            If tr > ns Then
                Msg.Mesaj("Başvuru Tarihi Bugünden Büyük Olamaz ...", True)
                txtBasvuruTarihi.Focus()
                Exit Sub
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub txtODurumuNotOrtalamasi_Leave(sender As Object, e As EventArgs) Handles txtODurumuNotOrtalamasi.Leave
        Try
            ' CDec throws on empty or non-numeric text, which is reported through Msg.Hata. The
            ' accepted range is 0 to 100 inclusive. Out-of-range values get a warning and focus
            ' but are not changed.
            Dim ort As Decimal = CDec(txtODurumuNotOrtalamasi.Text)
            If ort > 100 Then
                Msg.Mesaj("Ortalamayı 100'den Büyük Girdiniz..", True)
                txtODurumuNotOrtalamasi.Focus()
                Exit Sub
            End If
            If ort < 0 Then
                Msg.Mesaj("Ortalamayı Negatif Girdiniz..", True)
                txtODurumuNotOrtalamasi.Focus()
                Exit Sub
            End If

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Each row delete button follows the same pattern: it goes on only when Msg.Sor returns OK,
    ''' then deletes the grid view's selected rows from its bound table. This one acts on the
    ''' certificate grid.
    ''' </summary>
    Private Sub secSertifikaSil_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles secSertifikaSil.ButtonClick
        Try

            If Msg.Sor("Seçili Satırı Silmek İstediğinizden Emin Misiniz..", False) = DialogResult.OK Then
            Else
                Exit Sub
            End If
            GridSertifika.DeleteSelectedRows()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same confirm-then-delete pattern, applied to the connections grid.
    ''' </summary>
    Private Sub secBaglantiSil_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles secBaglantiSil.ButtonClick
        Try

            If Msg.Sor("Seçili Satırı Silmek İstediğinizden Emin Misiniz..", False) = DialogResult.OK Then
            Else
                Exit Sub
            End If
            GridBaglanti.DeleteSelectedRows()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same confirm-then-delete pattern, applied to the references grid.
    ''' </summary>
    Private Sub secReferansSil_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles secReferansSil.ButtonClick
        Try

            If Msg.Sor("Seçili Satırı Silmek İstediğinizden Emin Misiniz..", False) = DialogResult.OK Then
            Else
                Exit Sub
            End If
            GridReferans.DeleteSelectedRows()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same confirm-then-delete pattern, applied to the experience grid, which EskiIseAlim binds to
    ''' dtTecrube.
    ''' </summary>
    Private Sub secTecrubeSil_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles secTecrubeSil.ButtonClick
        Try

            If Msg.Sor("Seçili Satırı Silmek İstediğinizden Emin Misiniz..", False) = DialogResult.OK Then
            Else
                Exit Sub
            End If
            GridTecrube.DeleteSelectedRows()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same confirm-then-delete pattern, applied to the education view over dtEgitim.
    ''' </summary>
    Private Sub secEgitimSil_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles secEgitimSil.ButtonClick
        Try

            If Msg.Sor("Seçili Satırı Silmek İstediğinizden Emin Misiniz..", False) = DialogResult.OK Then
            Else
                Exit Sub
            End If
            GridViewEgitim.DeleteSelectedRows()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same confirm-then-delete pattern, applied to the foreign language view over dtYabanciDil.
    ''' </summary>
    Private Sub secYabanciDilSil_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles secYabanciDilSil.ButtonClick
        Try

            If Msg.Sor("Seçili Satırı Silmek İstediğinizden Emin Misiniz..", False) = DialogResult.OK Then
            Else
                Exit Sub
            End If
            GridViewYabanciDil.DeleteSelectedRows()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same confirm-then-delete pattern, applied to the skills grid over dtBeceriler.
    ''' </summary>
    Private Sub secBeceriSil_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles secBeceriSil.ButtonClick
        Try

            If Msg.Sor("Seçili Satırı Silmek İstediğinizden Emin Misiniz..", False) = DialogResult.OK Then
            Else
                Exit Sub
            End If
            GridBeceriler.DeleteSelectedRows()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Starts a new entry. With unsaved edits (Bekle set), Yeni runs only after the user answers
    ''' OK.
    ''' </summary>
    Private Sub BarButtonItem3_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        Try
            If Bekle Then
                If Msg.Sor(Msg.AskNew, True) = DialogResult.OK Then
                Else
                    Exit Sub
                End If
            End If
            Yeni()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Closing goes through FrmIseAlim_FormClosing, which does the unsaved-edits check. Exceptions
    ''' here are ignored.
    ''' </summary>
    Private Sub BarButtonItem4_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem4.ItemClick
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Lets the user pick an applicant from FrmListAday and loads it.
    ''' </summary>
    Private Sub BarButtonItem5_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem5.ItemClick
        Try

            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim Command1 As New SqlClient.SqlCommand
            Command1.Connection = Baglan
            Command1.CommandText = "select * from " & Islemler.IKName & "..TIK_ISEALIMADAY WITH(NOLOCK)"
            Dim Adapter1 As New SqlClient.SqlDataAdapter(Command1)
            Dim DataTable1 As New DataTable
            Adapter1.Fill(DataTable1)
            ' The connection is closed before the modal list opens; EskiIseAlim reopens it itself.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Dim frmListe As New FrmListAday(True)
            frmListe.ShowDialog()
            Dim alimID As Integer
            ' An empty Iresult means nothing was chosen. Otherwise only the first chosen ID is
            ' loaded, even if the list returns several.
            If frmListe.Iresult.Count = 0 Then
                Exit Sub
            Else
                alimID = frmListe.Iresult(0)
                EskiIseAlim(alimID)
                frmListe.Close()
            End If


        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the loaded applicant after confirmation, then resets the form through Yeni.
    ''' </summary>
    Private Sub BarButtonItem6_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem6.ItemClick
        Try
            If txtAdayId.Text = "" Then
                Msg.Mesaj("Lütfen Bir Kayıt Seçiniz...", True)
                Exit Sub
            End If

            If Msg.Sor(Msg.AskDelete, False) = DialogResult.OK Then

                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Baglan.Open()
                Dim Command1 As New SqlClient.SqlCommand
                Command1.Connection = Baglan
                Command1.Parameters.Clear()
                ' This statement removes only the TIK_ISEALIMADAY row; no child or document table
                ' is touched here.
                Command1.CommandText = " DELETE FROM " & Islemler.IKName & "..TIK_ISEALIMADAY WHERE ADAYID=@pADAYID"
                ' The ID is passed as the text of txtAdayId.
                Command1.Parameters.AddWithValue("@pADAYID", SqlValue(txtAdayId.Text))
                Command1.ExecuteNonQuery()
                Msg.Mesaj(Msg.Deleted, False)
                Yeni()
            End If

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Opens FrmDokuman for the focused row of GridView3, passing its DOSACIKLAMA, DOSKOD and
    ''' DOSGECTAR values, the applicant ID and this form. These are the columns selected by the
    ''' TIK_TANOZLUK query in EskiIseAlim. Nothing happens until an applicant ID is present.
    ''' </summary>
    Private Sub secDokuman_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles secDokuman.ButtonClick
        Try
            If txtAdayId.Text <> "" Then
                Dim fSecim As New FrmDokuman(GridView3.GetFocusedRowCellValue("DOSACIKLAMA").ToString.Trim, txtAdayId.Text.Trim, GridView3.GetFocusedRowCellValue("DOSKOD").ToString.Trim, GridView3.GetFocusedRowCellValue("DOSGECTAR").ToString.Trim, Me)
                fSecim.ShowDialog()
            End If
        Catch ex As Exception

            Msg.Hata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Passes the focused row's document code and the applicant ID to ISnap.SnapView; it needs an
    ''' applicant ID, like secDokuman.
    ''' </summary>
    Private Sub secDokuman2_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles secDokuman2.ButtonClick
        Try
            If txtAdayId.Text <> "" Then
                Dim kod As String = GridView3.GetFocusedRowCellValue("DOSKOD").ToString.Trim
                Dim sn As New Library.ISnap
                sn.SnapView(kod, txtAdayId.Text.Trim)
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' One handler for the TextChanged events of all the listed editors. Any edit, including values
    ''' set by EskiIseAlim or by the child-count reset, marks the form as having unsaved changes.
    ''' </summary>
    Private Sub txtBasvuruTarihi_TextChanged(sender As Object, e As EventArgs) Handles txtCocukSayisi.TextChanged, txtEsinizMeslegi.TextChanged, txtRBEsDurumu.TextChanged, txtRBEhliyet.TextChanged, txtRBsabika.TextChanged, txtAskerlikDurumu.TextChanged, txtTelefon2.TextChanged, txtMail.TextChanged, txtTelefon.TextChanged, txtEviniz.TextChanged, txtAdres.TextChanged, txtUcretBeklenti.TextChanged, txtCBbasvuruSekli.TextChanged, txtBasvurulanPozisyon.TextChanged, txtSBozlukDurumu.TextChanged, txtGecirilenAmeliyatlar.TextChanged, txtRBkronikRahatsizlik.TextChanged, txtGecirilenHastalik.TextChanged, txtRBfizikselEngel.TextChanged, txtRBsigaraKullanimi.TextChanged, txtRBseyehatEngeli.TextChanged, txtAciklama5.TextChanged, txtAciklama1.TextChanged, txtAciklama2.TextChanged, txtAciklama3.TextChanged, txtAciklama4.TextChanged, txtRBfazlaMesai.TextChanged, txtRBVardiya.TextChanged, txtTcFlag.TextChanged, txtSoyadi.TextChanged, txtAdi.TextChanged, txtTCno.TextChanged, txtCinsiyet.TextChanged, txtCbMedeniHali.TextChanged, txtBasvuruTarihi.TextChanged, txtTecilTarihi.TextChanged, txtEhliyetSinifi.TextChanged, txtKanGurubu.TextChanged, txtdtDogumTarihi.TextChanged, txtBasvurlanDepartman.TextChanged, txtAdresilce.TextChanged
        Try
            Bekle = True

        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' With unsaved edits, closing goes ahead only when the user answers OK; any other answer
    ''' cancels the close. Without edits the form closes at once. Exceptions here are ignored, which
    ''' leaves e.Cancel at whatever value it already had.
    ''' </summary>
    Private Sub FrmIseAlim_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            If Bekle Then
                If Msg.Sor(Msg.AskCloseSave, True) = DialogResult.OK Then
                    e.Cancel = False
                Else
                    e.Cancel = True
                End If
            Else
                e.Cancel = False
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnFotoEkle_Click(sender As Object, e As EventArgs) Handles btnFotoEkle.Click
        Try
            Dim op As New OpenFileDialog
            ' Several files can be added in one pass, in the order the dialog returns them. A file
            ' that is not an image throws and ends the loop with a message, but earlier images stay
            ' added.
            ' Image.FromFile keeps each file locked until its image is disposed.
            op.Multiselect = True
            ' Cancelling the dialog leaves the image list and the delete button unchanged.
            If op.ShowDialog = Windows.Forms.DialogResult.OK Then
                For Each sec As String In op.FileNames
                    txtResim.Images.Add(Image.FromFile(sec))
                Next
                ' Enabled after the loop, so a file that throws skips this step, even if images
                ' were added before it.
                btnFotoSil.Enabled = True
            End If

        Catch ex As Exception
            Msg.Hata(ex)
        End Try

    End Sub

    Private Sub btnFotoSil_Click(sender As Object, e As EventArgs) Handles btnFotoSil.Click
        Try
            ' Removes the image at the slider's current index. An index outside the collection
            ' throws and is reported through Msg.Hata. Nothing here disables btnFotoSil once the
            ' last image is gone.
            txtResim.Images.RemoveAt(txtResim.CurrentImageIndex)
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

End Class
