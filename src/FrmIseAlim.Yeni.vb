' Resets the candidate hiring form for a new record and runs the add/edit cycle of its detail
' lists (certificates, contacts, references). Each section has a reset method that clears its
' inputs and sets its selection index to -1. Its add button then either appends a row to the
' section's DataTable or overwrites the row at that index, calls AcceptChanges and resets again;
' double-clicking a grid row loads it into the inputs and stores its DataTable index. Yeni resets
' every section, reopens the shared connection and fills each DataTable with a WHERE 1=0 query, so
' each table gets its columns but no rows before it is bound to its grid. The remaining handlers
' show or hide dependent fields based on a radio or combo selection.
Imports DevExpress.XtraSplashScreen
Imports ObredexCommon
Imports ObredexForms
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports ObredexResources
Partial Public Class FrmIseAlim
	Inherits DevExpress.XtraBars.Ribbon.RibbonForm
#Region "Yeni"

	''' <summary>
	''' İşe Alımda Kart Üzerinde ki tüm bilgileri temizleyerek yeni kayıt işlemi için hazırlanır
	''' </summary>
	Public Sub GenelBilgiYeni()
		' Radio groups go back to index 0, their default choice, while combos are set to Nothing
		' so they show no choice at all. An exception stops the reset partway, and any field after
		' it keeps the previous candidate's value.
		Try
			txtBasvuruTarihi.EditValue = Now
			txtTCno.Text = ""
			txtAdi.Text = ""
			txtSoyadi.Text = ""
			txtRBEhliyet.SelectedIndex = 0
			txtRBEsDurumu.SelectedIndex = 0
			txtRBfazlaMesai.SelectedIndex = 0
			txtRBfizikselEngel.SelectedIndex = 0
			txtRBkronikRahatsizlik.SelectedIndex = 0
			txtRBsabika.SelectedIndex = 0
			txtRBseyehatEngeli.SelectedIndex = 0
			txtRBsigaraKullanimi.SelectedIndex = 0
			txtRBVardiya.SelectedIndex = 0
			txtCinsiyet.SelectedIndex = 0
			txtCbMedeniHali.SelectedItem = Nothing
			txtAskerlikDurumu.SelectedItem = Nothing
			txtdtDogumTarihi.EditValue = Nothing
			txtCocukSayisi.EditValue = 0
			txtTelefon.Text = ""
			txtTelefon2.Text = ""
			txtMail.Text = ""
			txtEviniz.Text = ""
			txtAdres.Text = ""
			txtAdresil.Text = ""
			txtAdresilce.Text = ""
			txtCBbasvuruSekli.SelectedIndex = 0
			txtTcFlag.EditValue = True
			txtDogumYeri.Text = ""
			txtEhliyetSinifi.SelectedItem = Nothing
			txtEsinizMeslegi.Text = ""
			txtTecilTarihi.EditValue = Nothing
			txtUcretBeklenti.EditValue = Nothing
			txtBasvurlanDepartman.EditValue = Nothing
			txtBasvurulanPozisyon.Text = ""
			txtKanGurubu.SelectedItem = Nothing
			txtGecirilenHastalik.Text = ""
			txtGecirilenAmeliyatlar.Text = ""
			txtAciklama1.Text = ""
			txtAciklama2.Text = ""
			txtAciklama3.Text = ""
			txtAciklama4.Text = ""
			txtAciklama5.Text = ""
			txtAdayId.Text = ""
			' The picture list is emptied before the placeholder is added, so exactly one image
			' remains.
			txtResim.Images.Clear()
			txtResim.Images.Add(My.Resources.Resources.ResimYok)
		Catch ex As Exception
			Msg.Hata(ex)
		End Try

	End Sub
#End Region
#Region "Sertifikalar"

	''' <summary>
	''' Sets SecimSertifika back to -1, which makes the next add click append a row instead of
	''' overwriting one.
	''' </summary>
	Public Sub SertifikaYeni()
		Try
			txtKursSeminerAdi.Text = ""
			txtSertifikaBelge.Text = ""
			txtSertifikaSure.Text = ""
			txtSertifikaTarihi.EditValue = Nothing
			txtSertifikaVerenKurum.Text = Nothing
			SecimSertifika = -1
		Catch ex As Exception
			Msg.Hata(ex)
		End Try
	End Sub
	Private Sub btnSertifikaEkle_Click(sender As Object, e As EventArgs) Handles btnSertifikaEkle.Click
		' Only the course name and the date are required; institution, duration and document may
		' be left empty.
		If txtKursSeminerAdi.Text = "" Then
			Msg.Mesaj("Lütfen Kurs Seminer Adı Giriniz..", True)
			txtKursSeminerAdi.Focus()
			Exit Sub
		End If
		If txtSertifikaTarihi.EditValue = Nothing Then
			Msg.Mesaj("Lütfen Tarih Giriniz..", True)
			txtSertifikaTarihi.Focus()
			Exit Sub
		End If
		Try
			' SecimSertifika is -1 while adding; otherwise it holds the DataTable index of the row
			' that was double-clicked.
			If SecimSertifika <= -1 Then
				' The two leading zeros fill the table's first two columns, and the remaining
				' values are placed by position. They must follow the column order that Yeni's
				' schema query on TIK_ISEALIMSERTIFIKA produces.
				dtSertifika.Rows.Add(0, 0, txtKursSeminerAdi.Text, txtSertifikaVerenKurum.Text,
													CDate(txtSertifikaTarihi.EditValue), txtSertifikaSure.EditValue, txtSertifikaBelge.Text)
			Else
				dtSertifika(SecimSertifika)("SRTKURSAD") = txtKursSeminerAdi.Text
				dtSertifika(SecimSertifika)("SRTVERENFIRMA") = txtSertifikaVerenKurum.Text
				dtSertifika(SecimSertifika)("SRTTAR") = CDate(txtSertifikaTarihi.EditValue)
				dtSertifika(SecimSertifika)("SRTSURE") = Me.txtSertifikaSure.EditValue
				dtSertifika(SecimSertifika)("SRTAD") = Me.txtSertifikaBelge.Text
			End If
			' AcceptChanges marks every row Unchanged, so afterwards RowState no longer tells new
			' or edited rows apart.
			dtSertifika.AcceptChanges()
			' The reset returns SecimSertifika to -1, so a second click after an edit adds a new
			' row rather than editing the same one again.
			SertifikaYeni()
		Catch ex As Exception
			Msg.Hata(ex)
		End Try
	End Sub
	Private Sub GridControlSertifika_DoubleClick(sender As Object, e As EventArgs) Handles GridControlSertifika.DoubleClick
		Try
			If GridSertifika.FocusedRowHandle >= 0 Then
				' IndexOf on the focused DataRow gives the DataTable position, not the grid
				' handle, so a sorted or filtered grid still updates the right row.
				SecimSertifika = dtSertifika.Rows.IndexOf(GridSertifika.GetFocusedDataRow())
				txtKursSeminerAdi.Text = GridSertifika.GetFocusedRowCellValue("SRTKURSAD").ToString.Trim
				txtSertifikaVerenKurum.Text = GridSertifika.GetFocusedRowCellValue("SRTVERENFIRMA").ToString.Trim
				' The cell text is parsed back into a date with the current culture. Because
				' SecimSertifika is set first, an exception here still leaves that row selected as
				' the edit target.
				txtSertifikaTarihi.EditValue =
					CDate(GridSertifika.GetFocusedRowCellValue("SRTTAR").ToString.Trim)
				txtSertifikaSure.EditValue = GridSertifika.GetFocusedRowCellValue("SRTSURE").ToString.Trim
				txtSertifikaBelge.Text = GridSertifika.GetFocusedRowCellValue("SRTAD").ToString.Trim
				txtSertifikaSure.Text = GridSertifika.GetFocusedRowCellValue("SRTSURE").ToString.Trim
			End If
		Catch ex As Exception
			Msg.Hata(ex)
		End Try
	End Sub
	Private Sub btnSertifikaYeni_Click(sender As Object, e As EventArgs) Handles btnSertifikaYeni.Click
		Try
			SertifikaYeni()
		Catch ex As Exception
			Msg.Hata(ex)
		End Try
	End Sub
#End Region

#Region "Baglanti"

	Public Sub BaglantiYeni()
		Try
			txtbaglantiCBTuru.SelectedItem = Nothing
			txtBaglantiAdresi.Text = ""
			SecimBaglanti = -1
		Catch ex As Exception
			Msg.Hata(ex)
		End Try
	End Sub
	Private Sub btnBaglantiEkle_Click(sender As Object, e As EventArgs) Handles btnBaglantiEkle.Click
		Try
			' Both the contact type and the address must be present before any row is added or
			' changed.
			If txtbaglantiCBTuru.SelectedItem = Nothing Then
				Msg.Mesaj("Lütfen Bağlantı Türü Seçiniz...", True)
				txtbaglantiCBTuru.Focus()
				Exit Sub
			End If
			If txtBaglantiAdresi.Text = "" Then
				Msg.Mesaj("Lütfen Bağlantı Adresi Giriniz..", True)
				txtBaglantiAdresi.Focus()
				Exit Sub
			End If
			If SecimBaglanti <= -1 Then
				' Values are placed by position after two leading zeros, following the column
				' order of TIK_ISEALIMBAGLANTI.
				dtBaglanti.Rows.Add(0, 0, txtbaglantiCBTuru.SelectedItem, txtBaglantiAdresi.Text)
			Else
				dtBaglanti(SecimBaglanti)("BGLTUR") = txtbaglantiCBTuru.SelectedItem
				dtBaglanti(SecimBaglanti)("BGLADRES") = txtBaglantiAdresi.Text
			End If
			dtBaglanti.AcceptChanges()
			BaglantiYeni()
		Catch ex As Exception
			Msg.Hata(ex)
		End Try

	End Sub
	Private Sub GridControlBaglanti_DoubleClick(sender As Object, e As EventArgs) Handles GridControlBaglanti.DoubleClick
		Try
			If GridBaglanti.FocusedRowHandle >= 0 Then

				' Unlike the other double-click handlers, this one stores the index after loading
				' the fields. An exception while loading them leaves the previous SecimBaglanti in
				' place.
				txtbaglantiCBTuru.Text = GridBaglanti.GetFocusedRowCellValue("BGLTUR").ToString.Trim
				txtBaglantiAdresi.Text = GridBaglanti.GetFocusedRowCellValue("BGLADRES").ToString.Trim

				SecimBaglanti = dtBaglanti.Rows.IndexOf(GridBaglanti.GetFocusedDataRow())
			End If
		Catch ex As Exception
			Msg.Hata(ex)
		End Try

	End Sub
	Private Sub txtBaglantiYeni_Click(sender As Object, e As EventArgs) Handles txtBaglantiYeni.Click
		Try
			' Any exception from the reset is ignored here without a message.
			BaglantiYeni()
		Catch
		End Try
	End Sub
#End Region

#Region "Referans"


	Public Sub ReferansYeni()
		Try
			txtReferansAdiSyoadi.Text = ""
			txtReferansFiram.Text = ""
			txtReferansPozisyon.Text = ""
			txtReferansTelefonNo.Text = ""
			' -1 means the next add appends a row and the duplicate check below skips no row.
			SecimReferans = -1
		Catch ex As Exception
			Msg.Hata(ex)
		End Try
	End Sub
	Private Sub btnReferansEkle_Click(sender As Object, e As EventArgs) Handles btnReferansEkle.Click
		Try
			' Name, company and phone are required, but position may be empty.
			If txtReferansAdiSyoadi.Text = "" Then
				Msg.Mesaj("Lütfen İsim Soyisim Giriniz...", True)
				txtReferansAdiSyoadi.Focus()
				Exit Sub
			End If
			If txtReferansFiram.Text = "" Then
				Msg.Mesaj("Lütfen Firma Giriniz...", True)
				txtReferansFiram.Focus()
				Exit Sub
			End If
			If txtReferansTelefonNo.Text = "" Then
				Msg.Mesaj("Lütfen Telefon No Giriniz..", True)
				txtReferansTelefonNo.Focus()
				Exit Sub
			End If

			' The phone number acts as the uniqueness key. Each row except the one being edited (i
			' = SecimReferans) and deleted rows is compared by exact string. Example: while
			' editing row 2, keeping its own number passes, but typing row 0's number is rejected.
			For i As Integer = 0 To dtReferans.Rows.Count - 1
				If i <> SecimReferans AndAlso dtReferans.Rows(i).RowState <> DataRowState.Deleted AndAlso txtReferansTelefonNo.Text = dtReferans(i)("REFTELNO").ToString() Then
					Msg.Mesaj("Referans Daha Önce Eklenmiş..", True)
					Exit Sub
				End If
			Next
			If SecimReferans <= -1 Then
				' Positional insert after two leading zeros, following the column order of
				' TIK_ISEALIMREFERANS.
				dtReferans.Rows.Add(0, 0, txtReferansAdiSyoadi.Text, txtReferansFiram.Text, txtReferansPozisyon.Text, txtReferansTelefonNo.Text)
			Else
				dtReferans(SecimReferans)("REFADSOYAD") = txtReferansAdiSyoadi.Text
				dtReferans(SecimReferans)("REFFIRMA") = txtReferansFiram.Text
				dtReferans(SecimReferans)("REFPOZISYON") = txtReferansPozisyon.Text
				dtReferans(SecimReferans)("REFTELNO") = txtReferansTelefonNo.Text
			End If
			dtReferans.AcceptChanges()
			ReferansYeni()
		Catch ex As Exception
			Msg.Hata(ex)
		End Try

	End Sub
	Private Sub GridControlReferans_DoubleClick(sender As Object, e As EventArgs) Handles GridControlReferans.DoubleClick
		Try
			If GridReferans.FocusedRowHandle >= 0 Then
				SecimReferans = dtReferans.Rows.IndexOf(GridReferans.GetFocusedDataRow())
				txtReferansAdiSyoadi.Text = GridReferans.GetFocusedRowCellValue("REFADSOYAD").ToString.Trim
				txtReferansFiram.Text = GridReferans.GetFocusedRowCellValue("REFFIRMA").ToString.Trim
				txtReferansPozisyon.Text = GridReferans.GetFocusedRowCellValue("REFPOZISYON").ToString.Trim
				txtReferansTelefonNo.Text = GridReferans.GetFocusedRowCellValue("REFTELNO").ToString.Trim
			End If
		Catch ex As Exception
			Msg.Hata(ex)
		End Try

	End Sub
	Private Sub btnReferansYeni_Click(sender As Object, e As EventArgs) Handles btnReferansYeni.Click
		' Called without a Try block; ReferansYeni already handles its own exceptions.
		ReferansYeni()
	End Sub
#End Region

#Region "Tecrübe"


	''' <summary>
	''' Only clears the inputs and sets SecimTecrube to -1; no add or edit handler for experience
	''' rows appears here.
	''' </summary>
	Public Sub TecrubeYeni()
		Try
			txtTecrubeAyrilmaSebebi.Text = ""
			txtTecrubeDTCikisTarihi.EditValue = Nothing
			txtTecrubeDTGirisTarihi.EditValue = Nothing
			txtTecrubeGorev.Text = ""
			txtTecrubeIsyeriAdi.Text = ""
			txtTecrubeToplamCalisma.EditValue = Nothing
			txTecrubeAciklama.Text = ""
			SecimTecrube = -1
		Catch ex As Exception
			Msg.Hata(ex)
		End Try

	End Sub


#End Region

#Region "Öğrenim"


	''' <summary>
	''' Same reset pattern for education, with SecimEgitim set to -1.
	''' </summary>
	Public Sub OgrenimDurumuYeni()
		Try
			txtODurumuDTBaslamaTarihi.EditValue = Nothing
			txtODurumuDTBitisTarihi.EditValue = Nothing
			txtODurumuMezunOkul.Text = ""
			txtODurumuOkulBolum.Text = ""
			txtODurumuSehir.Text = ""
			txtODurumuNotOrtalamasi.EditValue = Nothing
			SecimEgitim = -1
		Catch ex As Exception
			Msg.Hata(ex)
		End Try

	End Sub
#End Region

#Region "YabanciDil"


	''' <summary>
	''' The three skill radio groups return to index 0 and SecimYabanciDil is set to -1.
	''' </summary>
	Public Sub YabancidilYeni()
		Try
			txtODurumuYabanciDil.Text = Nothing
			txtODurumuRBKonusma.SelectedIndex = 0
			txtODurumuRBOkuma.SelectedIndex = 0
			txtODurumuRBYazma.SelectedIndex = 0
			SecimYabanciDil = -1
		Catch ex As Exception
			Msg.Hata(ex)
		End Try

	End Sub
#End Region

#Region "Beceriler"


	''' <summary>
	''' Resets the skill inputs and sets SecimBeceriler to -1.
	''' </summary>
	Public Sub BecerilerYeni()
		Try
			txtBecerilerAdi.Text = ""
			txtBecerilerCBTipi.SelectedItem = Nothing
			txtBecerilerAciklama.Text = ""
			txtBecerilerRBDerece.SelectedIndex = 0
			SecimBeceriler = -1
		Catch ex As Exception
			Msg.Hata(ex)
		End Try

	End Sub
#End Region

	''' <summary>
	''' Must run before a new candidate is entered, because it both clears the inputs and rebuilds
	''' every detail table as empty with the right columns.
	''' </summary>
	Public Sub Yeni()
		Try
			GenelBilgiYeni()
			SertifikaYeni()
			' Closing first lets Open succeed whether the connection was left open or closed.
			If Baglan.State = ConnectionState.Open Then Baglan.Close()
			Baglan.Open()
			Dim cmd As New SqlClient.SqlCommand()
			cmd.Connection = Baglan
			' WHERE 1=0 returns no rows, but Fill still creates the columns from the result
			' schema. Islemler.IKName supplies the database name that prefixes each table.
			cmd.CommandText = "select top 1 * from " & Islemler.IKName & "..TIK_ISEALIMSERTIFIKA where 1=0"
			Dim da As New SqlClient.SqlDataAdapter(cmd)
			' Clearing the rows first drops the previous candidate's entries; Fill then adds no
			' rows of its own.
			dtSertifika.Rows.Clear()
			da.Fill(dtSertifika)
			GridControlSertifika.DataSource = dtSertifika

			BaglantiYeni()
			cmd.CommandText = "SELECT top 1 * FROM " & Islemler.IKName & "..TIK_ISEALIMBAGLANTI WHERE 1=0"
			' The adapter and every query share the same SqlCommand, so changing CommandText alone
			' is enough for the next Fill; the queries below rely on this.
			da.SelectCommand = cmd
			dtBaglanti.Rows.Clear()
			da.Fill(dtBaglanti)
			GridControlBaglanti.DataSource = dtBaglanti

			ReferansYeni()
			cmd.CommandText = "SELECT top 1 * FROM " & Islemler.IKName & "..TIK_ISEALIMREFERANS WHERE 1=0"
			da.SelectCommand = cmd
			dtReferans.Rows.Clear()
			da.Fill(dtReferans)
			GridControlReferans.DataSource = dtReferans

			TecrubeYeni()
			cmd.CommandText = "SELECT top 1 * FROM " & Islemler.IKName & "..TIK_ISEALIMTECRUBE WHERE 1=0"
			da.SelectCommand = cmd
			dtTecrube.Rows.Clear()
			da.Fill(dtTecrube)
			TecrubeGridControl.DataSource = dtTecrube

			OgrenimDurumuYeni()
			cmd.CommandText = "SELECT top 1 * FROM " & Islemler.IKName & "..TIK_ISEALIMOGRENIM WHERE 1=0"
			da.SelectCommand = cmd
			dtEgitim.Rows.Clear()
			da.Fill(dtEgitim)
			EgitimGridControl.DataSource = dtEgitim

			YabancidilYeni()
			cmd.CommandText = "SELECT top 1 * FROM " & Islemler.IKName & "..TIK_ISEALIMDIL WHERE 1=0"
			da.SelectCommand = cmd
			dtYabanciDil.Rows.Clear()
			da.Fill(dtYabanciDil)
			YabanciDilGridControl.DataSource = dtYabanciDil

			BecerilerYeni()
			cmd.CommandText = "SELECT top 1 * FROM " & Islemler.IKName & "..TIK_ISEALIMBECERI WHERE 1=0"
			da.SelectCommand = cmd
			dtBeceriler.Rows.Clear()
			da.Fill(dtBeceriler)
			BecerilerGridControl.DataSource = dtBeceriler

			' The hobby section has no reset method. AddNewRow starts an empty new row so hobbies
			' can be typed straight into the grid.
			cmd.CommandText = "SELECT top 1 * FROM " & Islemler.IKName & "..TIK_ISEALIMHOBI WHERE 1=0"
			da.SelectCommand = cmd
			dtHobiler.Rows.Clear()
			da.Fill(dtHobiler)
			HobiGridControl.DataSource = dtHobiler
			GridHobi.AddNewRow()


			' Unlike the others, this query returns real rows: each document definition with
			' DOSISEALIM = 1, sorted by DOSZORUNLULUK then DOSACIKLAMA, with SAYI set to 0 on
			' every row.
			cmd.CommandText = "SELECT DOSACIKLAMA, DOSGECTAR,DOSKOD,DOSISEALIM,
            DOSZORUNLULUK,cast(0 as INT) AS SAYI FROM " & Islemler.IKName & "..TIK_TANOZLUK WHERE DOSISEALIM = 1
            	 order BY DOSZORUNLULUK,DOSACIKLAMA"
			dtOzluk.Rows.Clear()
			da.Fill(dtOzluk)
			Me.GridControl3.DataSource = dtOzluk
			' dtOzlukAday only receives the TIK_DOKUMAN columns and is not bound to a grid here.
			dtOzlukAday.Rows.Clear()
			cmd.CommandText = "SELECT top 1 * FROM " & Islemler.IKName & "..TIK_DOKUMAN WHERE 1=0"
			da.Fill(dtOzlukAday)
			txtBasvuruTarihi.Focus()
			' Bekle becomes False only after every fill succeeds; if any step throws, it keeps its
			' earlier value.
			Bekle = False
		Catch ex As Exception
			Msg.Hata(ex)
		End Try
	End Sub

	Private Sub txtAskerlikDurumu_EditValueChanged(sender As Object, e As EventArgs) Handles txtAskerlikDurumu.EditValueChanged
		Try

			' Index 3 of the military-status list shows the deferral date. Any other index hides
			' it without clearing its value, and exceptions here are ignored.
			If txtAskerlikDurumu.SelectedIndex = 3 Then
				txtTecilTarihi.Visible = True
				lbTecilTarihi.Visible = True
			Else
				txtTecilTarihi.Visible = False
				lbTecilTarihi.Visible = False
			End If

		Catch ex As Exception

		End Try
	End Sub

	Private Sub txtRBEsDurumu_SelectedIndexChanged(sender As Object, e As EventArgs) Handles txtRBEsDurumu.SelectedIndexChanged
		' Index 1 shows the spouse occupation. Any other index clears the text before hiding it,
		' so a hidden field carries no stale value.
		If txtRBEsDurumu.SelectedIndex = 1 Then
			txtEsinizMeslegi.Visible = True
			lbEsinizinMeslegi.Visible = True
		Else
			txtEsinizMeslegi.Text = ""
			txtEsinizMeslegi.Visible = False
			lbEsinizinMeslegi.Visible = False
		End If
	End Sub

	Private Sub txtRBEhliyet_SelectedIndexChanged(sender As Object, e As EventArgs) Handles txtRBEhliyet.SelectedIndexChanged
		' Index 1 shows the licence class. Any other index clears the selection before hiding it.
		If txtRBEhliyet.SelectedIndex = 1 Then
			txtEhliyetSinifi.Visible = True
			lbEhliyet.Visible = True
		Else
			txtEhliyetSinifi.SelectedItem = Nothing
			txtEhliyetSinifi.Visible = False
			lbEhliyet.Visible = False
		End If
	End Sub
End Class
