Imports ObredexCommon

''' <summary>
''' The candidate's documents of one type: lists, adds and removes rows of the card's
''' dtOzlukAday; the card's Kaydet writes them to TIK_DOKUMAN.
''' </summary>
Public Class FrmDokuman
    ''' <summary>
    ''' The captions use the application name as it is when this form is created.
    ''' </summary>
    Dim Msg As New ObredexCommon.Obredex.Editors.Messages(Islemler.ApplicationName)
    ''' <summary>
    ''' The card's dtOzlukAday is shared: rows added or deleted here change that table directly, and
    ''' its RowChanged handler raises the card's flag.
    ''' </summary>
    Dim Kart As FrmIseAlim
    Dim AdayId As String
    Dim DosyaKod As String
    ''' <summary>
    ''' The number of days a new document stays valid; 0 or less leaves DOKGECTAR unset.
    ''' </summary>
    Dim GecerlilikGun As Integer
    ''' <summary>
    ''' A display copy for the grid: DOKDOSYA is replaced by its length in BOYUT, so the grid never
    ''' holds file bytes.
    ''' </summary>
    Dim dtListe As New DataTable

    Sub New(dosyaAciklama As String, _adayId As String, dosyaKod As String, gecerlilikGun As String, kart As FrmIseAlim)
        InitializeComponent()
        Text = dosyaAciklama
        AdayId = _adayId
        Me.DosyaKod = dosyaKod
        ' Val reads the leading number and ignores the rest, so "30 gün" gives 30, and empty or
        ' non-numeric text gives 0.
        Me.GecerlilikGun = CInt(Val(gecerlilikGun))
        Me.Kart = kart
        dtListe.Columns.Add("DOKID", GetType(Integer))
        dtListe.Columns.Add("DOKACIKLAMA", GetType(String))
        dtListe.Columns.Add("DOKEKLEMETAR", GetType(Date))
        dtListe.Columns.Add("DOKGECTAR", GetType(Date))
        dtListe.Columns.Add("BOYUT", GetType(Integer))
        Liste()
    End Sub

    ''' <summary>Shows the card's documents of this type.</summary>
    Sub Liste()
        dtListe.Rows.Clear()
        For Each row As DataRow In Kart.dtOzlukAday.Rows
            ' Trim lets a code stored with trailing padding match DosyaKod.
            If row("DOKDOSKOD").ToString.Trim = DosyaKod Then
                dtListe.Rows.Add(row("DOKID"), row("DOKACIKLAMA"), row("DOKEKLEMETAR"), row("DOKGECTAR"), CType(row("DOKDOSYA"), Byte()).Length)
            End If
        Next
        ' The grid is rebound to the same table after every rebuild.
        GridControl1.DataSource = dtListe
    End Sub

    ''' <summary>
    ''' Adds the file as a new document of this type. Its DOKID follows the highest one stored or
    ''' listed on the card, since the card writes DOKID as it is.
    ''' </summary>
    Public Sub DosyaEkle(dosya As String)
        Dim yeniId As Integer = 0
        Using baglanti As New SqlClient.SqlConnection(Islemler.Command.Connection.ConnectionString)
            ' The maximum is taken over the whole table, for every candidate, not only this one.
            Using cmd As New SqlClient.SqlCommand("select max(DOKID) from " & Islemler.IKName & "..TIK_DOKUMAN", baglanti)
                baglanti.Open()
                Dim enBuyuk = cmd.ExecuteScalar()
                ' An empty table returns DBNull, so numbering starts at 1.
                If Not IsDBNull(enBuyuk) Then yeniId = CInt(enBuyuk)
            End Using
        End Using
        ' Rows added on the card but not yet saved are not in the database, so the card's rows
        ' count too; for example, a stored maximum of 40 plus unsaved rows 41 and 42 gives a new
        ' id of 43.
        For Each row As DataRow In Kart.dtOzlukAday.Rows
            yeniId = Math.Max(yeniId, CInt(row("DOKID")))
        Next
        Dim simdi = Now
        Dim yeni = Kart.dtOzlukAday.NewRow()
        yeni("DOKID") = yeniId + 1
        yeni("DOKPERID") = AdayId
        yeni("DOKDOSKOD") = DosyaKod
        ' The whole file is read into memory and stored in the row.
        yeni("DOKDOSYA") = IO.File.ReadAllBytes(dosya)
        yeni("DOKEKLEMETAR") = simdi
        yeni("DOKEKLEYEN") = Islemler.KulKod
        ' For example, with GecerlilikGun 30, DOKGECTAR is 30 days after the moment the file was
        ' added.
        If GecerlilikGun > 0 Then yeni("DOKGECTAR") = simdi.AddDays(GecerlilikGun)
        ' An empty description falls back to the file name.
        yeni("DOKACIKLAMA") = If(txtAciklama.Text = "", IO.Path.GetFileName(dosya), txtAciklama.Text)
        Kart.dtOzlukAday.Rows.Add(yeni)
        ' Clearing the box keeps the next file from reusing this description.
        txtAciklama.Text = ""
        Liste()
    End Sub

    Private Sub btnEkle_Click(sender As Object, e As EventArgs) Handles btnEkle.Click
        Try
            Dim op As New OpenFileDialog
            If op.ShowDialog = DialogResult.OK Then
                DosyaEkle(op.FileName)
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnSil_Click(sender As Object, e As EventArgs) Handles btnSil.Click
        Try
            ' A negative handle means no data row is focused.
            If GridView1.FocusedRowHandle < 0 Then Exit Sub
            If Msg.Sor("Seçili Dokümanı Silmek İstediğinizden Emin Misiniz..", False) = DialogResult.OK Then
                Dim dokId = GridView1.GetFocusedRowCellValue("DOKID")
                ' The row is found by DOKID in the card's table; CInt keeps the filter value
                ' numeric.
                Kart.dtOzlukAday.Select("DOKID = " & CInt(dokId))(0).Delete()
                ' After Delete, AcceptChanges removes the row from the table entirely and also
                ' commits every other pending change in the card's table.
                Kart.dtOzlukAday.AcceptChanges()
                Liste()
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnKapat_Click(sender As Object, e As EventArgs) Handles btnKapat.Click
        Close()
    End Sub
End Class
