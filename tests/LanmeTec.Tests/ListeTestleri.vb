Imports System.IO
Imports System.Reflection
Imports ObredexCommon

''' <summary>The candidate list and its saved layout.</summary>
<Collection("Ortam")>
Public Class ListeTestleri
    ''' <summary>
    ''' Fixture from the "Ortam" collection, shared with the card tests and run one test at a time.
    ''' </summary>
    Private ReadOnly Ortam As Ortam

    Public Sub New(ortam As Ortam)
        Me.Ortam = ortam
    End Sub

    ''' <summary>
    ''' Writes a candidate straight to the table with only its required columns, bypassing the card;
    ''' the name is the only varying text.
    ''' </summary>
    Private Shared Function AdayEkle(adi As String, depId As Integer) As Integer
        Dim tablo = Islemler.IKName & "..TIK_ISEALIMADAY"
        Ortam.Sorgu("insert into " & tablo & " (ADAYTCFLAG, ADAYADI, ADAYSOYAD, ADAYCINSIYET, ADAYDOGTAR, ADAYEHLIYETFLAG, ADAYESDURUM, " &
                    "ADAYSABIKAFLAG, ADAYOZURFLAG, ADAYUCRETBEKLENTI, ADAYBASVURUDEP, ADAYVARDIYAFLAG, ADAYMESAIFLAG, ADAYSEYEHATFLAG, " &
                    "ADAYSIGARAFLAG, ADAYFIZIKENGELFLAG, ADAYKRONIKFLAG) values (1, N'" & adi & "', N'Liste', 0, '19900101', 0, 0, 0, 0, 0, " &
                    depId & ", 0, 0, 0, 0, 0, 0)")
        ' The new id is read back as max(ADAYID), which holds only while no other insert happens
        ' in between.
        Return CInt(Ortam.Sorgu("select max(ADAYID) from " & tablo).Rows(0)(0))
    End Function

    Private Shared Function AcilanKart(tikla As Action) As FrmIseAlim
        ' Lists the cards already open, runs the action and lets it finish; Single then fails
        ' unless exactly one new card appeared.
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
            ' The ids in grid order; the list must show the newest first, so the two just inserted
            ' lead.
            Dim idler = Enumerable.Range(0, frm.GridView1.DataRowCount).Select(Function(i) CInt(frm.GridView1.GetRowCellValue(i, "ADAYID"))).ToList()
            Assert.Equal(idler.OrderByDescending(Function(i) i), idler)
            Assert.Equal({yeni, eski}, idler.Take(2))
            ' Department ids are shown by name: 5 appears as "Bilgi İşlem" and 2 as "Muhasebe".
            Assert.Equal("Bilgi İşlem", frm.GridView1.GetRowCellDisplayText(0, frm.colADAYBASVURUDEP))
            Assert.Equal("Muhasebe", frm.GridView1.GetRowCellDisplayText(1, frm.colADAYBASVURUDEP))

            ' Row 1 is the older candidate; Düzenle opens the focused row, while double-clicking
            ' row 0 opens the newer one.
            frm.GridView1.FocusedRowHandle = 1
            kartlar.Add(AcilanKart(Sub() frm.btnDuzenle.PerformClick()))
            kartlar.Add(AcilanKart(Sub() CiftTikla(frm.GridControl1, 0)))
            Assert.Equal({eski.ToString, yeni.ToString}, kartlar.Select(Function(k) k.txtAdayId.Text))
            Assert.Equal({"Ayşe", "Mehmet"}, kartlar.Select(Function(k) k.txtAdi.Text))

            Dim sonraki = AdayEkle("Zeynep", 3)
            ' F5 reloads, putting the candidate inserted afterwards on top.
            Tus(frm.GridControl1, Keys.F5)
            Assert.Equal(idler.Count + 1, frm.GridView1.DataRowCount)
            Assert.Equal(sonraki, CInt(frm.GridView1.GetRowCellValue(0, "ADAYID")))

            ' A refresh whose query fails says so.
            Ortam.TabloYokken("TIK_ISEALIMADAY", Sub() Assert.Single(Kullanici.Yap(Sub() Tus(frm.GridControl1, Keys.F5))))

            ' Escape closes the list and disposes it.
            Tus(frm.GridControl1, Keys.Escape)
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
            ' The export form's "Dosyaya Kaydet" is pressed with the csv path supplied, and that
            ' path is the file read below.
            Yap(Sub() Dugme(disa, "Dosyaya Kaydet").PerformClick(), {}, Dosya(csv))

            Dim satirlar = File.ReadAllLines(csv)
            Dim basliklar = satirlar(0).Split(";"c)
            Assert.Equal({"Id", "Tc Vatandaşı", "Adı", "Soyadı"}, basliklar.Take(4))
            ' One header line plus one line per grid row, with ";" between fields.
            Assert.Equal(frm.GridView1.DataRowCount + 1, satirlar.Length)
            Dim ilk = satirlar(1).Split(";"c)
            Assert.Equal(basliklar.Length, ilk.Length)
            Assert.Equal({id.ToString, "Aktarılan"}, {ilk(0), ilk(2)})
            ' The department column is found by its header; id 4 is written by name as "Satış".
            Assert.Equal("Satış", ilk(Array.IndexOf(basliklar, "Başvurulan Departman")))
        Finally
            disa?.Dispose()
            frm.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub Secici_CubukGizli_CiftTiklamaIdyiDondurur()
        Dim id = AdayEkle("Seçilen", 1)
        ' True opens the list as a picker: no toolbar, and a double-click ends the dialog with OK
        ' and the chosen id in Iresult. Row 0 is the newest row, the one just inserted.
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
        ' The layout is stored per user code, so each user keeps their own column setup.
        Dim yerlesim = Path.Combine(Islemler.LayoutPath, Islemler.KulKod & "_FrmListAday_GridView1.xml")
        Dim frm As New FrmListAday(False)
        Try
            frm.Show()
            Application.DoEvents()
            Dim dgv = CType(frm.GridControl1.Controls(0), DataGridView)
            Dim sira = Function() dgv.Columns.Cast(Of DataGridViewColumn).OrderBy(Function(c) c.DisplayIndex).Select(Function(c) c.Name).ToList()
            Dim ilkSira = sira()
            ' Hiding, moving and widening columns as a user would, so the order afterwards must
            ' differ from the original.
            frm.colADAYESMESLEK.Visible = False ' as the header menu hides a column
            dgv.Columns("colADAYTCNO").DisplayIndex = 0
            dgv.Columns("colADAYSOYAD").Width += 100
            Dim genislik = dgv.Columns("colADAYSOYAD").Width, yeniSira = sira()
            Assert.NotEqual(ilkSira.Where(Function(c) c <> "colADAYESMESLEK"), yeniSira)
            ' Closing writes the layout file, and a new list restores the same order and width
            ' from it.
            frm.Close()
            Assert.True(File.Exists(yerlesim))

            frm = New FrmListAday(False)
            frm.Show()
            Application.DoEvents()
            dgv = CType(frm.GridControl1.Controls(0), DataGridView)
            Assert.Equal(yeniSira, sira())
            Assert.Equal(genislik, dgv.Columns("colADAYSOYAD").Width)
            ' The list is read-only: no new-row placeholder, and every column refuses edits.
            Assert.False(dgv.AllowUserToAddRows)
            Assert.All(dgv.Columns.Cast(Of DataGridViewColumn), Sub(c) Assert.True(c.ReadOnly))
        Finally
            frm.Dispose()
            ' Removing the file lets other runs start from the default layout.
            File.Delete(yerlesim)
        End Try
    End Sub
End Class
