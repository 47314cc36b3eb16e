Partial Class FrmIseAlim
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmIseAlim))
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem3 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem4 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem5 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem6 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem7 = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPage2 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.IseAlimOgrenimDurumu = New DevExpress.XtraTab.XtraTabControl()
        Me.IseAlimGenelBilgiler = New DevExpress.XtraTab.XtraTabPage()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage()
        Me.LabelControl71 = New DevExpress.XtraEditors.LabelControl()
        Me.txtDogumYeri = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtBasvurlanDepartman = New DevExpress.XtraEditors.LookUpEdit()
        Me.txtResim = New DevExpress.XtraEditors.Controls.ImageSlider()
        Me.txtdtDogumTarihi = New DevExpress.XtraEditors.DateEdit()
        Me.btnFotoSil = New DevExpress.XtraEditors.SimpleButton()
        Me.txtKanGurubu = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.btnFotoEkle = New DevExpress.XtraEditors.SimpleButton()
        Me.txtEhliyetSinifi = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtAdayId = New DevExpress.XtraEditors.TextEdit()
        Me.txtTecilTarihi = New DevExpress.XtraEditors.DateEdit()
        Me.txtCinsiyet = New DevExpress.XtraEditors.RadioGroup()
        Me.txtBasvuruTarihi = New DevExpress.XtraEditors.DateEdit()
        Me.txtTcFlag = New DevExpress.XtraEditors.CheckEdit()
        Me.txtCbMedeniHali = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl73 = New DevExpress.XtraEditors.LabelControl()
        Me.txtCBbasvuruSekli = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtSoyadi = New DevExpress.XtraEditors.TextEdit()
        Me.txtAdres = New DevExpress.XtraEditors.MemoEdit()
        Me.LabelControl74 = New DevExpress.XtraEditors.LabelControl()
        Me.txtEviniz = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtAdi = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl75 = New DevExpress.XtraEditors.LabelControl()
        Me.txtAdresilce = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtTCno = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.txtRBfazlaMesai = New DevExpress.XtraEditors.RadioGroup()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl58 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.txtRBVardiya = New DevExpress.XtraEditors.RadioGroup()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl57 = New DevExpress.XtraEditors.LabelControl()
        Me.lbEhliyet = New DevExpress.XtraEditors.LabelControl()
        Me.txtAciklama5 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl37 = New DevExpress.XtraEditors.LabelControl()
        Me.txtRBEhliyet = New DevExpress.XtraEditors.RadioGroup()
        Me.txtAciklama1 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl36 = New DevExpress.XtraEditors.LabelControl()
        Me.txtRBEsDurumu = New DevExpress.XtraEditors.RadioGroup()
        Me.txtAciklama2 = New DevExpress.XtraEditors.TextEdit()
        Me.lbEsinizinMeslegi = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl35 = New DevExpress.XtraEditors.LabelControl()
        Me.txtEsinizMeslegi = New DevExpress.XtraEditors.TextEdit()
        Me.txtAciklama3 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl34 = New DevExpress.XtraEditors.LabelControl()
        Me.txtCocukSayisi = New DevExpress.XtraEditors.TextEdit()
        Me.txtAciklama4 = New DevExpress.XtraEditors.TextEdit()
        Me.txtAskerlikDurumu = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl33 = New DevExpress.XtraEditors.LabelControl()
        Me.lbTecilTarihi = New DevExpress.XtraEditors.LabelControl()
        Me.txtGecirilenAmeliyatlar = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl32 = New DevExpress.XtraEditors.LabelControl()
        Me.txtRBsabika = New DevExpress.XtraEditors.RadioGroup()
        Me.txtRBkronikRahatsizlik = New DevExpress.XtraEditors.RadioGroup()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl31 = New DevExpress.XtraEditors.LabelControl()
        Me.txtTelefon = New DevExpress.XtraEditors.TextEdit()
        Me.txtGecirilenHastalik = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl30 = New DevExpress.XtraEditors.LabelControl()
        Me.txtMail = New DevExpress.XtraEditors.TextEdit()
        Me.txtRBfizikselEngel = New DevExpress.XtraEditors.RadioGroup()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl29 = New DevExpress.XtraEditors.LabelControl()
        Me.txtTelefon2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtRBsigaraKullanimi = New DevExpress.XtraEditors.RadioGroup()
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl28 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl27 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.txtRBseyehatEngeli = New DevExpress.XtraEditors.RadioGroup()
        Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl26 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl21 = New DevExpress.XtraEditors.LabelControl()
        Me.txtBasvurulanPozisyon = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl22 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl25 = New DevExpress.XtraEditors.LabelControl()
        Me.txtUcretBeklenti = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl24 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl23 = New DevExpress.XtraEditors.LabelControl()
        Me.txtSBozlukDurumu = New DevExpress.XtraEditors.RadioGroup()
        Me.tabDokuman = New DevExpress.XtraTab.XtraTabPage()
        Me.UserDocument1 = New ObredexComponents.userDocument()
        Me.IseAlimSertifika = New DevExpress.XtraTab.XtraTabPage()
        Me.GroupControl9 = New DevExpress.XtraEditors.GroupControl()
        Me.GridControlSertifika = New DevExpress.XtraGrid.GridControl()
        Me.GridSertifika = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridSRTKURSAD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridSRTVERENFIRMA = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridSRTTAR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridSRTSURE = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridSRTAD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secSertifikaSil = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.GroupControl8 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl56 = New DevExpress.XtraEditors.LabelControl()
        Me.txtSertifikaBelge = New DevExpress.XtraEditors.TextEdit()
        Me.btnSertifikaYeni = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSertifikaEkle = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl52 = New DevExpress.XtraEditors.LabelControl()
        Me.txtKursSeminerAdi = New DevExpress.XtraEditors.TextEdit()
        Me.txtSertifikaVerenKurum = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl53 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl54 = New DevExpress.XtraEditors.LabelControl()
        Me.txtSertifikaSure = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl55 = New DevExpress.XtraEditors.LabelControl()
        Me.txtSertifikaTarihi = New DevExpress.XtraEditors.DateEdit()
        Me.IseAlimBalantiReferans = New DevExpress.XtraTab.XtraTabPage()
        Me.SplitContainerControl2 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.GroupControl12 = New DevExpress.XtraEditors.GroupControl()
        Me.GridControlBaglanti = New DevExpress.XtraGrid.GridControl()
        Me.GridBaglanti = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridBGLTUR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridBGLADRES = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secBaglantiSil = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.GroupControl11 = New DevExpress.XtraEditors.GroupControl()
        Me.txtBaglantiYeni = New DevExpress.XtraEditors.SimpleButton()
        Me.btnBaglantiEkle = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl66 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl65 = New DevExpress.XtraEditors.LabelControl()
        Me.txtbaglantiCBTuru = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtBaglantiAdresi = New DevExpress.XtraEditors.MemoEdit()
        Me.GroupControl14 = New DevExpress.XtraEditors.GroupControl()
        Me.GridControlReferans = New DevExpress.XtraGrid.GridControl()
        Me.GridReferans = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridREFADSOYAD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridREFFIRMA = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridREFPOZISYON = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridREFTELNO = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secReferansSil = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.GroupControl13 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl70 = New DevExpress.XtraEditors.LabelControl()
        Me.txtReferansPozisyon = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl69 = New DevExpress.XtraEditors.LabelControl()
        Me.txtReferansTelefonNo = New DevExpress.XtraEditors.TextEdit()
        Me.btnReferansYeni = New DevExpress.XtraEditors.SimpleButton()
        Me.btnReferansEkle = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl67 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl68 = New DevExpress.XtraEditors.LabelControl()
        Me.txtReferansAdiSyoadi = New DevExpress.XtraEditors.TextEdit()
        Me.txtReferansFiram = New DevExpress.XtraEditors.TextEdit()
        Me.GridControl7 = New DevExpress.XtraGrid.GridControl()
        Me.GridView7 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn26 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn27 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.IseAlimTecrube = New DevExpress.XtraTab.XtraTabPage()
        Me.TecrubeGridControl = New DevExpress.XtraGrid.GridControl()
        Me.GridTecrube = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridTECFIRMA = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridTECGOREV = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridTECGIRTAR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridTECCIKTAR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridTECTOPLAMCALISMA = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridTECAYRILISNEDEN = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridTECACIK1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secTecrubeSil = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.GroupControl10 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl72 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl64 = New DevExpress.XtraEditors.LabelControl()
        Me.txtTecrubeAyrilmaSebebi = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl59 = New DevExpress.XtraEditors.LabelControl()
        Me.txtTecrubeToplamCalisma = New DevExpress.XtraEditors.TextEdit()
        Me.btnTecrubeYeni = New DevExpress.XtraEditors.SimpleButton()
        Me.btnTecru = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl60 = New DevExpress.XtraEditors.LabelControl()
        Me.txtTecrubeIsyeriAdi = New DevExpress.XtraEditors.TextEdit()
        Me.txtTecrubeGorev = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl61 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl62 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl63 = New DevExpress.XtraEditors.LabelControl()
        Me.txTecrubeAciklama = New DevExpress.XtraEditors.MemoEdit()
        Me.txtTecrubeDTGirisTarihi = New DevExpress.XtraEditors.DateEdit()
        Me.txtTecrubeDTCikisTarihi = New DevExpress.XtraEditors.DateEdit()
        Me.IseAlimHobiler = New DevExpress.XtraTab.XtraTabPage()
        Me.HobiGridControl = New DevExpress.XtraGrid.GridControl()
        Me.GridHobi = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn32 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secHobiAciklama = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit()
        Me.XtraTabPage7 = New DevExpress.XtraTab.XtraTabPage()
        Me.SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.EgitimGridControl = New DevExpress.XtraGrid.GridControl()
        Me.GridViewEgitim = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridOGROKUL = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridOGROKULBOLUM = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridOGRIL = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridOGRBASTAR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridOGRBITTAR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridOGRNOTORT = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secNotOrt = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secEgitimSil = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.btnOgrenimDurumuYeni = New DevExpress.XtraEditors.SimpleButton()
        Me.btnOgrenimDurumuEkle = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl39 = New DevExpress.XtraEditors.LabelControl()
        Me.txtODurumuNotOrtalamasi = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl38 = New DevExpress.XtraEditors.LabelControl()
        Me.txtODurumuMezunOkul = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl43 = New DevExpress.XtraEditors.LabelControl()
        Me.txtODurumuOkulBolum = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl40 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl42 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl41 = New DevExpress.XtraEditors.LabelControl()
        Me.txtODurumuDTBaslamaTarihi = New DevExpress.XtraEditors.DateEdit()
        Me.txtODurumuDTBitisTarihi = New DevExpress.XtraEditors.DateEdit()
        Me.txtODurumuSehir = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.GroupControl5 = New DevExpress.XtraEditors.GroupControl()
        Me.YabanciDilGridControl = New DevExpress.XtraGrid.GridControl()
        Me.GridViewYabanciDil = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridDILAD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridDILOKUMA = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secOkuYaz = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.GridDILYAZMA = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridDILKONUSMA = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn11 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secYabanciDilSil = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.GroupControl4 = New DevExpress.XtraEditors.GroupControl()
        Me.txtODurumuRBKonusma = New DevExpress.XtraEditors.RadioGroup()
        Me.txtODurumuRBYazma = New DevExpress.XtraEditors.RadioGroup()
        Me.txtODurumuRBOkuma = New DevExpress.XtraEditors.RadioGroup()
        Me.btnODurumuYabanciDilYeni = New DevExpress.XtraEditors.SimpleButton()
        Me.btnODurumuYabanciDilEkle = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl45 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl47 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl48 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl49 = New DevExpress.XtraEditors.LabelControl()
        Me.txtODurumuYabanciDil = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.IseAlimBeceriler = New DevExpress.XtraTab.XtraTabPage()
        Me.GroupControl7 = New DevExpress.XtraEditors.GroupControl()
        Me.BecerilerGridControl = New DevExpress.XtraGrid.GridControl()
        Me.GridBeceriler = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridBECERITIP = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridBECERIADI = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridBECERIDERECE = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secDerece = New DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit()
        Me.RepositoryItemGridLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridBECERIACIK = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn12 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secBeceriSil = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.GroupControl6 = New DevExpress.XtraEditors.GroupControl()
        Me.txtBecerilerYeni = New DevExpress.XtraEditors.SimpleButton()
        Me.btnBecerilerEkle = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl51 = New DevExpress.XtraEditors.LabelControl()
        Me.txtBecerilerAciklama = New DevExpress.XtraEditors.MemoEdit()
        Me.LabelControl50 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl46 = New DevExpress.XtraEditors.LabelControl()
        Me.txtBecerilerCBTipi = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl44 = New DevExpress.XtraEditors.LabelControl()
        Me.txtBecerilerAdi = New DevExpress.XtraEditors.TextEdit()
        Me.txtBecerilerRBDerece = New DevExpress.XtraEditors.RadioGroup()
        Me.IselAlimOzluk = New DevExpress.XtraTab.XtraTabPage()
        Me.GroupControl15 = New DevExpress.XtraEditors.GroupControl()
        Me.GridControl3 = New DevExpress.XtraGrid.GridControl()
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn13 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn14 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn22 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn24 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secDokuman = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.GridColumn15 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secDokuman2 = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.GridColumn56 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn17 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.GridColumn16 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txtAdresil = New DevExpress.XtraEditors.ComboBoxEdit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IseAlimOgrenimDurumu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.IseAlimOgrenimDurumu.SuspendLayout()
        Me.IseAlimGenelBilgiler.SuspendLayout()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        CType(Me.txtDogumYeri.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBasvurlanDepartman.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtResim, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtdtDogumTarihi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtdtDogumTarihi.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKanGurubu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEhliyetSinifi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAdayId.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTecilTarihi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTecilTarihi.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCinsiyet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBasvuruTarihi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBasvuruTarihi.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTcFlag.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCbMedeniHali.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCBbasvuruSekli.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSoyadi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAdres.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEviniz.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAdi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAdresilce.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTCno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRBfazlaMesai.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRBVardiya.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAciklama5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRBEhliyet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAciklama1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRBEsDurumu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAciklama2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEsinizMeslegi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAciklama3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCocukSayisi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAciklama4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAskerlikDurumu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGecirilenAmeliyatlar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRBsabika.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRBkronikRahatsizlik.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTelefon.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGecirilenHastalik.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRBfizikselEngel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTelefon2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRBsigaraKullanimi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRBseyehatEngeli.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBasvurulanPozisyon.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUcretBeklenti.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSBozlukDurumu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabDokuman.SuspendLayout()
        Me.IseAlimSertifika.SuspendLayout()
        CType(Me.GroupControl9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl9.SuspendLayout()
        CType(Me.GridControlSertifika, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridSertifika, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secSertifikaSil, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl8.SuspendLayout()
        CType(Me.txtSertifikaBelge.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKursSeminerAdi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSertifikaVerenKurum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSertifikaSure.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSertifikaTarihi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSertifikaTarihi.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.IseAlimBalantiReferans.SuspendLayout()
        CType(Me.SplitContainerControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl2.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl2.Panel1.SuspendLayout()
        CType(Me.SplitContainerControl2.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl2.Panel2.SuspendLayout()
        Me.SplitContainerControl2.SuspendLayout()
        CType(Me.GroupControl12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl12.SuspendLayout()
        CType(Me.GridControlBaglanti, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridBaglanti, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secBaglantiSil, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl11.SuspendLayout()
        CType(Me.txtbaglantiCBTuru.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBaglantiAdresi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl14, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl14.SuspendLayout()
        CType(Me.GridControlReferans, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridReferans, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secReferansSil, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl13, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl13.SuspendLayout()
        CType(Me.txtReferansPozisyon.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReferansTelefonNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReferansAdiSyoadi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReferansFiram.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.IseAlimTecrube.SuspendLayout()
        CType(Me.TecrubeGridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridTecrube, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secTecrubeSil, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl10.SuspendLayout()
        CType(Me.txtTecrubeAyrilmaSebebi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTecrubeToplamCalisma.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTecrubeIsyeriAdi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTecrubeGorev.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txTecrubeAciklama.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTecrubeDTGirisTarihi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTecrubeDTGirisTarihi.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTecrubeDTCikisTarihi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTecrubeDTCikisTarihi.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.IseAlimHobiler.SuspendLayout()
        CType(Me.HobiGridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridHobi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secHobiAciklama, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage7.SuspendLayout()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl1.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.Panel1.SuspendLayout()
        CType(Me.SplitContainerControl1.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.Panel2.SuspendLayout()
        Me.SplitContainerControl1.SuspendLayout()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        CType(Me.EgitimGridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewEgitim, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secNotOrt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secEgitimSil, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.txtODurumuNotOrtalamasi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtODurumuMezunOkul.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtODurumuOkulBolum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtODurumuDTBaslamaTarihi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtODurumuDTBaslamaTarihi.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtODurumuDTBitisTarihi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtODurumuDTBitisTarihi.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtODurumuSehir.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl5.SuspendLayout()
        CType(Me.YabanciDilGridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewYabanciDil, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secOkuYaz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secYabanciDilSil, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl4.SuspendLayout()
        CType(Me.txtODurumuRBKonusma.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtODurumuRBYazma.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtODurumuRBOkuma.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtODurumuYabanciDil.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.IseAlimBeceriler.SuspendLayout()
        CType(Me.GroupControl7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl7.SuspendLayout()
        CType(Me.BecerilerGridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridBeceriler, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secDerece, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secBeceriSil, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl6.SuspendLayout()
        CType(Me.txtBecerilerAciklama.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBecerilerCBTipi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBecerilerAdi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBecerilerRBDerece.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.IselAlimOzluk.SuspendLayout()
        CType(Me.GroupControl15, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl15.SuspendLayout()
        CType(Me.GridControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secDokuman, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secDokuman2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAdresil.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.BarButtonItem1, Me.BarButtonItem2, Me.BarButtonItem3, Me.BarButtonItem4, Me.BarButtonItem5, Me.BarButtonItem6, Me.BarButtonItem7})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 8
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowDisplayOptionsMenuButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowMoreCommandsButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowPageHeadersInFormCaption = DevExpress.Utils.DefaultBoolean.[True]
        Me.RibbonControl1.ShowPageHeadersMode = DevExpress.XtraBars.Ribbon.ShowPageHeadersMode.Show
        Me.RibbonControl1.ShowQatLocationSelector = False
        Me.RibbonControl1.ShowToolbarCustomizeItem = False
        Me.RibbonControl1.Size = New System.Drawing.Size(1242, 158)
        Me.RibbonControl1.Toolbar.ShowCustomizeItem = False
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "Kaydet"
        Me.BarButtonItem1.Id = 1
        Me.BarButtonItem1.ImageOptions.Image = CType(resources.GetObject("BarButtonItem1.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem1.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem1.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem1.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F2)
        Me.BarButtonItem1.Name = "BarButtonItem1"
        Me.BarButtonItem1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BarButtonItem2
        '
        Me.BarButtonItem2.AllowHtmlText = DevExpress.Utils.DefaultBoolean.[True]
        Me.BarButtonItem2.Caption = "Kaydet && Yeni"
        Me.BarButtonItem2.Id = 2
        Me.BarButtonItem2.ImageOptions.Image = CType(resources.GetObject("BarButtonItem2.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem2.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem2.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem2.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F2), System.Windows.Forms.Keys))
        Me.BarButtonItem2.Name = "BarButtonItem2"
        Me.BarButtonItem2.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BarButtonItem3
        '
        Me.BarButtonItem3.Caption = "Yeni"
        Me.BarButtonItem3.Id = 3
        Me.BarButtonItem3.ImageOptions.Image = CType(resources.GetObject("BarButtonItem3.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem3.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem3.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem3.Name = "BarButtonItem3"
        Me.BarButtonItem3.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BarButtonItem4
        '
        Me.BarButtonItem4.Caption = "Kapat"
        Me.BarButtonItem4.Id = 4
        Me.BarButtonItem4.ImageOptions.Image = CType(resources.GetObject("BarButtonItem4.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem4.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem4.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem4.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Escape)
        Me.BarButtonItem4.Name = "BarButtonItem4"
        Me.BarButtonItem4.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BarButtonItem5
        '
        Me.BarButtonItem5.Caption = "Liste"
        Me.BarButtonItem5.Id = 5
        Me.BarButtonItem5.ImageOptions.Image = CType(resources.GetObject("BarButtonItem5.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem5.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem5.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem5.Name = "BarButtonItem5"
        '
        'BarButtonItem6
        '
        Me.BarButtonItem6.Caption = "Sil"
        Me.BarButtonItem6.Id = 6
        Me.BarButtonItem6.ImageOptions.Image = CType(resources.GetObject("BarButtonItem6.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem6.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem6.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem6.Name = "BarButtonItem6"
        Me.BarButtonItem6.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BarButtonItem7
        '
        Me.BarButtonItem7.Caption = "Yazdır"
        Me.BarButtonItem7.Id = 7
        Me.BarButtonItem7.ImageOptions.Image = CType(resources.GetObject("BarButtonItem7.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem7.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem7.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem7.Name = "BarButtonItem7"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonPageGroup2})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Ana Sayfa"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItem1)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItem2)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItem3, True)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItem6)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItem7, True)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItem5)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarButtonItem4)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        '
        'RibbonPage2
        '
        Me.RibbonPage2.Name = "RibbonPage2"
        Me.RibbonPage2.Text = "RibbonPage2"
        '
        'IseAlimOgrenimDurumu
        '
        Me.IseAlimOgrenimDurumu.Dock = System.Windows.Forms.DockStyle.Fill
        Me.IseAlimOgrenimDurumu.Location = New System.Drawing.Point(0, 158)
        Me.IseAlimOgrenimDurumu.Name = "IseAlimOgrenimDurumu"
        Me.IseAlimOgrenimDurumu.SelectedTabPage = Me.IseAlimGenelBilgiler
        Me.IseAlimOgrenimDurumu.Size = New System.Drawing.Size(1242, 601)
        Me.IseAlimOgrenimDurumu.TabIndex = 0
        Me.IseAlimOgrenimDurumu.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.IseAlimGenelBilgiler, Me.IseAlimSertifika, Me.IseAlimBalantiReferans, Me.IseAlimTecrube, Me.IseAlimHobiler, Me.XtraTabPage7, Me.IseAlimBeceriler, Me.IselAlimOzluk})
        '
        'IseAlimGenelBilgiler
        '
        Me.IseAlimGenelBilgiler.Controls.Add(Me.XtraTabControl1)
        Me.IseAlimGenelBilgiler.ImageOptions.Image = CType(resources.GetObject("IseAlimGenelBilgiler.ImageOptions.Image"), System.Drawing.Image)
        Me.IseAlimGenelBilgiler.Name = "IseAlimGenelBilgiler"
        Me.IseAlimGenelBilgiler.Size = New System.Drawing.Size(1240, 557)
        Me.IseAlimGenelBilgiler.Text = "Genel Bilgiler"
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraTabControl1.Location = New System.Drawing.Point(0, 0)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.XtraTabPage1
        Me.XtraTabControl1.Size = New System.Drawing.Size(1240, 557)
        Me.XtraTabControl1.TabIndex = 90
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1, Me.tabDokuman})
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Controls.Add(Me.txtAdresil)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl71)
        Me.XtraTabPage1.Controls.Add(Me.txtDogumYeri)
        Me.XtraTabPage1.Controls.Add(Me.txtBasvurlanDepartman)
        Me.XtraTabPage1.Controls.Add(Me.txtResim)
        Me.XtraTabPage1.Controls.Add(Me.txtdtDogumTarihi)
        Me.XtraTabPage1.Controls.Add(Me.btnFotoSil)
        Me.XtraTabPage1.Controls.Add(Me.txtKanGurubu)
        Me.XtraTabPage1.Controls.Add(Me.btnFotoEkle)
        Me.XtraTabPage1.Controls.Add(Me.txtEhliyetSinifi)
        Me.XtraTabPage1.Controls.Add(Me.txtAdayId)
        Me.XtraTabPage1.Controls.Add(Me.txtTecilTarihi)
        Me.XtraTabPage1.Controls.Add(Me.txtCinsiyet)
        Me.XtraTabPage1.Controls.Add(Me.txtBasvuruTarihi)
        Me.XtraTabPage1.Controls.Add(Me.txtTcFlag)
        Me.XtraTabPage1.Controls.Add(Me.txtCbMedeniHali)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl73)
        Me.XtraTabPage1.Controls.Add(Me.txtCBbasvuruSekli)
        Me.XtraTabPage1.Controls.Add(Me.txtSoyadi)
        Me.XtraTabPage1.Controls.Add(Me.txtAdres)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl74)
        Me.XtraTabPage1.Controls.Add(Me.txtEviniz)
        Me.XtraTabPage1.Controls.Add(Me.txtAdi)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl75)
        Me.XtraTabPage1.Controls.Add(Me.txtAdresilce)
        Me.XtraTabPage1.Controls.Add(Me.txtTCno)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl2)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl4)
        Me.XtraTabPage1.Controls.Add(Me.txtRBfazlaMesai)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl5)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl58)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl6)
        Me.XtraTabPage1.Controls.Add(Me.txtRBVardiya)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl7)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl57)
        Me.XtraTabPage1.Controls.Add(Me.lbEhliyet)
        Me.XtraTabPage1.Controls.Add(Me.txtAciklama5)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl9)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl37)
        Me.XtraTabPage1.Controls.Add(Me.txtRBEhliyet)
        Me.XtraTabPage1.Controls.Add(Me.txtAciklama1)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl12)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl36)
        Me.XtraTabPage1.Controls.Add(Me.txtRBEsDurumu)
        Me.XtraTabPage1.Controls.Add(Me.txtAciklama2)
        Me.XtraTabPage1.Controls.Add(Me.lbEsinizinMeslegi)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl35)
        Me.XtraTabPage1.Controls.Add(Me.txtEsinizMeslegi)
        Me.XtraTabPage1.Controls.Add(Me.txtAciklama3)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl14)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl34)
        Me.XtraTabPage1.Controls.Add(Me.txtCocukSayisi)
        Me.XtraTabPage1.Controls.Add(Me.txtAciklama4)
        Me.XtraTabPage1.Controls.Add(Me.txtAskerlikDurumu)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl33)
        Me.XtraTabPage1.Controls.Add(Me.lbTecilTarihi)
        Me.XtraTabPage1.Controls.Add(Me.txtGecirilenAmeliyatlar)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl16)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl32)
        Me.XtraTabPage1.Controls.Add(Me.txtRBsabika)
        Me.XtraTabPage1.Controls.Add(Me.txtRBkronikRahatsizlik)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl10)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl31)
        Me.XtraTabPage1.Controls.Add(Me.txtTelefon)
        Me.XtraTabPage1.Controls.Add(Me.txtGecirilenHastalik)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl17)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl30)
        Me.XtraTabPage1.Controls.Add(Me.txtMail)
        Me.XtraTabPage1.Controls.Add(Me.txtRBfizikselEngel)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl18)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl29)
        Me.XtraTabPage1.Controls.Add(Me.txtTelefon2)
        Me.XtraTabPage1.Controls.Add(Me.txtRBsigaraKullanimi)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl19)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl28)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl1)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl27)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl3)
        Me.XtraTabPage1.Controls.Add(Me.txtRBseyehatEngeli)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl20)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl26)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl21)
        Me.XtraTabPage1.Controls.Add(Me.txtBasvurulanPozisyon)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl22)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl25)
        Me.XtraTabPage1.Controls.Add(Me.txtUcretBeklenti)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl24)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl23)
        Me.XtraTabPage1.Controls.Add(Me.txtSBozlukDurumu)
        Me.XtraTabPage1.ImageOptions.Image = CType(resources.GetObject("XtraTabPage1.ImageOptions.Image"), System.Drawing.Image)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(1238, 529)
        Me.XtraTabPage1.Text = "Aday Bilgileri"
        '
        'LabelControl71
        '
        Me.LabelControl71.Location = New System.Drawing.Point(15, 17)
        Me.LabelControl71.Name = "LabelControl71"
        Me.LabelControl71.Size = New System.Drawing.Size(68, 13)
        Me.LabelControl71.TabIndex = 45
        Me.LabelControl71.Text = "Başvuru Tarihi"
        '
        'txtDogumYeri
        '
        Me.txtDogumYeri.Location = New System.Drawing.Point(397, 147)
        Me.txtDogumYeri.MenuManager = Me.RibbonControl1
        Me.txtDogumYeri.Name = "txtDogumYeri"
        Me.txtDogumYeri.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtDogumYeri.Size = New System.Drawing.Size(198, 20)
        Me.txtDogumYeri.TabIndex = 89
        '
        'txtBasvurlanDepartman
        '
        Me.txtBasvurlanDepartman.EnterMoveNextControl = True
        Me.txtBasvurlanDepartman.Location = New System.Drawing.Point(747, 41)
        Me.txtBasvurlanDepartman.Name = "txtBasvurlanDepartman"
        Me.txtBasvurlanDepartman.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        InitializeGenelBilgiler()
        InitializeSertifikaTecrube()
        InitializeOgrenimOzluk()
        InitializeOzlukVeForm()
    End Sub

    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPage2 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents IseAlimOgrenimDurumu As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents IseAlimGenelBilgiler As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbEhliyet As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents IseAlimSertifika As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents IseAlimBalantiReferans As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents IseAlimTecrube As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents IseAlimHobiler As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPage7 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents IseAlimBeceriler As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents txtCocukSayisi As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtEsinizMeslegi As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lbEsinizinMeslegi As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtRBEsDurumu As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtRBEhliyet As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents txtRBsabika As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents LabelControl16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbTecilTarihi As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtAskerlikDurumu As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl20 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl19 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtTelefon2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtMail As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtTelefon As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtEviniz As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents txtAdres As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents txtUcretBeklenti As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl22 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl21 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCBbasvuruSekli As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl26 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtBasvurulanPozisyon As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl25 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl24 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtSBozlukDurumu As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents LabelControl23 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtGecirilenAmeliyatlar As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl32 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtRBkronikRahatsizlik As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents LabelControl31 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtGecirilenHastalik As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl30 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtRBfizikselEngel As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents LabelControl29 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtRBsigaraKullanimi As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents LabelControl28 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl27 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtRBseyehatEngeli As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents txtAciklama5 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl37 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtAciklama1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl36 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtAciklama2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl35 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtAciklama3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl34 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtAciklama4 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl33 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtODurumuMezunOkul As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl38 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl43 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtODurumuOkulBolum As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl40 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl42 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl41 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents EgitimGridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewEgitim As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LabelControl39 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtODurumuNotOrtalamasi As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SplitContainerControl1 As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents YabanciDilGridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewYabanciDil As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridDILAD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridDILOKUMA As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridDILYAZMA As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridDILKONUSMA As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GroupControl4 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl45 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl47 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl48 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl49 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl5 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupControl7 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupControl6 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl51 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtBecerilerAciklama As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LabelControl50 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl46 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtBecerilerCBTipi As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl44 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtBecerilerAdi As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtBecerilerRBDerece As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents BecerilerGridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridBeceriler As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridBECERITIP As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridBECERIADI As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridBECERIDERECE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnOgrenimDurumuYeni As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnOgrenimDurumuEkle As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnODurumuYabanciDilYeni As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnODurumuYabanciDilEkle As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtBecerilerYeni As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnBecerilerEkle As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtRBfazlaMesai As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents LabelControl58 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtRBVardiya As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents LabelControl57 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl9 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GridControlSertifika As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridSertifika As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridSRTKURSAD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridSRTVERENFIRMA As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridSRTTAR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridSRTSURE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridSRTAD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GroupControl8 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl56 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtSertifikaBelge As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnSertifikaYeni As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSertifikaEkle As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl52 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtKursSeminerAdi As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtSertifikaVerenKurum As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl53 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl54 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtSertifikaSure As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl55 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SplitContainerControl2 As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents GroupControl12 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupControl11 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents TecrubeGridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridTecrube As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridTECFIRMA As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridTECGOREV As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridTECGIRTAR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridTECCIKTAR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridTECTOPLAMCALISMA As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridTECAYRILISNEDEN As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GroupControl10 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl64 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtTecrubeAyrilmaSebebi As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl59 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtTecrubeToplamCalisma As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnTecrubeYeni As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnTecru As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl60 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtTecrubeIsyeriAdi As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtTecrubeGorev As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl61 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl62 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl63 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GridControlBaglanti As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridBaglanti As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridBGLTUR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridBGLADRES As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtBaglantiYeni As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnBaglantiEkle As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl66 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl65 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtbaglantiCBTuru As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents txtBaglantiAdresi As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents GroupControl13 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl69 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtReferansTelefonNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnReferansYeni As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnReferansEkle As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl67 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl68 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtReferansAdiSyoadi As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtReferansFiram As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GridControl7 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView7 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn26 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn27 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GroupControl14 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GridControlReferans As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridReferans As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridREFADSOYAD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridREFFIRMA As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LabelControl70 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtReferansPozisyon As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents LabelControl71 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GridREFPOZISYON As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridREFTELNO As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LabelControl72 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txTecrubeAciklama As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents HobiGridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridHobi As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn32 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtODurumuRBKonusma As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents txtODurumuRBYazma As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents txtODurumuRBOkuma As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents txtODurumuYabanciDil As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents IselAlimOzluk As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents txtTcFlag As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl73 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtSoyadi As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl74 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtAdi As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl75 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtTCno As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCinsiyet As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents txtCbMedeniHali As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents txtTecrubeDTGirisTarihi As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtTecrubeDTCikisTarihi As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtODurumuDTBaslamaTarihi As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtODurumuDTBitisTarihi As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtBasvuruTarihi As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtTecilTarihi As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtSertifikaTarihi As DevExpress.XtraEditors.DateEdit
    Friend WithEvents secHobiAciklama As DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
    Friend WithEvents GridTECACIK1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridOGROKUL As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridOGROKULBOLUM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridOGRIL As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridOGRBASTAR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridOGRBITTAR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridOGRNOTORT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridBECERIACIK As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtEhliyetSinifi As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents txtKanGurubu As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents txtAdayId As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtdtDogumTarihi As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtBasvurlanDepartman As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents BarButtonItem3 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem4 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents txtODurumuSehir As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents secNotOrt As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents secSertifikaSil As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents secBaglantiSil As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents GridColumn8 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents secReferansSil As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents GridColumn9 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents secTecrubeSil As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents GridColumn10 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents secEgitimSil As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents GridColumn11 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents secYabanciDilSil As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents GridColumn12 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents secBeceriSil As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents BarButtonItem5 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem6 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents secDerece As DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit
    Friend WithEvents RepositoryItemGridLookUpEdit1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents secOkuYaz As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents GroupControl15 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GridControl3 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn13 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn14 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn22 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn24 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents secDokuman As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents GridColumn15 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents secDokuman2 As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents GridColumn56 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn17 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn16 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents BarButtonItem7 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtAdresilce As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents txtResim As DevExpress.XtraEditors.Controls.ImageSlider

End Class
