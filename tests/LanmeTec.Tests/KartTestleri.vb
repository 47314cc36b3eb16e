Imports System.Globalization
Imports System.Reflection
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports ObredexCommon

''' <summary>The candidate card, driven as a user drives it.</summary>
<Collection("Ortam")>
Public Class KartTestleri
    ''' <summary>
    ''' Fixture handed in by the "Ortam" collection; xUnit runs the tests of one collection one
    ''' after another, so they share this database and folder without overlapping.
    ''' </summary>
    Private ReadOnly Ortam As Ortam
    ''' <summary>
    ''' Gives the standard question and notice texts (AskSave, Saved, AskDelete, AskNew,
    ''' AskCloseSave, Deleted) that the assertions expect the card to show.
    ''' </summary>
    Private Shared ReadOnly Msg As New Obredex.Editors.Messages("")
    ''' <summary>
    ''' Question asked by every grid row's delete button; BolumleriDoldur deletes one row in each of
    ''' seven sections, so it expects this text seven times.
    ''' </summary>
    Private Const SatirSilSorusu As String = "Seçili Satırı Silmek İstediğinizden Emin Misiniz.."

    Public Sub New(ortam As Ortam)
        Me.Ortam = ortam
    End Sub

#Region "Kullanıcının elleri"
    ''' <summary>
    ''' Fills the fields the save checks demand, in the order they are checked (name, surname, birth
    ''' date). The 1990 birth date keeps the candidate past every age question, so a save asks only
    ''' the save question.
    ''' </summary>
    Private Shared Sub Aday(frm As FrmIseAlim, adi As String)
        frm.txtAdi.Text = adi
        frm.txtSoyadi.Text = "Yılmaz"
        frm.txtdtDogumTarihi.EditValue = #5/17/1990#
        frm.txtBasvurlanDepartman.EditValue = 1
    End Sub

    ''' <summary>Clicks a button; returns the messages it showed (each answered OK).</summary>
    Private Shared Function Tikla(buton As SimpleButton) As List(Of String)
        Return Kullanici.Yap(Sub() buton.PerformClick())
    End Function

    ''' <summary>Kaydet; each question gets the next answer (OK when none is left).</summary>
    Private Shared Function Kaydet(frm As FrmIseAlim, ParamArray cevaplar As String()) As List(Of String)
        ' BarButtonItem1 is the card's save command. Answers are used in the order questions
        ' appear: Kaydet(frm, "OK", "Cancel") confirms an under-18 question and then cancels the
        ' save question.
        Return Kullanici.Yap(Sub() frm.BarButtonItem1.PerformClick(), cevaplar)
    End Function

    ''' <summary>Clicks the delete button of row satir (it asks first).</summary>
    Private Shared Sub SatirSil(view As GridView, sil As RepositoryItemButtonEdit, satir As Integer)
        ' The focused row decides which row the button removes; BolumleriDoldur relies on row 0
        ' going, so the second row becomes row 0.
        view.FocusedRowHandle = satir
        sil.PerformClick(sil.Buttons(0))
    End Sub

    ''' <summary>Enters deger into alan, then moves the focus to sonraki (alan's Leave runs).</summary>
    Private Shared Function Ayril(alan As BaseEdit, deger As Object, sonraki As Control) As List(Of String)
        ' The value goes in before any focus change, so the field's leave check sees it.
        alan.EditValue = deger
        ' Focusing the field and then the next control makes the field lose focus, which runs its
        ' Leave check; DoEvents after each step lets the form process each focus change while
        ' messages are captured.
        Return Kullanici.Yap(Sub()
                                 alan.Focus()
                                 Application.DoEvents()
                                 sonraki.Focus()
                                 Application.DoEvents()
                             End Sub)
    End Function

    Private Shared Sub HobiYaz(frm As FrmIseAlim, hobi As String)
        ' The hobby grid lives on the IseAlimHobiler tab, so that tab is brought up before its
        ' grid is touched.
        frm.IseAlimOgrenimDurumu.SelectedTabPage = frm.IseAlimHobiler
        ' The hobby GridControl hosts a plain DataGridView as its first child, and typing goes
        ' straight into it.
        Dim g = CType(frm.HobiGridControl.Controls(0), DataGridView)
        ' Editing the new-row placeholder (NewRowIndex) and ending the edit commits a fresh row,
        ' so each call appends one hobby.
        g.CurrentCell = g.Rows(g.NewRowIndex).Cells(0)
        g.BeginEdit(True)
        g.EditingControl.Text = hobi
        g.EndEdit()
        ' Lets the grid finish committing the row before the next hobby or the save.
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Fills every certificate input and presses Ekle; after a row was loaded by double-click, the
    ''' same button stores the edits into that row, as BolumleriDoldur's expected rows show.
    ''' </summary>
    Private Shared Sub SertifikaEkle(frm As FrmIseAlim, kurs As String, kurum As String, tarih As Date, sure As String, belge As String)
        frm.txtKursSeminerAdi.Text = kurs
        frm.txtSertifikaVerenKurum.Text = kurum
        frm.txtSertifikaTarihi.EditValue = tarih
        frm.txtSertifikaSure.Text = sure
        frm.txtSertifikaBelge.Text = belge
        frm.btnSertifikaEkle.PerformClick()
    End Sub

    ''' <summary>
    ''' The phone number is what duplicates are judged by:
    ''' Bolumler_KurallarTekrarVeHataliGirisiReddeder refuses a second reference with another name
    ''' but the same phone.
    ''' </summary>
    Private Shared Sub ReferansEkle(frm As FrmIseAlim, ad As String, firma As String, telefon As String)
        frm.txtReferansAdiSyoadi.Text = ad
        frm.txtReferansFiram.Text = firma
        frm.txtReferansPozisyon.Text = "Müdür"
        frm.txtReferansTelefonNo.Text = telefon
        frm.btnReferansEkle.PerformClick()
    End Sub

    ''' <summary>Fills every section: two rows each, the first deleted by its button, the other edited after a double-click; two hobbies typed.</summary>
    Private Shared Sub BolumleriDoldur(frm As FrmIseAlim)
        SertifikaEkle(frm, "Kurs A", "Kurum A", #1/15/2020#, "40", "Belge A")
        SertifikaEkle(frm, "Kurs B", "Kurum B", #2/20/2021#, "10", "Belge B")
        ' Deletes "Kurs A"; "Kurs B" moves up to row 0.
        SatirSil(frm.GridSertifika, frm.secSertifikaSil, 0)
        ' Double-clicking the remaining row loads it into the inputs; changing only the course
        ' name and pressing Ekle leaves one row, "Kurs B2|Kurum B|2021-02-20|10|Belge B", so the
        ' edit replaced the row and did not add one.
        CiftTikla(frm.GridControlSertifika, 0)
        frm.txtKursSeminerAdi.Text = "Kurs B2"
        frm.btnSertifikaEkle.PerformClick()

        ' Each inner array is a (link type, address) pair; after row 0 is deleted only the
        ' Linkedin one remains to be edited.
        For Each b In {({"GitHub", "github.com/a"}), ({"Linkedin", "linkedin.com/b"})}
            frm.txtbaglantiCBTuru.SelectedItem = b(0)
            frm.txtBaglantiAdresi.Text = b(1)
            frm.btnBaglantiEkle.PerformClick()
        Next
        SatirSil(frm.GridBaglanti, frm.secBaglantiSil, 0)
        CiftTikla(frm.GridControlBaglanti, 0)
        frm.txtBaglantiAdresi.Text = "linkedin.com/b2"
        frm.btnBaglantiEkle.PerformClick()

        ReferansEkle(frm, "Ali Veli", "Firma A", "5551112233")
        ReferansEkle(frm, "Ayşe Kaya", "Firma B", "5554445566")
        SatirSil(frm.GridReferans, frm.secReferansSil, 0)
        CiftTikla(frm.GridControlReferans, 0)
        frm.txtReferansFiram.Text = "Firma B2"
        frm.btnReferansEkle.PerformClick()

        ' k indexes the inline arrays; row k=1 (Firma Y, 2019-01-01 to 2020-06-30) is the one that
        ' survives the deletion and gets its task changed to "Kıdemli Uzman".
        For k = 0 To 1
            frm.txtTecrubeIsyeriAdi.Text = {"Firma X", "Firma Y"}(k)
            frm.txtTecrubeGorev.Text = "Uzman"
            frm.txtTecrubeDTGirisTarihi.EditValue = {#1/1/2015#, #1/1/2019#}(k)
            frm.txtTecrubeDTCikisTarihi.EditValue = {#12/31/2018#, #6/30/2020#}(k)
            ' The total is free text kept as typed, comma included, as the expected "1,5 yıl"
            ' shows.
            frm.txtTecrubeToplamCalisma.Text = {"4 yıl", "1,5 yıl"}(k)
            frm.txtTecrubeAyrilmaSebebi.Text = "Taşınma"
            frm.txTecrubeAciklama.Text = "Not"
            frm.btnTecru.PerformClick()
        Next
        SatirSil(frm.GridTecrube, frm.secTecrubeSil, 0)
        CiftTikla(frm.TecrubeGridControl, 0)
        frm.txtTecrubeGorev.Text = "Kıdemli Uzman"
        frm.btnTecru.PerformClick()

        For k = 0 To 1
            frm.txtODurumuMezunOkul.Text = {"Ankara Üni", "Ege Üni"}(k)
            frm.txtODurumuOkulBolum.Text = "Matematik"
            frm.txtODurumuSehir.SelectedItem = {"Ankara", "İzmir"}(k)
            frm.txtODurumuDTBaslamaTarihi.EditValue = #9/1/2008#
            frm.txtODurumuDTBitisTarihi.EditValue = #6/30/2012#
            ' "72.5" uses a dot and comes back from the table as a decimal that Yaz prints as
            ' 72.5.
            frm.txtODurumuNotOrtalamasi.Text = {"85", "72.5"}(k)
            frm.btnOgrenimDurumuEkle.PerformClick()
        Next
        SatirSil(frm.GridViewEgitim, frm.secEgitimSil, 0)
        CiftTikla(frm.EgitimGridControl, 0)
        frm.txtODurumuOkulBolum.Text = "Fizik"
        frm.btnOgrenimDurumuEkle.PerformClick()

        For k = 0 To 1
            frm.txtODurumuYabanciDil.SelectedItem = {"İngilizce", "Almanca"}(k)
            ' Reading level is k+1 and writing level k, so the surviving Almanca row has 2 and 1;
            ' speaking is then changed to 2, giving "Almanca|2|1|2".
            frm.txtODurumuRBOkuma.SelectedIndex = k + 1
            frm.txtODurumuRBYazma.SelectedIndex = k
            frm.txtODurumuRBKonusma.SelectedIndex = 0
            frm.btnODurumuYabanciDilEkle.PerformClick()
        Next
        SatirSil(frm.GridViewYabanciDil, frm.secYabanciDilSil, 0)
        CiftTikla(frm.YabanciDilGridControl, 0)
        frm.txtODurumuRBKonusma.SelectedIndex = 2
        frm.btnODurumuYabanciDilEkle.PerformClick()

        For k = 0 To 1
            frm.txtBecerilerCBTipi.SelectedItem = {"Bilgisayar Programları", "Makine/Teçhizat"}(k)
            frm.txtBecerilerAdi.Text = {"Excel", "Forklift"}(k)
            ' Level k+2 gives the surviving Forklift row the 3 that the expected
            ' "Makine/Teçhizat|Forklift|3|Ehliyetli" holds.
            frm.txtBecerilerRBDerece.SelectedIndex = k + 2
            frm.txtBecerilerAciklama.Text = "Açıklama"
            frm.btnBecerilerEkle.PerformClick()
        Next
        SatirSil(frm.GridBeceriler, frm.secBeceriSil, 0)
        CiftTikla(frm.BecerilerGridControl, 0)
        frm.txtBecerilerAciklama.Text = "Ehliyetli"
        frm.btnBecerilerEkle.PerformClick()

        ' No hobby is deleted; both are saved, and they come back as "Satranç;Yüzme".
        HobiYaz(frm, "Satranç")
        HobiYaz(frm, "Yüzme")
    End Sub
#End Region

#Region "Okuma"
    ''' <summary>A value as the assertions write it: dates yyyy-MM-dd, numbers invariant, NULL empty.</summary>
    Private Shared Function Yaz(deger As Object) As String
        ' Any time part is dropped, so a loaded date such as 17 May 1990 always prints as
        ' 1990-05-17.
        If TypeOf deger Is Date Then Return CDate(deger).ToString("yyyy-MM-dd")
        ' "0.##" in the invariant culture prints 25000.5D as "25000.5" and 30000D as "30000", with
        ' a dot whatever the machine's culture, and rounds to at most two decimals.
        If TypeOf deger Is Decimal Then Return CDec(deger).ToString("0.##", CultureInfo.InvariantCulture)
        ' DBNull.Value and Nothing both format as "", and Booleans as "True"/"False", which is how
        ' the cinsiyet flag shows up in row strings.
        Return String.Format(CultureInfo.InvariantCulture, "{0}", deger)
    End Function

    ''' <summary>The rows of a query, each as its values joined by "|".</summary>
    Private Shared Function Satirlar(sql As String) As List(Of String)
        ' Columns come out in the order of the select list, and rows in the order the query
        ' returns them; the tests add "order by" wherever more than one row must be compared.
        Return Ortam.Sorgu(sql).Rows.Cast(Of DataRow).Select(Function(r) String.Join("|", r.ItemArray.Select(AddressOf Yaz))).ToList()
    End Function

    ''' <summary>The rows a grid shows, each as the given fields' values joined by "|".</summary>
    Private Shared Function Satirlar(view As GridView, ParamArray alanlar As String()) As List(Of String)
        ' Row handles 0 to DataRowCount-1 cover the grid's data rows, and only the named fields
        ' are printed, in the given order. The same column list can therefore build matching
        ' strings from a table and from its grid.
        Return Enumerable.Range(0, view.DataRowCount).Select(Function(i) String.Join("|", alanlar.Select(Function(a) Yaz(view.GetRowCellValue(i, a))))).ToList()
    End Function

    Private Shared Function Ogeler(combo As ComboBoxEdit) As IEnumerable(Of String)
        ' The items are sorted so that comparisons do not depend on the order the combo lists them
        ' in; callers sort their expected lists the same way.
        Return combo.Properties.Items.Cast(Of Object).Select(Function(o) o.ToString).OrderBy(Function(s) s)
    End Function
#End Region

    <Fact>
    Public Sub Baslangic_YeniKartListeleriDoldurur()
        ' A fresh card must start with no name and no id, with its lookup lists already filled:
        ' cities in all three city combos, five departments and eight blood groups.
        Dim frm = YeniKart()
        Try
            Assert.Equal("", frm.txtAdi.Text)
            Assert.Equal("", frm.txtAdayId.Text)
            Assert.True(frm.GridView3.DataRowCount >= 4)
            Assert.Contains("Ankara", Ogeler(frm.txtDogumYeri))
            Assert.Contains("Ankara", Ogeler(frm.txtAdresil))
            Assert.Contains("Ankara", Ogeler(frm.txtODurumuSehir))
            Assert.Equal(5, CType(frm.txtBasvurlanDepartman.Properties.DataSource, DataTable).Rows.Count)
            Assert.Equal(8, frm.txtKanGurubu.Properties.Items.Count)
        Finally
            frm.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub Kaydet_YeniAdayVeSertifikalariniYazar()
        Dim frm = YeniKart()
        Try
            Aday(frm, "Kaan")
            frm.txtTCno.Text = "10000000146"
            frm.txtCinsiyet.SelectedIndex = 1
            frm.txtTelefon.Text = "5321234567"
            frm.txtBasvurlanDepartman.EditValue = 2
            frm.txtUcretBeklenti.EditValue = 25000.5D
            ' Adding a certificate to the card shows no message; nothing is written until the
            ' candidate is saved.
            Assert.Empty(Kullanici.Yap(Sub()
                                           SertifikaEkle(frm, "Excel İleri", "Halk Eğitim", #1/15/2020#, "40", "Katılım")
                                           SertifikaEkle(frm, "İlk Yardım", "Kızılay", #2/20/2021#, "16", "Sertifika")
                                       End Sub))

            ' F2 pressed in the name field asks the same two things as the save button; both are
            ' answered OK.
            Assert.Equal({Msg.AskSave, Msg.Saved}, Kullanici.Yap(Sub() Tus(frm.txtAdi, Keys.F2), "OK", "OK"))

            ' The new candidate's id is read back from the card and used to find its rows.
            Dim id = frm.txtAdayId.Text
            ' Cinsiyet index 1 is stored as True, department 2 overrides the 1 set by Aday, and
            ' the salary prints as 25000.5 through Yaz.
            Assert.Equal({"Kaan|Yılmaz|10000000146|1990-05-17|True|5321234567|2|25000.5"},
                         Satirlar("select ADAYADI, ADAYSOYAD, ADAYTCNO, ADAYDOGTAR, ADAYCINSIYET, ADAYTELNO, ADAYBASVURUDEP, ADAYUCRETBEKLENTI from TIK_ISEALIMADAY where ADAYID=" & id))
            ' Ordering by SRTID shows the certificates are stored in the order they were added.
            Assert.Equal({"Excel İleri|Halk Eğitim|2020-01-15|40|Katılım", "İlk Yardım|Kızılay|2021-02-20|16|Sertifika"},
                         Satirlar("select SRTKURSAD, SRTVERENFIRMA, SRTTAR, SRTSURE, SRTAD from TIK_ISEALIMSERTIFIKA where ADAYID=" & id & " order by SRTID"))
        Finally
            frm.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub Kaydet_EksikBilgiVeYasKurallari()
        Dim frm = YeniKart()
        Try
            ' Snapshot of all ids, compared at the end to prove none of the refused or cancelled
            ' saves inserted a row.
            Dim adaylar = Satirlar("select ADAYID from TIK_ISEALIMADAY")

            ' With nothing passed, any question would be answered OK; each check here shows only
            ' its own message.
            Assert.Equal({"Lütfen Aday İsmi Giriniz..."}, Kaydet(frm))
            frm.txtAdi.Text = "Küçük"
            Assert.Equal({"Lütfen Aday Soyadı Giriniz.."}, Kaydet(frm))
            frm.txtSoyadi.Text = "Aday"
            Assert.Equal({"Lütfen Doğum Tarihi Giriniz.."}, Kaydet(frm))

            ' Age 4 is refused outright: the single message means no save question follows.
            frm.txtdtDogumTarihi.EditValue = Today.AddYears(-4)
            Assert.Equal({"Aday Yaşı 5'den Küçük"}, Kaydet(frm))

            frm.txtdtDogumTarihi.EditValue = Today.AddYears(-10)
            ' Age 10 triggers an under-16 question; Cancel ends the save there, so it is the only
            ' message.
            Assert.StartsWith("Aday Yaşı 16'dan Küçük", Assert.Single(Kaydet(frm, "Cancel")))

            ' 16-17 asks; OK goes on to the save question (cancelled here).
            frm.txtdtDogumTarihi.EditValue = Today.AddYears(-17)
            Assert.StartsWith("Aday Yaşı 18'den Küçük", Assert.Single(Kaydet(frm, "Cancel")))
            ' Skip(1) drops the under-18 question answered OK, leaving only the save question,
            ' which Cancel declines.
            Assert.Equal(Msg.AskSave, Kaydet(frm, "OK", "Cancel").Skip(1).Single())

            Assert.Equal(adaylar, Satirlar("select ADAYID from TIK_ISEALIMADAY"))
            Assert.Equal("", frm.txtAdayId.Text)
        Finally
            frm.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub Kaydet_BolumYazilamazsaYeniAdayGeriAlinir_SonrakiKayitEkler()
        Dim frm = YeniKart()
        Try
            Aday(frm, "Geri Alınan")
            Assert.Empty(Kullanici.Yap(Sub() SertifikaEkle(frm, "Kurs", "Kurum", #3/3/2022#, "8", "Belge")))
            Dim mesajlar As List(Of String) = Nothing
            ' The certificate table is unavailable only while this save runs, so the candidate row
            ' gets written but its certificates cannot be.
            Ortam.TabloYokken("TIK_ISEALIMSERTIFIKA", Sub() mesajlar = Kaydet(frm, "OK", "OK"))
            Assert.Equal(Msg.AskSave, mesajlar(0))
            Assert.DoesNotContain(Msg.Saved, mesajlar)
            ' No Saved notice and no id on the card: the new candidate was not kept.
            Assert.Equal("", frm.txtAdayId.Text)

            ' With the table back, the same card saves, showing the certificate was still held on
            ' the card.
            Assert.Equal({Msg.AskSave, Msg.Saved}, Kaydet(frm, "OK", "OK"))
            ' "=" with a subquery needs exactly one candidate of that name, so this passes only if
            ' the failed attempt left no candidate row.
            Assert.Equal({"Kurs"}, Satirlar("select SRTKURSAD from TIK_ISEALIMSERTIFIKA where ADAYID=(select ADAYID from TIK_ISEALIMADAY where ADAYADI='Geri Alınan')"))
        Finally
            frm.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub KaydetVeYeni_KaydederVeKartiBosaltir()
        Dim frm = YeniKart()
        Try
            Aday(frm, "Sonraki")
            frm.txtCinsiyet.SelectedIndex = 1
            frm.txtCbMedeniHali.SelectedItem = "Evli"
            frm.txtAskerlikDurumu.SelectedItem = "Tecilli"
            Assert.Empty(Kullanici.Yap(Sub() SertifikaEkle(frm, "Kurs", "Kurum", #3/3/2022#, "8", "Belge")))

            ' Shift+F2 asks the same two questions as a save, then empties the card.
            Assert.Equal({Msg.AskSave, Msg.Saved}, Kullanici.Yap(Sub() Tus(frm.txtAdi, Keys.Shift Or Keys.F2)))

            ' max(ADAYID) picks the newest candidate when several share the name.
            Assert.Equal({"Kurs"}, Satirlar("select SRTKURSAD from TIK_ISEALIMSERTIFIKA where ADAYID=(select max(ADAYID) from TIK_ISEALIMADAY where ADAYADI='Sonraki')"))
            Assert.Equal("", frm.txtAdayId.Text)
            Assert.Equal("", frm.txtAdi.Text)
            Assert.Null(frm.txtdtDogumTarihi.EditValue)
            ' After clearing, gender is back at index 0, marital and military status are empty,
            ' and the deferral date is hidden.
            Assert.Equal("0|||False", String.Join("|", frm.txtCinsiyet.SelectedIndex, frm.txtCbMedeniHali.SelectedItem, frm.txtAskerlikDurumu.SelectedItem, frm.txtTecilTarihi.Visible))
            Assert.Equal(0, frm.GridSertifika.DataRowCount)
        Finally
            frm.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub Liste_SecilenAdayYuklenirVeGuncellenir()
        Dim frm = YeniKart(), frm2 As FrmIseAlim = Nothing
        Try
            Aday(frm, "Listeden")
            frm.txtCinsiyet.SelectedIndex = 1
            frm.txtBasvuruTarihi.EditValue = #3/1/2024#
            frm.txtCbMedeniHali.SelectedItem = "Evli"
            frm.txtRBEsDurumu.SelectedIndex = 1
            frm.txtEsinizMeslegi.Text = "Öğretmen"
            frm.txtRBEhliyet.SelectedIndex = 1
            frm.txtEhliyetSinifi.SelectedItem = "B"
            frm.txtAskerlikDurumu.SelectedItem = "Tecilli"
            frm.txtTecilTarihi.EditValue = #6/30/2026#
            frm.txtRBsigaraKullanimi.SelectedIndex = 1
            frm.txtKanGurubu.SelectedItem = "B Rh+"
            frm.txtBasvurlanDepartman.EditValue = 3
            frm.txtUcretBeklenti.EditValue = 30000D
            frm.txtCocukSayisi.Text = "2"
            Assert.Empty(Kullanici.Yap(Sub()
                                           SertifikaEkle(frm, "Kurs L", "Kurum L", #1/15/2020#, "10", "Belge L")
                                           ReferansEkle(frm, "Ref Bir", "Firma", "5550000001")
                                       End Sub))
            ' Answers nothing, so the save question takes OK.
            Kaydet(frm)
            Dim id = frm.txtAdayId.Text
            ' The certificate ids are kept to show the later update leaves this section's rows
            ' untouched.
            Dim sertifikaIdleri = Satirlar("select SRTID from TIK_ISEALIMSERTIFIKA where ADAYID=" & id)

            ' Liste opens the list as a picker; double-clicking the candidate's row loads it.
            frm2 = YeniKart()
            ' BarButtonItem5 opens the candidate list. The handler finds the grid row whose
            ' ADAYID, formatted by Yaz, equals the saved id, and double-clicks it.
            Assert.Empty(Ekran.Yap(Sub() frm2.BarButtonItem5.PerformClick(), {}, Pencere(Of FrmListAday)(
                Sub(liste) CiftTikla(liste.GridControl1, Enumerable.Range(0, liste.GridView1.DataRowCount).First(Function(i) Yaz(liste.GridView1.GetRowCellValue(i, "ADAYID")) = id)))))
            Assert.Equal(id, frm2.txtAdayId.Text)
            ' The dates survive the save and load round trip in yyyy-MM-dd form.
            Assert.Equal("Listeden|Yılmaz|1990-05-17|2024-03-01|2026-06-30", String.Join("|", frm2.txtAdi.Text, frm2.txtSoyadi.Text,
                         Yaz(frm2.txtdtDogumTarihi.EditValue), Yaz(frm2.txtBasvuruTarihi.EditValue), Yaz(frm2.txtTecilTarihi.EditValue)))
            Assert.Equal({1, 1, 1, 1}, {frm2.txtCinsiyet.SelectedIndex, frm2.txtRBEsDurumu.SelectedIndex, frm2.txtRBEhliyet.SelectedIndex, frm2.txtRBsigaraKullanimi.SelectedIndex})
            ' The salary saved as 30000D prints as "30000" through Yaz.
            Assert.Equal("Evli|Öğretmen|B|Tecilli|B Rh+|2|30000|3", String.Join("|", frm2.txtCbMedeniHali.SelectedItem, frm2.txtEsinizMeslegi.Text, frm2.txtEhliyetSinifi.SelectedItem,
                         frm2.txtAskerlikDurumu.SelectedItem, frm2.txtKanGurubu.SelectedItem, frm2.txtCocukSayisi.Text, Yaz(frm2.txtUcretBeklenti.EditValue), frm2.txtBasvurlanDepartman.EditValue))
            Assert.Equal({"Kurs L"}, Satirlar(frm2.GridSertifika, "SRTKURSAD"))
            Assert.Equal({"Ref Bir"}, Satirlar(frm2.GridReferans, "REFADSOYAD"))

            ' Saving again updates the row; only the edited section (references) is rewritten.
            frm2.txtAdi.Text = "Güncel"
            Assert.Empty(Kullanici.Yap(Sub() ReferansEkle(frm2, "Ref İki", "Firma", "5550000002")))
            Assert.Equal({Msg.AskSave, Msg.Saved}, Kaydet(frm2, "OK", "OK"))

            Assert.Equal({"Güncel"}, Satirlar("select ADAYADI from TIK_ISEALIMADAY where ADAYID=" & id))
            ' No row keeps the old name, so the second save updated the loaded candidate instead
            ' of inserting a new one.
            Assert.Empty(Satirlar("select ADAYID from TIK_ISEALIMADAY where ADAYADI='Listeden'"))
            Assert.Equal(sertifikaIdleri, Satirlar("select SRTID from TIK_ISEALIMSERTIFIKA where ADAYID=" & id))
            ' The old reference stays and the new one follows it in REFID order.
            Assert.Equal({"Ref Bir", "Ref İki"}, Satirlar("select REFADSOYAD from TIK_ISEALIMREFERANS where ADAYID=" & id & " order by REFID"))
        Finally
            frm.Dispose()
            frm2?.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub Sil_SecimYoksaUyarirVarsaSorupSiler()
        Dim frm = YeniKart()
        Try
            ' BarButtonItem6 deletes; with no candidate loaded it only warns.
            Assert.Equal({"Lütfen Bir Kayıt Seçiniz..."}, Kullanici.Yap(Sub() frm.BarButtonItem6.PerformClick()))

            Aday(frm, "Silinecek")
            Kaydet(frm)
            Dim id = frm.txtAdayId.Text

            ' Cancelling the delete question keeps both the table row and the loaded card.
            Assert.Equal({Msg.AskDelete}, Kullanici.Yap(Sub() frm.BarButtonItem6.PerformClick(), "Cancel"))
            Assert.Single(Satirlar("select ADAYID from TIK_ISEALIMADAY where ADAYID=" & id))
            Assert.Equal(id, frm.txtAdayId.Text)

            ' Confirming deletes the row and then clears the card.
            Assert.Equal({Msg.AskDelete, Msg.Deleted}, Kullanici.Yap(Sub() frm.BarButtonItem6.PerformClick(), "OK", "OK"))
            Assert.Empty(Satirlar("select ADAYID from TIK_ISEALIMADAY where ADAYID=" & id))
            Assert.Equal("", frm.txtAdayId.Text)
            Assert.Equal("", frm.txtAdi.Text)
        Finally
            frm.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub YeniVeKapat_DegisiklikVarsaSorar()
        Dim frm = YeniKart()
        Try
            ' On an untouched card, BarButtonItem3 (new) clears without asking.
            Assert.Empty(Kullanici.Yap(Sub() frm.BarButtonItem3.PerformClick()))

            frm.txtAdi.Text = "Yarım"
            ' Once a field has changed, the new command asks first, and Cancel keeps the typed
            ' text.
            Assert.Equal({Msg.AskNew}, Kullanici.Yap(Sub() frm.BarButtonItem3.PerformClick(), "Cancel"))
            Assert.Equal("Yarım", frm.txtAdi.Text)
            ' BarButtonItem4 closes; on a changed card it asks, and Cancel keeps the form open.
            Assert.Equal({Msg.AskCloseSave}, Kullanici.Yap(Sub() frm.BarButtonItem4.PerformClick(), "Cancel"))
            Assert.True(frm.Visible)

            Assert.Equal({Msg.AskNew}, Kullanici.Yap(Sub() frm.BarButtonItem3.PerformClick(), "OK"))
            Assert.Equal("", frm.txtAdi.Text)
            ' After the card was cleared, Escape closes it without a question.
            Assert.Empty(Kullanici.Yap(Sub() Tus(frm.txtAdi, Keys.Escape)))
            Assert.False(frm.Visible)
        Finally
            frm.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub Bolumler_EklenirSilinirDuzenlenirKaydedilirYuklenir()
        Dim frm = YeniKart()
        Try
            Aday(frm, "Bölümlü")
            ' Seven delete questions, one per section, each answered OK.
            Assert.Equal(Enumerable.Repeat(SatirSilSorusu, 7), Kullanici.Yap(Sub() BolumleriDoldur(frm)))
            Assert.Equal({Msg.AskSave, Msg.Saved}, Kaydet(frm, "OK", "OK"))

            ' Saved, Yeni, then opened again: each section's table and grid hold exactly the rows left on the card.
            Dim id = frm.txtAdayId.Text
            ' The new command empties the card, then EskiIseAlim loads the candidate back by id,
            ' so the checks below read what was stored.
            Assert.Empty(Kullanici.Yap(Sub()
                                           frm.BarButtonItem3.PerformClick()
                                           frm.EskiIseAlim(CInt(id))
                                       End Sub))
            ' Each tuple is (grid, table, columns, expected rows joined by ";"). The grids use the
            ' table column names as field names, so one column list serves both reads.
            Dim bolumler = {
                (frm.GridSertifika, "TIK_ISEALIMSERTIFIKA", "SRTKURSAD,SRTVERENFIRMA,SRTTAR,SRTSURE,SRTAD", "Kurs B2|Kurum B|2021-02-20|10|Belge B"),
                (frm.GridBaglanti, "TIK_ISEALIMBAGLANTI", "BGLTUR,BGLADRES", "Linkedin|linkedin.com/b2"),
                (frm.GridReferans, "TIK_ISEALIMREFERANS", "REFADSOYAD,REFFIRMA,REFPOZISYON,REFTELNO", "Ayşe Kaya|Firma B2|Müdür|5554445566"),
                (frm.GridTecrube, "TIK_ISEALIMTECRUBE", "TECFIRMA,TECGOREV,TECGIRTAR,TECCIKTAR,TECTOPLAMCALISMA,TECAYRILISNEDEN,TECACIK1", "Firma Y|Kıdemli Uzman|2019-01-01|2020-06-30|1,5 yıl|Taşınma|Not"),
                (frm.GridViewEgitim, "TIK_ISEALIMOGRENIM", "OGROKUL,OGROKULBOLUM,OGRIL,OGRBASTAR,OGRBITTAR,OGRNOTORT", "Ege Üni|Fizik|İzmir|2008-09-01|2012-06-30|72.5"),
                (frm.GridViewYabanciDil, "TIK_ISEALIMDIL", "DILAD,DILOKUMA,DILYAZMA,DILKONUSMA", "Almanca|2|1|2"),
                (frm.GridBeceriler, "TIK_ISEALIMBECERI", "BECERITIP,BECERIADI,BECERIDERECE,BECERIACIK", "Makine/Teçhizat|Forklift|3|Ehliyetli"),
                (frm.GridHobi, "TIK_ISEALIMHOBI", "HOBIACIK", "Satranç;Yüzme")}
            For Each b In bolumler
                Assert.Equal(b.Item4, String.Join(";", Satirlar("select " & b.Item3 & " from " & b.Item2 & " where ADAYID=" & id)))
                Assert.Equal(b.Item4, String.Join(";", Satirlar(b.Item1, b.Item3.Split(","c))))
            Next
            ' Three rows are two hobbies plus the DataGridView's new-row placeholder.
            Assert.Equal(3, CType(frm.HobiGridControl.Controls(0), DataGridView).Rows.Count)

            ' A hobby typed into the reopened card is added to the ones it shows.
            HobiYaz(frm, "Kitap")
            Assert.Equal({Msg.AskSave, Msg.Saved}, Kaydet(frm, "OK", "OK"))
            ' Kitap is added after the hobbies already stored, and they are not stored a second
            ' time.
            Assert.Equal({"Satranç", "Yüzme", "Kitap"}, Satirlar("select HOBIACIK from TIK_ISEALIMHOBI where ADAYID=" & id & " order by HOBIID"))
        Finally
            frm.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub Bolumler_KurallarTekrarVeHataliGirisiReddeder()
        Dim frm = YeniKart()
        Try
            Assert.Empty(Kullanici.Yap(Sub() ReferansEkle(frm, "Ali Veli", "Firma A", "5551112233")))
            ' Same phone, different name and firm: refused as a duplicate, so the grid keeps one
            ' row.
            Assert.Equal({"Referans Daha Önce Eklenmiş.."}, Kullanici.Yap(Sub() ReferansEkle(frm, "Başka Biri", "Firma B", "5551112233")))
            Assert.Equal(1, frm.GridReferans.DataRowCount)

            frm.txtTecrubeIsyeriAdi.Text = "Firma"
            frm.txtTecrubeGorev.Text = "Görev"
            frm.txtTecrubeDTGirisTarihi.EditValue = #3/2/2020#
            frm.txtTecrubeDTCikisTarihi.EditValue = #3/1/2020#
            ' An entry date one day after the exit date is refused and nothing is added.
            Assert.Equal({"İşe Giriş Tarihini Çıkış Tarihinden Büyük Girdiniz..."}, Tikla(frm.btnTecru))
            Assert.Equal(0, frm.GridTecrube.DataRowCount)

            frm.txtODurumuMezunOkul.Text = "Okul"
            frm.txtODurumuOkulBolum.Text = "Bölüm"
            frm.txtODurumuNotOrtalamasi.Text = "80"
            ' School, department and average are filled, but with no city chosen the row is
            ' refused.
            Assert.Equal({"Lütfen Şehir Seçiniz.."}, Tikla(frm.btnOgrenimDurumuEkle))
            Assert.Equal(0, frm.GridViewEgitim.DataRowCount)

            frm.txtODurumuYabanciDil.SelectedItem = "Almanca"
            Assert.Empty(Tikla(frm.btnODurumuYabanciDilEkle))
            frm.txtODurumuYabanciDil.SelectedItem = "Almanca"
            ' Choosing the same language again is refused.
            Assert.Equal({"Seçmiş Olduğunuz Dil Tabloda Var.."}, Tikla(frm.btnODurumuYabanciDilEkle))
            Assert.Equal(1, frm.GridViewYabanciDil.DataRowCount)

            frm.txtBecerilerCBTipi.SelectedItem = "Makine/Teçhizat"
            frm.txtBecerilerAdi.Text = "Excel"
            Assert.Empty(Tikla(frm.btnBecerilerEkle))
            frm.txtBecerilerCBTipi.SelectedItem = "Bilgisayar Programları"
            frm.txtBecerilerAdi.Text = "Excel"
            ' The type differs from the first row but the name is the same, and that is enough to
            ' refuse it here.
            Assert.Equal({"Beceri Daha Önce Eklenmiş..."}, Tikla(frm.btnBecerilerEkle))
            Assert.Equal(1, frm.GridBeceriler.DataRowCount)

            ' A row's delete button does nothing when its question is cancelled.
            Assert.Equal({SatirSilSorusu}, Kullanici.Yap(Sub() SatirSil(frm.GridReferans, frm.secReferansSil, 0), "Cancel"))
            Assert.Equal(1, frm.GridReferans.DataRowCount)
        Finally
            frm.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub Alanlar_AyrilirkenDenetlenir()
        Dim frm = YeniKart()
        Try
            ' An invalid national id is refused and the field is emptied.
            Assert.Equal({"Geçersiz TC Kimlik No ..."}, Ayril(frm.txtTCno, "12345678901", frm.txtAdi))
            Assert.Equal("", frm.txtTCno.Text)
            Assert.Empty(Ayril(frm.txtTCno, "10000000146", frm.txtAdi))
            Assert.Equal("10000000146", frm.txtTCno.Text)
            ' With txtTcFlag unchecked the number is not checked, and the same digits stay.
            frm.txtTcFlag.Checked = False
            Assert.Empty(Ayril(frm.txtTCno, "12345678901", frm.txtAdi))
            Assert.Equal("12345678901", frm.txtTCno.Text)

            ' 16 children is too many, while 15 below is accepted.
            Assert.Equal({"Çocuk Sayısını Büyük Girdiniz.."}, Ayril(frm.txtCocukSayisi, "16", frm.txtAdi))
            Assert.Equal({"Çocuk Sayısını Negatif Girdiniz.."}, Ayril(frm.txtCocukSayisi, "-1", frm.txtAdi))
            ' A negative count is reset to 0 after the message.
            Assert.Equal("0", frm.txtCocukSayisi.Text)
            Assert.Empty(Ayril(frm.txtCocukSayisi, "15", frm.txtAdi))

            Assert.Equal({"Ücreti Negatif Bir Değer Girdiniz..."}, Ayril(frm.txtUcretBeklenti, -1D, frm.txtAdi))
            ' Reset so that later leave checks do not repeat the salary message.
            frm.txtUcretBeklenti.EditValue = 0D

            ' Now, today with a time part, is accepted; tomorrow is refused.
            Assert.Empty(Ayril(frm.txtBasvuruTarihi, Now, frm.txtAdi))
            Assert.Equal({"Başvuru Tarihi Bugünden Büyük Olamaz ..."}, Ayril(frm.txtBasvuruTarihi, Today.AddDays(1), frm.txtAdi))
            frm.txtBasvuruTarihi.EditValue = Today

            ' The average field sits on this tab, which must be shown so focus can reach and leave
            ' it.
            frm.IseAlimOgrenimDurumu.SelectedTabPage = frm.XtraTabPage7
            Assert.Equal({"Ortalamayı 100'den Büyük Girdiniz.."}, Ayril(frm.txtODurumuNotOrtalamasi, "101", frm.txtODurumuMezunOkul))
            Assert.Equal({"Ortalamayı Negatif Girdiniz.."}, Ayril(frm.txtODurumuNotOrtalamasi, "-1", frm.txtODurumuMezunOkul))
            ' 100 is the largest average accepted.
            Assert.Empty(Ayril(frm.txtODurumuNotOrtalamasi, "100", frm.txtODurumuMezunOkul))
        Finally
            frm.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub Alanlar_SecimlereGoreGosterilir()
        Dim frm = YeniKart()
        Try
            For i = 0 To 3
                frm.txtAskerlikDurumu.SelectedIndex = i
                ' Only the fourth military status (index 3) shows the deferral date.
                Assert.Equal(i = 3, frm.txtTecilTarihi.Visible)
            Next

            Assert.False(frm.txtEsinizMeslegi.Visible)
            frm.txtRBEsDurumu.SelectedIndex = 1
            Assert.True(frm.txtEsinizMeslegi.Visible)
            frm.txtEsinizMeslegi.Text = "Mühendis"
            frm.txtRBEsDurumu.SelectedIndex = 0
            Assert.False(frm.txtEsinizMeslegi.Visible)
            ' Hiding the spouse occupation also empties it, so a stale value is not kept.
            Assert.Equal("", frm.txtEsinizMeslegi.Text)

            Assert.False(frm.txtEhliyetSinifi.Visible)
            frm.txtRBEhliyet.SelectedIndex = 1
            Assert.True(frm.txtEhliyetSinifi.Visible)
            frm.txtEhliyetSinifi.SelectedItem = "B"
            frm.txtRBEhliyet.SelectedIndex = 0
            Assert.False(frm.txtEhliyetSinifi.Visible)
            ' Hiding the licence class also clears its selection.
            Assert.Null(frm.txtEhliyetSinifi.SelectedItem)
        Finally
            frm.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub IlIlce_IlSecilinceIlceleriListelenir()
        Dim frm = YeniKart()
        Try
            frm.txtAdresil.SelectedItem = "Ankara"
            ' Choosing a city refills the district combo with that city's districts only; choosing
            ' another city replaces them.
            Assert.Equal({"Çankaya", "Keçiören", "Yenimahalle"}.OrderBy(Function(s) s), Ogeler(frm.txtAdresilce))
            frm.txtAdresil.SelectedItem = "İzmir"
            Assert.Equal({"Bornova", "Karşıyaka", "Konak"}.OrderBy(Function(s) s), Ogeler(frm.txtAdresilce))
            ' Changing the district list leaves the city list and its selection as they were.
            Assert.Equal(6, frm.txtAdresil.Properties.Items.Count)
            Assert.Equal("İzmir", frm.txtAdresil.SelectedItem)
        Finally
            frm.Dispose()
        End Try
    End Sub
End Class
