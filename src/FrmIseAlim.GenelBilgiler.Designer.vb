Imports ObredexCommon.Class_Library
Imports ObredexIK.Library
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository

Imports ObredexForms
Partial Class FrmIseAlim
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm


    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeGenelBilgiler()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmIseAlim))
        Me.txtBasvurlanDepartman.Properties.NullText = ""
        Me.txtBasvurlanDepartman.Size = New System.Drawing.Size(198, 20)
        Me.txtBasvurlanDepartman.TabIndex = 26
        Me.txtResim.Appearance.BorderColor = DevExpress.LookAndFeel.DXSkinColors.ForeColors.ControlText
        Me.txtResim.Appearance.Options.UseBorderColor = True
        Me.txtResim.LayoutMode = DevExpress.Utils.Drawing.ImageLayoutMode.Squeeze
        Me.txtResim.Location = New System.Drawing.Point(996, 14)
        Me.txtResim.Name = "txtResim"
        Me.txtResim.Size = New System.Drawing.Size(233, 217)
        Me.txtResim.TabIndex = 44
        Me.txtResim.Text = "ImageSlider2"
        Me.txtdtDogumTarihi.EditValue = Nothing
        Me.txtdtDogumTarihi.EnterMoveNextControl = True
        Me.txtdtDogumTarihi.Location = New System.Drawing.Point(99, 147)
        Me.txtdtDogumTarihi.MenuManager = Me.RibbonControl1
        Me.txtdtDogumTarihi.Name = "txtdtDogumTarihi"
        Me.txtdtDogumTarihi.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtdtDogumTarihi.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtdtDogumTarihi.Properties.MaskSettings.Set("mask", "d")
        Me.txtdtDogumTarihi.Size = New System.Drawing.Size(198, 20)
        Me.txtdtDogumTarihi.TabIndex = 6
        Me.btnFotoSil.Enabled = False
        Me.btnFotoSil.ImageOptions.Image = CType(resources.GetObject("btnFotoSil.ImageOptions.Image"), System.Drawing.Image)
        Me.btnFotoSil.Location = New System.Drawing.Point(1120, 237)
        Me.btnFotoSil.Name = "btnFotoSil"
        Me.btnFotoSil.Size = New System.Drawing.Size(109, 26)
        Me.btnFotoSil.TabIndex = 43
        Me.btnFotoSil.Text = "Fotoğrafı Sil"
        Me.txtKanGurubu.EnterMoveNextControl = True
        Me.txtKanGurubu.Location = New System.Drawing.Point(747, 183)
        Me.txtKanGurubu.Name = "txtKanGurubu"
        Me.txtKanGurubu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtKanGurubu.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.txtKanGurubu.Size = New System.Drawing.Size(198, 20)
        Me.txtKanGurubu.TabIndex = 31
        Me.btnFotoEkle.ImageOptions.Image = CType(resources.GetObject("btnFotoEkle.ImageOptions.Image"), System.Drawing.Image)
        Me.btnFotoEkle.Location = New System.Drawing.Point(996, 237)
        Me.btnFotoEkle.Name = "btnFotoEkle"
        Me.btnFotoEkle.Size = New System.Drawing.Size(117, 26)
        Me.btnFotoEkle.TabIndex = 42
        Me.btnFotoEkle.Text = "Fotoğraf Ekle"
        Me.txtEhliyetSinifi.EnterMoveNextControl = True
        Me.txtEhliyetSinifi.Location = New System.Drawing.Point(397, 199)
        Me.txtEhliyetSinifi.MenuManager = Me.RibbonControl1
        Me.txtEhliyetSinifi.Name = "txtEhliyetSinifi"
        Me.txtEhliyetSinifi.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtEhliyetSinifi.Properties.Items.AddRange(New Object() {"", "M", "A1", "A2", "A", "B1", "B", "BE", "C1", "C1E", "C", "CE", "D1", "D1E", "D", "DE", "F"})
        Me.txtEhliyetSinifi.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.txtEhliyetSinifi.Size = New System.Drawing.Size(74, 20)
        Me.txtEhliyetSinifi.TabIndex = 10
        Me.txtEhliyetSinifi.Visible = False
        Me.txtAdayId.Location = New System.Drawing.Point(516, 42)
        Me.txtAdayId.MenuManager = Me.RibbonControl1
        Me.txtAdayId.Name = "txtAdayId"
        Me.txtAdayId.Size = New System.Drawing.Size(79, 20)
        Me.txtAdayId.TabIndex = 65
        Me.txtAdayId.Visible = False
        Me.txtTecilTarihi.EditValue = Nothing
        Me.txtTecilTarihi.EnterMoveNextControl = True
        Me.txtTecilTarihi.Location = New System.Drawing.Point(397, 283)
        Me.txtTecilTarihi.MenuManager = Me.RibbonControl1
        Me.txtTecilTarihi.Name = "txtTecilTarihi"
        Me.txtTecilTarihi.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtTecilTarihi.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtTecilTarihi.Properties.MaskSettings.Set("mask", "d")
        Me.txtTecilTarihi.Size = New System.Drawing.Size(198, 20)
        Me.txtTecilTarihi.TabIndex = 15
        Me.txtTecilTarihi.Visible = False
        Me.txtCinsiyet.EditValue = "Erkek"
        Me.txtCinsiyet.EnterMoveNextControl = True
        Me.txtCinsiyet.Location = New System.Drawing.Point(99, 119)
        Me.txtCinsiyet.Name = "txtCinsiyet"
        Me.txtCinsiyet.Properties.Columns = 2
        Me.txtCinsiyet.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("Erkek", "Erkek", True, Nothing, "Erkek"), New DevExpress.XtraEditors.Controls.RadioGroupItem("Kadın", "Kadın", True, Nothing, "Kadın")})
        Me.txtCinsiyet.Size = New System.Drawing.Size(198, 24)
        Me.txtCinsiyet.TabIndex = 5
        Me.txtBasvuruTarihi.EditValue = Nothing
        Me.txtBasvuruTarihi.EnterMoveNextControl = True
        Me.txtBasvuruTarihi.Location = New System.Drawing.Point(99, 14)
        Me.txtBasvuruTarihi.Name = "txtBasvuruTarihi"
        Me.txtBasvuruTarihi.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtBasvuruTarihi.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtBasvuruTarihi.Properties.MaskSettings.Set("mask", "d")
        Me.txtBasvuruTarihi.Size = New System.Drawing.Size(198, 20)
        Me.txtBasvuruTarihi.TabIndex = 0
        Me.txtTcFlag.EditValue = True
        Me.txtTcFlag.EnterMoveNextControl = True
        Me.txtTcFlag.Location = New System.Drawing.Point(310, 42)
        Me.txtTcFlag.Name = "txtTcFlag"
        Me.txtTcFlag.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.txtTcFlag.Properties.Appearance.Options.UseBackColor = True
        Me.txtTcFlag.Properties.Caption = "T.C. Vatandaşı"
        Me.txtTcFlag.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtTcFlag.Size = New System.Drawing.Size(104, 20)
        Me.txtTcFlag.TabIndex = 64
        Me.txtCbMedeniHali.EnterMoveNextControl = True
        Me.txtCbMedeniHali.Location = New System.Drawing.Point(99, 171)
        Me.txtCbMedeniHali.MenuManager = Me.RibbonControl1
        Me.txtCbMedeniHali.Name = "txtCbMedeniHali"
        Me.txtCbMedeniHali.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtCbMedeniHali.Properties.Items.AddRange(New Object() {"Evli", "Bekar"})
        Me.txtCbMedeniHali.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.txtCbMedeniHali.Size = New System.Drawing.Size(198, 20)
        Me.txtCbMedeniHali.TabIndex = 8
        Me.LabelControl73.Location = New System.Drawing.Point(15, 71)
        Me.LabelControl73.Name = "LabelControl73"
        Me.LabelControl73.Size = New System.Drawing.Size(15, 13)
        Me.LabelControl73.TabIndex = 47
        Me.LabelControl73.Text = "Adı"
        Me.txtCBbasvuruSekli.EnterMoveNextControl = True
        Me.txtCBbasvuruSekli.Location = New System.Drawing.Point(397, 14)
        Me.txtCBbasvuruSekli.Name = "txtCBbasvuruSekli"
        Me.txtCBbasvuruSekli.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtCBbasvuruSekli.Properties.Items.AddRange(New Object() {"Yüz Yüze", "Linkedin", "Sosyal Medya", "Referans", "Diğer"})
        Me.txtCBbasvuruSekli.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.txtCBbasvuruSekli.Size = New System.Drawing.Size(198, 20)
        Me.txtCBbasvuruSekli.TabIndex = 1
        Me.txtSoyadi.EnterMoveNextControl = True
        Me.txtSoyadi.Location = New System.Drawing.Point(99, 94)
        Me.txtSoyadi.Name = "txtSoyadi"
        Me.txtSoyadi.Properties.MaxLength = 30
        Me.txtSoyadi.Size = New System.Drawing.Size(198, 20)
        Me.txtSoyadi.TabIndex = 4
        Me.txtAdres.Location = New System.Drawing.Point(99, 445)
        Me.txtAdres.Name = "txtAdres"
        Me.txtAdres.Size = New System.Drawing.Size(496, 43)
        Me.txtAdres.TabIndex = 22
        Me.LabelControl74.Location = New System.Drawing.Point(15, 45)
        Me.LabelControl74.Name = "LabelControl74"
        Me.LabelControl74.Size = New System.Drawing.Size(61, 13)
        Me.LabelControl74.TabIndex = 46
        Me.LabelControl74.Text = "T.C Kimlik No"
        Me.txtEviniz.EnterMoveNextControl = True
        Me.txtEviniz.Location = New System.Drawing.Point(99, 419)
        Me.txtEviniz.Name = "txtEviniz"
        Me.txtEviniz.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtEviniz.Properties.Items.AddRange(New Object() {"Kira", "Aile Fertlerine Ait", "Kendime Ait", "Diğer"})
        Me.txtEviniz.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.txtEviniz.Size = New System.Drawing.Size(198, 20)
        Me.txtEviniz.TabIndex = 21
        Me.txtAdi.EnterMoveNextControl = True
        Me.txtAdi.Location = New System.Drawing.Point(99, 68)
        Me.txtAdi.Name = "txtAdi"
        Me.txtAdi.Properties.MaxLength = 30
        Me.txtAdi.Size = New System.Drawing.Size(198, 20)
        Me.txtAdi.TabIndex = 3
        Me.LabelControl75.Location = New System.Drawing.Point(15, 97)
        Me.LabelControl75.Name = "LabelControl75"
        Me.LabelControl75.Size = New System.Drawing.Size(32, 13)
        Me.LabelControl75.TabIndex = 48
        Me.LabelControl75.Text = "Soyadı"
        Me.txtAdresilce.EnterMoveNextControl = True
        Me.txtAdresilce.Location = New System.Drawing.Point(397, 494)
        Me.txtAdresilce.Name = "txtAdresilce"
        Me.txtAdresilce.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtAdresilce.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.txtAdresilce.Size = New System.Drawing.Size(198, 20)
        Me.txtAdresilce.TabIndex = 24
        Me.txtTCno.EditValue = ""
        Me.txtTCno.EnterMoveNextControl = True
        Me.txtTCno.Location = New System.Drawing.Point(99, 42)
        Me.txtTCno.Name = "txtTCno"
        Me.txtTCno.Properties.BeepOnError = True
        Me.txtTCno.Properties.DisplayFormat.FormatString = "\d\d\d \d\d\d \d\d\d\d\d"
        Me.txtTCno.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtTCno.Properties.EditFormat.FormatString = "\d\d\d \d\d\d \d\d\d\d\d"
        Me.txtTCno.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtTCno.Properties.Mask.BeepOnError = True
        Me.txtTCno.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.RegularMaskManager))
        Me.txtTCno.Properties.MaskSettings.Set("mask", "\d\d\d\d\d\d\d\d\d\d\d")
        Me.txtTCno.Properties.MaxLength = 80
        Me.txtTCno.Size = New System.Drawing.Size(198, 20)
        Me.txtTCno.TabIndex = 2
        Me.LabelControl2.Location = New System.Drawing.Point(15, 150)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(62, 13)
        Me.LabelControl2.TabIndex = 50
        Me.LabelControl2.Text = "Doğum Tarihi"
        Me.LabelControl4.Location = New System.Drawing.Point(15, 124)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(38, 13)
        Me.LabelControl4.TabIndex = 49
        Me.LabelControl4.Text = "Cinsiyet"
        Me.txtRBfazlaMesai.EditValue = False
        Me.txtRBfazlaMesai.Location = New System.Drawing.Point(747, 123)
        Me.txtRBfazlaMesai.MenuManager = Me.RibbonControl1
        Me.txtRBfazlaMesai.Name = "txtRBfazlaMesai"
        Me.txtRBfazlaMesai.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(False, "Yapamam"), New DevExpress.XtraEditors.Controls.RadioGroupItem(True, "Yapabilirim")})
        Me.txtRBfazlaMesai.Size = New System.Drawing.Size(198, 24)
        Me.txtRBfazlaMesai.TabIndex = 29
        Me.LabelControl5.Location = New System.Drawing.Point(312, 150)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(54, 13)
        Me.LabelControl5.TabIndex = 66
        Me.LabelControl5.Text = "Doğum Yeri"
        Me.LabelControl58.Location = New System.Drawing.Point(630, 128)
        Me.LabelControl58.Name = "LabelControl58"
        Me.LabelControl58.Size = New System.Drawing.Size(55, 13)
        Me.LabelControl58.TabIndex = 76
        Me.LabelControl58.Text = "Fazla Mesai"
        Me.LabelControl6.Location = New System.Drawing.Point(15, 174)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(54, 13)
        Me.LabelControl6.TabIndex = 51
        Me.LabelControl6.Text = "Medeni Hali"
        Me.txtRBVardiya.EditValue = False
        Me.txtRBVardiya.Location = New System.Drawing.Point(747, 93)
        Me.txtRBVardiya.MenuManager = Me.RibbonControl1
        Me.txtRBVardiya.Name = "txtRBVardiya"
        Me.txtRBVardiya.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(False, "Hayır"), New DevExpress.XtraEditors.Controls.RadioGroupItem(True, "Evet")})
        Me.txtRBVardiya.Size = New System.Drawing.Size(198, 24)
        Me.txtRBVardiya.TabIndex = 28
        Me.LabelControl7.Location = New System.Drawing.Point(15, 202)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(32, 13)
        Me.LabelControl7.TabIndex = 52
        Me.LabelControl7.Text = "Ehliyet"
        Me.LabelControl57.Location = New System.Drawing.Point(630, 98)
        Me.LabelControl57.Name = "LabelControl57"
        Me.LabelControl57.Size = New System.Drawing.Size(36, 13)
        Me.LabelControl57.TabIndex = 75
        Me.LabelControl57.Text = "Vardiya"
        Me.lbEhliyet.Location = New System.Drawing.Point(312, 202)
        Me.lbEhliyet.Name = "lbEhliyet"
        Me.lbEhliyet.Size = New System.Drawing.Size(57, 13)
        Me.lbEhliyet.TabIndex = 67
        Me.lbEhliyet.Text = "Ehliyet Sınıfı"
        Me.lbEhliyet.Visible = False
        Me.txtAciklama5.EnterMoveNextControl = True
        Me.txtAciklama5.Location = New System.Drawing.Point(747, 455)
        Me.txtAciklama5.Name = "txtAciklama5"
        Me.txtAciklama5.Size = New System.Drawing.Size(482, 20)
        Me.txtAciklama5.TabIndex = 41
        Me.LabelControl9.Location = New System.Drawing.Point(15, 286)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(76, 13)
        Me.LabelControl9.TabIndex = 55
        Me.LabelControl9.Text = "Askerlik Durumu"
        Me.LabelControl37.Location = New System.Drawing.Point(630, 458)
        Me.LabelControl37.Name = "LabelControl37"
        Me.LabelControl37.Size = New System.Drawing.Size(50, 13)
        Me.LabelControl37.TabIndex = 88
        Me.LabelControl37.Text = "Açıklama 5"
        Me.txtRBEhliyet.EditValue = False
        Me.txtRBEhliyet.Location = New System.Drawing.Point(99, 197)
        Me.txtRBEhliyet.MenuManager = Me.RibbonControl1
        Me.txtRBEhliyet.Name = "txtRBEhliyet"
        Me.txtRBEhliyet.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(False, "Yok"), New DevExpress.XtraEditors.Controls.RadioGroupItem(True, "Var")})
        Me.txtRBEhliyet.Size = New System.Drawing.Size(198, 24)
        Me.txtRBEhliyet.TabIndex = 9
        Me.txtAciklama1.EnterMoveNextControl = True
        Me.txtAciklama1.Location = New System.Drawing.Point(747, 349)
        Me.txtAciklama1.Name = "txtAciklama1"
        Me.txtAciklama1.Size = New System.Drawing.Size(482, 20)
        Me.txtAciklama1.TabIndex = 37
        Me.LabelControl12.Location = New System.Drawing.Point(15, 232)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(51, 13)
        Me.LabelControl12.TabIndex = 53
        Me.LabelControl12.Text = "Eş Durumu"
        Me.LabelControl36.Location = New System.Drawing.Point(630, 352)
        Me.LabelControl36.Name = "LabelControl36"
        Me.LabelControl36.Size = New System.Drawing.Size(50, 13)
        Me.LabelControl36.TabIndex = 84
        Me.LabelControl36.Text = "Açıklama 1"
        Me.txtRBEsDurumu.EditValue = False
        Me.txtRBEsDurumu.Location = New System.Drawing.Point(99, 227)
        Me.txtRBEsDurumu.MenuManager = Me.RibbonControl1
        Me.txtRBEsDurumu.Name = "txtRBEsDurumu"
        Me.txtRBEsDurumu.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(False, "Yok"), New DevExpress.XtraEditors.Controls.RadioGroupItem(True, "Var")})
        Me.txtRBEsDurumu.Size = New System.Drawing.Size(198, 24)
        Me.txtRBEsDurumu.TabIndex = 11
        Me.txtAciklama2.EnterMoveNextControl = True
        Me.txtAciklama2.Location = New System.Drawing.Point(747, 375)
        Me.txtAciklama2.Name = "txtAciklama2"
        Me.txtAciklama2.Size = New System.Drawing.Size(482, 20)
        Me.txtAciklama2.TabIndex = 38
        Me.lbEsinizinMeslegi.Location = New System.Drawing.Point(312, 234)
        Me.lbEsinizinMeslegi.Name = "lbEsinizinMeslegi"
        Me.lbEsinizinMeslegi.Size = New System.Drawing.Size(72, 13)
        Me.lbEsinizinMeslegi.TabIndex = 68
        Me.lbEsinizinMeslegi.Text = "Eşinizin Mesleği"
        Me.lbEsinizinMeslegi.Visible = False
        Me.LabelControl35.Location = New System.Drawing.Point(630, 378)
        Me.LabelControl35.Name = "LabelControl35"
        Me.LabelControl35.Size = New System.Drawing.Size(50, 13)
        Me.LabelControl35.TabIndex = 85
        Me.LabelControl35.Text = "Açıklama 2"
        Me.txtEsinizMeslegi.EnterMoveNextControl = True
        Me.txtEsinizMeslegi.Location = New System.Drawing.Point(397, 231)
        Me.txtEsinizMeslegi.MenuManager = Me.RibbonControl1
        Me.txtEsinizMeslegi.Name = "txtEsinizMeslegi"
        Me.txtEsinizMeslegi.Size = New System.Drawing.Size(198, 20)
        Me.txtEsinizMeslegi.TabIndex = 12
        Me.txtEsinizMeslegi.Visible = False
        Me.txtAciklama3.EnterMoveNextControl = True
        Me.txtAciklama3.Location = New System.Drawing.Point(747, 401)
        Me.txtAciklama3.Name = "txtAciklama3"
        Me.txtAciklama3.Size = New System.Drawing.Size(482, 20)
        Me.txtAciklama3.TabIndex = 39
        Me.LabelControl14.Location = New System.Drawing.Point(15, 260)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(59, 13)
        Me.LabelControl14.TabIndex = 54
        Me.LabelControl14.Text = "Çocuk Sayısı"
        Me.LabelControl34.Location = New System.Drawing.Point(630, 404)
        Me.LabelControl34.Name = "LabelControl34"
        Me.LabelControl34.Size = New System.Drawing.Size(50, 13)
        Me.LabelControl34.TabIndex = 86
        Me.LabelControl34.Text = "Açıklama 3"
        Me.txtCocukSayisi.EnterMoveNextControl = True
        Me.txtCocukSayisi.Location = New System.Drawing.Point(99, 257)
        Me.txtCocukSayisi.MenuManager = Me.RibbonControl1
        Me.txtCocukSayisi.Name = "txtCocukSayisi"
        Me.txtCocukSayisi.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCocukSayisi.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtCocukSayisi.Properties.DisplayFormat.FormatString = "n0"
        Me.txtCocukSayisi.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtCocukSayisi.Properties.EditFormat.FormatString = "n0"
        Me.txtCocukSayisi.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtCocukSayisi.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtCocukSayisi.Properties.MaskSettings.Set("mask", "n0")
        Me.txtCocukSayisi.Properties.NullText = "0"
        Me.txtCocukSayisi.Size = New System.Drawing.Size(198, 20)
        Me.txtCocukSayisi.TabIndex = 13
        Me.txtAciklama4.EnterMoveNextControl = True
        Me.txtAciklama4.Location = New System.Drawing.Point(747, 427)
        Me.txtAciklama4.Name = "txtAciklama4"
        Me.txtAciklama4.Size = New System.Drawing.Size(482, 20)
        Me.txtAciklama4.TabIndex = 40
        Me.txtAskerlikDurumu.EditValue = ""
        Me.txtAskerlikDurumu.EnterMoveNextControl = True
        Me.txtAskerlikDurumu.Location = New System.Drawing.Point(99, 283)
        Me.txtAskerlikDurumu.Name = "txtAskerlikDurumu"
        Me.txtAskerlikDurumu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtAskerlikDurumu.Properties.Items.AddRange(New Object() {"Askerliğini Yaptı", "Askerliğini Yapmadı", "Muaf", "Tecilli"})
        Me.txtAskerlikDurumu.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.txtAskerlikDurumu.Size = New System.Drawing.Size(198, 20)
        Me.txtAskerlikDurumu.TabIndex = 14
        Me.LabelControl33.Location = New System.Drawing.Point(630, 430)
        Me.LabelControl33.Name = "LabelControl33"
        Me.LabelControl33.Size = New System.Drawing.Size(50, 13)
        Me.LabelControl33.TabIndex = 87
        Me.LabelControl33.Text = "Açıklama 4"
        Me.lbTecilTarihi.Location = New System.Drawing.Point(312, 286)
        Me.lbTecilTarihi.Name = "lbTecilTarihi"
        Me.lbTecilTarihi.Size = New System.Drawing.Size(50, 13)
        Me.lbTecilTarihi.TabIndex = 69
        Me.lbTecilTarihi.Text = "Tecil Tarihi"
        Me.lbTecilTarihi.Visible = False
        Me.txtGecirilenAmeliyatlar.EnterMoveNextControl = True
        Me.txtGecirilenAmeliyatlar.Location = New System.Drawing.Point(747, 323)
        Me.txtGecirilenAmeliyatlar.Name = "txtGecirilenAmeliyatlar"
        Me.txtGecirilenAmeliyatlar.Size = New System.Drawing.Size(482, 20)
        Me.txtGecirilenAmeliyatlar.TabIndex = 36
        Me.LabelControl16.Location = New System.Drawing.Point(15, 314)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(31, 13)
        Me.LabelControl16.TabIndex = 56
        Me.LabelControl16.Text = "Sabıka"
        Me.LabelControl32.Location = New System.Drawing.Point(630, 326)
        Me.LabelControl32.Name = "LabelControl32"
        Me.LabelControl32.Size = New System.Drawing.Size(96, 13)
        Me.LabelControl32.TabIndex = 83
        Me.LabelControl32.Text = "Geçirilen Ameliyatlar"
        Me.txtRBsabika.EditValue = False
        Me.txtRBsabika.Location = New System.Drawing.Point(99, 309)
        Me.txtRBsabika.MenuManager = Me.RibbonControl1
        Me.txtRBsabika.Name = "txtRBsabika"
        Me.txtRBsabika.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(False, "Yok"), New DevExpress.XtraEditors.Controls.RadioGroupItem(True, "Var")})
        Me.txtRBsabika.Size = New System.Drawing.Size(198, 24)
        Me.txtRBsabika.TabIndex = 16
        Me.txtRBkronikRahatsizlik.EditValue = False
        Me.txtRBkronikRahatsizlik.Location = New System.Drawing.Point(747, 267)
        Me.txtRBkronikRahatsizlik.MenuManager = Me.RibbonControl1
        Me.txtRBkronikRahatsizlik.Name = "txtRBkronikRahatsizlik"
        Me.txtRBkronikRahatsizlik.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(False, "Yok"), New DevExpress.XtraEditors.Controls.RadioGroupItem(True, "Var")})
        Me.txtRBkronikRahatsizlik.Size = New System.Drawing.Size(198, 24)
        Me.txtRBkronikRahatsizlik.TabIndex = 34
        Me.LabelControl10.Location = New System.Drawing.Point(15, 370)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(36, 13)
        Me.LabelControl10.TabIndex = 58
        Me.LabelControl10.Text = "Telefon"
        Me.LabelControl31.Location = New System.Drawing.Point(630, 272)
        Me.LabelControl31.Name = "LabelControl31"
        Me.LabelControl31.Size = New System.Drawing.Size(82, 13)
        Me.LabelControl31.TabIndex = 81
        Me.LabelControl31.Text = "Kronik Rahatsızlık"
        Me.txtTelefon.EnterMoveNextControl = True
        Me.txtTelefon.Location = New System.Drawing.Point(99, 367)
        Me.txtTelefon.Name = "txtTelefon"
        Me.txtTelefon.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.RegExpMaskManager))
        Me.txtTelefon.Properties.MaskSettings.Set("mask", "(\d\d\d) \d\d\d-\d\d\d\d")
        Me.txtTelefon.Size = New System.Drawing.Size(198, 20)
        Me.txtTelefon.TabIndex = 18
        Me.txtGecirilenHastalik.EnterMoveNextControl = True
        Me.txtGecirilenHastalik.Location = New System.Drawing.Point(747, 297)
        Me.txtGecirilenHastalik.Name = "txtGecirilenHastalik"
        Me.txtGecirilenHastalik.Size = New System.Drawing.Size(482, 20)
        Me.txtGecirilenHastalik.TabIndex = 35
        Me.LabelControl17.Location = New System.Drawing.Point(15, 396)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(43, 13)
        Me.LabelControl17.TabIndex = 59
        Me.LabelControl17.Text = "E - Posta"
        Me.LabelControl30.Location = New System.Drawing.Point(630, 300)
        Me.LabelControl30.Name = "LabelControl30"
        Me.LabelControl30.Size = New System.Drawing.Size(80, 13)
        Me.LabelControl30.TabIndex = 82
        Me.LabelControl30.Text = "Geçirilen Hastalık"
        Me.txtMail.EnterMoveNextControl = True
        Me.txtMail.Location = New System.Drawing.Point(99, 393)
        Me.txtMail.Name = "txtMail"
        Me.txtMail.Size = New System.Drawing.Size(496, 20)
        Me.txtMail.TabIndex = 20
        Me.txtRBfizikselEngel.EditValue = False
        Me.txtRBfizikselEngel.Location = New System.Drawing.Point(747, 237)
        Me.txtRBfizikselEngel.MenuManager = Me.RibbonControl1
        Me.txtRBfizikselEngel.Name = "txtRBfizikselEngel"
        Me.txtRBfizikselEngel.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(False, "Yok"), New DevExpress.XtraEditors.Controls.RadioGroupItem(True, "Var")})
        Me.txtRBfizikselEngel.Size = New System.Drawing.Size(198, 24)
        Me.txtRBfizikselEngel.TabIndex = 33
        Me.LabelControl18.Location = New System.Drawing.Point(314, 370)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(45, 13)
        Me.LabelControl18.TabIndex = 70
        Me.LabelControl18.Text = "Telefon 2"
        Me.LabelControl29.Location = New System.Drawing.Point(630, 242)
        Me.LabelControl29.Name = "LabelControl29"
        Me.LabelControl29.Size = New System.Drawing.Size(51, 13)
        Me.LabelControl29.TabIndex = 80
        Me.LabelControl29.Text = "Fiziki Engel"
        Me.txtTelefon2.EnterMoveNextControl = True
        Me.txtTelefon2.Location = New System.Drawing.Point(397, 367)
        Me.txtTelefon2.Name = "txtTelefon2"
        Me.txtTelefon2.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.RegExpMaskManager))
        Me.txtTelefon2.Properties.MaskSettings.Set("mask", "(\d\d\d) \d\d\d-\d\d\d\d")
        Me.txtTelefon2.Size = New System.Drawing.Size(198, 20)
        Me.txtTelefon2.TabIndex = 19
        Me.txtRBsigaraKullanimi.EditValue = False
        Me.txtRBsigaraKullanimi.Location = New System.Drawing.Point(747, 207)
        Me.txtRBsigaraKullanimi.MenuManager = Me.RibbonControl1
        Me.txtRBsigaraKullanimi.Name = "txtRBsigaraKullanimi"
        Me.txtRBsigaraKullanimi.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(False, "Yok"), New DevExpress.XtraEditors.Controls.RadioGroupItem(True, "Var")})
        Me.txtRBsigaraKullanimi.Size = New System.Drawing.Size(198, 24)
        Me.txtRBsigaraKullanimi.TabIndex = 32
        Me.LabelControl19.Location = New System.Drawing.Point(15, 422)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(27, 13)
        Me.LabelControl19.TabIndex = 60
        Me.LabelControl19.Text = "Eviniz"
        Me.LabelControl28.Location = New System.Drawing.Point(630, 212)
        Me.LabelControl28.Name = "LabelControl28"
        Me.LabelControl28.Size = New System.Drawing.Size(73, 13)
        Me.LabelControl28.TabIndex = 79
        Me.LabelControl28.Text = "Sigara Kullanımı"
        Me.LabelControl1.Location = New System.Drawing.Point(15, 497)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(6, 13)
        Me.LabelControl1.TabIndex = 62
        Me.LabelControl1.Text = "İl"
        Me.LabelControl27.Location = New System.Drawing.Point(630, 186)
        Me.LabelControl27.Name = "LabelControl27"
        Me.LabelControl27.Size = New System.Drawing.Size(50, 13)
        Me.LabelControl27.TabIndex = 78
        Me.LabelControl27.Text = "Kan Grubu"
        Me.LabelControl3.Location = New System.Drawing.Point(315, 497)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(17, 13)
        Me.LabelControl3.TabIndex = 71
        Me.LabelControl3.Text = "İlçe"
        Me.txtRBseyehatEngeli.EditValue = False
        Me.txtRBseyehatEngeli.Location = New System.Drawing.Point(747, 153)
        Me.txtRBseyehatEngeli.MenuManager = Me.RibbonControl1
        Me.txtRBseyehatEngeli.Name = "txtRBseyehatEngeli"
        Me.txtRBseyehatEngeli.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(False, "Yok"), New DevExpress.XtraEditors.Controls.RadioGroupItem(True, "Var")})
        Me.txtRBseyehatEngeli.Size = New System.Drawing.Size(198, 24)
        Me.txtRBseyehatEngeli.TabIndex = 30
        Me.LabelControl20.Location = New System.Drawing.Point(15, 448)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Size = New System.Drawing.Size(28, 13)
        Me.LabelControl20.TabIndex = 61
        Me.LabelControl20.Text = "Adres"
        Me.LabelControl26.Location = New System.Drawing.Point(630, 158)
        Me.LabelControl26.Name = "LabelControl26"
        Me.LabelControl26.Size = New System.Drawing.Size(71, 13)
        Me.LabelControl26.TabIndex = 77
        Me.LabelControl26.Text = "Seyehat Engeli"
        Me.LabelControl21.Location = New System.Drawing.Point(312, 17)
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Size = New System.Drawing.Size(63, 13)
        Me.LabelControl21.TabIndex = 63
        Me.LabelControl21.Text = "Başvuru Şekli"
        Me.txtBasvurulanPozisyon.EnterMoveNextControl = True
        Me.txtBasvurulanPozisyon.Location = New System.Drawing.Point(747, 67)
        Me.txtBasvurulanPozisyon.Name = "txtBasvurulanPozisyon"
        Me.txtBasvurulanPozisyon.Size = New System.Drawing.Size(198, 20)
        Me.txtBasvurulanPozisyon.TabIndex = 27
        Me.LabelControl22.Location = New System.Drawing.Point(630, 17)
        Me.LabelControl22.Name = "LabelControl22"
        Me.LabelControl22.Size = New System.Drawing.Size(66, 13)
        Me.LabelControl22.TabIndex = 72
        Me.LabelControl22.Text = "Ücret Beklenti"
        Me.LabelControl25.Location = New System.Drawing.Point(630, 70)
        Me.LabelControl25.Name = "LabelControl25"
        Me.LabelControl25.Size = New System.Drawing.Size(98, 13)
        Me.LabelControl25.TabIndex = 74
        Me.LabelControl25.Text = "Başvurulan Pozisyon"
        Me.txtUcretBeklenti.EnterMoveNextControl = True
        Me.txtUcretBeklenti.Location = New System.Drawing.Point(747, 14)
        Me.txtUcretBeklenti.Name = "txtUcretBeklenti"
        Me.txtUcretBeklenti.Properties.Appearance.Options.UseTextOptions = True
        Me.txtUcretBeklenti.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtUcretBeklenti.Properties.DisplayFormat.FormatString = "N2"
        Me.txtUcretBeklenti.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtUcretBeklenti.Properties.EditFormat.FormatString = "N2"
        Me.txtUcretBeklenti.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtUcretBeklenti.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtUcretBeklenti.Properties.MaskSettings.Set("mask", "n2")
        Me.txtUcretBeklenti.Properties.NullText = "0,00"
        Me.txtUcretBeklenti.Size = New System.Drawing.Size(198, 20)
        Me.txtUcretBeklenti.TabIndex = 25
        Me.LabelControl24.Location = New System.Drawing.Point(630, 44)
        Me.LabelControl24.Name = "LabelControl24"
        Me.LabelControl24.Size = New System.Drawing.Size(109, 13)
        Me.LabelControl24.TabIndex = 73
        Me.LabelControl24.Text = "Başvurulan Departman"
        Me.LabelControl23.Location = New System.Drawing.Point(15, 344)
        Me.LabelControl23.Name = "LabelControl23"
        Me.LabelControl23.Size = New System.Drawing.Size(63, 13)
        Me.LabelControl23.TabIndex = 57
        Me.LabelControl23.Text = "Özür Durumu"
        Me.txtSBozlukDurumu.EditValue = False
        Me.txtSBozlukDurumu.Location = New System.Drawing.Point(99, 339)
        Me.txtSBozlukDurumu.MenuManager = Me.RibbonControl1
        Me.txtSBozlukDurumu.Name = "txtSBozlukDurumu"
        Me.txtSBozlukDurumu.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(False, "Yok"), New DevExpress.XtraEditors.Controls.RadioGroupItem(True, "Var")})
        Me.txtSBozlukDurumu.Size = New System.Drawing.Size(198, 24)
        Me.txtSBozlukDurumu.TabIndex = 17
        Me.tabDokuman.Controls.Add(Me.UserDocument1)
        Me.tabDokuman.ImageOptions.Image = CType(resources.GetObject("tabDokuman.ImageOptions.Image"), System.Drawing.Image)
        Me.tabDokuman.Name = "tabDokuman"
        Me.tabDokuman.Size = New System.Drawing.Size(1238, 529)
        Me.tabDokuman.Text = "Doküman"
        Me.UserDocument1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UserDocument1.Location = New System.Drawing.Point(0, 0)
        Me.UserDocument1.Name = "UserDocument1"
        Me.UserDocument1.Size = New System.Drawing.Size(1238, 529)
        Me.UserDocument1.TabIndex = 0
        Me.IseAlimSertifika.Controls.Add(Me.GroupControl9)
        Me.IseAlimSertifika.Controls.Add(Me.GroupControl8)
        Me.IseAlimSertifika.ImageOptions.Image = CType(resources.GetObject("IseAlimSertifika.ImageOptions.Image"), System.Drawing.Image)
        Me.IseAlimSertifika.Name = "IseAlimSertifika"
        Me.IseAlimSertifika.Size = New System.Drawing.Size(1240, 557)
        Me.IseAlimSertifika.Text = "Sertifika"
        Me.GroupControl9.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl9.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl9.Controls.Add(Me.GridControlSertifika)
        Me.GroupControl9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl9.Location = New System.Drawing.Point(0, 168)
        Me.GroupControl9.Name = "GroupControl9"
        Me.GroupControl9.ShowCaption = False
        Me.GroupControl9.Size = New System.Drawing.Size(1240, 389)
        Me.GroupControl9.TabIndex = 17
        Me.GroupControl9.Text = "Yabancı Diller"
        Me.GridControlSertifika.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControlSertifika.Location = New System.Drawing.Point(2, 2)
        Me.GridControlSertifika.MainView = Me.GridSertifika
        Me.GridControlSertifika.MenuManager = Me.RibbonControl1
        Me.GridControlSertifika.Name = "GridControlSertifika"
        Me.GridControlSertifika.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.secSertifikaSil})
        Me.GridControlSertifika.Size = New System.Drawing.Size(1236, 385)
        Me.GridControlSertifika.TabIndex = 15
        Me.GridControlSertifika.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridSertifika})
        Me.GridSertifika.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridSertifika.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridSertifika.ColumnPanelRowHeight = 35
        Me.GridSertifika.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridSRTKURSAD, Me.GridSRTVERENFIRMA, Me.GridSRTTAR, Me.GridSRTSURE, Me.GridSRTAD, Me.GridColumn6})
        Me.GridSertifika.GridControl = Me.GridControlSertifika
        Me.GridSertifika.IndicatorWidth = 45
        Me.GridSertifika.Name = "GridSertifika"
        Me.GridSertifika.OptionsView.ShowGroupPanel = False
        Me.GridSRTKURSAD.Caption = "Kurs/Seminer Adı"
        Me.GridSRTKURSAD.FieldName = "SRTKURSAD"
        Me.GridSRTKURSAD.Name = "GridSRTKURSAD"
        Me.GridSRTKURSAD.OptionsColumn.AllowEdit = False
        Me.GridSRTKURSAD.Visible = True
        Me.GridSRTKURSAD.VisibleIndex = 0
        Me.GridSRTKURSAD.Width = 261
    End Sub


End Class
