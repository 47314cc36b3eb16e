' Saves one job-candidate record from this form to the database, together with the detail sections
' the user edited. One click handler checks the required fields, sorts the candidate's age into
' bands and asks for confirmation, then opens the shared connection Baglan and starts a
' transaction that every following statement joins through a single reused command. Inside it the
' main row is either inserted, with its new identity written back into txtAdayId, or updated by
' that id; then each section whose change flag is set is rewritten by deleting the candidate's
' rows and inserting the current grid or table rows. Only after Commit are the flags cleared,
' UserDocument1.Getir called with the candidate's path and the connection closed; a failure inside
' the transaction is rolled back as one unit.
Imports System.Data.SqlClient
Imports ObredexIK.Library
Imports ObredexCommon.Islemler

Partial Public Class FrmIseAlim
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    ''' <summary>
    ''' Serves both BarButtonItem1 and BarButtonItem2, which run the same validation and save and
    ''' differ only at the end: a click on BarButtonItem2 also calls Yeni after a successful commit.
    ''' Every early Exit Sub or Return before the connection is opened leaves the database
    ''' untouched.
    ''' </summary>
    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick, BarButtonItem2.ItemClick
        ' The outer Try covers the steps outside the transaction, such as parsing the id, opening
        ' the connection and beginning the transaction; errors there are only reported, since no
        ' transaction exists yet to undo.
        Try
            ' The checks compare the raw text with an empty string, so a value made only of spaces
            ' passes; each failed check moves focus to the field in question and ends the handler.
            If txtAdi.Text = "" Then
                Msg.Mesaj("Lütfen Aday İsmi Giriniz...", True)
                txtAdi.Focus()
                Exit Sub
            End If

            If txtSoyadi.Text = "" Then
                Msg.Mesaj("Lütfen Aday Soyadı Giriniz..", True)
                txtSoyadi.Focus()

                Exit Sub
            End If
            ' The birth date is required before anything else because the age calculation on the
            ' next lines is computed from it.
            If txtdtDogumTarihi.EditValue = Nothing Then
                Msg.Mesaj("Lütfen Doğum Tarihi Giriniz..", True)
                txtdtDogumTarihi.Focus()

                Exit Sub
            End If

            ' One command object carries every statement of the save, with Parameters.Clear before
            ' each new CommandText so that no parameter from a previous statement is sent with the
            ' next one.
            Dim cmdd As SqlCommand
            Dim Tran As SqlTransaction

            Dim Tarih As New TarihFark()
            ' The Integer result is matched against the bands below; a band that is refused or not
            ' confirmed stops the handler before the connection is opened.
            Dim YasHesapla As Integer = Tarih.YasHesapla(txtdtDogumTarihi.EditValue, Now())

            ' Age bands: 18 and over continue without a prompt. Ages 16 and 17 ask for
            ' confirmation, as do ages 5 to 15. Below 5 the save is refused with no choice.
            If YasHesapla >= 18 Then
            ElseIf YasHesapla < 18 And YasHesapla >= 16 Then
                ' Only DialogResult.OK continues; any other answer returns. Example: an age of 17
                ' satisfies < 18 And >= 16, so this prompt appears, and Cancel ends the handler
                ' with nothing written.
                If Msg.Sor("Aday Yaşı 18'den Küçük 
Devam Etmek İstediğinize Emin Misiniz..", False) = Windows.Forms.DialogResult.OK Then
                Else
                    Return
                End If
            ElseIf YasHesapla < 16 And YasHesapla >= 5 Then
                ' Example: an age of 10 falls between 5 and 15 inclusive and reaches this prompt;
                ' an age of 16 never gets here because the previous branch already matched it.
                If Msg.Sor("Aday Yaşı 16'dan Küçük 
Devam Etmek İstediğinize Emin Misiniz..", False) = Windows.Forms.DialogResult.OK Then
                Else
                    Return
                End If
            ElseIf YasHesapla < 5 Then
                ' Any value below 5, negative ones included, lands here and ends the handler after
                ' the message.
                Msg.Mesaj("Aday Yaşı 5'den Küçük", True)
                Return
            End If

            ' The general save confirmation comes after the age prompt, so a candidate under 16
            ' needs two OK answers before anything is written.
            If Msg.Sor(Msg.AskSave, False) = Windows.Forms.DialogResult.OK Then
            Else
                Exit Sub
            End If

            ' adayId decides between insert and update for the whole save: an empty id box gives 0
            ' and the INSERT path, text such as "42" gives 42 and the UPDATE path. Non-numeric
            ' text makes CInt throw, which the outer handler reports before the connection is
            ' opened. The field keeps this pre-save value, so the rollback path can tell a failed
            ' insert from a failed update.
            adayId = If(txtAdayId.Text = "", 0, CInt(txtAdayId.Text))

            ' SqlConnection.Open throws on a connection that is already open, so an open shared
            ' connection is closed first and reopened on the next line.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()

            Baglan.Open()
            cmdd = New SqlCommand
            cmdd.Connection = Baglan
            ' SqlClient requires every command run on a connection with a pending local
            ' transaction to carry that transaction, so it is attached once here to the reused
            ' command and stays set for all statements below.
            Tran = Baglan.BeginTransaction()
            cmdd.Transaction = Tran

            Try
                ' Insert path, taken only when the candidate has no id yet.
                If adayId = 0 Then
                    cmdd.Parameters.Clear()
                    ' The INSERT and SELECT SCOPE_IDENTITY() run as one batch, so ExecuteScalar
                    ' returns the identity produced by this insert in this scope, not one created
                    ' elsewhere. The column list and the VALUES list must stay in the same order
                    ' when a column is added.
                    cmdd.CommandText = " INSERT INTO " & IKName & "..TIK_ISEALIMADAY(ADAYTCFLAG,ADAYADI,ADAYSOYAD,ADAYTCNO,ADAYBASVURTAR,ADAYCINSIYET,ADAYDOGTAR,
ADAYDOGYER,ADAYMEDENIHAL,ADAYEHLIYETFLAG,
ADAYEHLIYETSINIF,ADAYBASVURUSEKLI,ADAYESDURUM,ADAYESMESLEK,
ADAYCOCUKSAY,ADAYASKERLIKDURUM,
ADAYTECILTAR,ADAYSABIKAFLAG,ADAYOZURFLAG,ADAYTELNO,ADAYTELNO2,
ADAYEPOSTA,ADAYEVDURUM,ADAYADRES,ADAYUCRETBEKLENTI,ADAYBASVURUDEP,ADAYBASVURUPOZISYON,ADAYVARDIYAFLAG,ADAYMESAIFLAG,ADAYSEYEHATFLAG,
ADAYKANGRUBU,ADAYSIGARAFLAG,ADAYFIZIKENGELFLAG,ADAYGECIRHASTALIK,ADAYKRONIKFLAG,ADAYGECIRAMELIYAT,
ADAYACIK1,ADAYACIK2,ADAYACIK3,ADAYACIK4,ADAYACIK5) VALUES(
@pADAYTCFLAG,@pADAYADI,@pADAYSOYAD,@pADAYTCNO,@pADAYBASVURTAR,@pADAYCINSIYET,@pADAYDOGTAR,
@pADAYDOGYER,@pADAYMEDENIHAL,@pADAYEHLIYETFLAG,@pADAYEHLIYETSINIF,@pADAYBASVURUSEKLI,@pADAYESDURUM,@pADAYESMESLEK,
@pADAYCOCUKSAY,@pADAYASKERLIKDURUM,@pADAYTECILTAR,@pADAYSABIKAFLAG,@pADAYOZURFLAG,@pADAYTELNO,@pADAYTELNO2,
@pADAYEPOSTA,@pADAYEVDURUM,@pADAYADRES,@pADAYUCRETBEKLENTI,@pADAYBASVURUDEP,@pADAYBASVURUPOZISYON,@pADAYVARDIYAFLAG,@pADAYMESAIFLAG,@pADAYSEYEHATFLAG,
@pADAYKANGRUBU,@pADAYSIGARAFLAG,@pADAYFIZIKENGELFLAG,@pADAYGECIRHASTALIK,@pADAYKRONIKFLAG,@pADAYGECIRAMELIYAT,
@pADAYACIK1,@pADAYACIK2,@pADAYACIK3,@pADAYACIK4,@pADAYACIK5) select SCOPE_IDENTITY()"

                    ' SqlClient binds parameters by name, so the order of these calls need not
                    ' follow the column list, but each name must match a placeholder in the text.
                    ' Radio groups store their SelectedIndex, combo boxes their SelectedItem, text
                    ' boxes their Text, dates pass through Con.DateToSting and the wage
                    ' expectation through Con.DecimalToSting before SqlValue.
                    cmdd.Parameters.AddWithValue("@pADAYTCFLAG", SqlValue(txtTcFlag.EditValue))
                    cmdd.Parameters.AddWithValue("@pADAYADI", SqlValue(txtAdi.Text))
                    cmdd.Parameters.AddWithValue("@pADAYSOYAD", SqlValue(txtSoyadi.Text))
                    cmdd.Parameters.AddWithValue("@pADAYTCNO", SqlValue(txtTCno.Text))
                    cmdd.Parameters.AddWithValue("@pADAYBASVURTAR", SqlValue(Con.DateToSting(txtBasvuruTarihi.EditValue)))
                    cmdd.Parameters.AddWithValue("@pADAYCINSIYET", SqlValue(txtCinsiyet.SelectedIndex))
                    cmdd.Parameters.AddWithValue("@pADAYDOGTAR", SqlValue(Con.DateToSting(txtdtDogumTarihi.EditValue)))
                    cmdd.Parameters.AddWithValue("@pADAYDOGYER", SqlValue(txtDogumYeri.Text))
                    cmdd.Parameters.AddWithValue("@pADAYMEDENIHAL", SqlValue(txtCbMedeniHali.SelectedItem))
                    cmdd.Parameters.AddWithValue("@pADAYEHLIYETFLAG", SqlValue(txtRBEhliyet.SelectedIndex))
                    cmdd.Parameters.AddWithValue("@pADAYEHLIYETSINIF", SqlValue(txtEhliyetSinifi.SelectedItem))
                    cmdd.Parameters.AddWithValue("@pADAYBASVURUSEKLI", SqlValue(txtCBbasvuruSekli.SelectedItem))
                    cmdd.Parameters.AddWithValue("@pADAYESDURUM", SqlValue(txtRBEsDurumu.SelectedIndex))
                    cmdd.Parameters.AddWithValue("@pADAYESMESLEK", SqlValue(txtEsinizMeslegi.Text))
                    cmdd.Parameters.AddWithValue("@pADAYCOCUKSAY", SqlValue(txtCocukSayisi.Text))
                    cmdd.Parameters.AddWithValue("@pADAYASKERLIKDURUM", SqlValue(txtAskerlikDurumu.SelectedItem))
                    cmdd.Parameters.AddWithValue("@pADAYTECILTAR", SqlValue(Con.DateToSting(txtTecilTarihi.EditValue)))
                    cmdd.Parameters.AddWithValue("@pADAYSABIKAFLAG", SqlValue(txtRBsabika.SelectedIndex))
                    cmdd.Parameters.AddWithValue("@pADAYOZURFLAG", SqlValue(txtSBozlukDurumu.SelectedIndex))
                    cmdd.Parameters.AddWithValue("@pADAYTELNO", SqlValue(txtTelefon.Text))
                    cmdd.Parameters.AddWithValue("@pADAYTELNO2", SqlValue(txtTelefon2.Text))
                    cmdd.Parameters.AddWithValue("@pADAYEPOSTA", SqlValue(txtMail.Text))
                    cmdd.Parameters.AddWithValue("@pADAYEVDURUM", SqlValue(txtEviniz.SelectedItem))
                    cmdd.Parameters.AddWithValue("@pADAYADRES", SqlValue(txtAdres.Text))
                    cmdd.Parameters.AddWithValue("@pADAYUCRETBEKLENTI", SqlValue(Con.DecimalToSting(txtUcretBeklenti.EditValue)))
                    cmdd.Parameters.AddWithValue("@pADAYBASVURUDEP", SqlValue(txtBasvurlanDepartman.EditValue))
                    cmdd.Parameters.AddWithValue("@pADAYBASVURUPOZISYON", SqlValue(txtBasvurulanPozisyon.Text))
                    cmdd.Parameters.AddWithValue("@pADAYVARDIYAFLAG", SqlValue(txtRBVardiya.SelectedIndex))
                    cmdd.Parameters.AddWithValue("@pADAYMESAIFLAG", SqlValue(txtRBfazlaMesai.SelectedIndex))
                    cmdd.Parameters.AddWithValue("@pADAYSEYEHATFLAG", SqlValue(txtRBseyehatEngeli.SelectedIndex))
                    cmdd.Parameters.AddWithValue("@pADAYKANGRUBU", SqlValue(txtKanGurubu.SelectedItem))
                    cmdd.Parameters.AddWithValue("@pADAYSIGARAFLAG", SqlValue(txtRBsigaraKullanimi.SelectedIndex))
                    cmdd.Parameters.AddWithValue("@pADAYFIZIKENGELFLAG", SqlValue(txtRBfizikselEngel.SelectedIndex))
                    cmdd.Parameters.AddWithValue("@pADAYGECIRHASTALIK", SqlValue(txtGecirilenHastalik.Text))
                    cmdd.Parameters.AddWithValue("@pADAYKRONIKFLAG", SqlValue(txtRBkronikRahatsizlik.SelectedIndex))
                    cmdd.Parameters.AddWithValue("@pADAYGECIRAMELIYAT", SqlValue(txtGecirilenAmeliyatlar.Text))
                    cmdd.Parameters.AddWithValue("@pADAYACIK1", SqlValue(txtAciklama1.Text))
                    cmdd.Parameters.AddWithValue("@pADAYACIK2", SqlValue(txtAciklama2.Text))
                    cmdd.Parameters.AddWithValue("@pADAYACIK3", SqlValue(txtAciklama3.Text))
                    cmdd.Parameters.AddWithValue("@pADAYACIK4", SqlValue(txtAciklama4.Text))
                    cmdd.Parameters.AddWithValue("@pADAYACIK5", SqlValue(txtAciklama5.Text))

                    ' The new identity is written into txtAdayId here, so every child statement
                    ' below, which reads txtAdayId.Text, links to this row, and a later save of
                    ' the same candidate takes the update path. adayId itself is left at 0.
                    txtAdayId.Text = CStr(cmdd.ExecuteScalar())
                Else
                    ' Update path: the same columns are rewritten from the form, and the row is
                    ' found by the id held in txtAdayId.
                    cmdd.Parameters.Clear()
                    ' Every column is set from the form, not only the changed ones, so a field the
                    ' user cleared is written back cleared.
                    cmdd.CommandText = "UPDATE " & IKName & "..TIK_ISEALIMADAY SET 
ADAYTCFLAG=@pADAYTCFLAG,
ADAYADI=@pADAYADI,
ADAYSOYAD=@pADAYSOYAD,
ADAYTCNO=@pADAYTCNO,
ADAYBASVURTAR=@pADAYBASVURTAR,
ADAYCINSIYET=@pADAYCINSIYET,
ADAYDOGTAR=@pADAYDOGTAR,
ADAYDOGYER=@pADAYDOGYER,
ADAYMEDENIHAL = @pADAYMEDENIHAL,
ADAYEHLIYETFLAG = @pADAYEHLIYETFLAG,
ADAYEHLIYETSINIF = @pADAYEHLIYETSINIF,
ADAYBASVURUSEKLI = @pADAYBASVURUSEKLI,
ADAYESDURUM = @pADAYESDURUM,
ADAYESMESLEK = @pADAYESMESLEK,
ADAYCOCUKSAY = @pADAYCOCUKSAY,
ADAYASKERLIKDURUM = @pADAYASKERLIKDURUM,
ADAYTECILTAR = @pADAYTECILTAR,
ADAYSABIKAFLAG = @pADAYSABIKAFLAG,
ADAYOZURFLAG  = @pADAYOZURFLAG,
ADAYTELNO = @pADAYTELNO,
ADAYTELNO2 = @pADAYTELNO2,
ADAYEPOSTA = @pADAYEPOSTA,
ADAYEVDURUM = @pADAYEVDURUM,
ADAYADRES = @pADAYADRES,
ADAYUCRETBEKLENTI = @pADAYUCRETBEKLENTI,
ADAYBASVURUDEP = @pADAYBASVURUDEP,
ADAYBASVURUPOZISYON = @pADAYBASVURUPOZISYON,
ADAYVARDIYAFLAG = @pADAYVARDIYAFLAG,
ADAYMESAIFLAG = @pADAYMESAIFLAG,
ADAYSEYEHATFLAG = @pADAYSEYEHATFLAG,
ADAYKANGRUBU = @pADAYKANGRUBU,
ADAYSIGARAFLAG = @pADAYSIGARAFLAG,
ADAYFIZIKENGELFLAG = @pADAYFIZIKENGELFLAG,
ADAYGECIRHASTALIK = @pADAYGECIRHASTALIK,
ADAYKRONIKFLAG = @pADAYKRONIKFLAG,
ADAYGECIRAMELIYAT = @pADAYGECIRAMELIYAT,
ADAYACIK1 = @pADAYACIK1,
ADAYACIK2 = @pADAYACIK2,
ADAYACIK3 = @pADAYACIK3,
ADAYACIK4 = @pADAYACIK4,
ADAYACIK5 = @pADAYACIK5
WHERE ADAYID = @pADAYID"
                    ' These bindings repeat the insert list one for one; a column added to one
                    ' statement has to be added to both, plus @pADAYID, which only the update
                    ' uses.
                    cmdd.Parameters.AddWithValue("@pADAYTCFLAG", SqlValue(txtTcFlag.EditValue))
                    cmdd.Parameters.AddWithValue("@pADAYADI", SqlValue(txtAdi.Text))
                    cmdd.Parameters.AddWithValue("@pADAYSOYAD", SqlValue(txtSoyadi.Text))
                    cmdd.Parameters.AddWithValue("@pADAYTCNO", SqlValue(txtTCno.Text))
                    cmdd.Parameters.AddWithValue("@pADAYBASVURTAR", SqlValue(Con.DateToSting(txtBasvuruTarihi.EditValue)))
                    cmdd.Parameters.AddWithValue("@pADAYCINSIYET", SqlValue(txtCinsiyet.SelectedIndex))
                    cmdd.Parameters.AddWithValue("@pADAYDOGTAR", SqlValue(Con.DateToSting(txtdtDogumTarihi.EditValue)))
                    cmdd.Parameters.AddWithValue("@pADAYDOGYER", SqlValue(txtDogumYeri.Text))
                    cmdd.Parameters.AddWithValue("@pADAYMEDENIHAL", SqlValue(txtCbMedeniHali.SelectedItem))
                    cmdd.Parameters.AddWithValue("@pADAYEHLIYETFLAG", SqlValue(txtRBEhliyet.SelectedIndex))
                    cmdd.Parameters.AddWithValue("@pADAYEHLIYETSINIF", SqlValue(txtEhliyetSinifi.SelectedItem))
                    cmdd.Parameters.AddWithValue("@pADAYBASVURUSEKLI", SqlValue(txtCBbasvuruSekli.SelectedItem))
                    cmdd.Parameters.AddWithValue("@pADAYESDURUM", SqlValue(txtRBEsDurumu.SelectedIndex))
                    cmdd.Parameters.AddWithValue("@pADAYESMESLEK", SqlValue(txtEsinizMeslegi.Text))
                    cmdd.Parameters.AddWithValue("@pADAYCOCUKSAY", SqlValue(txtCocukSayisi.Text))
                    cmdd.Parameters.AddWithValue("@pADAYASKERLIKDURUM", SqlValue(txtAskerlikDurumu.SelectedItem))
                    cmdd.Parameters.AddWithValue("@pADAYTECILTAR", SqlValue(Con.DateToSting(txtTecilTarihi.EditValue)))
                    cmdd.Parameters.AddWithValue("@pADAYSABIKAFLAG", SqlValue(txtRBsabika.SelectedIndex))
                    cmdd.Parameters.AddWithValue("@pADAYOZURFLAG", SqlValue(txtSBozlukDurumu.SelectedIndex))
                    cmdd.Parameters.AddWithValue("@pADAYTELNO", SqlValue(txtTelefon.Text))
                    cmdd.Parameters.AddWithValue("@pADAYTELNO2", SqlValue(txtTelefon2.Text))
                    cmdd.Parameters.AddWithValue("@pADAYEPOSTA", SqlValue(txtMail.Text))
                    cmdd.Parameters.AddWithValue("@pADAYEVDURUM", SqlValue(txtEviniz.SelectedItem))
                    cmdd.Parameters.AddWithValue("@pADAYADRES", SqlValue(txtAdres.Text))
                    cmdd.Parameters.AddWithValue("@pADAYUCRETBEKLENTI", SqlValue(Con.DecimalToSting(txtUcretBeklenti.EditValue)))
                    cmdd.Parameters.AddWithValue("@pADAYBASVURUDEP", SqlValue(txtBasvurlanDepartman.EditValue))
                    cmdd.Parameters.AddWithValue("@pADAYBASVURUPOZISYON", SqlValue(txtBasvurulanPozisyon.Text))
                    cmdd.Parameters.AddWithValue("@pADAYVARDIYAFLAG", SqlValue(txtRBVardiya.SelectedIndex))
                    cmdd.Parameters.AddWithValue("@pADAYMESAIFLAG", SqlValue(txtRBfazlaMesai.SelectedIndex))
                    cmdd.Parameters.AddWithValue("@pADAYSEYEHATFLAG", SqlValue(txtRBseyehatEngeli.SelectedIndex))
                    cmdd.Parameters.AddWithValue("@pADAYKANGRUBU", SqlValue(txtKanGurubu.SelectedItem))
                    cmdd.Parameters.AddWithValue("@pADAYSIGARAFLAG", SqlValue(txtRBsigaraKullanimi.SelectedIndex))
                    cmdd.Parameters.AddWithValue("@pADAYFIZIKENGELFLAG", SqlValue(txtRBfizikselEngel.SelectedIndex))
                    cmdd.Parameters.AddWithValue("@pADAYGECIRHASTALIK", SqlValue(txtGecirilenHastalik.Text))
                    cmdd.Parameters.AddWithValue("@pADAYKRONIKFLAG", SqlValue(txtRBkronikRahatsizlik.SelectedIndex))
                    cmdd.Parameters.AddWithValue("@pADAYGECIRAMELIYAT", SqlValue(txtGecirilenAmeliyatlar.Text))
                    cmdd.Parameters.AddWithValue("@pADAYACIK1", SqlValue(txtAciklama1.Text))
                    cmdd.Parameters.AddWithValue("@pADAYACIK2", SqlValue(txtAciklama2.Text))
                    cmdd.Parameters.AddWithValue("@pADAYACIK3", SqlValue(txtAciklama3.Text))
                    cmdd.Parameters.AddWithValue("@pADAYACIK4", SqlValue(txtAciklama4.Text))
                    cmdd.Parameters.AddWithValue("@pADAYACIK5", SqlValue(txtAciklama5.Text))
                    cmdd.Parameters.AddWithValue("@pADAYID", SqlValue(txtAdayId.Text))
                    ' The number of affected rows is not read, so the detail sections below run
                    ' whatever it is.
                    cmdd.ExecuteNonQuery()
                End If

                ' Each detail section follows one pattern: if its flag is set, all rows for this
                ' candidate are deleted and the current grid rows are inserted in grid order;
                ' sections whose flag is not set keep their stored rows. Because all of this
                ' shares the transaction, a failure in any insert also undoes the matching delete.
                ' Example: three certificate rows in the grid and five stored rows give three
                ' stored rows after commit.
                If SertifikaDegisiklik = True Then
                    'sertifika
                    cmdd.Parameters.Clear()
                    cmdd.CommandText = "delete from " & IKName & "..TIK_ISEALIMSERTIFIKA WHERE ADAYID=@pADAYID"
                    cmdd.Parameters.AddWithValue("@pADAYID", SqlValue(txtAdayId.Text))
                    cmdd.ExecuteNonQuery()

                    ' DataRowCount - 1 is -1 for an empty grid, so the loop does not run and a
                    ' grid the user emptied leaves no rows stored for the candidate.
                    For i As Integer = 0 To GridSertifika.DataRowCount - 1
                        cmdd.Parameters.Clear()
                        cmdd.CommandText = "INSERT INTO " & IKName & "..TIK_ISEALIMSERTIFIKA(ADAYID,SRTKURSAD,
SRTVERENFIRMA,SRTTAR,SRTSURE,SRTAD) VALUES(@pADAYID,@pSRTKURSAD,@pSRTVERENFIRMA,
@pSRTTAR,@pSRTSURE,@pSRTAD)"

                        cmdd.Parameters.AddWithValue("@pADAYID", SqlValue(txtAdayId.Text))
                        ' Each cell goes through ToString before SqlValue, so the value sent is
                        ' the cell's text form.
                        cmdd.Parameters.AddWithValue("@pSRTKURSAD", SqlValue(GridSertifika.GetRowCellValue(i, "SRTKURSAD").ToString))
                        cmdd.Parameters.AddWithValue("@pSRTVERENFIRMA", SqlValue(GridSertifika.GetRowCellValue(i, "SRTVERENFIRMA").ToString))
                        ' The certificate date cell is turned into text first and then passed
                        ' through Con.DateToSting, the same helper used for the date editors on
                        ' the main form.
                        cmdd.Parameters.AddWithValue("@pSRTTAR", SqlValue(Con.DateToSting(GridSertifika.GetRowCellValue(i, "SRTTAR").ToString)))
                        cmdd.Parameters.AddWithValue("@pSRTSURE", SqlValue(GridSertifika.GetRowCellValue(i, "SRTSURE").ToString))
                        cmdd.Parameters.AddWithValue("@pSRTAD", SqlValue(GridSertifika.GetRowCellValue(i, "SRTAD").ToString))
                        cmdd.ExecuteNonQuery()
                    Next
                End If

                ' Link rows carry BGLTUR and BGLADRES from GridBaglanti, keyed by the same
                ' candidate id as every other section.
                If BaglantiDegisiklik = True Then
                    'baglanti
                    cmdd.Parameters.Clear()
                    cmdd.CommandText = "delete from " & IKName & "..TIK_ISEALIMBAGLANTI WHERE ADAYID=@pADAYID"
                    cmdd.Parameters.AddWithValue("@pADAYID", SqlValue(txtAdayId.Text))
                    cmdd.ExecuteNonQuery()

                    For i As Integer = 0 To GridBaglanti.DataRowCount - 1

                        cmdd.Parameters.Clear()
                        cmdd.CommandText = " 
                     INSERT INTO " & IKName & "..TIK_ISEALIMBAGLANTI(ADAYID,BGLTUR,BGLADRES) 
                        VALUES(@pADAYID,
                        @pBGLTUR,
                        @pBGLADRES) "
                        cmdd.Parameters.AddWithValue("@pADAYID", SqlValue(txtAdayId.Text))
                        cmdd.Parameters.AddWithValue("@pBGLTUR", SqlValue(GridBaglanti.GetRowCellValue(i, "BGLTUR").ToString))
                        cmdd.Parameters.AddWithValue("@pBGLADRES", SqlValue(GridBaglanti.GetRowCellValue(i, "BGLADRES").ToString))

                        cmdd.ExecuteNonQuery()
                    Next
                End If

                ' References are rewritten the same way from GridReferans, with four text columns
                ' per row.
                If ReferansDegisiklik = True Then
                    'referans
                    cmdd.Parameters.Clear()
                    cmdd.CommandText = "delete from " & IKName & "..TIK_ISEALIMREFERANS WHERE ADAYID=@pADAYID"
                    cmdd.Parameters.AddWithValue("@pADAYID", SqlValue(txtAdayId.Text))
                    cmdd.ExecuteNonQuery()

                    For i As Integer = 0 To GridReferans.DataRowCount - 1
                        cmdd.Parameters.Clear()
                        cmdd.CommandText = " 
                    INSERT INTO " & IKName & "..TIK_ISEALIMREFERANS(ADAYID,REFADSOYAD,REFFIRMA,REFPOZISYON,REFTELNO) 
                       VALUES(@pADAYID,
                       @pREFADSOYAD,
                       @pREFFIRMA,
                       @pREFPOZISYON,
                       @pREFTELNO)"
                        cmdd.Parameters.AddWithValue("@pADAYID", SqlValue(txtAdayId.Text))
                        cmdd.Parameters.AddWithValue("@pREFADSOYAD", SqlValue(GridReferans.GetRowCellValue(i, "REFADSOYAD").ToString))
                        cmdd.Parameters.AddWithValue("@pREFFIRMA", SqlValue(GridReferans.GetRowCellValue(i, "REFFIRMA").ToString))
                        cmdd.Parameters.AddWithValue("@pREFPOZISYON", SqlValue(GridReferans.GetRowCellValue(i, "REFPOZISYON").ToString))
                        cmdd.Parameters.AddWithValue("@pREFTELNO", SqlValue(GridReferans.GetRowCellValue(i, "REFTELNO").ToString))
                        cmdd.ExecuteNonQuery()
                    Next
                End If

                ' Experience rows have two date columns, TECGIRTAR and TECCIKTAR, each passed
                ' through Con.DateToSting; the other columns are stored as the text of their grid
                ' cells.
                If TecrubeDegisiklik = True Then

                    'tecrube
                    cmdd.Parameters.Clear()
                    cmdd.CommandText = "delete from " & IKName & "..TIK_ISEALIMTECRUBE WHERE ADAYID=@pADAYID"
                    cmdd.Parameters.AddWithValue("@pADAYID", SqlValue(txtAdayId.Text))
                    cmdd.ExecuteNonQuery()

                    For i As Integer = 0 To GridTecrube.DataRowCount - 1
                        cmdd.Parameters.Clear()
                        cmdd.CommandText = "  
                   INSERT INTO " & IKName & "..TIK_ISEALIMTECRUBE(ADAYID,TECFIRMA,TECGOREV,TECGIRTAR,TECCIKTAR,TECTOPLAMCALISMA,TECAYRILISNEDEN,TECACIK1) 
                        VALUES(@pADAYID,
                       @pTECFIRMA,
                       @pTECGOREV,
                       @pTECGIRTAR,
                       @pTECCIKTAR,
                       @pTECTOPLAMCALISMA,
                       @pTECAYRILISNEDEN,
                       @pTECACIK1)"
                        cmdd.Parameters.AddWithValue("@pADAYID", SqlValue(txtAdayId.Text))
                        cmdd.Parameters.AddWithValue("@pTECFIRMA", SqlValue(GridTecrube.GetRowCellValue(i, "TECFIRMA").ToString))
                        cmdd.Parameters.AddWithValue("@pTECGOREV", SqlValue(GridTecrube.GetRowCellValue(i, "TECGOREV").ToString))
                        cmdd.Parameters.AddWithValue("@pTECGIRTAR", SqlValue(Con.DateToSting(GridTecrube.GetRowCellValue(i, "TECGIRTAR").ToString)))
                        cmdd.Parameters.AddWithValue("@pTECCIKTAR", SqlValue(Con.DateToSting(GridTecrube.GetRowCellValue(i, "TECCIKTAR").ToString)))
                        cmdd.Parameters.AddWithValue("@pTECTOPLAMCALISMA", SqlValue(GridTecrube.GetRowCellValue(i, "TECTOPLAMCALISMA").ToString))
                        cmdd.Parameters.AddWithValue("@pTECAYRILISNEDEN", SqlValue(GridTecrube.GetRowCellValue(i, "TECAYRILISNEDEN").ToString))
                        cmdd.Parameters.AddWithValue("@pTECACIK1", SqlValue(GridTecrube.GetRowCellValue(i, "TECACIK1").ToString))
                        cmdd.ExecuteNonQuery()
                    Next
                End If

                ' Hobby rows hold a single text column besides the candidate id.
                If HobilerDegisiklik = True Then

                    'hobiler
                    cmdd.Parameters.Clear()
                    cmdd.CommandText = "delete from " & IKName & "..TIK_ISEALIMHOBI WHERE ADAYID=@pADAYID"
                    cmdd.Parameters.AddWithValue("@pADAYID", SqlValue(txtAdayId.Text))
                    cmdd.ExecuteNonQuery()

                    For i As Integer = 0 To GridHobi.DataRowCount - 1
                        cmdd.Parameters.Clear()
                        cmdd.CommandText = "INSERT INTO " & IKName & "..TIK_ISEALIMHOBI(ADAYID,HOBIACIK) VALUES(@pADAYID,@pHOBIACIK)"
                        cmdd.Parameters.AddWithValue("@pADAYID", SqlValue(txtAdayId.Text))
                        cmdd.Parameters.AddWithValue("@pHOBIACIK", SqlValue(GridHobi.GetRowCellValue(i, "HOBIACIK").ToString))
                        cmdd.ExecuteNonQuery()
                    Next
                End If

                ' Education rows come from GridViewEgitim; their two date columns go through
                ' Con.DateToSting and OGRNOTORT through Con.DecimalToSting, as the main wage field
                ' does.
                If EgitimDegisiklik = True Then

                    'egitim
                    cmdd.Parameters.Clear()
                    cmdd.CommandText = "delete from " & IKName & "..TIK_ISEALIMOGRENIM WHERE ADAYID=@pADAYID"
                    cmdd.Parameters.AddWithValue("@pADAYID", SqlValue(txtAdayId.Text))
                    cmdd.ExecuteNonQuery()

                    For i As Integer = 0 To GridViewEgitim.DataRowCount - 1
                        cmdd.Parameters.Clear()
                        cmdd.CommandText = "INSERT INTO " & IKName & "..TIK_ISEALIMOGRENIM(ADAYID,OGROKUL,OGROKULBOLUM,OGRIL,OGRBASTAR,OGRBITTAR,OGRNOTORT) 
                            VALUES(
                        @pADAYID,
                        @pOGROKUL,
                        @pOGROKULBOLUM,
                        @pOGRIL,
                        @pOGRBASTAR,
                        @pOGRBITTAR,
                        @pOGRNOTORT)"
                        cmdd.Parameters.AddWithValue("@pADAYID", SqlValue(txtAdayId.Text))
                        cmdd.Parameters.AddWithValue("@pOGROKUL", SqlValue(GridViewEgitim.GetRowCellValue(i, "OGROKUL").ToString))
                        cmdd.Parameters.AddWithValue("@pOGROKULBOLUM", SqlValue(GridViewEgitim.GetRowCellValue(i, "OGROKULBOLUM").ToString))
                        cmdd.Parameters.AddWithValue("@pOGRIL", SqlValue(GridViewEgitim.GetRowCellValue(i, "OGRIL").ToString))
                        cmdd.Parameters.AddWithValue("@pOGRBASTAR", SqlValue(Con.DateToSting(GridViewEgitim.GetRowCellValue(i, "OGRBASTAR").ToString)))
                        cmdd.Parameters.AddWithValue("@pOGRBITTAR", SqlValue(Con.DateToSting(GridViewEgitim.GetRowCellValue(i, "OGRBITTAR").ToString)))
                        cmdd.Parameters.AddWithValue("@pOGRNOTORT", SqlValue(Con.DecimalToSting(GridViewEgitim.GetRowCellValue(i, "OGRNOTORT").ToString)))
                        cmdd.ExecuteNonQuery()
                    Next
                End If

                ' Language rows store DILAD, DILOKUMA, DILYAZMA and DILKONUSMA as the text of
                ' their grid cells.
                If YabanciDilDegisiklik = True Then

                    'yabanci dil
                    cmdd.Parameters.Clear()
                    cmdd.CommandText = "delete from " & IKName & "..TIK_ISEALIMDIL WHERE ADAYID=@pADAYID"
                    cmdd.Parameters.AddWithValue("@pADAYID", SqlValue(txtAdayId.Text))
                    cmdd.ExecuteNonQuery()

                    For i As Integer = 0 To GridViewYabanciDil.DataRowCount - 1
                        cmdd.Parameters.Clear()
                        cmdd.CommandText = "                    
                  INSERT INTO " & IKName & "..TIK_ISEALIMDIL(ADAYID,DILAD,DILOKUMA,DILYAZMA,DILKONUSMA) 
                            VALUES(
                        @pADAYID,
                        @pDILAD,
                        @pDILOKUMA,
                        @pDILYAZMA,
                        @pDILKONUSMA)"
                        cmdd.Parameters.AddWithValue("@pADAYID", SqlValue(txtAdayId.Text))
                        cmdd.Parameters.AddWithValue("@pDILAD", SqlValue(GridViewYabanciDil.GetRowCellValue(i, "DILAD").ToString))
                        cmdd.Parameters.AddWithValue("@pDILOKUMA", SqlValue(GridViewYabanciDil.GetRowCellValue(i, "DILOKUMA").ToString))
                        cmdd.Parameters.AddWithValue("@pDILYAZMA", SqlValue(GridViewYabanciDil.GetRowCellValue(i, "DILYAZMA").ToString))
                        cmdd.Parameters.AddWithValue("@pDILKONUSMA", SqlValue(GridViewYabanciDil.GetRowCellValue(i, "DILKONUSMA").ToString))
                        cmdd.ExecuteNonQuery()
                    Next
                End If

                ' Skill rows store four text columns from GridBeceriler under the candidate id.
                If BecerilerDegisiklik = True Then

                    'beceriler
                    cmdd.Parameters.Clear()
                    cmdd.CommandText = "delete from " & IKName & "..TIK_ISEALIMBECERI WHERE ADAYID=@pADAYID"
                    cmdd.Parameters.AddWithValue("@pADAYID", SqlValue(txtAdayId.Text))
                    cmdd.ExecuteNonQuery()

                    For i As Integer = 0 To GridBeceriler.DataRowCount - 1
                        cmdd.Parameters.Clear()
                        cmdd.CommandText = "
                    INSERT INTO " & IKName & "..TIK_ISEALIMBECERI(ADAYID,BECERITIP,BECERIADI,BECERIDERECE,BECERIACIK)
                            VALUES(
                        @pADAYID,
                        @pBECERITIP,
                        @pBECERIADI,
                        @pBECERIDERECE,
                        @pBECERIACIK)"

                        cmdd.Parameters.AddWithValue("@pADAYID", SqlValue(txtAdayId.Text))
                        cmdd.Parameters.AddWithValue("@pBECERITIP", SqlValue(GridBeceriler.GetRowCellValue(i, "BECERITIP").ToString))
                        cmdd.Parameters.AddWithValue("@pBECERIADI", SqlValue(GridBeceriler.GetRowCellValue(i, "BECERIADI").ToString))
                        cmdd.Parameters.AddWithValue("@pBECERIDERECE", SqlValue(GridBeceriler.GetRowCellValue(i, "BECERIDERECE").ToString))
                        cmdd.Parameters.AddWithValue("@pBECERIACIK", SqlValue(GridBeceriler.GetRowCellValue(i, "BECERIACIK").ToString))
                        cmdd.ExecuteNonQuery()
                    Next
                End If

                ' The document list differs from the other sections: it is keyed by DOKPERID
                ' instead of ADAYID, its rows come from the DataTable dtOzlukAday rather than a
                ' grid view, and DOKID is supplied from each row.
                If OzlukDegisiklik = True Then

                    'ozluk dokuman liste 
                    cmdd.Parameters.Clear()
                    cmdd.CommandText = "delete from " & IKName & "..TIK_DOKUMAN WHERE DOKPERID=@pDOKPERID"
                    cmdd.Parameters.AddWithValue("@pDOKPERID", SqlValue(txtAdayId.Text))
                    cmdd.ExecuteNonQuery()


                    ' Rows are read by index from dtOzlukAday; DOKPERID for every inserted row is
                    ' taken from txtAdayId, not from the row.
                    For i As Integer = 0 To dtOzlukAday.Rows.Count - 1
                        Dim row = dtOzlukAday.Rows(i)

                        cmdd.Parameters.Clear()

                        cmdd.Parameters.Clear()
                        cmdd.CommandText = "INSERT INTO " & IKName & "..TIK_DOKUMAN(DOKID, DOKPERID, DOKDOSKOD, DOKDOSYA, DOKEKLEMETAR, DOKEKLEYEN, DOKGECTAR, DOKACIKLAMA)
VALUES(@pDOKID,@pDOKPERID,@pDOKDOSKOD,@pDOKDOSYA,
@pDOKEKLEMETAR,@pDOKEKLEYEN,
@pDOKGECTAR,@pDOKACIKLAMA)"

                        cmdd.Parameters.AddWithValue("@pDOKID", SqlValue(row("DOKID").ToString))
                        cmdd.Parameters.AddWithValue("@pDOKPERID", SqlValue(txtAdayId.Text))
                        cmdd.Parameters.AddWithValue("@pDOKDOSKOD", SqlValue(row("DOKDOSKOD").ToString))
                        ' CDate needs a value here, so an empty add date throws and the whole save
                        ' rolls back. The yyyyMMdd format keeps only the day and drops any time
                        ' part.
                        cmdd.Parameters.AddWithValue("@pDOKEKLEMETAR", SqlValue(CDate(row("DOKEKLEMETAR")).ToString("yyyyMMdd")))
                        ' DOKEKLEYEN, DOKACIKLAMA and DOKDOSYA are passed as the row's objects
                        ' without ToString, unlike the other columns, so their original types
                        ' reach SqlValue.
                        cmdd.Parameters.AddWithValue("@pDOKEKLEYEN", SqlValue(row("DOKEKLEYEN")))
                        ' An empty DOKGECTAR is sent as an empty string; otherwise it is formatted
                        ' as yyyyMMdd HH:mm:ss, so unlike the add date the time of day is kept,
                        ' for example a time of 14:30 becomes 14:30:00 after the date digits.
                        cmdd.Parameters.AddWithValue("@pDOKGECTAR", SqlValue(If(row("DOKGECTAR").ToString = "", "", CDate(row("DOKGECTAR")).ToString("yyyyMMdd HH:mm:ss"))))
                        cmdd.Parameters.AddWithValue("@pDOKACIKLAMA", SqlValue(row("DOKACIKLAMA")))
                        cmdd.Parameters.AddWithValue("@pDOKDOSYA", SqlValue(row("DOKDOSYA")))
                        cmdd.ExecuteNonQuery()
                    Next
                End If

                ' Commit makes the main row and every rewritten section permanent together.
                Tran.Commit()

                ' These flags are cleared only after the save has committed. The next save then
                ' rewrites only the sections edited after this point.
                SertifikaDegisiklik = False
                BaglantiDegisiklik = False
                ReferansDegisiklik = False
                TecrubeDegisiklik = False
                HobilerDegisiklik = False
                EgitimDegisiklik = False
                YabanciDilDegisiklik = False
                BecerilerDegisiklik = False
                OzlukDegisiklik = False

                ' Bekle is set False only here, after a successful commit; the failure path does
                ' not touch it.
                Bekle = False

                ' Both Getir calls run after commit and build the path from the trimmed id, so a
                ' newly inserted candidate's id is already in txtAdayId; the first call passes
                ' True as a second argument, the second omits it.
                UserDocument1.Getir(Path.IseAlimPath & txtAdayId.Text.Trim, True)
                UserDocument1.Getir(Path.IseAlimPath & txtAdayId.Text.Trim)

                ' On success the connection is closed here, before the saved message is shown.
                If Baglan.State = ConnectionState.Open Then Baglan.Close()

                Msg.Mesaj(Msg.Saved, False)

                ' The clicked item's Name selects the follow-up: only BarButtonItem2 calls Yeni,
                ' and only after the commit and the message.
                If e.Item.Name = "BarButtonItem2" Then
                    Yeni()
                End If

            Catch ex As Exception
                ' The error is reported first, then the transaction is rolled back. An exception
                ' from Rollback itself is swallowed, so the message shown is always the original
                ' failure. A rolled-back new candidate loses its id, so the next save inserts it
                ' again; the connection is released as after a save.
                Msg.Hata(ex)
                Try
                    Tran.Rollback()
                    If adayId = 0 Then txtAdayId.Text = ""
                Catch ex1 As Exception
                End Try
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
            End Try

        Catch ex As Exception
            ' Errors raised before the transaction exists, from CInt, Open or BeginTransaction, or
            ' from a message dialog, are reported here without a rollback.
            Msg.Hata(ex)
        End Try
    End Sub

End Class
