' Holds event handlers that open a design-type list for the current candidate id, confirm and
' delete selected foreign-language grid rows, and pass region combos to BolgeDoldur when their
' values change. Each region handler builds a new BolgeDoldur from Baglan, MasterName and the
' combo's selected item. The document tab's visibility follows the candidate id text.
Imports ObredexCommon.Obredex.Data.Eta
Imports ObredexCommon.Obredex.Data.Eta.Repository
Imports ObredexCommon.Obredex.Editors
Imports ObredexCommon.Obredex.Config
Imports ObredexCommon.Obredex.Enums.Design
Imports ObredexIK.Library
Imports ObredexIK.Library.Helper
Imports ObredexCommon.Obredex.Data.Repository
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports ObredexForms
Partial Public Class FrmIseAlim
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    Private Sub BarButtonItem7_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem7.ItemClick
        Try
            ' The candidate id is trimmed before it is passed, and the dialog is modal.
            Dim frm As New FrmListDizaynTip(Moduller.Is_Basvuru, txtAdayId.Text.Trim, "", "")
            frm.ShowDialog()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub secYabanciDilSil_Click(sender As Object, e As EventArgs)
        Try
            ' Only an OK answer deletes; any other result leaves the grid unchanged.
            If Msg.Sor("Seçili Satırı Silmek İstediğinizden Emin Misiniz..", False) = DialogResult.OK Then
                GridViewYabanciDil.DeleteSelectedRows()
            Else
                Exit Sub
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub txtDogumYeri_EditValueChanged(sender As Object, e As EventArgs) Handles txtDogumYeri.EditValueChanged
        Try
            ' Exceptions here are swallowed silently, unlike the address handler, which reports
            ' them through Msg.Hata.
            Dim bolge = New BolgeDoldur(Baglan, MasterName, "", CStr(txtDogumYeri.SelectedItem))
            bolge.IlCombo("", txtDogumYeri)
        Catch ex As Exception

        End Try
    End Sub
    Private Sub txtAdresil_EditValueChanged(sender As Object, e As EventArgs) Handles txtAdresil.EditValueChanged
        Try
            Dim bolge = New BolgeDoldur(Baglan, MasterName, "", CStr(txtAdresil.SelectedItem))
            bolge.IlCombo("", txtAdresil)
            ' The province combo is handled first, then the district combo is given the province's
            ' current text.
            bolge.IlceCombo(txtAdresil.Text, txtAdresilce)
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub txtAdresilce_EditValueChanged(sender As Object, e As EventArgs) Handles txtAdresilce.EditValueChanged
        Try
            Dim bolge = New BolgeDoldur(Baglan, MasterName, "", CStr(txtAdresilce.SelectedItem))
            bolge.IlceCombo("", txtAdresilce)
        Catch ex As Exception
        End Try
    End Sub


    Private Sub txtAdayId_TextChanged(sender As Object, e As EventArgs) Handles txtAdayId.TextChanged
        Try
            ' The comparison is untrimmed: "" or "0" hides the tab, while "12" or " 0" shows it.
            If txtAdayId.Text = "" Or txtAdayId.Text = "0" Then
                tabDokuman.PageVisible = False
            Else
                tabDokuman.PageVisible = True
            End If
        Catch
        End Try
    End Sub

End Class
