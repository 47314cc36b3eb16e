Imports System.IO
Imports ObredexCommon

''' <summary>The card's photos, personnel-file documents and documents folder.</summary>
<Collection("Ortam")>
Public Class BelgeTestleri
    ''' <summary>
    ''' Handed in by xUnit through the constructor; its Klasor is the folder the tests write their
    ''' input files to and its Sorgu reads back what the forms saved.
    ''' </summary>
    Private ReadOnly Ortam As Ortam

    Public Sub New(ortam As Ortam)
        Me.Ortam = ortam
    End Sub

    ''' <summary>
    ''' Gives the GridView3 index of the row whose DOSKOD equals kod; Single throws when the code is
    ''' missing or listed twice, so a change in the document type list fails the test here rather
    ''' than at a later click.
    ''' </summary>
    Private Shared Function TurSatiri(frm As FrmIseAlim, kod As String) As Integer
        Return Enumerable.Range(0, frm.GridView3.DataRowCount).Single(Function(i) frm.GridView3.GetRowCellValue(i, "DOSKOD").ToString = kod)
    End Function

    <Fact>
    Public Sub Foto_YeniKartYerTutucuGosterir_SecilenResimlerEklenir_GosterilenSilinir()
        ' The third argument is checked later as the picture width, so 10 and 20 tell the two
        ' pictures apart in the assertions.
        Dim a = Resim(Ortam.Klasor, "foto-a.png", 10), b = Resim(Ortam.Klasor, "foto-b.png", 20)
        Dim frm = YeniKart()
        Try
            ' A new card holds only the ResimYok placeholder, and nothing can be deleted yet.
            Assert.Equal({Global.LanmeTec.My.Resources.Resources.ResimYok.Size}, frm.txtResim.Images.Select(Function(i) i.Size))
            Assert.False(frm.btnFotoSil.Enabled)

            Yap(Sub() frm.btnFotoEkle.PerformClick(), {}, Dosya(a, b))
            ' The picked files come after the placeholder, which stays first, hence Skip(1) before
            ' comparing the widths 10 and 20.
            Assert.Equal({10, 20}, frm.txtResim.Images.Skip(1).Select(Function(i) i.Width))
            Assert.True(frm.btnFotoSil.Enabled)

            ' The '>' button steps from the placeholder to the 10-pixel picture, so the delete
            ' that follows removes it and leaves the placeholder then the 20-pixel one, as checked
            ' below.
            Dugme(frm.txtResim, ">").PerformClick()
            frm.btnFotoSil.PerformClick()
            Assert.Equal({Global.LanmeTec.My.Resources.Resources.ResimYok.Width, 20}, frm.txtResim.Images.Select(Function(i) i.Width))
        Finally
            frm.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub OzlukDokuman_IkiBelgeEklenirKaydedilir_SayiIkiOlur_Goruntulenir()
        Dim png = Resim(Ortam.Klasor, "saglik.png", 30)
        Dim metin = Path.Combine(Ortam.Klasor, "rapor.txt")
        File.WriteAllText(metin, "rapor")
        Dim frm = YeniKart()
        Dim yeniden As FrmIseAlim = Nothing
        Try
            ' The card is saved first because the returned id is what TIK_DOKUMAN rows are tied to
            ' through DOKPERID.
            Dim id = Kaydet(frm, "Belgeli")
            frm.GridView3.FocusedRowHandle = TurSatiri(frm, "SAGLIK")
            Dim baslik = "", listelenen = 0
            ' The two Ekle clicks take the two file answers in order: the first, with no
            ' description typed, stores saglik.png under its file name and the second stores
            ' rapor.txt as Rapor, as the query below expects.
            Yap(Sub() frm.secDokuman.PerformClick(frm.secDokuman.Buttons(0)), {},
                Pencere(Of FrmDokuman)(Sub(f)
                                           baslik = f.Text
                                           f.btnEkle.PerformClick()
                                           f.txtAciklama.Text = "Rapor"
                                           f.btnEkle.PerformClick()
                                           listelenen = f.GridView1.DataRowCount
                                           f.btnKapat.PerformClick()
                                       End Sub),
                Dosya(png), Dosya(metin))
            Assert.Equal("Sağlık Raporu", baslik)
            Assert.Equal(2, listelenen)
            ' The card save is answered with two OK replies; only after it are the documents
            ' expected in TIK_DOKUMAN.
            Yap(Sub() frm.BarButtonItem1.PerformClick(), {"OK", "OK"})

            Dim dt = Ortam.Sorgu("select * from " & Islemler.IKName & "..TIK_DOKUMAN where DOKPERID = " & id & " order by DOKID")
            Assert.Equal({"saglik.png", "Rapor"}, dt.Rows.Cast(Of DataRow).Select(Function(r) r("DOKACIKLAMA").ToString))
            Assert.All(dt.Rows.Cast(Of DataRow),
                       Sub(r)
                           Assert.Equal("SAGLIK", r("DOKDOSKOD"))
                           Assert.Equal(Islemler.KulKod, r("DOKEKLEYEN"))
                           ' The expiry date DOKGECTAR is expected 365 days after today's date for
                           ' both documents.
                           Assert.Equal(Today.AddDays(365), CDate(r("DOKGECTAR")).Date)
                       End Sub)
            ' Rows are ordered by DOKID, so row 0 is the first document added and its stored bytes
            ' must equal the picture file exactly.
            Assert.Equal(File.ReadAllBytes(png), CType(dt.Rows(0)("DOKDOSYA"), Byte()))

            ' A second form loads the card by id, so the SAYI counts checked next come from the
            ' saved data and not from the first form's state.
            yeniden = YeniKart()
            yeniden.EskiIseAlim(id)
            Dim satir = TurSatiri(yeniden, "SAGLIK")
            Assert.Equal(2, CInt(yeniden.GridView3.GetRowCellValue(satir, "SAYI")))
            Assert.Equal(0, CInt(yeniden.GridView3.GetRowCellValue(TurSatiri(yeniden, "KIMLIK"), "SAYI")))

            yeniden.GridView3.FocusedRowHandle = satir
            Dim ogeler = 0, resimVar = False, ikinciResimVar = True
            ' The viewer opened from secDokuman2 has one ListBox and one PictureBox; the picture
            ' document shows an image and the text document, selected as item 1, shows none.
            Yap(Sub() yeniden.secDokuman2.PerformClick(yeniden.secDokuman2.Buttons(0)), {},
                Pencere(Of Form)(Sub(f)
                                     Dim liste = f.Controls.OfType(Of ListBox).Single()
                                     Dim resim = f.Controls.OfType(Of PictureBox).Single()
                                     ogeler = liste.Items.Count
                                     resimVar = resim.Image IsNot Nothing
                                     liste.SelectedIndex = 1
                                     ikinciResimVar = resim.Image IsNot Nothing
                                     f.Close()
                                 End Sub))
            Assert.Equal(2, ogeler)
            Assert.True(resimVar)
            Assert.False(ikinciResimVar)
        Finally
            yeniden?.Dispose()
            frm.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub OzlukDokuman_KayitsizKartta_Acilmaz_SecimsizHataGosterir_SilinenBelgeKayittanGider()
        Dim png = Resim(Ortam.Klasor, "kimlik.png", 12)
        Dim frm = YeniKart()
        Try
            Dim acildi = False
            frm.GridView3.FocusedRowHandle = TurSatiri(frm, "KIMLIK")
            ' On a card that has not been saved, the document window must not open and Yap's
            ' result must be empty.
            Assert.Empty(Yap(Sub() frm.secDokuman.PerformClick(frm.secDokuman.Buttons(0)), {},
                             Pencere(Of FrmDokuman)(Sub(f)
                                                        acildi = True
                                                        f.Close()
                                                    End Sub)))
            Assert.False(acildi)

            Dim id = Kaydet(frm, "Silinen Belge")
            ' With no type row focused, viewing shows the error and the card stays open.
            CType(frm.GridControl3.Controls(0), DataGridView).CurrentCell = Nothing
            Assert.Single(Kullanici.Yap(Sub() frm.secDokuman2.PerformClick(frm.secDokuman2.Buttons(0))))
            Assert.True(frm.Visible)

            frm.GridView3.FocusedRowHandle = TurSatiri(frm, "KIMLIK")
            ' The same png is added twice so that one of the two rows can be deleted below and one
            ' remain.
            Yap(Sub() frm.secDokuman.PerformClick(frm.secDokuman.Buttons(0)), {},
                Pencere(Of FrmDokuman)(Sub(f)
                                           f.btnEkle.PerformClick()
                                           f.btnEkle.PerformClick()
                                           f.btnKapat.PerformClick()
                                       End Sub),
                Dosya(png), Dosya(png))
            Yap(Sub() frm.BarButtonItem1.PerformClick(), {"OK", "OK"})
            ' Reloading the card on the same form brings the two saved documents back before one
            ' is deleted.
            frm.EskiIseAlim(id)

            Dim kalan = 0
            frm.GridView3.FocusedRowHandle = TurSatiri(frm, "KIMLIK")
            ' Exactly one message, answered with the single OK, is expected during the delete.
            Assert.Single(Yap(Sub() frm.secDokuman.PerformClick(frm.secDokuman.Buttons(0)), {"OK"},
                              Pencere(Of FrmDokuman)(Sub(f)
                                                         f.GridView1.FocusedRowHandle = 0
                                                         f.btnSil.PerformClick()
                                                         kalan = f.GridView1.DataRowCount
                                                         f.btnKapat.PerformClick()
                                                     End Sub)))
            Assert.Equal(1, kalan)
            Yap(Sub() frm.BarButtonItem1.PerformClick(), {"OK", "OK"})
            ' Only after the card is saved again is the deletion checked in the database: one of
            ' the two rows remains.
            Assert.Equal(1, Ortam.Sorgu("select * from " & Islemler.IKName & "..TIK_DOKUMAN where DOKPERID = " & id).Rows.Count)
        Finally
            frm.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub DokumanKlasoru_IdOlunucaGorunur_AdayKlasorundeDosyaEklenirListelenirSilinir()
        Dim ozgecmis = Resim(Ortam.Klasor, "ozgecmis.png", 16)
        Dim frm = YeniKart()
        Dim yeniden As FrmIseAlim = Nothing
        Try
            ' The documents tab is absent until the card has an id and appears once it is saved.
            Assert.DoesNotContain(frm.tabDokuman, frm.XtraTabControl1.TabPages.Cast(Of TabPage))
            Dim id = Kaydet(frm, "Klasörlü")
            Assert.Contains(frm.tabDokuman, frm.XtraTabControl1.TabPages.Cast(Of TabPage))
            ' The folder path is IseAlimPath with the id appended directly, and it must already
            ' exist right after the first save.
            Dim klasor = Islemler.Path.IseAlimPath & id
            Assert.True(Directory.Exists(klasor))
            Assert.Empty(frm.UserDocument1.Liste.Items)

            frm.XtraTabControl1.SelectedTabPage = frm.tabDokuman
            ' Pending window messages are processed so the tab selection takes effect before the
            ' button on it is clicked.
            Application.DoEvents()
            Yap(Sub() Dugme(frm.UserDocument1, "Dosya Ekle").PerformClick(), {}, Dosya(ozgecmis))
            Assert.True(File.Exists(Path.Combine(klasor, "ozgecmis.png")))
            Assert.Equal({"ozgecmis.png"}, frm.UserDocument1.Liste.Items.Cast(Of ListViewItem).Select(Function(o) o.Text))

            yeniden = YeniKart()
            yeniden.EskiIseAlim(id)
            ' The file added through the first form is listed on a freshly loaded card as well,
            ' since the list is read from the folder.
            Assert.Contains(yeniden.tabDokuman, yeniden.XtraTabControl1.TabPages.Cast(Of TabPage))
            Assert.Equal({"ozgecmis.png"}, yeniden.UserDocument1.Liste.Items.Cast(Of ListViewItem).Select(Function(o) o.Text))

            ' The delete runs on the first form while the second is still open; only the first
            ' form's list and the file on disk are checked afterwards.
            frm.UserDocument1.Liste.Items(0).Selected = True
            Yap(Sub() Dugme(frm.UserDocument1, "Sil").PerformClick(), {"OK"})
            Assert.False(File.Exists(Path.Combine(klasor, "ozgecmis.png")))
            Assert.Empty(frm.UserDocument1.Liste.Items)
        Finally
            yeniden?.Dispose()
            frm.Dispose()
        End Try
    End Sub
End Class
