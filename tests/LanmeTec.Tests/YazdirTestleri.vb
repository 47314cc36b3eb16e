Imports ObredexForms

''' <summary>Printing the candidate's application form.</summary>
<Collection("Ortam")>
Public Class YazdirTestleri
    Private ReadOnly Ortam As Ortam

    Public Sub New(ortam As Ortam)
        Me.Ortam = ortam
    End Sub

    <Fact>
    Public Sub Yazdir_IdBoskenDeAcilir_KayitliAdayinAdiVeTcNosuOnizlenir()
        Dim frm = YeniKart()
        Try
            Dim bosIdleAcildi = False
            ' First print happens before anything is saved, so the card has no candidate id;
            ' passing only needs the design list window to open.
            Yap(Sub() frm.BarButtonItem7.PerformClick(), {},
                Pencere(Of FrmListDizaynTip)(Sub(f)
                                                 bosIdleAcildi = True
                                                 f.Close()
                                             End Sub))
            Assert.True(bosIdleAcildi)

            ' Saving gives the card a stored candidate whose name and TC number the preview can
            ' show.
            Kaydet(frm, "Yazdırılan", "10000000146")
            Dim dizaynlar As String() = {}, satirlar As New List(Of String), onizlemeAcildi = False
            ' Expected windows are handled in order: the design list, where Önizle is pressed,
            ' then any window owned by that list, taken as the preview.
            Yap(Sub() frm.BarButtonItem7.PerformClick(), {},
                Pencere(Of FrmListDizaynTip)(Sub(f)
                                                 dizaynlar = f.Liste.Items.Cast(Of String).ToArray()
                                                 Dugme(f, "Önizle").PerformClick()
                                                 satirlar = f.Satirlar.ToList()
                                                 f.Close()
                                             End Sub),
                Pencere(Function(f) TypeOf f.Owner Is FrmListDizaynTip,
                        Sub(onizleme)
                            onizleme.Close()
                            onizlemeAcildi = True
                        End Sub))
            Assert.Equal({"İş Başvuru Formu"}, dizaynlar)
            Assert.True(onizlemeAcildi)
            Assert.Contains("ADAYADI: Yazdırılan", satirlar)
            Assert.Contains("ADAYTCNO: 10000000146", satirlar)
        Finally
            ' Dispose runs even on a failed assertion, so no card stays open for later tests in
            ' the collection.
            frm.Dispose()
        End Try
    End Sub
End Class
