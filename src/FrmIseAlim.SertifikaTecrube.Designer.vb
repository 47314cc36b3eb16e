Partial Class FrmIseAlim
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeSertifikaTecrube()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmIseAlim))
        Me.GridSRTVERENFIRMA.Caption = "Kurum"
        Me.GridSRTVERENFIRMA.FieldName = "SRTVERENFIRMA"
        Me.GridSRTVERENFIRMA.Name = "GridSRTVERENFIRMA"
        Me.GridSRTVERENFIRMA.OptionsColumn.AllowEdit = False
        Me.GridSRTVERENFIRMA.Visible = True
        Me.GridSRTVERENFIRMA.VisibleIndex = 1
        Me.GridSRTVERENFIRMA.Width = 175
        '
        'GridSRTTAR
        '
        Me.GridSRTTAR.Caption = "Tarih"
        Me.GridSRTTAR.FieldName = "SRTTAR"
        Me.GridSRTTAR.Name = "GridSRTTAR"
        Me.GridSRTTAR.OptionsColumn.AllowEdit = False
        Me.GridSRTTAR.Visible = True
        Me.GridSRTTAR.VisibleIndex = 2
        Me.GridSRTTAR.Width = 181
        '
        'GridSRTSURE
        '
        Me.GridSRTSURE.Caption = "Süre"
        Me.GridSRTSURE.FieldName = "SRTSURE"
        Me.GridSRTSURE.Name = "GridSRTSURE"
        Me.GridSRTSURE.OptionsColumn.AllowEdit = False
        Me.GridSRTSURE.Visible = True
        Me.GridSRTSURE.VisibleIndex = 3
        Me.GridSRTSURE.Width = 210
        '
        'GridSRTAD
        '
        Me.GridSRTAD.Caption = "Sertifika Belge"
        Me.GridSRTAD.FieldName = "SRTAD"
        Me.GridSRTAD.Name = "GridSRTAD"
        Me.GridSRTAD.OptionsColumn.AllowEdit = False
        Me.GridSRTAD.Visible = True
        Me.GridSRTAD.VisibleIndex = 4
        Me.GridSRTAD.Width = 337
        '
        'GridColumn6
        '
        Me.GridColumn6.ColumnEdit = Me.secSertifikaSil
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 5
        Me.GridColumn6.Width = 41
        '
        'secSertifikaSil
        '
        Me.secSertifikaSil.AutoHeight = False
        Me.secSertifikaSil.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.secSertifikaSil.Name = "secSertifikaSil"
        Me.secSertifikaSil.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'GroupControl8
        '
        Me.GroupControl8.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl8.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl8.Controls.Add(Me.LabelControl56)
        Me.GroupControl8.Controls.Add(Me.txtSertifikaBelge)
        Me.GroupControl8.Controls.Add(Me.btnSertifikaYeni)
        Me.GroupControl8.Controls.Add(Me.btnSertifikaEkle)
        Me.GroupControl8.Controls.Add(Me.LabelControl52)
        Me.GroupControl8.Controls.Add(Me.txtKursSeminerAdi)
        Me.GroupControl8.Controls.Add(Me.txtSertifikaVerenKurum)
        Me.GroupControl8.Controls.Add(Me.LabelControl53)
        Me.GroupControl8.Controls.Add(Me.LabelControl54)
        Me.GroupControl8.Controls.Add(Me.txtSertifikaSure)
        Me.GroupControl8.Controls.Add(Me.LabelControl55)
        Me.GroupControl8.Controls.Add(Me.txtSertifikaTarihi)
        Me.GroupControl8.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl8.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl8.Name = "GroupControl8"
        Me.GroupControl8.Size = New System.Drawing.Size(1240, 168)
        Me.GroupControl8.TabIndex = 15
        Me.GroupControl8.Text = "Kurs / Seminer"
        '
        'LabelControl56
        '
        Me.LabelControl56.Location = New System.Drawing.Point(7, 136)
        Me.LabelControl56.Name = "LabelControl56"
        Me.LabelControl56.Size = New System.Drawing.Size(69, 13)
        Me.LabelControl56.TabIndex = 11
        Me.LabelControl56.Text = "Sertifika/Belge"
        '
        'txtSertifikaBelge
        '
        Me.txtSertifikaBelge.EnterMoveNextControl = True
        Me.txtSertifikaBelge.Location = New System.Drawing.Point(112, 135)
        Me.txtSertifikaBelge.MenuManager = Me.RibbonControl1
        Me.txtSertifikaBelge.Name = "txtSertifikaBelge"
        Me.txtSertifikaBelge.Properties.MaxLength = 80
        Me.txtSertifikaBelge.Size = New System.Drawing.Size(228, 20)
        Me.txtSertifikaBelge.TabIndex = 4
        '
        'btnSertifikaYeni
        '
        Me.btnSertifikaYeni.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSertifikaYeni.ImageOptions.Image = CType(resources.GetObject("btnSertifikaYeni.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSertifikaYeni.Location = New System.Drawing.Point(462, 112)
        Me.btnSertifikaYeni.Name = "btnSertifikaYeni"
        Me.btnSertifikaYeni.Size = New System.Drawing.Size(110, 43)
        Me.btnSertifikaYeni.TabIndex = 6
        Me.btnSertifikaYeni.Text = "Yeni"
        '
        'btnSertifikaEkle
        '
        Me.btnSertifikaEkle.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSertifikaEkle.ImageOptions.Image = CType(resources.GetObject("btnSertifikaEkle.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSertifikaEkle.Location = New System.Drawing.Point(346, 112)
        Me.btnSertifikaEkle.Name = "btnSertifikaEkle"
        Me.btnSertifikaEkle.Size = New System.Drawing.Size(110, 43)
        Me.btnSertifikaEkle.TabIndex = 5
        Me.btnSertifikaEkle.Text = "Ekle"
        '
        'LabelControl52
        '
        Me.LabelControl52.Location = New System.Drawing.Point(7, 32)
        Me.LabelControl52.Name = "LabelControl52"
        Me.LabelControl52.Size = New System.Drawing.Size(81, 13)
        Me.LabelControl52.TabIndex = 7
        Me.LabelControl52.Text = "Kurs/Seminer Adı"
        '
        'txtKursSeminerAdi
        '
        Me.txtKursSeminerAdi.EnterMoveNextControl = True
        Me.txtKursSeminerAdi.Location = New System.Drawing.Point(112, 31)
        Me.txtKursSeminerAdi.MenuManager = Me.RibbonControl1
        Me.txtKursSeminerAdi.Name = "txtKursSeminerAdi"
        Me.txtKursSeminerAdi.Properties.MaxLength = 80
        Me.txtKursSeminerAdi.Size = New System.Drawing.Size(460, 20)
        Me.txtKursSeminerAdi.TabIndex = 0
        '
        'txtSertifikaVerenKurum
        '
        Me.txtSertifikaVerenKurum.EnterMoveNextControl = True
        Me.txtSertifikaVerenKurum.Location = New System.Drawing.Point(112, 57)
        Me.txtSertifikaVerenKurum.MenuManager = Me.RibbonControl1
        Me.txtSertifikaVerenKurum.Name = "txtSertifikaVerenKurum"
        Me.txtSertifikaVerenKurum.Properties.MaxLength = 80
        Me.txtSertifikaVerenKurum.Size = New System.Drawing.Size(460, 20)
        Me.txtSertifikaVerenKurum.TabIndex = 1
        '
        'LabelControl53
        '
        Me.LabelControl53.Location = New System.Drawing.Point(7, 58)
        Me.LabelControl53.Name = "LabelControl53"
        Me.LabelControl53.Size = New System.Drawing.Size(61, 13)
        Me.LabelControl53.TabIndex = 8
        Me.LabelControl53.Text = "Veren Kurum"
        '
        'LabelControl54
        '
        Me.LabelControl54.Location = New System.Drawing.Point(7, 107)
        Me.LabelControl54.Name = "LabelControl54"
        Me.LabelControl54.Size = New System.Drawing.Size(22, 13)
        Me.LabelControl54.TabIndex = 10
        Me.LabelControl54.Text = "Süre"
        '
        'txtSertifikaSure
        '
        Me.txtSertifikaSure.EnterMoveNextControl = True
        Me.txtSertifikaSure.Location = New System.Drawing.Point(112, 109)
        Me.txtSertifikaSure.MenuManager = Me.RibbonControl1
        Me.txtSertifikaSure.Name = "txtSertifikaSure"
        Me.txtSertifikaSure.Properties.MaxLength = 30
        Me.txtSertifikaSure.Size = New System.Drawing.Size(228, 20)
        Me.txtSertifikaSure.TabIndex = 3
        '
        'LabelControl55
        '
        Me.LabelControl55.Location = New System.Drawing.Point(7, 84)
        Me.LabelControl55.Name = "LabelControl55"
        Me.LabelControl55.Size = New System.Drawing.Size(24, 13)
        Me.LabelControl55.TabIndex = 9
        Me.LabelControl55.Text = "Tarih"
        '
        'txtSertifikaTarihi
        '
        Me.txtSertifikaTarihi.EditValue = Nothing
        Me.txtSertifikaTarihi.EnterMoveNextControl = True
        Me.txtSertifikaTarihi.Location = New System.Drawing.Point(112, 83)
        Me.txtSertifikaTarihi.MenuManager = Me.RibbonControl1
        Me.txtSertifikaTarihi.Name = "txtSertifikaTarihi"
        Me.txtSertifikaTarihi.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtSertifikaTarihi.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtSertifikaTarihi.Properties.MaskSettings.Set("mask", "d")
        Me.txtSertifikaTarihi.Size = New System.Drawing.Size(228, 20)
        Me.txtSertifikaTarihi.TabIndex = 2
        '
        'IseAlimBalantiReferans
        '
        Me.IseAlimBalantiReferans.Controls.Add(Me.SplitContainerControl2)
        Me.IseAlimBalantiReferans.ImageOptions.Image = CType(resources.GetObject("IseAlimBalantiReferans.ImageOptions.Image"), System.Drawing.Image)
        Me.IseAlimBalantiReferans.Name = "IseAlimBalantiReferans"
        Me.IseAlimBalantiReferans.Size = New System.Drawing.Size(1240, 557)
        Me.IseAlimBalantiReferans.Text = "Bağlantı/Referans"
        '
        'SplitContainerControl2
        '
        Me.SplitContainerControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerControl2.Name = "SplitContainerControl2"
        '
        'SplitContainerControl2.Panel1
        '
        Me.SplitContainerControl2.Panel1.Controls.Add(Me.GroupControl12)
        Me.SplitContainerControl2.Panel1.Controls.Add(Me.GroupControl11)
        Me.SplitContainerControl2.Panel1.Padding = New System.Windows.Forms.Padding(5)
        Me.SplitContainerControl2.Panel1.Text = "Panel1"
        '
        'SplitContainerControl2.Panel2
        '
        Me.SplitContainerControl2.Panel2.Controls.Add(Me.GroupControl14)
        Me.SplitContainerControl2.Panel2.Controls.Add(Me.GroupControl13)
        Me.SplitContainerControl2.Panel2.Controls.Add(Me.GridControl7)
        Me.SplitContainerControl2.Panel2.Padding = New System.Windows.Forms.Padding(5)
        Me.SplitContainerControl2.Panel2.Text = "Panel2"
        Me.SplitContainerControl2.Size = New System.Drawing.Size(1240, 557)
        Me.SplitContainerControl2.SplitterPosition = 539
        Me.SplitContainerControl2.TabIndex = 0
        '
        'GroupControl12
        '
        Me.GroupControl12.Controls.Add(Me.GridControlBaglanti)
        Me.GroupControl12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl12.Location = New System.Drawing.Point(5, 205)
        Me.GroupControl12.Name = "GroupControl12"
        Me.GroupControl12.ShowCaption = False
        Me.GroupControl12.Size = New System.Drawing.Size(529, 347)
        Me.GroupControl12.TabIndex = 1
        Me.GroupControl12.Text = "GroupControl12"
        '
        'GridControlBaglanti
        '
        Me.GridControlBaglanti.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControlBaglanti.Location = New System.Drawing.Point(2, 2)
        Me.GridControlBaglanti.MainView = Me.GridBaglanti
        Me.GridControlBaglanti.MenuManager = Me.RibbonControl1
        Me.GridControlBaglanti.Name = "GridControlBaglanti"
        Me.GridControlBaglanti.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.secBaglantiSil})
        Me.GridControlBaglanti.Size = New System.Drawing.Size(525, 343)
        Me.GridControlBaglanti.TabIndex = 0
        Me.GridControlBaglanti.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridBaglanti})
        '
        'GridBaglanti
        '
        Me.GridBaglanti.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridBaglanti.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBaglanti.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridBGLTUR, Me.GridBGLADRES, Me.GridColumn7})
        Me.GridBaglanti.GridControl = Me.GridControlBaglanti
        Me.GridBaglanti.Name = "GridBaglanti"
        Me.GridBaglanti.OptionsView.ShowGroupPanel = False
        '
        'GridBGLTUR
        '
        Me.GridBGLTUR.Caption = "Bağlantı Türü"
        Me.GridBGLTUR.FieldName = "BGLTUR"
        Me.GridBGLTUR.Name = "GridBGLTUR"
        Me.GridBGLTUR.OptionsColumn.AllowEdit = False
        Me.GridBGLTUR.Visible = True
        Me.GridBGLTUR.VisibleIndex = 0
        Me.GridBGLTUR.Width = 131
        '
        'GridBGLADRES
        '
        Me.GridBGLADRES.Caption = "Adres"
        Me.GridBGLADRES.FieldName = "BGLADRES"
        Me.GridBGLADRES.Name = "GridBGLADRES"
        Me.GridBGLADRES.OptionsColumn.AllowEdit = False
        Me.GridBGLADRES.Visible = True
        Me.GridBGLADRES.VisibleIndex = 1
        Me.GridBGLADRES.Width = 336
        '
        'GridColumn7
        '
        Me.GridColumn7.ColumnEdit = Me.secBaglantiSil
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 2
        Me.GridColumn7.Width = 45
        '
        'secBaglantiSil
        '
        Me.secBaglantiSil.AutoHeight = False
        Me.secBaglantiSil.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.secBaglantiSil.Name = "secBaglantiSil"
        Me.secBaglantiSil.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'GroupControl11
        '
        Me.GroupControl11.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl11.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl11.Controls.Add(Me.txtBaglantiYeni)
        Me.GroupControl11.Controls.Add(Me.btnBaglantiEkle)
        Me.GroupControl11.Controls.Add(Me.LabelControl66)
        Me.GroupControl11.Controls.Add(Me.LabelControl65)
        Me.GroupControl11.Controls.Add(Me.txtbaglantiCBTuru)
        Me.GroupControl11.Controls.Add(Me.txtBaglantiAdresi)
        Me.GroupControl11.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl11.Location = New System.Drawing.Point(5, 5)
        Me.GroupControl11.Name = "GroupControl11"
        Me.GroupControl11.Size = New System.Drawing.Size(529, 200)
        Me.GroupControl11.TabIndex = 0
        Me.GroupControl11.Text = "Bağlantılar"
        '
        'txtBaglantiYeni
        '
        Me.txtBaglantiYeni.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtBaglantiYeni.ImageOptions.Image = CType(resources.GetObject("txtBaglantiYeni.ImageOptions.Image"), System.Drawing.Image)
        Me.txtBaglantiYeni.Location = New System.Drawing.Point(217, 145)
        Me.txtBaglantiYeni.Name = "txtBaglantiYeni"
        Me.txtBaglantiYeni.Size = New System.Drawing.Size(110, 43)
        Me.txtBaglantiYeni.TabIndex = 3
        Me.txtBaglantiYeni.Text = "Yeni"
        '
        'btnBaglantiEkle
        '
        Me.btnBaglantiEkle.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnBaglantiEkle.ImageOptions.Image = CType(resources.GetObject("btnBaglantiEkle.ImageOptions.Image"), System.Drawing.Image)
        Me.btnBaglantiEkle.Location = New System.Drawing.Point(101, 145)
        Me.btnBaglantiEkle.Name = "btnBaglantiEkle"
        Me.btnBaglantiEkle.Size = New System.Drawing.Size(110, 43)
        Me.btnBaglantiEkle.TabIndex = 2
        Me.btnBaglantiEkle.Text = "Ekle"
        '
        'LabelControl66
        '
        Me.LabelControl66.Location = New System.Drawing.Point(9, 68)
        Me.LabelControl66.Name = "LabelControl66"
        Me.LabelControl66.Size = New System.Drawing.Size(71, 13)
        Me.LabelControl66.TabIndex = 5
        Me.LabelControl66.Text = "Bağlantı Adresi"
        '
        'LabelControl65
        '
        Me.LabelControl65.Location = New System.Drawing.Point(9, 39)
        Me.LabelControl65.Name = "LabelControl65"
        Me.LabelControl65.Size = New System.Drawing.Size(63, 13)
        Me.LabelControl65.TabIndex = 4
        Me.LabelControl65.Text = "Bağlantı Türü"
        '
        'txtbaglantiCBTuru
        '
        Me.txtbaglantiCBTuru.EnterMoveNextControl = True
        Me.txtbaglantiCBTuru.Location = New System.Drawing.Point(101, 36)
        Me.txtbaglantiCBTuru.MenuManager = Me.RibbonControl1
        Me.txtbaglantiCBTuru.Name = "txtbaglantiCBTuru"
        Me.txtbaglantiCBTuru.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtbaglantiCBTuru.Properties.Items.AddRange(New Object() {"Linkedin", "GitHub", "YouTube", "Web Sitesi", "Facebook", "Instagram", "Twitter", "Diğer"})
        Me.txtbaglantiCBTuru.Properties.MaxLength = 50
        Me.txtbaglantiCBTuru.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.txtbaglantiCBTuru.Size = New System.Drawing.Size(226, 20)
        Me.txtbaglantiCBTuru.TabIndex = 0
        '
        'txtBaglantiAdresi
        '
        Me.txtBaglantiAdresi.Location = New System.Drawing.Point(101, 68)
        Me.txtBaglantiAdresi.MenuManager = Me.RibbonControl1
        Me.txtBaglantiAdresi.Name = "txtBaglantiAdresi"
        Me.txtBaglantiAdresi.Properties.MaxLength = 250
        Me.txtBaglantiAdresi.Size = New System.Drawing.Size(412, 71)
        Me.txtBaglantiAdresi.TabIndex = 1
        '
        'GroupControl14
        '
        Me.GroupControl14.Controls.Add(Me.GridControlReferans)
        Me.GroupControl14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl14.Location = New System.Drawing.Point(5, 205)
        Me.GroupControl14.Name = "GroupControl14"
        Me.GroupControl14.ShowCaption = False
        Me.GroupControl14.Size = New System.Drawing.Size(681, 347)
        Me.GroupControl14.TabIndex = 3
        Me.GroupControl14.Text = "GroupControl14"
        '
        'GridControlReferans
        '
        Me.GridControlReferans.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControlReferans.Location = New System.Drawing.Point(2, 2)
        Me.GridControlReferans.MainView = Me.GridReferans
        Me.GridControlReferans.MenuManager = Me.RibbonControl1
        Me.GridControlReferans.Name = "GridControlReferans"
        Me.GridControlReferans.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.secReferansSil})
        Me.GridControlReferans.Size = New System.Drawing.Size(677, 343)
        Me.GridControlReferans.TabIndex = 0
        Me.GridControlReferans.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridReferans})
        '
        'GridReferans
        '
        Me.GridReferans.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridREFADSOYAD, Me.GridREFFIRMA, Me.GridREFPOZISYON, Me.GridREFTELNO, Me.GridColumn8})
        Me.GridReferans.GridControl = Me.GridControlReferans
        Me.GridReferans.Name = "GridReferans"
        Me.GridReferans.OptionsView.ShowGroupPanel = False
        '
        'GridREFADSOYAD
        '
        Me.GridREFADSOYAD.Caption = "Adı Soyadı"
        Me.GridREFADSOYAD.FieldName = "REFADSOYAD"
        Me.GridREFADSOYAD.Name = "GridREFADSOYAD"
        Me.GridREFADSOYAD.OptionsColumn.AllowEdit = False
        Me.GridREFADSOYAD.Visible = True
        Me.GridREFADSOYAD.VisibleIndex = 0
        Me.GridREFADSOYAD.Width = 172
        '
        'GridREFFIRMA
        '
        Me.GridREFFIRMA.Caption = "Firma"
        Me.GridREFFIRMA.FieldName = "REFFIRMA"
        Me.GridREFFIRMA.Name = "GridREFFIRMA"
        Me.GridREFFIRMA.OptionsColumn.AllowEdit = False
        Me.GridREFFIRMA.Visible = True
        Me.GridREFFIRMA.VisibleIndex = 1
        Me.GridREFFIRMA.Width = 176
        '
        'GridREFPOZISYON
        '
        Me.GridREFPOZISYON.Caption = "Pozisyon"
        Me.GridREFPOZISYON.FieldName = "REFPOZISYON"
        Me.GridREFPOZISYON.Name = "GridREFPOZISYON"
        Me.GridREFPOZISYON.OptionsColumn.AllowEdit = False
        Me.GridREFPOZISYON.Visible = True
        Me.GridREFPOZISYON.VisibleIndex = 2
        Me.GridREFPOZISYON.Width = 114
        '
        'GridREFTELNO
        '
        Me.GridREFTELNO.Caption = "Telefon"
        Me.GridREFTELNO.FieldName = "REFTELNO"
        Me.GridREFTELNO.Name = "GridREFTELNO"
        Me.GridREFTELNO.OptionsColumn.AllowEdit = False
        Me.GridREFTELNO.Visible = True
        Me.GridREFTELNO.VisibleIndex = 3
        Me.GridREFTELNO.Width = 149
        '
        'GridColumn8
        '
        Me.GridColumn8.ColumnEdit = Me.secReferansSil
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 4
        Me.GridColumn8.Width = 45
        '
        'secReferansSil
        '
        Me.secReferansSil.AutoHeight = False
        Me.secReferansSil.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.secReferansSil.Name = "secReferansSil"
        Me.secReferansSil.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'GroupControl13
        '
        Me.GroupControl13.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl13.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl13.Controls.Add(Me.LabelControl70)
        Me.GroupControl13.Controls.Add(Me.txtReferansPozisyon)
        Me.GroupControl13.Controls.Add(Me.LabelControl69)
        Me.GroupControl13.Controls.Add(Me.txtReferansTelefonNo)
        Me.GroupControl13.Controls.Add(Me.btnReferansYeni)
        Me.GroupControl13.Controls.Add(Me.btnReferansEkle)
        Me.GroupControl13.Controls.Add(Me.LabelControl67)
        Me.GroupControl13.Controls.Add(Me.LabelControl68)
        Me.GroupControl13.Controls.Add(Me.txtReferansAdiSyoadi)
        Me.GroupControl13.Controls.Add(Me.txtReferansFiram)
        Me.GroupControl13.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl13.Location = New System.Drawing.Point(5, 5)
        Me.GroupControl13.Name = "GroupControl13"
        Me.GroupControl13.Size = New System.Drawing.Size(681, 200)
        Me.GroupControl13.TabIndex = 1
        Me.GroupControl13.Text = "Referanslar"
        '
        'LabelControl70
        '
        Me.LabelControl70.Location = New System.Drawing.Point(9, 91)
        Me.LabelControl70.Name = "LabelControl70"
        Me.LabelControl70.Size = New System.Drawing.Size(42, 13)
        Me.LabelControl70.TabIndex = 8
        Me.LabelControl70.Text = "Pozisyon"
        '
        'txtReferansPozisyon
        '
        Me.txtReferansPozisyon.EditValue = ""
        Me.txtReferansPozisyon.EnterMoveNextControl = True
        Me.txtReferansPozisyon.Location = New System.Drawing.Point(101, 88)
        Me.txtReferansPozisyon.MenuManager = Me.RibbonControl1
        Me.txtReferansPozisyon.Name = "txtReferansPozisyon"
        Me.txtReferansPozisyon.Properties.MaxLength = 80
        Me.txtReferansPozisyon.Size = New System.Drawing.Size(226, 20)
        Me.txtReferansPozisyon.TabIndex = 2
        '
        'LabelControl69
        '
        Me.LabelControl69.Location = New System.Drawing.Point(9, 120)
        Me.LabelControl69.Name = "LabelControl69"
        Me.LabelControl69.Size = New System.Drawing.Size(52, 13)
        Me.LabelControl69.TabIndex = 9
        Me.LabelControl69.Text = "Telefon No"
        '
        'txtReferansTelefonNo
        '
        Me.txtReferansTelefonNo.EnterMoveNextControl = True
        Me.txtReferansTelefonNo.Location = New System.Drawing.Point(101, 114)
        Me.txtReferansTelefonNo.MenuManager = Me.RibbonControl1
        Me.txtReferansTelefonNo.Name = "txtReferansTelefonNo"
        Me.txtReferansTelefonNo.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.RegExpMaskManager))
        Me.txtReferansTelefonNo.Properties.MaskSettings.Set("mask", "(\d\d\d) \d\d\d-\d\d\d\d")
        Me.txtReferansTelefonNo.Properties.MaxLength = 30
        Me.txtReferansTelefonNo.Size = New System.Drawing.Size(226, 20)
        Me.txtReferansTelefonNo.TabIndex = 3
        '
        'btnReferansYeni
        '
        Me.btnReferansYeni.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnReferansYeni.ImageOptions.Image = CType(resources.GetObject("btnReferansYeni.ImageOptions.Image"), System.Drawing.Image)
        Me.btnReferansYeni.Location = New System.Drawing.Point(217, 145)
        Me.btnReferansYeni.Name = "btnReferansYeni"
        Me.btnReferansYeni.Size = New System.Drawing.Size(110, 43)
        Me.btnReferansYeni.TabIndex = 5
        Me.btnReferansYeni.Text = "Yeni"
        '
        'btnReferansEkle
        '
        Me.btnReferansEkle.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnReferansEkle.ImageOptions.Image = CType(resources.GetObject("btnReferansEkle.ImageOptions.Image"), System.Drawing.Image)
        Me.btnReferansEkle.Location = New System.Drawing.Point(101, 145)
        Me.btnReferansEkle.Name = "btnReferansEkle"
        Me.btnReferansEkle.Size = New System.Drawing.Size(110, 43)
        Me.btnReferansEkle.TabIndex = 4
        Me.btnReferansEkle.Text = "Ekle"
        '
        'LabelControl67
        '
        Me.LabelControl67.Location = New System.Drawing.Point(9, 65)
        Me.LabelControl67.Name = "LabelControl67"
        Me.LabelControl67.Size = New System.Drawing.Size(26, 13)
        Me.LabelControl67.TabIndex = 7
        Me.LabelControl67.Text = "Firma"
        '
        'LabelControl68
        '
        Me.LabelControl68.Location = New System.Drawing.Point(9, 39)
        Me.LabelControl68.Name = "LabelControl68"
        Me.LabelControl68.Size = New System.Drawing.Size(50, 13)
        Me.LabelControl68.TabIndex = 6
        Me.LabelControl68.Text = "Adı Soyadı"
        '
        'txtReferansAdiSyoadi
        '
        Me.txtReferansAdiSyoadi.EnterMoveNextControl = True
        Me.txtReferansAdiSyoadi.Location = New System.Drawing.Point(101, 36)
        Me.txtReferansAdiSyoadi.MenuManager = Me.RibbonControl1
        Me.txtReferansAdiSyoadi.Name = "txtReferansAdiSyoadi"
        Me.txtReferansAdiSyoadi.Properties.MaxLength = 100
        Me.txtReferansAdiSyoadi.Size = New System.Drawing.Size(226, 20)
        Me.txtReferansAdiSyoadi.TabIndex = 0
        '
        'txtReferansFiram
        '
        Me.txtReferansFiram.EnterMoveNextControl = True
        Me.txtReferansFiram.Location = New System.Drawing.Point(101, 62)
        Me.txtReferansFiram.MenuManager = Me.RibbonControl1
        Me.txtReferansFiram.Name = "txtReferansFiram"
        Me.txtReferansFiram.Properties.MaxLength = 80
        Me.txtReferansFiram.Size = New System.Drawing.Size(226, 20)
        Me.txtReferansFiram.TabIndex = 1
        '
        'GridControl7
        '
        Me.GridControl7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl7.Location = New System.Drawing.Point(5, 5)
        Me.GridControl7.MainView = Me.GridView7
        Me.GridControl7.MenuManager = Me.RibbonControl1
        Me.GridControl7.Name = "GridControl7"
        Me.GridControl7.Size = New System.Drawing.Size(681, 547)
        Me.GridControl7.TabIndex = 2
        Me.GridControl7.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView7})
        '
        'GridView7
        '
        Me.GridView7.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn26, Me.GridColumn27})
        Me.GridView7.GridControl = Me.GridControl7
        Me.GridView7.Name = "GridView7"
        Me.GridView7.OptionsView.ShowGroupPanel = False
        '
        'GridColumn26
        '
        Me.GridColumn26.Caption = "Bağlantı Türü"
        Me.GridColumn26.Name = "GridColumn26"
        Me.GridColumn26.Visible = True
        Me.GridColumn26.VisibleIndex = 0
        Me.GridColumn26.Width = 98
        '
        'GridColumn27
        '
        Me.GridColumn27.Caption = "Adres"
        Me.GridColumn27.Name = "GridColumn27"
        Me.GridColumn27.Visible = True
        Me.GridColumn27.VisibleIndex = 1
        Me.GridColumn27.Width = 393
        '
        'IseAlimTecrube
        '
        Me.IseAlimTecrube.Controls.Add(Me.TecrubeGridControl)
        Me.IseAlimTecrube.Controls.Add(Me.GroupControl10)
        Me.IseAlimTecrube.ImageOptions.Image = CType(resources.GetObject("IseAlimTecrube.ImageOptions.Image"), System.Drawing.Image)
        Me.IseAlimTecrube.Name = "IseAlimTecrube"
        Me.IseAlimTecrube.Padding = New System.Windows.Forms.Padding(5)
        Me.IseAlimTecrube.Size = New System.Drawing.Size(1240, 557)
        Me.IseAlimTecrube.Text = "Tecrübe"
        '
        'TecrubeGridControl
        '
        Me.TecrubeGridControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TecrubeGridControl.Location = New System.Drawing.Point(5, 270)
        Me.TecrubeGridControl.MainView = Me.GridTecrube
        Me.TecrubeGridControl.MenuManager = Me.RibbonControl1
        Me.TecrubeGridControl.Name = "TecrubeGridControl"
        Me.TecrubeGridControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.secTecrubeSil})
        Me.TecrubeGridControl.Size = New System.Drawing.Size(1230, 282)
        Me.TecrubeGridControl.TabIndex = 16
        Me.TecrubeGridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridTecrube})
        '
        'GridTecrube
        '
        Me.GridTecrube.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridTECFIRMA, Me.GridTECGOREV, Me.GridTECGIRTAR, Me.GridTECCIKTAR, Me.GridTECTOPLAMCALISMA, Me.GridTECAYRILISNEDEN, Me.GridTECACIK1, Me.GridColumn9})
        Me.GridTecrube.GridControl = Me.TecrubeGridControl
        Me.GridTecrube.Name = "GridTecrube"
        Me.GridTecrube.OptionsView.ShowGroupPanel = False
        '
        'GridTECFIRMA
        '
        Me.GridTECFIRMA.Caption = "İşyeri"
        Me.GridTECFIRMA.FieldName = "TECFIRMA"
        Me.GridTECFIRMA.Name = "GridTECFIRMA"
        Me.GridTECFIRMA.OptionsColumn.AllowEdit = False
        Me.GridTECFIRMA.OptionsColumn.AllowFocus = False
        Me.GridTECFIRMA.Visible = True
        Me.GridTECFIRMA.VisibleIndex = 0
        Me.GridTECFIRMA.Width = 150
        '
        'GridTECGOREV
        '
        Me.GridTECGOREV.Caption = "Görev"
        Me.GridTECGOREV.FieldName = "TECGOREV"
        Me.GridTECGOREV.Name = "GridTECGOREV"
        Me.GridTECGOREV.OptionsColumn.AllowEdit = False
        Me.GridTECGOREV.OptionsColumn.AllowFocus = False
        Me.GridTECGOREV.Visible = True
        Me.GridTECGOREV.VisibleIndex = 1
        Me.GridTECGOREV.Width = 150
        '
        'GridTECGIRTAR
        '
        Me.GridTECGIRTAR.Caption = "Giriş Tarihi"
        Me.GridTECGIRTAR.FieldName = "TECGIRTAR"
        Me.GridTECGIRTAR.Name = "GridTECGIRTAR"
        Me.GridTECGIRTAR.OptionsColumn.AllowEdit = False
        Me.GridTECGIRTAR.OptionsColumn.AllowFocus = False
        Me.GridTECGIRTAR.Visible = True
        Me.GridTECGIRTAR.VisibleIndex = 2
        Me.GridTECGIRTAR.Width = 150
        '
        'GridTECCIKTAR
        '
        Me.GridTECCIKTAR.Caption = "Çıkış Tarihi"
        Me.GridTECCIKTAR.FieldName = "TECCIKTAR"
        Me.GridTECCIKTAR.Name = "GridTECCIKTAR"
        Me.GridTECCIKTAR.OptionsColumn.AllowEdit = False
        Me.GridTECCIKTAR.OptionsColumn.AllowFocus = False
        Me.GridTECCIKTAR.Visible = True
        Me.GridTECCIKTAR.VisibleIndex = 3
        Me.GridTECCIKTAR.Width = 150
        '
        'GridTECTOPLAMCALISMA
        '
        Me.GridTECTOPLAMCALISMA.Caption = "Toplam Çalışma"
        Me.GridTECTOPLAMCALISMA.FieldName = "TECTOPLAMCALISMA"
        Me.GridTECTOPLAMCALISMA.Name = "GridTECTOPLAMCALISMA"
        Me.GridTECTOPLAMCALISMA.OptionsColumn.AllowEdit = False
        Me.GridTECTOPLAMCALISMA.OptionsColumn.AllowFocus = False
        Me.GridTECTOPLAMCALISMA.Visible = True
        Me.GridTECTOPLAMCALISMA.VisibleIndex = 4
        Me.GridTECTOPLAMCALISMA.Width = 150
        '
        'GridTECAYRILISNEDEN
        '
        Me.GridTECAYRILISNEDEN.Caption = "Ayrılma Sebebi"
        Me.GridTECAYRILISNEDEN.FieldName = "TECAYRILISNEDEN"
        Me.GridTECAYRILISNEDEN.Name = "GridTECAYRILISNEDEN"
        Me.GridTECAYRILISNEDEN.OptionsColumn.AllowEdit = False
        Me.GridTECAYRILISNEDEN.OptionsColumn.AllowFocus = False
        Me.GridTECAYRILISNEDEN.Visible = True
        Me.GridTECAYRILISNEDEN.VisibleIndex = 5
        Me.GridTECAYRILISNEDEN.Width = 150
        '
        'GridTECACIK1
        '
        Me.GridTECACIK1.Caption = "Açıklama"
        Me.GridTECACIK1.FieldName = "TECACIK1"
        Me.GridTECACIK1.Name = "GridTECACIK1"
        Me.GridTECACIK1.OptionsColumn.AllowEdit = False
        Me.GridTECACIK1.OptionsColumn.AllowFocus = False
        Me.GridTECACIK1.Visible = True
        Me.GridTECACIK1.VisibleIndex = 6
        Me.GridTECACIK1.Width = 254
        '
        'GridColumn9
        '
        Me.GridColumn9.ColumnEdit = Me.secTecrubeSil
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.Visible = True
        Me.GridColumn9.VisibleIndex = 7
        Me.GridColumn9.Width = 53
        '
        'secTecrubeSil
        '
        Me.secTecrubeSil.AutoHeight = False
        Me.secTecrubeSil.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.secTecrubeSil.Name = "secTecrubeSil"
        Me.secTecrubeSil.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'GroupControl10
        '
        Me.GroupControl10.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl10.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl10.Controls.Add(Me.LabelControl72)
        Me.GroupControl10.Controls.Add(Me.LabelControl64)
        Me.GroupControl10.Controls.Add(Me.txtTecrubeAyrilmaSebebi)
        Me.GroupControl10.Controls.Add(Me.LabelControl59)
        Me.GroupControl10.Controls.Add(Me.txtTecrubeToplamCalisma)
        Me.GroupControl10.Controls.Add(Me.btnTecrubeYeni)
        Me.GroupControl10.Controls.Add(Me.btnTecru)
        Me.GroupControl10.Controls.Add(Me.LabelControl60)
        Me.GroupControl10.Controls.Add(Me.txtTecrubeIsyeriAdi)
        Me.GroupControl10.Controls.Add(Me.txtTecrubeGorev)
        Me.GroupControl10.Controls.Add(Me.LabelControl61)
        Me.GroupControl10.Controls.Add(Me.LabelControl62)
        Me.GroupControl10.Controls.Add(Me.LabelControl63)
        Me.GroupControl10.Controls.Add(Me.txTecrubeAciklama)
        Me.GroupControl10.Controls.Add(Me.txtTecrubeDTGirisTarihi)
        Me.GroupControl10.Controls.Add(Me.txtTecrubeDTCikisTarihi)
        Me.GroupControl10.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl10.Location = New System.Drawing.Point(5, 5)
        Me.GroupControl10.Name = "GroupControl10"
        Me.GroupControl10.Size = New System.Drawing.Size(1230, 265)
        Me.GroupControl10.TabIndex = 17
        Me.GroupControl10.Text = "İş Tecrübesi"
        '
        'LabelControl72
        '
        Me.LabelControl72.Location = New System.Drawing.Point(11, 187)
        Me.LabelControl72.Name = "LabelControl72"
        Me.LabelControl72.Size = New System.Drawing.Size(41, 13)
        Me.LabelControl72.TabIndex = 13
        Me.LabelControl72.Text = "Açıklama"
        '
        'LabelControl64
        '
        Me.LabelControl64.Location = New System.Drawing.Point(11, 161)
        Me.LabelControl64.Name = "LabelControl64"
        Me.LabelControl64.Size = New System.Drawing.Size(70, 13)
        Me.LabelControl64.TabIndex = 12
        Me.LabelControl64.Text = "Ayrılma Sebebi"
        '
        'txtTecrubeAyrilmaSebebi
        '
        Me.txtTecrubeAyrilmaSebebi.EnterMoveNextControl = True
        Me.txtTecrubeAyrilmaSebebi.Location = New System.Drawing.Point(116, 160)
        Me.txtTecrubeAyrilmaSebebi.MenuManager = Me.RibbonControl1
        Me.txtTecrubeAyrilmaSebebi.Name = "txtTecrubeAyrilmaSebebi"
        Me.txtTecrubeAyrilmaSebebi.Properties.MaxLength = 80
        Me.txtTecrubeAyrilmaSebebi.Size = New System.Drawing.Size(287, 20)
        Me.txtTecrubeAyrilmaSebebi.TabIndex = 5
        '
        'LabelControl59
        '
        Me.LabelControl59.Location = New System.Drawing.Point(11, 135)
        Me.LabelControl59.Name = "LabelControl59"
        Me.LabelControl59.Size = New System.Drawing.Size(73, 13)
        Me.LabelControl59.TabIndex = 11
        Me.LabelControl59.Text = "Toplam Çalışma"
        '
        'txtTecrubeToplamCalisma
        '
        Me.txtTecrubeToplamCalisma.EnterMoveNextControl = True
        Me.txtTecrubeToplamCalisma.Location = New System.Drawing.Point(116, 134)
        Me.txtTecrubeToplamCalisma.MenuManager = Me.RibbonControl1
        Me.txtTecrubeToplamCalisma.Name = "txtTecrubeToplamCalisma"
        Me.txtTecrubeToplamCalisma.Properties.MaxLength = 40
        Me.txtTecrubeToplamCalisma.Size = New System.Drawing.Size(169, 20)
        Me.txtTecrubeToplamCalisma.TabIndex = 4
        '
        'btnTecrubeYeni
        '
        Me.btnTecrubeYeni.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnTecrubeYeni.ImageOptions.Image = CType(resources.GetObject("btnTecrubeYeni.ImageOptions.Image"), System.Drawing.Image)
        Me.btnTecrubeYeni.Location = New System.Drawing.Point(525, 210)
        Me.btnTecrubeYeni.Name = "btnTecrubeYeni"
        Me.btnTecrubeYeni.Size = New System.Drawing.Size(110, 43)
        Me.btnTecrubeYeni.TabIndex = 15
        Me.btnTecrubeYeni.Text = "Yeni"
        '
        'btnTecru
        '
        Me.btnTecru.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnTecru.ImageOptions.Image = CType(resources.GetObject("btnTecru.ImageOptions.Image"), System.Drawing.Image)
        Me.btnTecru.Location = New System.Drawing.Point(409, 210)
        Me.btnTecru.Name = "btnTecru"
        Me.btnTecru.Size = New System.Drawing.Size(110, 43)
        Me.btnTecru.TabIndex = 14
        Me.btnTecru.Text = "Ekle"
        '
        'LabelControl60
        '
        Me.LabelControl60.Location = New System.Drawing.Point(11, 31)
        Me.LabelControl60.Name = "LabelControl60"
        Me.LabelControl60.Size = New System.Drawing.Size(45, 13)
        Me.LabelControl60.TabIndex = 7
        Me.LabelControl60.Text = "İşyeri Adı"
        '
        'txtTecrubeIsyeriAdi
        '
        Me.txtTecrubeIsyeriAdi.EnterMoveNextControl = True
        Me.txtTecrubeIsyeriAdi.Location = New System.Drawing.Point(116, 30)
        Me.txtTecrubeIsyeriAdi.MenuManager = Me.RibbonControl1
        Me.txtTecrubeIsyeriAdi.Name = "txtTecrubeIsyeriAdi"
        Me.txtTecrubeIsyeriAdi.Properties.MaxLength = 80
        Me.txtTecrubeIsyeriAdi.Size = New System.Drawing.Size(287, 20)
        Me.txtTecrubeIsyeriAdi.TabIndex = 0
        '
        'txtTecrubeGorev
        '
        Me.txtTecrubeGorev.EnterMoveNextControl = True
        Me.txtTecrubeGorev.Location = New System.Drawing.Point(116, 56)
        Me.txtTecrubeGorev.MenuManager = Me.RibbonControl1
        Me.txtTecrubeGorev.Name = "txtTecrubeGorev"
        Me.txtTecrubeGorev.Properties.MaxLength = 40
        Me.txtTecrubeGorev.Size = New System.Drawing.Size(287, 20)
        Me.txtTecrubeGorev.TabIndex = 1
        '
        'LabelControl61
        '
        Me.LabelControl61.Location = New System.Drawing.Point(11, 57)
        Me.LabelControl61.Name = "LabelControl61"
        Me.LabelControl61.Size = New System.Drawing.Size(29, 13)
        Me.LabelControl61.TabIndex = 8
        Me.LabelControl61.Text = "Görev"
        '
        'LabelControl62
        '
        Me.LabelControl62.Location = New System.Drawing.Point(11, 109)
        Me.LabelControl62.Name = "LabelControl62"
        Me.LabelControl62.Size = New System.Drawing.Size(50, 13)
        Me.LabelControl62.TabIndex = 10
        Me.LabelControl62.Text = "Çıkış Tarihi"
        '
        'LabelControl63
        '
        Me.LabelControl63.Location = New System.Drawing.Point(11, 83)
        Me.LabelControl63.Name = "LabelControl63"
        Me.LabelControl63.Size = New System.Drawing.Size(49, 13)
        Me.LabelControl63.TabIndex = 9
        Me.LabelControl63.Text = "Giriş Tarihi"
        '
        'txTecrubeAciklama
        '
        Me.txTecrubeAciklama.Location = New System.Drawing.Point(116, 186)
        Me.txTecrubeAciklama.MenuManager = Me.RibbonControl1
        Me.txTecrubeAciklama.Name = "txTecrubeAciklama"
        Me.txTecrubeAciklama.Properties.MaxLength = 250
        Me.txTecrubeAciklama.Size = New System.Drawing.Size(287, 67)
        Me.txTecrubeAciklama.TabIndex = 6
        '
        'txtTecrubeDTGirisTarihi
        '
        Me.txtTecrubeDTGirisTarihi.EditValue = Nothing
        Me.txtTecrubeDTGirisTarihi.EnterMoveNextControl = True
        Me.txtTecrubeDTGirisTarihi.Location = New System.Drawing.Point(116, 82)
        Me.txtTecrubeDTGirisTarihi.MenuManager = Me.RibbonControl1
        Me.txtTecrubeDTGirisTarihi.Name = "txtTecrubeDTGirisTarihi"
        Me.txtTecrubeDTGirisTarihi.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtTecrubeDTGirisTarihi.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtTecrubeDTGirisTarihi.Properties.MaskSettings.Set("mask", "d")
        Me.txtTecrubeDTGirisTarihi.Size = New System.Drawing.Size(169, 20)
        Me.txtTecrubeDTGirisTarihi.TabIndex = 2
        '
        'txtTecrubeDTCikisTarihi
        '
        Me.txtTecrubeDTCikisTarihi.EditValue = Nothing
        Me.txtTecrubeDTCikisTarihi.EnterMoveNextControl = True
        Me.txtTecrubeDTCikisTarihi.Location = New System.Drawing.Point(116, 108)
        Me.txtTecrubeDTCikisTarihi.MenuManager = Me.RibbonControl1
        Me.txtTecrubeDTCikisTarihi.Name = "txtTecrubeDTCikisTarihi"
        Me.txtTecrubeDTCikisTarihi.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtTecrubeDTCikisTarihi.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtTecrubeDTCikisTarihi.Properties.MaskSettings.Set("mask", "d")
        Me.txtTecrubeDTCikisTarihi.Size = New System.Drawing.Size(169, 20)
        Me.txtTecrubeDTCikisTarihi.TabIndex = 3
        '
        'IseAlimHobiler
        '
        Me.IseAlimHobiler.Controls.Add(Me.HobiGridControl)
        Me.IseAlimHobiler.ImageOptions.Image = CType(resources.GetObject("IseAlimHobiler.ImageOptions.Image"), System.Drawing.Image)
        Me.IseAlimHobiler.Name = "IseAlimHobiler"
        Me.IseAlimHobiler.Padding = New System.Windows.Forms.Padding(5)
        Me.IseAlimHobiler.Size = New System.Drawing.Size(1240, 557)
        Me.IseAlimHobiler.Text = "Hobiler"
        '
        'HobiGridControl
        '
        Me.HobiGridControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HobiGridControl.Location = New System.Drawing.Point(5, 5)
        Me.HobiGridControl.MainView = Me.GridHobi
        Me.HobiGridControl.MenuManager = Me.RibbonControl1
        Me.HobiGridControl.Name = "HobiGridControl"
        Me.HobiGridControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.secHobiAciklama})
        Me.HobiGridControl.Size = New System.Drawing.Size(1230, 547)
        Me.HobiGridControl.TabIndex = 0
        Me.HobiGridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridHobi})
        '
        'GridHobi
        '
        Me.GridHobi.Appearance.HeaderPanel.BackColor = DevExpress.LookAndFeel.DXSkinColors.ForeColors.Question
        Me.GridHobi.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.GridHobi.ColumnPanelRowHeight = 35
        Me.GridHobi.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn32})
        Me.GridHobi.GridControl = Me.HobiGridControl
        Me.GridHobi.IndicatorWidth = 45
        Me.GridHobi.Name = "GridHobi"
        Me.GridHobi.OptionsFilter.AllowFilterEditor = False
        Me.GridHobi.OptionsMenu.EnableColumnMenu = False
        Me.GridHobi.OptionsMenu.EnableFooterMenu = False
        Me.GridHobi.OptionsView.RowAutoHeight = True
        Me.GridHobi.OptionsView.ShowGroupPanel = False
        '
        'GridColumn32
        '
        Me.GridColumn32.AppearanceHeader.BackColor = DevExpress.LookAndFeel.DXSkinColors.ForeColors.Question
        Me.GridColumn32.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GridColumn32.AppearanceHeader.Options.UseBackColor = True
        Me.GridColumn32.AppearanceHeader.Options.UseFont = True
        Me.GridColumn32.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn32.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
    End Sub
End Class
