<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmListAday
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmListAday))
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colADAYID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colADAYTCFLAG = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colADAYADI = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colADAYSOYAD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colADAYTCNO = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colADAYBASVURTAR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colADAYCINSIYET = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colADAYDOGTAR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colADAYDOGYER = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colADAYMEDENIHAL = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colADAYEHLIYETFLAG = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colADAYEHLIYETSINIF = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colADAYBASVURUSEKLI = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colADAYESDURUM = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colADAYESMESLEK = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colADAYCOCUKSAY = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colADAYASKERLIKDURUM = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colADAYTECILTAR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colADAYSABIKAFLAG = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colADAYOZURFLAG = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colADAYTELNO = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colADAYTELNO2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colADAYEPOSTA = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colADAYEVDURUM = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colADAYADRES = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colADAYUCRETBEKLENTI = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colADAYBASVURUDEP = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colADAYBASVURUPOZISYON = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colADAYVARDIYAFLAG = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colADAYMESAIFLAG = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colADAYSEYEHATFLAG = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colADAYKANGRUBU = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colADAYSIGARAFLAG = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colADAYFIZIKENGELFLAG = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colADAYGECIRHASTALIK = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colADAYKRONIKFLAG = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colADAYGECIRAMELIYAT = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colADAYACIK1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colADAYACIK2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colADAYACIK3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colADAYACIK4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colADAYACIK5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.Bar2 = New DevExpress.XtraBars.Bar()
        Me.Bar3 = New DevExpress.XtraBars.Bar()
        Me.btnDuzenle = New DevExpress.XtraBars.BarButtonItem()
        Me.btnYenile = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDisaVer = New DevExpress.XtraBars.BarButtonItem()
        Me.btnKapat = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridControl1
        '
        Me.GridControl1.DataMember = "Query"
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.Location = New System.Drawing.Point(0, 24)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(1505, 624)
        Me.GridControl1.TabIndex = 1
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colADAYID, Me.colADAYTCFLAG, Me.colADAYADI, Me.colADAYSOYAD, Me.colADAYTCNO, Me.colADAYBASVURTAR, Me.colADAYCINSIYET, Me.colADAYDOGTAR, Me.colADAYDOGYER, Me.colADAYMEDENIHAL, Me.colADAYEHLIYETFLAG, Me.colADAYEHLIYETSINIF, Me.colADAYBASVURUSEKLI, Me.colADAYESDURUM, Me.colADAYESMESLEK, Me.colADAYCOCUKSAY, Me.colADAYASKERLIKDURUM, Me.colADAYTECILTAR, Me.colADAYSABIKAFLAG, Me.colADAYOZURFLAG, Me.colADAYTELNO, Me.colADAYTELNO2, Me.colADAYEPOSTA, Me.colADAYEVDURUM, Me.colADAYADRES, Me.colADAYUCRETBEKLENTI, Me.colADAYBASVURUDEP, Me.colADAYBASVURUPOZISYON, Me.colADAYVARDIYAFLAG, Me.colADAYMESAIFLAG, Me.colADAYSEYEHATFLAG, Me.colADAYKANGRUBU, Me.colADAYSIGARAFLAG, Me.colADAYFIZIKENGELFLAG, Me.colADAYGECIRHASTALIK, Me.colADAYKRONIKFLAG, Me.colADAYGECIRAMELIYAT, Me.colADAYACIK1, Me.colADAYACIK2, Me.colADAYACIK3, Me.colADAYACIK4, Me.colADAYACIK5})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        '
        'colADAYID
        '
        Me.colADAYID.Caption = "Id"
        Me.colADAYID.FieldName = "ADAYID"
        Me.colADAYID.Name = "colADAYID"
        Me.colADAYID.Visible = True
        Me.colADAYID.VisibleIndex = 0
        Me.colADAYID.Width = 41
        '
        'colADAYTCFLAG
        '
        Me.colADAYTCFLAG.Caption = "Tc Vatandaşı"
        Me.colADAYTCFLAG.FieldName = "ADAYTCFLAG"
        Me.colADAYTCFLAG.Name = "colADAYTCFLAG"
        Me.colADAYTCFLAG.Visible = True
        Me.colADAYTCFLAG.VisibleIndex = 1
        Me.colADAYTCFLAG.Width = 70
        '
        'colADAYADI
        '
        Me.colADAYADI.Caption = "Adı"
        Me.colADAYADI.FieldName = "ADAYADI"
        Me.colADAYADI.Name = "colADAYADI"
        Me.colADAYADI.Visible = True
        Me.colADAYADI.VisibleIndex = 2
        Me.colADAYADI.Width = 43
        '
        'colADAYSOYAD
        '
        Me.colADAYSOYAD.Caption = "Soyadı"
        Me.colADAYSOYAD.FieldName = "ADAYSOYAD"
        Me.colADAYSOYAD.Name = "colADAYSOYAD"
        Me.colADAYSOYAD.Visible = True
        Me.colADAYSOYAD.VisibleIndex = 3
        Me.colADAYSOYAD.Width = 50
        '
        'colADAYTCNO
        '
        Me.colADAYTCNO.Caption = "Tc No"
        Me.colADAYTCNO.FieldName = "ADAYTCNO"
        Me.colADAYTCNO.Name = "colADAYTCNO"
        Me.colADAYTCNO.Visible = True
        Me.colADAYTCNO.VisibleIndex = 4
        Me.colADAYTCNO.Width = 50
        '
        'colADAYBASVURTAR
        '
        Me.colADAYBASVURTAR.Caption = "Başvuru Tarihi"
        Me.colADAYBASVURTAR.FieldName = "ADAYBASVURTAR"
        Me.colADAYBASVURTAR.Name = "colADAYBASVURTAR"
        Me.colADAYBASVURTAR.Visible = True
        Me.colADAYBASVURTAR.VisibleIndex = 5
        Me.colADAYBASVURTAR.Width = 86
        '
        'colADAYCINSIYET
        '
        Me.colADAYCINSIYET.Caption = "Cinsiyet"
        Me.colADAYCINSIYET.FieldName = "ADAYCINSIYET"
        Me.colADAYCINSIYET.Name = "colADAYCINSIYET"
        Me.colADAYCINSIYET.OptionsColumn.ShowInCustomizationForm = False
        Me.colADAYCINSIYET.Visible = True
        Me.colADAYCINSIYET.VisibleIndex = 6
        Me.colADAYCINSIYET.Width = 59
        '
        'colADAYDOGTAR
        '
        Me.colADAYDOGTAR.Caption = "Doğum Tarihi"
        Me.colADAYDOGTAR.DisplayFormat.FormatString = "d"
        Me.colADAYDOGTAR.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colADAYDOGTAR.FieldName = "ADAYDOGTAR"
        Me.colADAYDOGTAR.Name = "colADAYDOGTAR"
        Me.colADAYDOGTAR.Visible = True
        Me.colADAYDOGTAR.VisibleIndex = 7
        Me.colADAYDOGTAR.Width = 80
        '
        'colADAYDOGYER
        '
        Me.colADAYDOGYER.Caption = "Doğum Yeri"
        Me.colADAYDOGYER.FieldName = "ADAYDOGYER"
        Me.colADAYDOGYER.Name = "colADAYDOGYER"
        Me.colADAYDOGYER.Visible = True
        Me.colADAYDOGYER.VisibleIndex = 8
        Me.colADAYDOGYER.Width = 63
        '
        'colADAYMEDENIHAL
        '
        Me.colADAYMEDENIHAL.Caption = "Medeni Hal"
        Me.colADAYMEDENIHAL.FieldName = "ADAYMEDENIHAL"
        Me.colADAYMEDENIHAL.Name = "colADAYMEDENIHAL"
        Me.colADAYMEDENIHAL.Visible = True
        Me.colADAYMEDENIHAL.VisibleIndex = 9
        Me.colADAYMEDENIHAL.Width = 61
        '
        'colADAYEHLIYETFLAG
        '
        Me.colADAYEHLIYETFLAG.Caption = "Ehliyet Var Mı"
        Me.colADAYEHLIYETFLAG.FieldName = "ADAYEHLIYETFLAG"
        Me.colADAYEHLIYETFLAG.Name = "colADAYEHLIYETFLAG"
        Me.colADAYEHLIYETFLAG.Visible = True
        Me.colADAYEHLIYETFLAG.VisibleIndex = 10
        Me.colADAYEHLIYETFLAG.Width = 73
        '
        'colADAYEHLIYETSINIF
        '
        Me.colADAYEHLIYETSINIF.Caption = "Ehliyet Sınıfı"
        Me.colADAYEHLIYETSINIF.FieldName = "ADAYEHLIYETSINIF"
        Me.colADAYEHLIYETSINIF.Name = "colADAYEHLIYETSINIF"
        Me.colADAYEHLIYETSINIF.Visible = True
        Me.colADAYEHLIYETSINIF.VisibleIndex = 11
        Me.colADAYEHLIYETSINIF.Width = 66
        '
        'colADAYBASVURUSEKLI
        '
        Me.colADAYBASVURUSEKLI.Caption = "Başvuru Şekli"
        Me.colADAYBASVURUSEKLI.FieldName = "ADAYBASVURUSEKLI"
        Me.colADAYBASVURUSEKLI.Name = "colADAYBASVURUSEKLI"
        Me.colADAYBASVURUSEKLI.Visible = True
        Me.colADAYBASVURUSEKLI.VisibleIndex = 12
        Me.colADAYBASVURUSEKLI.Width = 72
        '
        'colADAYESDURUM
        '
        Me.colADAYESDURUM.Caption = "Eş Durum"
        Me.colADAYESDURUM.FieldName = "ADAYESDURUM"
        Me.colADAYESDURUM.Name = "colADAYESDURUM"
        Me.colADAYESDURUM.Visible = True
        Me.colADAYESDURUM.VisibleIndex = 13
        Me.colADAYESDURUM.Width = 54
        '
        'colADAYESMESLEK
        '
        Me.colADAYESMESLEK.Caption = "Eş Mesleği"
        Me.colADAYESMESLEK.FieldName = "ADAYESMESLEK"
        Me.colADAYESMESLEK.Name = "colADAYESMESLEK"
        Me.colADAYESMESLEK.Visible = True
        Me.colADAYESMESLEK.VisibleIndex = 14
        Me.colADAYESMESLEK.Width = 58
        '
        'colADAYCOCUKSAY
        '
        Me.colADAYCOCUKSAY.Caption = "Çocuk Sayısı"
        Me.colADAYCOCUKSAY.FieldName = "ADAYCOCUKSAY"
        Me.colADAYCOCUKSAY.Name = "colADAYCOCUKSAY"
        Me.colADAYCOCUKSAY.Visible = True
        Me.colADAYCOCUKSAY.VisibleIndex = 15
        Me.colADAYCOCUKSAY.Width = 68
        '
        'colADAYASKERLIKDURUM
        '
        Me.colADAYASKERLIKDURUM.Caption = "Askerlik Durum"
        Me.colADAYASKERLIKDURUM.FieldName = "ADAYASKERLIKDURUM"
        Me.colADAYASKERLIKDURUM.Name = "colADAYASKERLIKDURUM"
        Me.colADAYASKERLIKDURUM.Visible = True
        Me.colADAYASKERLIKDURUM.VisibleIndex = 16
        Me.colADAYASKERLIKDURUM.Width = 79
        '
        'colADAYTECILTAR
        '
        Me.colADAYTECILTAR.Caption = "Tecil Tarihi"
        Me.colADAYTECILTAR.DisplayFormat.FormatString = "d"
        Me.colADAYTECILTAR.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colADAYTECILTAR.FieldName = "ADAYTECILTAR"
        Me.colADAYTECILTAR.Name = "colADAYTECILTAR"
        Me.colADAYTECILTAR.Visible = True
        Me.colADAYTECILTAR.VisibleIndex = 17
        Me.colADAYTECILTAR.Width = 59
        '
        'colADAYSABIKAFLAG
        '
        Me.colADAYSABIKAFLAG.Caption = "Sabıka Var Mı"
        Me.colADAYSABIKAFLAG.FieldName = "ADAYSABIKAFLAG"
        Me.colADAYSABIKAFLAG.Name = "colADAYSABIKAFLAG"
        Me.colADAYSABIKAFLAG.Visible = True
        Me.colADAYSABIKAFLAG.VisibleIndex = 18
        Me.colADAYSABIKAFLAG.Width = 72
        '
        'colADAYOZURFLAG
        '
        Me.colADAYOZURFLAG.Caption = "Engel Durum"
        Me.colADAYOZURFLAG.FieldName = "ADAYOZURFLAG"
        Me.colADAYOZURFLAG.Name = "colADAYOZURFLAG"
        Me.colADAYOZURFLAG.Visible = True
        Me.colADAYOZURFLAG.VisibleIndex = 19
        Me.colADAYOZURFLAG.Width = 69
        '
        'colADAYTELNO
        '
        Me.colADAYTELNO.Caption = "Telefon No"
        Me.colADAYTELNO.FieldName = "ADAYTELNO"
        Me.colADAYTELNO.Name = "colADAYTELNO"
        Me.colADAYTELNO.Visible = True
        Me.colADAYTELNO.VisibleIndex = 20
        Me.colADAYTELNO.Width = 61
        '
        'colADAYTELNO2
        '
        Me.colADAYTELNO2.Caption = "Telefon No 2"
        Me.colADAYTELNO2.FieldName = "ADAYTELNO2"
        Me.colADAYTELNO2.Name = "colADAYTELNO2"
        Me.colADAYTELNO2.Visible = True
        Me.colADAYTELNO2.VisibleIndex = 21
        Me.colADAYTELNO2.Width = 70
        '
        'colADAYEPOSTA
        '
        Me.colADAYEPOSTA.Caption = "E Posta"
        Me.colADAYEPOSTA.FieldName = "ADAYEPOSTA"
        Me.colADAYEPOSTA.Name = "colADAYEPOSTA"
        Me.colADAYEPOSTA.Visible = True
        Me.colADAYEPOSTA.VisibleIndex = 22
        Me.colADAYEPOSTA.Width = 45
        '
        'colADAYEVDURUM
        '
        Me.colADAYEVDURUM.Caption = "Ev Durum"
        Me.colADAYEVDURUM.FieldName = "ADAYEVDURUM"
        Me.colADAYEVDURUM.Name = "colADAYEVDURUM"
        Me.colADAYEVDURUM.Visible = True
        Me.colADAYEVDURUM.VisibleIndex = 23
        Me.colADAYEVDURUM.Width = 55
        '
        'colADAYADRES
        '
        Me.colADAYADRES.Caption = "Adres"
        Me.colADAYADRES.FieldName = "ADAYADRES"
        Me.colADAYADRES.Name = "colADAYADRES"
        Me.colADAYADRES.Visible = True
        Me.colADAYADRES.VisibleIndex = 24
        Me.colADAYADRES.Width = 37
        '
        'colADAYUCRETBEKLENTI
        '
        Me.colADAYUCRETBEKLENTI.Caption = "Ücret Beklenti"
        Me.colADAYUCRETBEKLENTI.DisplayFormat.FormatString = "n2"
        Me.colADAYUCRETBEKLENTI.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colADAYUCRETBEKLENTI.FieldName = "ADAYUCRETBEKLENTI"
        Me.colADAYUCRETBEKLENTI.Name = "colADAYUCRETBEKLENTI"
        Me.colADAYUCRETBEKLENTI.Visible = True
        Me.colADAYUCRETBEKLENTI.VisibleIndex = 25
        '
        'colADAYBASVURUDEP
        '
        Me.colADAYBASVURUDEP.Caption = "Başvurulan Departman"
        Me.colADAYBASVURUDEP.FieldName = "ADAYBASVURUDEP"
        Me.colADAYBASVURUDEP.Name = "colADAYBASVURUDEP"
        Me.colADAYBASVURUDEP.Visible = True
        Me.colADAYBASVURUDEP.VisibleIndex = 26
        Me.colADAYBASVURUDEP.Width = 118
        '
        'colADAYBASVURUPOZISYON
        '
        Me.colADAYBASVURUPOZISYON.Caption = "Başvurulan Pozisyon"
        Me.colADAYBASVURUPOZISYON.FieldName = "ADAYBASVURUPOZISYON"
        Me.colADAYBASVURUPOZISYON.Name = "colADAYBASVURUPOZISYON"
        Me.colADAYBASVURUPOZISYON.Visible = True
        Me.colADAYBASVURUPOZISYON.VisibleIndex = 27
        Me.colADAYBASVURUPOZISYON.Width = 107
        '
        'colADAYVARDIYAFLAG
        '
        Me.colADAYVARDIYAFLAG.Caption = "Vardiya"
        Me.colADAYVARDIYAFLAG.FieldName = "ADAYVARDIYAFLAG"
        Me.colADAYVARDIYAFLAG.Name = "colADAYVARDIYAFLAG"
        Me.colADAYVARDIYAFLAG.Visible = True
        Me.colADAYVARDIYAFLAG.VisibleIndex = 28
        Me.colADAYVARDIYAFLAG.Width = 45
        '
        'colADAYMESAIFLAG
        '
        Me.colADAYMESAIFLAG.Caption = "Mesai"
        Me.colADAYMESAIFLAG.FieldName = "ADAYMESAIFLAG"
        Me.colADAYMESAIFLAG.Name = "colADAYMESAIFLAG"
        Me.colADAYMESAIFLAG.Visible = True
        Me.colADAYMESAIFLAG.VisibleIndex = 29
        Me.colADAYMESAIFLAG.Width = 36
        '
        'colADAYSEYEHATFLAG
        '
        Me.colADAYSEYEHATFLAG.Caption = "Seyehat Engeli"
        Me.colADAYSEYEHATFLAG.FieldName = "ADAYSEYEHATFLAG"
        Me.colADAYSEYEHATFLAG.Name = "colADAYSEYEHATFLAG"
        Me.colADAYSEYEHATFLAG.Visible = True
        Me.colADAYSEYEHATFLAG.VisibleIndex = 30
        Me.colADAYSEYEHATFLAG.Width = 80
        '
        'colADAYKANGRUBU
        '
        Me.colADAYKANGRUBU.Caption = "Kan Grubu"
        Me.colADAYKANGRUBU.FieldName = "ADAYKANGRUBU"
        Me.colADAYKANGRUBU.Name = "colADAYKANGRUBU"
        Me.colADAYKANGRUBU.Visible = True
        Me.colADAYKANGRUBU.VisibleIndex = 31
        Me.colADAYKANGRUBU.Width = 59
        '
        'colADAYSIGARAFLAG
        '
        Me.colADAYSIGARAFLAG.Caption = "Sigara"
        Me.colADAYSIGARAFLAG.FieldName = "ADAYSIGARAFLAG"
        Me.colADAYSIGARAFLAG.Name = "colADAYSIGARAFLAG"
        Me.colADAYSIGARAFLAG.Visible = True
        Me.colADAYSIGARAFLAG.VisibleIndex = 32
        Me.colADAYSIGARAFLAG.Width = 39
        '
        'colADAYFIZIKENGELFLAG
        '
        Me.colADAYFIZIKENGELFLAG.Caption = "Fiziki Engel"
        Me.colADAYFIZIKENGELFLAG.FieldName = "ADAYFIZIKENGELFLAG"
        Me.colADAYFIZIKENGELFLAG.Name = "colADAYFIZIKENGELFLAG"
        Me.colADAYFIZIKENGELFLAG.Visible = True
        Me.colADAYFIZIKENGELFLAG.VisibleIndex = 33
        Me.colADAYFIZIKENGELFLAG.Width = 60
        '
        'colADAYGECIRHASTALIK
        '
        Me.colADAYGECIRHASTALIK.Caption = "Geçirilen Hastalık"
        Me.colADAYGECIRHASTALIK.FieldName = "ADAYGECIRHASTALIK"
        Me.colADAYGECIRHASTALIK.Name = "colADAYGECIRHASTALIK"
        Me.colADAYGECIRHASTALIK.Visible = True
        Me.colADAYGECIRHASTALIK.VisibleIndex = 34
        Me.colADAYGECIRHASTALIK.Width = 89
        '
        'colADAYKRONIKFLAG
        '
        Me.colADAYKRONIKFLAG.Caption = "Kronik Flag"
        Me.colADAYKRONIKFLAG.FieldName = "ADAYKRONIKFLAG"
        Me.colADAYKRONIKFLAG.Name = "colADAYKRONIKFLAG"
        Me.colADAYKRONIKFLAG.Visible = True
        Me.colADAYKRONIKFLAG.VisibleIndex = 35
        Me.colADAYKRONIKFLAG.Width = 61
        '
        'colADAYGECIRAMELIYAT
        '
        Me.colADAYGECIRAMELIYAT.Caption = "Geçirilen Ameliyat"
        Me.colADAYGECIRAMELIYAT.FieldName = "ADAYGECIRAMELIYAT"
        Me.colADAYGECIRAMELIYAT.Name = "colADAYGECIRAMELIYAT"
        Me.colADAYGECIRAMELIYAT.Visible = True
        Me.colADAYGECIRAMELIYAT.VisibleIndex = 36
        Me.colADAYGECIRAMELIYAT.Width = 93
        '
        'colADAYACIK1
        '
        Me.colADAYACIK1.Caption = "Açıklama 1"
        Me.colADAYACIK1.FieldName = "ADAYACIK1"
        Me.colADAYACIK1.Name = "colADAYACIK1"
        Me.colADAYACIK1.Visible = True
        Me.colADAYACIK1.VisibleIndex = 37
        Me.colADAYACIK1.Width = 59
        '
        'colADAYACIK2
        '
        Me.colADAYACIK2.Caption = "Açıklama 2"
        Me.colADAYACIK2.FieldName = "ADAYACIK2"
        Me.colADAYACIK2.Name = "colADAYACIK2"
        Me.colADAYACIK2.Visible = True
        Me.colADAYACIK2.VisibleIndex = 38
        Me.colADAYACIK2.Width = 59
        '
        'colADAYACIK3
        '
        Me.colADAYACIK3.Caption = "Açıklama 3"
        Me.colADAYACIK3.FieldName = "ADAYACIK3"
        Me.colADAYACIK3.Name = "colADAYACIK3"
        Me.colADAYACIK3.Visible = True
        Me.colADAYACIK3.VisibleIndex = 39
        Me.colADAYACIK3.Width = 59
        '
        'colADAYACIK4
        '
        Me.colADAYACIK4.Caption = "Açıklama 4"
        Me.colADAYACIK4.FieldName = "ADAYACIK4"
        Me.colADAYACIK4.Name = "colADAYACIK4"
        Me.colADAYACIK4.Visible = True
        Me.colADAYACIK4.VisibleIndex = 40
        Me.colADAYACIK4.Width = 68
        '
        'colADAYACIK5
        '
        Me.colADAYACIK5.Caption = "Açıklama 5"
        Me.colADAYACIK5.FieldName = "ADAYACIK5"
        Me.colADAYACIK5.Name = "colADAYACIK5"
        Me.colADAYACIK5.Visible = True
        Me.colADAYACIK5.VisibleIndex = 41
        Me.colADAYACIK5.Width = 127
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar2, Me.Bar3})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnDuzenle, Me.btnYenile, Me.btnDisaVer, Me.btnKapat})
        Me.BarManager1.MainMenu = Me.Bar2
        Me.BarManager1.MaxItemId = 4
        Me.BarManager1.StatusBar = Me.Bar3
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(1505, 24)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 648)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(1505, 20)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 24)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 624)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1505, 24)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 624)
        '
        'Bar2
        '
        Me.Bar2.BarName = "Main menu"
        Me.Bar2.DockCol = 0
        Me.Bar2.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnDuzenle, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnYenile, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnDisaVer, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnKapat, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar2.OptionsBar.DrawDragBorder = False
        Me.Bar2.OptionsBar.MultiLine = True
        Me.Bar2.OptionsBar.UseWholeRow = True
        Me.Bar2.Text = "Main menu"
        '
        'Bar3
        '
        Me.Bar3.BarName = "Status bar"
        Me.Bar3.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.Bar3.DockCol = 0
        Me.Bar3.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.Bar3.OptionsBar.AllowQuickCustomization = False
        Me.Bar3.OptionsBar.DrawDragBorder = False
        Me.Bar3.OptionsBar.UseWholeRow = True
        Me.Bar3.Text = "Status bar"
        '
        'btnDuzenle
        '
        Me.btnDuzenle.Caption = "Düzenle"
        Me.btnDuzenle.Id = 0
        Me.btnDuzenle.ImageOptions.Image = CType(resources.GetObject("btnDuzenle.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDuzenle.Name = "btnDuzenle"
        '
        'btnYenile
        '
        Me.btnYenile.Caption = "Yenile"
        Me.btnYenile.Id = 1
        Me.btnYenile.ImageOptions.Image = CType(resources.GetObject("btnYenile.ImageOptions.Image"), System.Drawing.Image)
        Me.btnYenile.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F5)
        Me.btnYenile.Name = "btnYenile"
        '
        'btnDisaVer
        '
        Me.btnDisaVer.Caption = "Dışa Ver"
        Me.btnDisaVer.Id = 2
        Me.btnDisaVer.ImageOptions.Image = CType(resources.GetObject("btnDisaVer.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDisaVer.Name = "btnDisaVer"
        '
        'btnKapat
        '
        Me.btnKapat.Caption = "Kapat"
        Me.btnKapat.Id = 3
        Me.btnKapat.ImageOptions.Image = CType(resources.GetObject("btnKapat.ImageOptions.Image"), System.Drawing.Image)
        Me.btnKapat.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Escape)
        Me.btnKapat.Name = "btnKapat"
        '
        'FrmListAday
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1505, 668)
        Me.Controls.Add(Me.GridControl1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.IconOptions.Image = CType(resources.GetObject("FrmListAday.IconOptions.Image"), System.Drawing.Image)
        Me.Name = "FrmListAday"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "İşe Alım Listesi"
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Public WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colADAYID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colADAYTCFLAG As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colADAYADI As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colADAYSOYAD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colADAYTCNO As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colADAYBASVURTAR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colADAYCINSIYET As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colADAYDOGTAR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colADAYDOGYER As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colADAYMEDENIHAL As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colADAYEHLIYETFLAG As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colADAYEHLIYETSINIF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colADAYBASVURUSEKLI As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colADAYESDURUM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colADAYESMESLEK As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colADAYCOCUKSAY As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colADAYASKERLIKDURUM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colADAYTECILTAR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colADAYSABIKAFLAG As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colADAYOZURFLAG As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colADAYTELNO As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colADAYTELNO2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colADAYEPOSTA As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colADAYEVDURUM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colADAYADRES As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colADAYUCRETBEKLENTI As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colADAYBASVURUDEP As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colADAYBASVURUPOZISYON As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colADAYVARDIYAFLAG As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colADAYMESAIFLAG As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colADAYSEYEHATFLAG As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colADAYKANGRUBU As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colADAYSIGARAFLAG As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colADAYFIZIKENGELFLAG As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colADAYGECIRHASTALIK As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colADAYKRONIKFLAG As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colADAYGECIRAMELIYAT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colADAYACIK1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colADAYACIK2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colADAYACIK3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colADAYACIK4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colADAYACIK5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar2 As DevExpress.XtraBars.Bar
    Friend WithEvents btnDuzenle As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnYenile As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnDisaVer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnKapat As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar3 As DevExpress.XtraBars.Bar
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
End Class
