Partial Class FrmIseAlim
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeOzlukVeForm()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmIseAlim))
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.GridColumn22.OptionsColumn.AllowFocus = False
        Me.GridColumn22.OptionsColumn.ReadOnly = True
        Me.GridColumn22.Visible = True
        Me.GridColumn22.VisibleIndex = 2
        Me.GridColumn22.Width = 56
        '
        'GridColumn24
        '
        Me.GridColumn24.ColumnEdit = Me.secDokuman
        Me.GridColumn24.Name = "GridColumn24"
        Me.GridColumn24.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridColumn24.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridColumn24.OptionsColumn.AllowMove = False
        Me.GridColumn24.OptionsColumn.AllowSize = False
        Me.GridColumn24.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridColumn24.OptionsFilter.AllowAutoFilter = False
        Me.GridColumn24.OptionsFilter.AllowFilter = False
        Me.GridColumn24.Visible = True
        Me.GridColumn24.VisibleIndex = 3
        Me.GridColumn24.Width = 34
        '
        'secDokuman
        '
        Me.secDokuman.AutoHeight = False
        EditorButtonImageOptions1.Image = CType(resources.GetObject("EditorButtonImageOptions1.Image"), System.Drawing.Image)
        Me.secDokuman.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.secDokuman.Name = "secDokuman"
        Me.secDokuman.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'GridColumn15
        '
        Me.GridColumn15.ColumnEdit = Me.secDokuman2
        Me.GridColumn15.Name = "GridColumn15"
        Me.GridColumn15.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridColumn15.OptionsColumn.AllowMove = False
        Me.GridColumn15.OptionsColumn.AllowSize = False
        Me.GridColumn15.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridColumn15.OptionsFilter.AllowAutoFilter = False
        Me.GridColumn15.OptionsFilter.AllowFilter = False
        Me.GridColumn15.Visible = True
        Me.GridColumn15.VisibleIndex = 4
        Me.GridColumn15.Width = 32
        '
        'secDokuman2
        '
        Me.secDokuman2.AutoHeight = False
        EditorButtonImageOptions2.Image = CType(resources.GetObject("EditorButtonImageOptions2.Image"), System.Drawing.Image)
        Me.secDokuman2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.secDokuman2.Name = "secDokuman2"
        Me.secDokuman2.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'GridColumn56
        '
        Me.GridColumn56.Caption = "Dosya Adedi"
        Me.GridColumn56.FieldName = "SAYI"
        Me.GridColumn56.Name = "GridColumn56"
        Me.GridColumn56.OptionsColumn.AllowEdit = False
        Me.GridColumn56.OptionsColumn.ReadOnly = True
        Me.GridColumn56.Visible = True
        Me.GridColumn56.VisibleIndex = 5
        Me.GridColumn56.Width = 63
        '
        'GridColumn17
        '
        Me.GridColumn17.Caption = "İşe Alım"
        Me.GridColumn17.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.GridColumn17.FieldName = "DOSISEALIM"
        Me.GridColumn17.Name = "GridColumn17"
        Me.GridColumn17.OptionsColumn.AllowEdit = False
        Me.GridColumn17.OptionsColumn.AllowFocus = False
        Me.GridColumn17.OptionsColumn.ReadOnly = True
        Me.GridColumn17.Visible = True
        Me.GridColumn17.VisibleIndex = 6
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        Me.RepositoryItemCheckEdit1.NullStyle = DevExpress.XtraEditors.Controls.StyleIndeterminate.Unchecked
        '
        'GridColumn16
        '
        Me.GridColumn16.Caption = "Zorunlu"
        Me.GridColumn16.FieldName = "DOSZORUNLULUK"
        Me.GridColumn16.Name = "GridColumn16"
        Me.GridColumn16.OptionsColumn.AllowEdit = False
        Me.GridColumn16.OptionsColumn.AllowFocus = False
        Me.GridColumn16.OptionsColumn.ReadOnly = True
        Me.GridColumn16.Visible = True
        Me.GridColumn16.VisibleIndex = 2
        Me.GridColumn16.Width = 56
        '
        'txtAdresil
        '
        Me.txtAdresil.Location = New System.Drawing.Point(99, 494)
        Me.txtAdresil.MenuManager = Me.RibbonControl1
        Me.txtAdresil.Name = "txtAdresil"
        Me.txtAdresil.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtAdresil.Size = New System.Drawing.Size(198, 20)
        Me.txtAdresil.TabIndex = 90
        '
        'FrmIseAlim
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1242, 759)
        Me.Controls.Add(Me.IseAlimOgrenimDurumu)
        Me.Controls.Add(Me.RibbonControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.IconOptions.LargeImage = CType(resources.GetObject("FrmIseAlim.IconOptions.LargeImage"), System.Drawing.Image)
        Me.Name = "FrmIseAlim"
        Me.Ribbon = Me.RibbonControl1
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "İşe Alım"
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IseAlimOgrenimDurumu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.IseAlimOgrenimDurumu.ResumeLayout(False)
        Me.IseAlimGenelBilgiler.ResumeLayout(False)
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        Me.XtraTabPage1.PerformLayout()
        CType(Me.txtDogumYeri.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBasvurlanDepartman.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtResim, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtdtDogumTarihi.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtdtDogumTarihi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKanGurubu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEhliyetSinifi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAdayId.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTecilTarihi.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTecilTarihi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCinsiyet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBasvuruTarihi.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBasvuruTarihi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTcFlag.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCbMedeniHali.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCBbasvuruSekli.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSoyadi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAdres.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEviniz.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAdi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAdresilce.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTCno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRBfazlaMesai.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRBVardiya.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAciklama5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRBEhliyet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAciklama1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRBEsDurumu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAciklama2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEsinizMeslegi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAciklama3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCocukSayisi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAciklama4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAskerlikDurumu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGecirilenAmeliyatlar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRBsabika.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRBkronikRahatsizlik.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTelefon.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGecirilenHastalik.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRBfizikselEngel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTelefon2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRBsigaraKullanimi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRBseyehatEngeli.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBasvurulanPozisyon.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUcretBeklenti.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSBozlukDurumu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabDokuman.ResumeLayout(False)
        Me.IseAlimSertifika.ResumeLayout(False)
        CType(Me.GroupControl9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl9.ResumeLayout(False)
        CType(Me.GridControlSertifika, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridSertifika, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secSertifikaSil, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl8.ResumeLayout(False)
        Me.GroupControl8.PerformLayout()
        CType(Me.txtSertifikaBelge.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKursSeminerAdi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSertifikaVerenKurum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSertifikaSure.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSertifikaTarihi.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSertifikaTarihi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.IseAlimBalantiReferans.ResumeLayout(False)
        CType(Me.SplitContainerControl2.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl2.Panel1.ResumeLayout(False)
        CType(Me.SplitContainerControl2.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl2.Panel2.ResumeLayout(False)
        CType(Me.SplitContainerControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl2.ResumeLayout(False)
        CType(Me.GroupControl12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl12.ResumeLayout(False)
        CType(Me.GridControlBaglanti, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridBaglanti, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secBaglantiSil, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl11.ResumeLayout(False)
        Me.GroupControl11.PerformLayout()
        CType(Me.txtbaglantiCBTuru.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBaglantiAdresi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl14, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl14.ResumeLayout(False)
        CType(Me.GridControlReferans, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridReferans, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secReferansSil, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl13, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl13.ResumeLayout(False)
        Me.GroupControl13.PerformLayout()
        CType(Me.txtReferansPozisyon.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReferansTelefonNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReferansAdiSyoadi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReferansFiram.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.IseAlimTecrube.ResumeLayout(False)
        CType(Me.TecrubeGridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridTecrube, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secTecrubeSil, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl10.ResumeLayout(False)
        Me.GroupControl10.PerformLayout()
        CType(Me.txtTecrubeAyrilmaSebebi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTecrubeToplamCalisma.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTecrubeIsyeriAdi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTecrubeGorev.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txTecrubeAciklama.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTecrubeDTGirisTarihi.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTecrubeDTGirisTarihi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTecrubeDTCikisTarihi.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTecrubeDTCikisTarihi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.IseAlimHobiler.ResumeLayout(False)
        CType(Me.HobiGridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridHobi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secHobiAciklama, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage7.ResumeLayout(False)
        CType(Me.SplitContainerControl1.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.Panel1.ResumeLayout(False)
        CType(Me.SplitContainerControl1.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.ResumeLayout(False)
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        CType(Me.EgitimGridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewEgitim, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secNotOrt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secEgitimSil, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.GroupControl2.PerformLayout()
        CType(Me.txtODurumuNotOrtalamasi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtODurumuMezunOkul.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtODurumuOkulBolum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtODurumuDTBaslamaTarihi.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtODurumuDTBaslamaTarihi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtODurumuDTBitisTarihi.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtODurumuDTBitisTarihi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtODurumuSehir.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl5.ResumeLayout(False)
        CType(Me.YabanciDilGridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewYabanciDil, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secOkuYaz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secYabanciDilSil, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl4.ResumeLayout(False)
        Me.GroupControl4.PerformLayout()
        CType(Me.txtODurumuRBKonusma.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtODurumuRBYazma.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtODurumuRBOkuma.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtODurumuYabanciDil.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.IseAlimBeceriler.ResumeLayout(False)
        CType(Me.GroupControl7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl7.ResumeLayout(False)
        CType(Me.BecerilerGridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridBeceriler, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secDerece, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secBeceriSil, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl6.ResumeLayout(False)
        Me.GroupControl6.PerformLayout()
        CType(Me.txtBecerilerAciklama.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBecerilerCBTipi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBecerilerAdi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBecerilerRBDerece.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.IselAlimOzluk.ResumeLayout(False)
        CType(Me.GroupControl15, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl15.ResumeLayout(False)
        CType(Me.GridControl3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secDokuman, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secDokuman2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAdresil.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
