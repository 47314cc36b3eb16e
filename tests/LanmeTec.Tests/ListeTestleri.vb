Imports System.IO
Imports System.Reflection
Imports ObredexCommon

''' <summary>
''' Acts as a user on the windows the program opens while a step runs: message boxes through
''' Kullanici, and each expected window once as it shows (a modal one too), in the order given.
''' Mono's file dialogs are managed forms: the paths are typed into the file-name box, then Open.
''' </summary>
Friend Module Ekran
    Friend Class Beklenen
        Friend Kosul As Func(Of Form, Boolean)
        Friend Yap As Action(Of Form)
    End Class

    ''' <summary>The window of exactly type T.</summary>
    Function Pencere(Of T As Form)(yap As Action(Of T)) As Beklenen
        Return New Beklenen With {.Kosul = Function(f) f.GetType() Is GetType(T), .Yap = Sub(f) yap(CType(f, T))}
    End Function

    Function Pencere(kosul As Func(Of Form, Boolean), yap As Action(Of Form)) As Beklenen
        Return New Beklenen With {.Kosul = kosul, .Yap = yap}
    End Function

    ''' <summary>The next file dialog: the paths typed into its file-name box, then Open (Save).</summary>
    Function Dosya(ParamArray yollar As String()) As Beklenen
        Dim kutu = Function(f As Form) f.Controls.OfType(Of ComboBox).FirstOrDefault(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown)
        Return New Beklenen With {
            .Kosul = Function(f) f.AcceptButton IsNot Nothing AndAlso kutu(f) IsNot Nothing,
            .Yap = Sub(f)
                       kutu(f).Text = If(yollar.Length = 1, yollar(0), String.Join(" ", yollar.Select(Function(y) """" & y & """")))
                       f.AcceptButton.PerformClick()
                   End Sub}
    End Function

    ''' <summary>Runs islem; boxes get the answers (then OK), windows their actions. Returns the boxes' texts.</summary>
    Function Yap(islem As Action, cevaplar As String(), ParamArray pencereler As Beklenen()) As List(Of String)
        Dim bekleyen = pencereler.ToList(), gorulen As New HashSet(Of Form), hata As Exception = Nothing
        Dim zamanlayici As New Timer With {.Interval = 50}
        AddHandler zamanlayici.Tick,
            Sub()
                For Each p In bekleyen.ToList()
                    Dim frm = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Visible AndAlso Not gorulen.Contains(f) AndAlso p.Kosul(f))
                    If frm Is Nothing Then Continue For
                    bekleyen.Remove(p)
                    gorulen.Add(frm)
                    ' Acts after the tick: Mono does not fire a timer whose Tick is still running,
                    ' and the action may open a modal window that needs the next ticks.
                    frm.BeginInvoke(New Action(Sub()
                                                   Try
                                                       p.Yap(frm)
                                                   Catch ex As Exception
                                                       If hata Is Nothing Then hata = ex
                                                       frm.Close()
                                                   End Try
                                               End Sub))
                    Exit For
                Next
            End Sub
        Dim k As New Kullanici(cevaplar)
        zamanlayici.Start()
        Try
            k.Calistir(islem)
        Finally
            zamanlayici.Dispose()
        End Try
        If hata IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(hata).Throw()
        Return k.Mesajlar
    End Function

    Function Dugme(kap As Control, yazi As String) As Button
        For Each c As Control In kap.Controls
            Dim b = If(TypeOf c Is Button AndAlso c.Text = yazi, CType(c, Button), Dugme(c, yazi))
            If b IsNot Nothing Then Return b
        Next
        Return Nothing
    End Function

    Function YeniKart() As FrmIseAlim
        Dim frm As New FrmIseAlim()
        frm.Yeni()
        frm.Show()
        Application.DoEvents()
        Return frm
    End Function

    ''' <summary>Fills the card's required fields and saves it with Kaydet, answering OK, OK.</summary>
    Function Kaydet(frm As FrmIseAlim, adi As String, Optional tcNo As String = "") As Integer
        frm.txtAdi.Text = adi
        frm.txtSoyadi.Text = "Deneme"
        frm.txtTCno.Text = tcNo
        frm.txtdtDogumTarihi.EditValue = New Date(1990, 5, 17)
        frm.txtBasvurlanDepartman.EditValue = 2
        Assert.Equal(New Obredex.Editors.Messages("").Saved, Yap(Sub() frm.BarButtonItem1.PerformClick(), {"OK", "OK"}).Last())
        Return CInt(frm.txtAdayId.Text)
    End Function

    ''' <summary>A small PNG of the given width in the folder.</summary>
    Function Resim(klasor As String, ad As String, en As Integer) As String
        Dim yol = Path.Combine(klasor, ad)
        Using bmp As New Bitmap(en, 8)
            bmp.Save(yol, Imaging.ImageFormat.Png)
        End Using
        Return yol
    End Function
End Module

''' <summary>The candidate list (jobs 14, 15).</summary>
<Collection("Ortam")>
Public Class ListeTestleri
    Private ReadOnly Ortam As Ortam

    Public Sub New(ortam As Ortam)
        Me.Ortam = ortam
    End Sub

    Private Shared Function AdayEkle(adi As String, depId As Integer) As Integer
        Dim tablo = Islemler.IKName & "..TIK_ISEALIMADAY"
        Ortam.Sorgu("insert into " & tablo & " (ADAYTCFLAG, ADAYADI, ADAYSOYAD, ADAYCINSIYET, ADAYDOGTAR, ADAYEHLIYETFLAG, ADAYESDURUM, " &
                    "ADAYSABIKAFLAG, ADAYOZURFLAG, ADAYUCRETBEKLENTI, ADAYBASVURUDEP, ADAYVARDIYAFLAG, ADAYMESAIFLAG, ADAYSEYEHATFLAG, " &
                    "ADAYSIGARAFLAG, ADAYFIZIKENGELFLAG, ADAYKRONIKFLAG) values (1, N'" & adi & "', N'Liste', 0, '19900101', 0, 0, 0, 0, 0, " &
                    depId & ", 0, 0, 0, 0, 0, 0)")
        Return CInt(Ortam.Sorgu("select max(ADAYID) from " & tablo).Rows(0)(0))
    End Function

    ''' <summary>A double-click on the grid's row, as the DataGridView raises it.</summary>
    Private Shared Sub CiftTikla(grid As DevExpress.XtraGrid.GridControl, satir As Integer)
        CType(grid.MainView, DevExpress.XtraGrid.Views.Grid.GridView).FocusedRowHandle = satir
        GetType(DataGridView).GetMethod("OnCellDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).
            Invoke(grid.Controls(0), {New DataGridViewCellEventArgs(0, satir)})
    End Sub

    Private Shared Function AcilanKart(tikla As Action) As FrmIseAlim
        Dim onceki = Application.OpenForms.OfType(Of FrmIseAlim).ToList()
        tikla()
        Application.DoEvents()
        Return Application.OpenForms.OfType(Of FrmIseAlim).Except(onceki).Single()
    End Function

    <Fact>
    Public Sub Liste_EnYeniUstteDepartmanAdiyla_DuzenleVeCiftTiklamaKartiAcar_YenileKapat()
        Dim eski = AdayEkle("Ayşe", 2)
        Dim yeni = AdayEkle("Mehmet", 5)
        Dim frm As New FrmListAday(False)
        Dim kartlar As New List(Of FrmIseAlim)
        Try
            frm.Show()
            Application.DoEvents()
            Assert.True(frm.barDockControlTop.Visible)
            Dim idler = Enumerable.Range(0, frm.GridView1.DataRowCount).Select(Function(i) CInt(frm.GridView1.GetRowCellValue(i, "ADAYID"))).ToList()
            Assert.Equal(idler.OrderByDescending(Function(i) i), idler)
            Assert.Equal({yeni, eski}, idler.Take(2))
            Assert.Equal("Bilgi İşlem", frm.GridView1.GetRowCellDisplayText(0, frm.colADAYBASVURUDEP))
            Assert.Equal("Muhasebe", frm.GridView1.GetRowCellDisplayText(1, frm.colADAYBASVURUDEP))

            frm.GridView1.FocusedRowHandle = 1
            kartlar.Add(AcilanKart(Sub() frm.btnDuzenle.PerformClick()))
            kartlar.Add(AcilanKart(Sub() CiftTikla(frm.GridControl1, 0)))
            Assert.Equal({eski.ToString, yeni.ToString}, kartlar.Select(Function(k) k.txtAdayId.Text))
            Assert.Equal({"Ayşe", "Mehmet"}, kartlar.Select(Function(k) k.txtAdi.Text))

            Dim sonraki = AdayEkle("Zeynep", 3)
            frm.btnYenile.PerformClick()
            Assert.Equal(idler.Count + 1, frm.GridView1.DataRowCount)
            Assert.Equal(sonraki, CInt(frm.GridView1.GetRowCellValue(0, "ADAYID")))

            frm.btnKapat.PerformClick()
            Assert.True(frm.IsDisposed)
        Finally
            kartlar.ForEach(Sub(k) k.Dispose())
            frm.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub DisaVer_GorunenKolonBasliklariniVeSatirlariDepartmanAdiylaYazar()
        Dim id = AdayEkle("Aktarılan", 4)
        Dim csv = Path.Combine(Ortam.Klasor, "aday-listesi.csv")
        Dim frm As New FrmListAday(False)
        Dim disa As ObredexForms.FrmExport = Nothing
        Try
            frm.Show()
            Application.DoEvents()
            frm.btnDisaVer.PerformClick()
            disa = Application.OpenForms.OfType(Of ObredexForms.FrmExport).Single()
            Yap(Sub() Dugme(disa, "Dosyaya Kaydet").PerformClick(), {}, Dosya(csv))

            Dim satirlar = File.ReadAllLines(csv)
            Dim basliklar = satirlar(0).Split(";"c)
            Assert.Equal({"Id", "Tc Vatandaşı", "Adı", "Soyadı"}, basliklar.Take(4))
            Assert.Equal(frm.GridView1.DataRowCount + 1, satirlar.Length)
            Dim ilk = satirlar(1).Split(";"c)
            Assert.Equal(basliklar.Length, ilk.Length)
            Assert.Equal({id.ToString, "Aktarılan"}, {ilk(0), ilk(2)})
            Assert.Equal("Satış", ilk(Array.IndexOf(basliklar, "Başvurulan Departman")))
        Finally
            disa?.Dispose()
            frm.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub Secici_CubukGizli_CiftTiklamaIdyiDondurur()
        Dim id = AdayEkle("Seçilen", 1)
        Dim frm As New FrmListAday(True)
        Try
            Dim cubukGorunur = True, sonuc As DialogResult
            Yap(Sub() sonuc = frm.ShowDialog(), {},
                Pencere(Of FrmListAday)(Sub(f)
                                            cubukGorunur = f.barDockControlTop.Visible
                                            CiftTikla(f.GridControl1, 0)
                                        End Sub))
            Assert.False(cubukGorunur)
            Assert.Equal(DialogResult.OK, sonuc)
            Assert.Equal({id}, frm.Iresult)
        Finally
            frm.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub Yerlesim_KolonDegisikligiKullaniciyaGoreSaklanir_ListeSaltOkunur()
        Dim yerlesim = Path.Combine(Islemler.LayoutPath, Islemler.KulKod & "_FrmListAday_GridView1.xml")
        Dim frm As New FrmListAday(False)
        Try
            frm.Show()
            Application.DoEvents()
            Dim dgv = CType(frm.GridControl1.Controls(0), DataGridView)
            Dim sira = Function() dgv.Columns.Cast(Of DataGridViewColumn).OrderBy(Function(c) c.DisplayIndex).Select(Function(c) c.Name).ToList()
            Dim ilkSira = sira()
            frm.colADAYESMESLEK.Visible = False ' as the header menu hides a column
            dgv.Columns("colADAYTCNO").DisplayIndex = 0
            dgv.Columns("colADAYSOYAD").Width += 100
            Dim genislik = dgv.Columns("colADAYSOYAD").Width, yeniSira = sira()
            Assert.NotEqual(ilkSira.Where(Function(c) c <> "colADAYESMESLEK"), yeniSira)
            frm.Close()
            Assert.True(File.Exists(yerlesim))

            frm = New FrmListAday(False)
            frm.Show()
            Application.DoEvents()
            dgv = CType(frm.GridControl1.Controls(0), DataGridView)
            Assert.Equal(yeniSira, sira())
            Assert.Equal(genislik, dgv.Columns("colADAYSOYAD").Width)
            Assert.False(dgv.AllowUserToAddRows)
            Assert.All(dgv.Columns.Cast(Of DataGridViewColumn), Sub(c) Assert.True(c.ReadOnly))
        Finally
            frm.Dispose()
            File.Delete(yerlesim)
        End Try
    End Sub
End Class
