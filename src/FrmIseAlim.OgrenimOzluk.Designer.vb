Partial Class FrmIseAlim
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeOgrenimOzluk()

        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmIseAlim))
        Me.GridColumn32.Caption = "Hobiler/İlgi Alanları"
        Me.GridColumn32.ColumnEdit = Me.secHobiAciklama
        Me.GridColumn32.FieldName = "HOBIACIK"
        Me.GridColumn32.Name = "GridColumn32"
        Me.GridColumn32.Visible = True
        Me.GridColumn32.VisibleIndex = 0
        Me.secHobiAciklama.MaxLength = 500
        Me.secHobiAciklama.Name = "secHobiAciklama"
        'ÖĞRENİM DURUMU
        Me.XtraTabPage7.Controls.Add(Me.SplitContainerControl1)
        Me.XtraTabPage7.ImageOptions.Image = CType(resources.GetObject("XtraTabPage7.ImageOptions.Image"), System.Drawing.Image)
        Me.XtraTabPage7.Name = "XtraTabPage7"
        Me.XtraTabPage7.Size = New System.Drawing.Size(1240, 557)
        Me.XtraTabPage7.Text = "Öğrenim Durumu"
        Me.SplitContainerControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerControl1.Name = "SplitContainerControl1"
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.GroupControl3)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.GroupControl2)
        Me.SplitContainerControl1.Panel1.Padding = New System.Windows.Forms.Padding(5)
        Me.SplitContainerControl1.Panel1.Text = "Panel1"
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.GroupControl5)
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.GroupControl4)
        Me.SplitContainerControl1.Panel2.Padding = New System.Windows.Forms.Padding(5)
        Me.SplitContainerControl1.Panel2.Text = "Panel2"
        Me.SplitContainerControl1.Size = New System.Drawing.Size(1240, 557)
        Me.SplitContainerControl1.SplitterPosition = 594
        Me.SplitContainerControl1.TabIndex = 15
        Me.GroupControl3.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl3.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl3.Controls.Add(Me.EgitimGridControl)
        Me.GroupControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl3.Location = New System.Drawing.Point(5, 194)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(584, 358)
        Me.GroupControl3.TabIndex = 14
        Me.GroupControl3.Text = "Öğrenim Durumu"
        Me.EgitimGridControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.EgitimGridControl.Location = New System.Drawing.Point(2, 23)
        Me.EgitimGridControl.MainView = Me.GridViewEgitim
        Me.EgitimGridControl.MenuManager = Me.RibbonControl1
        Me.EgitimGridControl.Name = "EgitimGridControl"
        Me.EgitimGridControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.secNotOrt, Me.secEgitimSil})
        Me.EgitimGridControl.Size = New System.Drawing.Size(580, 333)
        Me.EgitimGridControl.TabIndex = 0
        Me.EgitimGridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewEgitim})
        Me.GridViewEgitim.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridViewEgitim.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridViewEgitim.ColumnPanelRowHeight = 35
        Me.GridViewEgitim.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridOGROKUL, Me.GridOGROKULBOLUM, Me.GridOGRIL, Me.GridOGRBASTAR, Me.GridOGRBITTAR, Me.GridOGRNOTORT, Me.GridColumn10})
        Me.GridViewEgitim.GridControl = Me.EgitimGridControl
        Me.GridViewEgitim.IndicatorWidth = 45
        Me.GridViewEgitim.Name = "GridViewEgitim"
        Me.GridViewEgitim.OptionsBehavior.Editable = False
        Me.GridViewEgitim.OptionsView.ColumnAutoWidth = False
        Me.GridViewEgitim.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridViewEgitim.OptionsView.ShowGroupPanel = False
        Me.GridOGROKUL.Caption = "Okul"
        Me.GridOGROKUL.FieldName = "OGROKUL"
        Me.GridOGROKUL.Name = "GridOGROKUL"
        Me.GridOGROKUL.OptionsColumn.AllowEdit = False
        Me.GridOGROKUL.OptionsColumn.AllowFocus = False
        Me.GridOGROKUL.Visible = True
        Me.GridOGROKUL.VisibleIndex = 0
        Me.GridOGROKUL.Width = 81
        Me.GridOGROKULBOLUM.Caption = "Okul Adı/Bölüm"
        Me.GridOGROKULBOLUM.FieldName = "OGROKULBOLUM"
        Me.GridOGROKULBOLUM.Name = "GridOGROKULBOLUM"
        Me.GridOGROKULBOLUM.OptionsColumn.AllowEdit = False
        Me.GridOGROKULBOLUM.OptionsColumn.AllowFocus = False
        Me.GridOGROKULBOLUM.Visible = True
        Me.GridOGROKULBOLUM.VisibleIndex = 1
        Me.GridOGROKULBOLUM.Width = 81
        Me.GridOGRIL.Caption = "Şehir"
        Me.GridOGRIL.FieldName = "OGRIL"
        Me.GridOGRIL.Name = "GridOGRIL"
        Me.GridOGRIL.OptionsColumn.AllowEdit = False
        Me.GridOGRIL.OptionsColumn.AllowFocus = False
        Me.GridOGRIL.Visible = True
        Me.GridOGRIL.VisibleIndex = 2
        Me.GridOGRIL.Width = 81
        Me.GridOGRBASTAR.Caption = "Başlama Tarihi"
        Me.GridOGRBASTAR.DisplayFormat.FormatString = "d"
        Me.GridOGRBASTAR.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridOGRBASTAR.FieldName = "OGRBASTAR"
        Me.GridOGRBASTAR.Name = "GridOGRBASTAR"
        Me.GridOGRBASTAR.OptionsColumn.AllowEdit = False
        Me.GridOGRBASTAR.OptionsColumn.AllowFocus = False
        Me.GridOGRBASTAR.Visible = True
        Me.GridOGRBASTAR.VisibleIndex = 3
        Me.GridOGRBASTAR.Width = 77
        Me.GridOGRBITTAR.Caption = "Bitiş Tarihi"
        Me.GridOGRBITTAR.DisplayFormat.FormatString = "d"
        Me.GridOGRBITTAR.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridOGRBITTAR.FieldName = "OGRBITTAR"
        Me.GridOGRBITTAR.Name = "GridOGRBITTAR"
        Me.GridOGRBITTAR.OptionsColumn.AllowEdit = False
        Me.GridOGRBITTAR.OptionsColumn.AllowFocus = False
        Me.GridOGRBITTAR.Visible = True
        Me.GridOGRBITTAR.VisibleIndex = 4
        Me.GridOGRBITTAR.Width = 72
        Me.GridOGRNOTORT.Caption = "Not Ortalaması"
        Me.GridOGRNOTORT.ColumnEdit = Me.secNotOrt
        Me.GridOGRNOTORT.DisplayFormat.FormatString = "N2"
        Me.GridOGRNOTORT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridOGRNOTORT.FieldName = "OGRNOTORT"
        Me.GridOGRNOTORT.Name = "GridOGRNOTORT"
        Me.GridOGRNOTORT.OptionsColumn.AllowEdit = False
        Me.GridOGRNOTORT.OptionsColumn.AllowFocus = False
        Me.GridOGRNOTORT.Visible = True
        Me.GridOGRNOTORT.VisibleIndex = 5
        Me.GridOGRNOTORT.Width = 94
        Me.secNotOrt.AutoHeight = False
        Me.secNotOrt.DisplayFormat.FormatString = "n2"
        Me.secNotOrt.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.secNotOrt.EditFormat.FormatString = "n2"
        Me.secNotOrt.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.secNotOrt.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.secNotOrt.MaskSettings.Set("mask", "n2")
        Me.secNotOrt.Name = "secNotOrt"
        Me.GridColumn10.ColumnEdit = Me.secEgitimSil
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.Visible = True
        Me.GridColumn10.VisibleIndex = 6
        Me.GridColumn10.Width = 45
        Me.secEgitimSil.AutoHeight = False
        Me.secEgitimSil.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.secEgitimSil.Name = "secEgitimSil"
        Me.secEgitimSil.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.GroupControl2.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl2.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl2.Controls.Add(Me.btnOgrenimDurumuYeni)
        Me.GroupControl2.Controls.Add(Me.btnOgrenimDurumuEkle)
        Me.GroupControl2.Controls.Add(Me.LabelControl39)
        Me.GroupControl2.Controls.Add(Me.txtODurumuNotOrtalamasi)
        Me.GroupControl2.Controls.Add(Me.LabelControl38)
        Me.GroupControl2.Controls.Add(Me.txtODurumuMezunOkul)
        Me.GroupControl2.Controls.Add(Me.LabelControl43)
        Me.GroupControl2.Controls.Add(Me.txtODurumuOkulBolum)
        Me.GroupControl2.Controls.Add(Me.LabelControl40)
        Me.GroupControl2.Controls.Add(Me.LabelControl42)
        Me.GroupControl2.Controls.Add(Me.LabelControl41)
        Me.GroupControl2.Controls.Add(Me.txtODurumuDTBaslamaTarihi)
        Me.GroupControl2.Controls.Add(Me.txtODurumuDTBitisTarihi)
        Me.GroupControl2.Controls.Add(Me.txtODurumuSehir)
        Me.GroupControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl2.Location = New System.Drawing.Point(5, 5)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(584, 189)
        Me.GroupControl2.TabIndex = 13
        Me.GroupControl2.Text = "Eğitim"
        Me.btnOgrenimDurumuYeni.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnOgrenimDurumuYeni.ImageOptions.Image = CType(resources.GetObject("btnOgrenimDurumuYeni.ImageOptions.Image"), System.Drawing.Image)
        Me.btnOgrenimDurumuYeni.Location = New System.Drawing.Point(403, 135)
        Me.btnOgrenimDurumuYeni.Name = "btnOgrenimDurumuYeni"
        Me.btnOgrenimDurumuYeni.Size = New System.Drawing.Size(110, 43)
        Me.btnOgrenimDurumuYeni.TabIndex = 7
        Me.btnOgrenimDurumuYeni.Text = "Yeni"
        Me.btnOgrenimDurumuEkle.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnOgrenimDurumuEkle.ImageOptions.Image = CType(resources.GetObject("btnOgrenimDurumuEkle.ImageOptions.Image"), System.Drawing.Image)
        Me.btnOgrenimDurumuEkle.Location = New System.Drawing.Point(287, 135)
        Me.btnOgrenimDurumuEkle.Name = "btnOgrenimDurumuEkle"
        Me.btnOgrenimDurumuEkle.Size = New System.Drawing.Size(110, 43)
        Me.btnOgrenimDurumuEkle.TabIndex = 6
        Me.btnOgrenimDurumuEkle.Text = "Ekle"
        Me.LabelControl39.Location = New System.Drawing.Point(7, 161)
        Me.LabelControl39.Name = "LabelControl39"
        Me.LabelControl39.Size = New System.Drawing.Size(71, 13)
        Me.LabelControl39.TabIndex = 13
        Me.LabelControl39.Text = "Not Ortalaması"
        Me.txtODurumuNotOrtalamasi.EditValue = ""
        Me.txtODurumuNotOrtalamasi.EnterMoveNextControl = True
        Me.txtODurumuNotOrtalamasi.Location = New System.Drawing.Point(112, 158)
        Me.txtODurumuNotOrtalamasi.MenuManager = Me.RibbonControl1
        Me.txtODurumuNotOrtalamasi.Name = "txtODurumuNotOrtalamasi"
        Me.txtODurumuNotOrtalamasi.Properties.Appearance.Options.UseTextOptions = True
        Me.txtODurumuNotOrtalamasi.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtODurumuNotOrtalamasi.Properties.DisplayFormat.FormatString = "n2"
        Me.txtODurumuNotOrtalamasi.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtODurumuNotOrtalamasi.Properties.EditFormat.FormatString = "n2"
        Me.txtODurumuNotOrtalamasi.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtODurumuNotOrtalamasi.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtODurumuNotOrtalamasi.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.txtODurumuNotOrtalamasi.Properties.MaskSettings.Set("mask", "n2")
        Me.txtODurumuNotOrtalamasi.Properties.NullText = "0,00"
        Me.txtODurumuNotOrtalamasi.Properties.NullValuePrompt = "0,00"
        Me.txtODurumuNotOrtalamasi.Size = New System.Drawing.Size(169, 20)
        Me.txtODurumuNotOrtalamasi.TabIndex = 5
        Me.LabelControl38.Location = New System.Drawing.Point(7, 31)
        Me.LabelControl38.Name = "LabelControl38"
        Me.LabelControl38.Size = New System.Drawing.Size(92, 13)
        Me.LabelControl38.TabIndex = 8
        Me.LabelControl38.Text = "Mezun Olunan Okul"
        Me.txtODurumuMezunOkul.EnterMoveNextControl = True
        Me.txtODurumuMezunOkul.Location = New System.Drawing.Point(112, 28)
        Me.txtODurumuMezunOkul.MenuManager = Me.RibbonControl1
        Me.txtODurumuMezunOkul.Name = "txtODurumuMezunOkul"
        Me.txtODurumuMezunOkul.Properties.MaxLength = 100
        Me.txtODurumuMezunOkul.Size = New System.Drawing.Size(284, 20)
        Me.txtODurumuMezunOkul.TabIndex = 0
        Me.LabelControl43.Location = New System.Drawing.Point(7, 135)
        Me.LabelControl43.Name = "LabelControl43"
        Me.LabelControl43.Size = New System.Drawing.Size(48, 13)
        Me.LabelControl43.TabIndex = 12
        Me.LabelControl43.Text = "Bitiş Tarihi"
        Me.txtODurumuOkulBolum.EnterMoveNextControl = True
        Me.txtODurumuOkulBolum.Location = New System.Drawing.Point(112, 54)
        Me.txtODurumuOkulBolum.MenuManager = Me.RibbonControl1
        Me.txtODurumuOkulBolum.Name = "txtODurumuOkulBolum"
        Me.txtODurumuOkulBolum.Properties.MaxLength = 80
        Me.txtODurumuOkulBolum.Size = New System.Drawing.Size(169, 20)
        Me.txtODurumuOkulBolum.TabIndex = 1
        Me.LabelControl40.Location = New System.Drawing.Point(7, 57)
        Me.LabelControl40.Name = "LabelControl40"
        Me.LabelControl40.Size = New System.Drawing.Size(28, 13)
        Me.LabelControl40.TabIndex = 9
        Me.LabelControl40.Text = "Bölüm"
        Me.LabelControl42.Location = New System.Drawing.Point(7, 109)
        Me.LabelControl42.Name = "LabelControl42"
        Me.LabelControl42.Size = New System.Drawing.Size(68, 13)
        Me.LabelControl42.TabIndex = 11
        Me.LabelControl42.Text = "Başlama Tarihi"
        Me.LabelControl41.Location = New System.Drawing.Point(7, 83)
        Me.LabelControl41.Name = "LabelControl41"
        Me.LabelControl41.Size = New System.Drawing.Size(24, 13)
        Me.LabelControl41.TabIndex = 10
        Me.LabelControl41.Text = "Şehir"
        Me.txtODurumuDTBaslamaTarihi.EditValue = Nothing
        Me.txtODurumuDTBaslamaTarihi.EnterMoveNextControl = True
        Me.txtODurumuDTBaslamaTarihi.Location = New System.Drawing.Point(112, 106)
        Me.txtODurumuDTBaslamaTarihi.MenuManager = Me.RibbonControl1
        Me.txtODurumuDTBaslamaTarihi.Name = "txtODurumuDTBaslamaTarihi"
        Me.txtODurumuDTBaslamaTarihi.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtODurumuDTBaslamaTarihi.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtODurumuDTBaslamaTarihi.Properties.MaskSettings.Set("mask", "d")
        Me.txtODurumuDTBaslamaTarihi.Size = New System.Drawing.Size(169, 20)
        Me.txtODurumuDTBaslamaTarihi.TabIndex = 3
        Me.txtODurumuDTBitisTarihi.EditValue = Nothing
        Me.txtODurumuDTBitisTarihi.EnterMoveNextControl = True
        Me.txtODurumuDTBitisTarihi.Location = New System.Drawing.Point(112, 132)
        Me.txtODurumuDTBitisTarihi.MenuManager = Me.RibbonControl1
        Me.txtODurumuDTBitisTarihi.Name = "txtODurumuDTBitisTarihi"
        Me.txtODurumuDTBitisTarihi.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtODurumuDTBitisTarihi.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtODurumuDTBitisTarihi.Properties.MaskSettings.Set("mask", "d")
        Me.txtODurumuDTBitisTarihi.Size = New System.Drawing.Size(169, 20)
        Me.txtODurumuDTBitisTarihi.TabIndex = 4
        Me.txtODurumuSehir.Location = New System.Drawing.Point(112, 80)
        Me.txtODurumuSehir.MenuManager = Me.RibbonControl1
        Me.txtODurumuSehir.Name = "txtODurumuSehir"
        Me.txtODurumuSehir.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtODurumuSehir.Properties.PopupSizeable = True
        Me.txtODurumuSehir.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.txtODurumuSehir.Size = New System.Drawing.Size(169, 20)
        Me.txtODurumuSehir.TabIndex = 2
        Me.GroupControl5.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl5.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl5.Controls.Add(Me.YabanciDilGridControl)
        Me.GroupControl5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl5.Location = New System.Drawing.Point(5, 194)
        Me.GroupControl5.Name = "GroupControl5"
        Me.GroupControl5.Size = New System.Drawing.Size(626, 358)
        Me.GroupControl5.TabIndex = 16
        Me.GroupControl5.Text = "Yabancı Diller"
        Me.YabanciDilGridControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.YabanciDilGridControl.Location = New System.Drawing.Point(2, 23)
        Me.YabanciDilGridControl.MainView = Me.GridViewYabanciDil
        Me.YabanciDilGridControl.MenuManager = Me.RibbonControl1
        Me.YabanciDilGridControl.Name = "YabanciDilGridControl"
        Me.YabanciDilGridControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.secYabanciDilSil, Me.secOkuYaz})
        Me.YabanciDilGridControl.Size = New System.Drawing.Size(622, 333)
        Me.YabanciDilGridControl.TabIndex = 15
        Me.YabanciDilGridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewYabanciDil})
        Me.GridViewYabanciDil.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridViewYabanciDil.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridViewYabanciDil.ColumnPanelRowHeight = 35
        Me.GridViewYabanciDil.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridDILAD, Me.GridDILOKUMA, Me.GridDILYAZMA, Me.GridDILKONUSMA, Me.GridColumn11})
        Me.GridViewYabanciDil.GridControl = Me.YabanciDilGridControl
        Me.GridViewYabanciDil.IndicatorWidth = 45
        Me.GridViewYabanciDil.Name = "GridViewYabanciDil"
        Me.GridViewYabanciDil.OptionsBehavior.Editable = False
        Me.GridViewYabanciDil.OptionsView.ColumnAutoWidth = False
        Me.GridViewYabanciDil.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridViewYabanciDil.OptionsView.ShowGroupPanel = False
        Me.GridDILAD.Caption = "Yabancı Dil"
        Me.GridDILAD.FieldName = "DILAD"
        Me.GridDILAD.Name = "GridDILAD"
        Me.GridDILAD.OptionsColumn.AllowEdit = False
        Me.GridDILAD.OptionsColumn.AllowFocus = False
        Me.GridDILAD.Visible = True
        Me.GridDILAD.VisibleIndex = 0
        Me.GridDILAD.Width = 112
        Me.GridDILOKUMA.Caption = "Okuma"
        Me.GridDILOKUMA.ColumnEdit = Me.secOkuYaz
        Me.GridDILOKUMA.FieldName = "DILOKUMA"
        Me.GridDILOKUMA.Name = "GridDILOKUMA"
        Me.GridDILOKUMA.OptionsColumn.AllowEdit = False
        Me.GridDILOKUMA.OptionsColumn.AllowFocus = False
        Me.GridDILOKUMA.Visible = True
        Me.GridDILOKUMA.VisibleIndex = 1
        Me.GridDILOKUMA.Width = 120
        Me.secOkuYaz.AutoHeight = False
        Me.secOkuYaz.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.secOkuYaz.Name = "secOkuYaz"
        Me.secOkuYaz.NullText = ""
        Me.GridDILYAZMA.Caption = "Yazma"
        Me.GridDILYAZMA.ColumnEdit = Me.secOkuYaz
        Me.GridDILYAZMA.FieldName = "DILYAZMA"
        Me.GridDILYAZMA.Name = "GridDILYAZMA"
        Me.GridDILYAZMA.OptionsColumn.AllowEdit = False
        Me.GridDILYAZMA.OptionsColumn.AllowFocus = False
        Me.GridDILYAZMA.Visible = True
        Me.GridDILYAZMA.VisibleIndex = 2
        Me.GridDILYAZMA.Width = 114
        Me.GridDILKONUSMA.Caption = "Konuşma"
        Me.GridDILKONUSMA.ColumnEdit = Me.secOkuYaz
        Me.GridDILKONUSMA.FieldName = "DILKONUSMA"
        Me.GridDILKONUSMA.Name = "GridDILKONUSMA"
        Me.GridDILKONUSMA.OptionsColumn.AllowEdit = False
        Me.GridDILKONUSMA.OptionsColumn.AllowFocus = False
        Me.GridDILKONUSMA.Visible = True
        Me.GridDILKONUSMA.VisibleIndex = 3
        Me.GridDILKONUSMA.Width = 186
        Me.GridColumn11.ColumnEdit = Me.secYabanciDilSil
        Me.GridColumn11.Name = "GridColumn11"
        Me.GridColumn11.Visible = True
        Me.GridColumn11.VisibleIndex = 4
        Me.GridColumn11.Width = 55
        Me.secYabanciDilSil.AutoHeight = False
        Me.secYabanciDilSil.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.secYabanciDilSil.Name = "secYabanciDilSil"
        Me.secYabanciDilSil.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.GroupControl4.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl4.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl4.Controls.Add(Me.txtODurumuRBKonusma)
        Me.GroupControl4.Controls.Add(Me.txtODurumuRBYazma)
        Me.GroupControl4.Controls.Add(Me.txtODurumuRBOkuma)
        Me.GroupControl4.Controls.Add(Me.btnODurumuYabanciDilYeni)
        Me.GroupControl4.Controls.Add(Me.btnODurumuYabanciDilEkle)
        Me.GroupControl4.Controls.Add(Me.LabelControl45)
        Me.GroupControl4.Controls.Add(Me.LabelControl47)
        Me.GroupControl4.Controls.Add(Me.LabelControl48)
        Me.GroupControl4.Controls.Add(Me.LabelControl49)
        Me.GroupControl4.Controls.Add(Me.txtODurumuYabanciDil)
        Me.GroupControl4.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl4.Location = New System.Drawing.Point(5, 5)
        Me.GroupControl4.Name = "GroupControl4"
        Me.GroupControl4.Size = New System.Drawing.Size(626, 189)
        Me.GroupControl4.TabIndex = 0
        Me.GroupControl4.Text = "Yabancı Dil"
        Me.txtODurumuRBKonusma.Location = New System.Drawing.Point(81, 149)
        Me.txtODurumuRBKonusma.MenuManager = Me.RibbonControl1
        Me.txtODurumuRBKonusma.Name = "txtODurumuRBKonusma"
        Me.txtODurumuRBKonusma.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Az"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Orta"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "İyi")})
        Me.txtODurumuRBKonusma.Size = New System.Drawing.Size(238, 29)
        Me.txtODurumuRBKonusma.TabIndex = 3
        Me.txtODurumuRBYazma.Location = New System.Drawing.Point(81, 106)
        Me.txtODurumuRBYazma.MenuManager = Me.RibbonControl1
        Me.txtODurumuRBYazma.Name = "txtODurumuRBYazma"
        Me.txtODurumuRBYazma.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Az"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Orta"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "İyi")})
        Me.txtODurumuRBYazma.Size = New System.Drawing.Size(238, 29)
        Me.txtODurumuRBYazma.TabIndex = 2
        Me.txtODurumuRBOkuma.Location = New System.Drawing.Point(81, 66)
        Me.txtODurumuRBOkuma.MenuManager = Me.RibbonControl1
        Me.txtODurumuRBOkuma.Name = "txtODurumuRBOkuma"
        Me.txtODurumuRBOkuma.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Az"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Orta"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "İyi")})
        Me.txtODurumuRBOkuma.Size = New System.Drawing.Size(238, 29)
        Me.txtODurumuRBOkuma.TabIndex = 1
        Me.btnODurumuYabanciDilYeni.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnODurumuYabanciDilYeni.ImageOptions.Image = CType(resources.GetObject("btnODurumuYabanciDilYeni.ImageOptions.Image"), System.Drawing.Image)
        Me.btnODurumuYabanciDilYeni.Location = New System.Drawing.Point(452, 135)
        Me.btnODurumuYabanciDilYeni.Name = "btnODurumuYabanciDilYeni"
        Me.btnODurumuYabanciDilYeni.Size = New System.Drawing.Size(110, 43)
        Me.btnODurumuYabanciDilYeni.TabIndex = 5
        Me.btnODurumuYabanciDilYeni.Text = "Yeni"
        Me.btnODurumuYabanciDilEkle.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnODurumuYabanciDilEkle.ImageOptions.Image = CType(resources.GetObject("btnODurumuYabanciDilEkle.ImageOptions.Image"), System.Drawing.Image)
        Me.btnODurumuYabanciDilEkle.Location = New System.Drawing.Point(336, 135)
        Me.btnODurumuYabanciDilEkle.Name = "btnODurumuYabanciDilEkle"
        Me.btnODurumuYabanciDilEkle.Size = New System.Drawing.Size(110, 43)
        Me.btnODurumuYabanciDilEkle.TabIndex = 4
        Me.btnODurumuYabanciDilEkle.Text = "Ekle"
        Me.LabelControl45.Location = New System.Drawing.Point(10, 31)
        Me.LabelControl45.Name = "LabelControl45"
        Me.LabelControl45.Size = New System.Drawing.Size(51, 13)
        Me.LabelControl45.TabIndex = 6
        Me.LabelControl45.Text = "Yabancı Dil"
        Me.LabelControl47.Location = New System.Drawing.Point(10, 74)
        Me.LabelControl47.Name = "LabelControl47"
        Me.LabelControl47.Size = New System.Drawing.Size(33, 13)
        Me.LabelControl47.TabIndex = 7
        Me.LabelControl47.Text = "Okuma"
        Me.LabelControl48.Location = New System.Drawing.Point(10, 160)
        Me.LabelControl48.Name = "LabelControl48"
        Me.LabelControl48.Size = New System.Drawing.Size(43, 13)
        Me.LabelControl48.TabIndex = 9
        Me.LabelControl48.Text = "Konuşma"
        Me.LabelControl49.Location = New System.Drawing.Point(10, 114)
        Me.LabelControl49.Name = "LabelControl49"
        Me.LabelControl49.Size = New System.Drawing.Size(31, 13)
        Me.LabelControl49.TabIndex = 8
        Me.LabelControl49.Text = "Yazma"
        Me.txtODurumuYabanciDil.EnterMoveNextControl = True
        Me.txtODurumuYabanciDil.Location = New System.Drawing.Point(81, 28)
        Me.txtODurumuYabanciDil.MenuManager = Me.RibbonControl1
        Me.txtODurumuYabanciDil.Name = "txtODurumuYabanciDil"
        Me.txtODurumuYabanciDil.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtODurumuYabanciDil.Properties.Items.AddRange(New Object() {"İngilizce", "Almanca", "Arapça", "Fransızca", "İspanyolca", "Çince"})
        Me.txtODurumuYabanciDil.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.txtODurumuYabanciDil.Size = New System.Drawing.Size(169, 20)
        Me.txtODurumuYabanciDil.TabIndex = 0
        'BECERİLER
        Me.IseAlimBeceriler.Controls.Add(Me.GroupControl7)
        Me.IseAlimBeceriler.Controls.Add(Me.GroupControl6)
        Me.IseAlimBeceriler.ImageOptions.Image = CType(resources.GetObject("IseAlimBeceriler.ImageOptions.Image"), System.Drawing.Image)
        Me.IseAlimBeceriler.Name = "IseAlimBeceriler"
        Me.IseAlimBeceriler.Padding = New System.Windows.Forms.Padding(5)
        Me.IseAlimBeceriler.Size = New System.Drawing.Size(1240, 557)
        Me.IseAlimBeceriler.Text = "Beceriler"
        Me.GroupControl7.Controls.Add(Me.BecerilerGridControl)
        Me.GroupControl7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl7.Location = New System.Drawing.Point(5, 230)
        Me.GroupControl7.Name = "GroupControl7"
        Me.GroupControl7.ShowCaption = False
        Me.GroupControl7.Size = New System.Drawing.Size(1230, 322)
        Me.GroupControl7.TabIndex = 1
        Me.GroupControl7.Text = "GroupControl7"
        Me.BecerilerGridControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BecerilerGridControl.Location = New System.Drawing.Point(2, 2)
        Me.BecerilerGridControl.MainView = Me.GridBeceriler
        Me.BecerilerGridControl.MenuManager = Me.RibbonControl1
        Me.BecerilerGridControl.Name = "BecerilerGridControl"
        Me.BecerilerGridControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.secBeceriSil, Me.secDerece})
        Me.BecerilerGridControl.Size = New System.Drawing.Size(1226, 318)
        Me.BecerilerGridControl.TabIndex = 0
        Me.BecerilerGridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridBeceriler})
        Me.GridBeceriler.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridBeceriler.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBeceriler.ColumnPanelRowHeight = 35
        Me.GridBeceriler.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridBECERITIP, Me.GridBECERIADI, Me.GridBECERIDERECE, Me.GridBECERIACIK, Me.GridColumn12})
        Me.GridBeceriler.GridControl = Me.BecerilerGridControl
        Me.GridBeceriler.IndicatorWidth = 45
        Me.GridBeceriler.Name = "GridBeceriler"
        Me.GridBeceriler.OptionsBehavior.Editable = False
        Me.GridBeceriler.OptionsView.ColumnAutoWidth = False
        Me.GridBeceriler.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridBeceriler.OptionsView.ShowGroupPanel = False
        Me.GridBECERITIP.Caption = "Tip"
        Me.GridBECERITIP.FieldName = "BECERITIP"
        Me.GridBECERITIP.Name = "GridBECERITIP"
        Me.GridBECERITIP.OptionsColumn.AllowEdit = False
        Me.GridBECERITIP.OptionsColumn.AllowFocus = False
        Me.GridBECERITIP.Visible = True
        Me.GridBECERITIP.VisibleIndex = 0
        Me.GridBECERITIP.Width = 203
        Me.GridBECERIADI.Caption = "Adı"
        Me.GridBECERIADI.FieldName = "BECERIADI"
        Me.GridBECERIADI.Name = "GridBECERIADI"
        Me.GridBECERIADI.OptionsColumn.AllowEdit = False
        Me.GridBECERIADI.OptionsColumn.AllowFocus = False
        Me.GridBECERIADI.Visible = True
        Me.GridBECERIADI.VisibleIndex = 1
        Me.GridBECERIADI.Width = 246
        Me.GridBECERIDERECE.Caption = "Derece"
        Me.GridBECERIDERECE.ColumnEdit = Me.secDerece
        Me.GridBECERIDERECE.FieldName = "BECERIDERECE"
        Me.GridBECERIDERECE.Name = "GridBECERIDERECE"
        Me.GridBECERIDERECE.OptionsColumn.AllowEdit = False
        Me.GridBECERIDERECE.OptionsColumn.AllowFocus = False
        Me.GridBECERIDERECE.Visible = True
        Me.GridBECERIDERECE.VisibleIndex = 2
        Me.GridBECERIDERECE.Width = 256
        Me.secDerece.AutoHeight = False
        Me.secDerece.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.secDerece.Name = "secDerece"
        Me.secDerece.NullText = ""
        Me.secDerece.PopupView = Me.RepositoryItemGridLookUpEdit1View
        Me.RepositoryItemGridLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.RepositoryItemGridLookUpEdit1View.Name = "RepositoryItemGridLookUpEdit1View"
        Me.RepositoryItemGridLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.RepositoryItemGridLookUpEdit1View.OptionsView.ShowGroupPanel = False
        Me.GridBECERIACIK.Caption = "Açıklama"
        Me.GridBECERIACIK.FieldName = "BECERIACIK"
        Me.GridBECERIACIK.Name = "GridBECERIACIK"
        Me.GridBECERIACIK.OptionsColumn.AllowEdit = False
        Me.GridBECERIACIK.OptionsColumn.AllowFocus = False
        Me.GridBECERIACIK.Visible = True
        Me.GridBECERIACIK.VisibleIndex = 3
        Me.GridBECERIACIK.Width = 363
        Me.GridColumn12.ColumnEdit = Me.secBeceriSil
        Me.GridColumn12.Name = "GridColumn12"
        Me.GridColumn12.Visible = True
        Me.GridColumn12.VisibleIndex = 4
        Me.GridColumn12.Width = 58
        Me.secBeceriSil.AutoHeight = False
        Me.secBeceriSil.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.secBeceriSil.Name = "secBeceriSil"
        Me.secBeceriSil.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.GroupControl6.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl6.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl6.Controls.Add(Me.txtBecerilerYeni)
        Me.GroupControl6.Controls.Add(Me.btnBecerilerEkle)
        Me.GroupControl6.Controls.Add(Me.LabelControl51)
        Me.GroupControl6.Controls.Add(Me.txtBecerilerAciklama)
        Me.GroupControl6.Controls.Add(Me.LabelControl50)
        Me.GroupControl6.Controls.Add(Me.LabelControl46)
        Me.GroupControl6.Controls.Add(Me.txtBecerilerCBTipi)
        Me.GroupControl6.Controls.Add(Me.LabelControl44)
        Me.GroupControl6.Controls.Add(Me.txtBecerilerAdi)
        Me.GroupControl6.Controls.Add(Me.txtBecerilerRBDerece)
        Me.GroupControl6.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl6.Location = New System.Drawing.Point(5, 5)
        Me.GroupControl6.Name = "GroupControl6"
        Me.GroupControl6.Size = New System.Drawing.Size(1230, 225)
        Me.GroupControl6.TabIndex = 0
        Me.GroupControl6.Text = "Beceriler"
        Me.txtBecerilerYeni.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtBecerilerYeni.ImageOptions.Image = CType(resources.GetObject("txtBecerilerYeni.ImageOptions.Image"), System.Drawing.Image)
        Me.txtBecerilerYeni.Location = New System.Drawing.Point(590, 173)
        Me.txtBecerilerYeni.Name = "txtBecerilerYeni"
        Me.txtBecerilerYeni.Size = New System.Drawing.Size(110, 43)
        Me.txtBecerilerYeni.TabIndex = 5
        Me.txtBecerilerYeni.Text = "Yeni"
        Me.btnBecerilerEkle.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnBecerilerEkle.ImageOptions.Image = CType(resources.GetObject("btnBecerilerEkle.ImageOptions.Image"), System.Drawing.Image)
        Me.btnBecerilerEkle.Location = New System.Drawing.Point(474, 173)
        Me.btnBecerilerEkle.Name = "btnBecerilerEkle"
        Me.btnBecerilerEkle.Size = New System.Drawing.Size(110, 43)
        Me.btnBecerilerEkle.TabIndex = 4
        Me.btnBecerilerEkle.Text = "Ekle"
        Me.LabelControl51.Location = New System.Drawing.Point(19, 126)
        Me.LabelControl51.Name = "LabelControl51"
        Me.LabelControl51.Size = New System.Drawing.Size(41, 13)
        Me.LabelControl51.TabIndex = 9
        Me.LabelControl51.Text = "Açıklama"
        Me.txtBecerilerAciklama.Location = New System.Drawing.Point(97, 124)
        Me.txtBecerilerAciklama.MenuManager = Me.RibbonControl1
        Me.txtBecerilerAciklama.Name = "txtBecerilerAciklama"
        Me.txtBecerilerAciklama.Properties.MaxLength = 250
        Me.txtBecerilerAciklama.Size = New System.Drawing.Size(371, 92)
        Me.txtBecerilerAciklama.TabIndex = 3
        Me.LabelControl50.Location = New System.Drawing.Point(19, 97)
        Me.LabelControl50.Name = "LabelControl50"
        Me.LabelControl50.Size = New System.Drawing.Size(34, 13)
        Me.LabelControl50.TabIndex = 8
        Me.LabelControl50.Text = "Derece"
        Me.LabelControl46.Location = New System.Drawing.Point(19, 66)
        Me.LabelControl46.Name = "LabelControl46"
        Me.LabelControl46.Size = New System.Drawing.Size(15, 13)
        Me.LabelControl46.TabIndex = 7
        Me.LabelControl46.Text = "Adı"
        Me.txtBecerilerCBTipi.EnterMoveNextControl = True
        Me.txtBecerilerCBTipi.Location = New System.Drawing.Point(97, 37)
        Me.txtBecerilerCBTipi.MenuManager = Me.RibbonControl1
        Me.txtBecerilerCBTipi.Name = "txtBecerilerCBTipi"
        Me.txtBecerilerCBTipi.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtBecerilerCBTipi.Properties.Items.AddRange(New Object() {"Makine/Teçhizat", "Bilgisayar Programları"})
        Me.txtBecerilerCBTipi.Properties.MaxLength = 40
        Me.txtBecerilerCBTipi.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.txtBecerilerCBTipi.Size = New System.Drawing.Size(201, 20)
        Me.txtBecerilerCBTipi.TabIndex = 0
        Me.LabelControl44.Location = New System.Drawing.Point(19, 37)
        Me.LabelControl44.Name = "LabelControl44"
        Me.LabelControl44.Size = New System.Drawing.Size(14, 13)
        Me.LabelControl44.TabIndex = 6
        Me.LabelControl44.Text = "Tip"
        Me.txtBecerilerAdi.EnterMoveNextControl = True
        Me.txtBecerilerAdi.Location = New System.Drawing.Point(97, 63)
        Me.txtBecerilerAdi.MenuManager = Me.RibbonControl1
        Me.txtBecerilerAdi.Name = "txtBecerilerAdi"
        Me.txtBecerilerAdi.Properties.MaxLength = 80
        Me.txtBecerilerAdi.Size = New System.Drawing.Size(371, 20)
        Me.txtBecerilerAdi.TabIndex = 1
        Me.txtBecerilerRBDerece.EnterMoveNextControl = True
        Me.txtBecerilerRBDerece.Location = New System.Drawing.Point(97, 89)
        Me.txtBecerilerRBDerece.MenuManager = Me.RibbonControl1
        Me.txtBecerilerRBDerece.Name = "txtBecerilerRBDerece"
        Me.txtBecerilerRBDerece.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Az"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Orta"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "İyi"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Uzman")})
        Me.txtBecerilerRBDerece.Size = New System.Drawing.Size(371, 29)
        Me.txtBecerilerRBDerece.TabIndex = 2
        'ÖZLÜK
        Me.IselAlimOzluk.Controls.Add(Me.GroupControl15)
        Me.IselAlimOzluk.ImageOptions.Image = CType(resources.GetObject("IselAlimOzluk.ImageOptions.Image"), System.Drawing.Image)
        Me.IselAlimOzluk.Name = "IselAlimOzluk"
        Me.IselAlimOzluk.Padding = New System.Windows.Forms.Padding(5)
        Me.IselAlimOzluk.Size = New System.Drawing.Size(1240, 557)
        Me.IselAlimOzluk.Text = "Özlük"
        Me.GroupControl15.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl15.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl15.Controls.Add(Me.GridControl3)
        Me.GroupControl15.CustomHeaderButtonsLocation = DevExpress.Utils.GroupElementLocation.AfterText
        Me.GroupControl15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl15.Location = New System.Drawing.Point(5, 5)
        Me.GroupControl15.Name = "GroupControl15"
        Me.GroupControl15.Size = New System.Drawing.Size(1230, 547)
        Me.GroupControl15.TabIndex = 2
        Me.GroupControl15.Text = "Dosyalar"
        Me.GridControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl3.Location = New System.Drawing.Point(2, 23)
        Me.GridControl3.MainView = Me.GridView3
        Me.GridControl3.Name = "GridControl3"
        Me.GridControl3.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.secDokuman, Me.secDokuman2, Me.RepositoryItemCheckEdit1})
        Me.GridControl3.Size = New System.Drawing.Size(1226, 522)
        Me.GridControl3.TabIndex = 0
        Me.GridControl3.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView3})
        Me.GridView3.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView3.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridView3.ColumnPanelRowHeight = 40
        Me.GridView3.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn13, Me.GridColumn14, Me.GridColumn22, Me.GridColumn24, Me.GridColumn15, Me.GridColumn56, Me.GridColumn17})
        Me.GridView3.GridControl = Me.GridControl3
        Me.GridView3.LevelIndent = 0
        Me.GridView3.Name = "GridView3"
        Me.GridView3.OptionsMenu.ShowAutoFilterRowItem = False
        Me.GridView3.OptionsMenu.ShowFooterItem = True
        Me.GridView3.OptionsView.ColumnAutoWidth = False
        Me.GridView3.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView3.OptionsView.ShowGroupPanel = False
        Me.GridView3.OptionsView.ShowIndicator = False
        Me.GridView3.PreviewIndent = 0
        Me.GridView3.RowHeight = 30
        Me.GridColumn13.Caption = "Dosya"
        Me.GridColumn13.FieldName = "DOSACIKLAMA"
        Me.GridColumn13.Name = "GridColumn13"
        Me.GridColumn13.OptionsColumn.AllowEdit = False
        Me.GridColumn13.OptionsColumn.ReadOnly = True
        Me.GridColumn13.Visible = True
        Me.GridColumn13.VisibleIndex = 0
        Me.GridColumn13.Width = 232
        Me.GridColumn14.Caption = "Geçerlilik Süresi (Gün)"
        Me.GridColumn14.FieldName = "DOSGECTAR"
        Me.GridColumn14.Name = "GridColumn14"
        Me.GridColumn14.OptionsColumn.AllowEdit = False
        Me.GridColumn14.OptionsColumn.AllowFocus = False
        Me.GridColumn14.OptionsColumn.ReadOnly = True
        Me.GridColumn14.Visible = True
        Me.GridColumn14.VisibleIndex = 1
        Me.GridColumn14.Width = 84
        Me.GridColumn22.Caption = "Zorunlu"
        Me.GridColumn22.FieldName = "DOSZORUNLULUK"
        Me.GridColumn22.Name = "GridColumn22"
        Me.GridColumn22.OptionsColumn.AllowEdit = False
    End Sub

End Class
