<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmDokuman
    Inherits DevExpress.XtraEditors.XtraForm

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colDOKACIKLAMA = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDOKEKLEMETAR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDOKGECTAR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colBOYUT = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtAciklama = New DevExpress.XtraEditors.TextEdit()
        Me.btnEkle = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSil = New DevExpress.XtraEditors.SimpleButton()
        Me.btnKapat = New DevExpress.XtraEditors.SimpleButton()
        Me.GroupControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colDOKACIKLAMA, Me.colDOKEKLEMETAR, Me.colDOKGECTAR, Me.colBOYUT})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.colDOKACIKLAMA.Caption = "Açıklama"
        Me.colDOKACIKLAMA.FieldName = "DOKACIKLAMA"
        Me.colDOKACIKLAMA.Visible = True
        Me.colDOKACIKLAMA.VisibleIndex = 0
        Me.colDOKACIKLAMA.Width = 250
        Me.colDOKEKLEMETAR.Caption = "Eklenme Tarihi"
        Me.colDOKEKLEMETAR.FieldName = "DOKEKLEMETAR"
        Me.colDOKEKLEMETAR.Visible = True
        Me.colDOKEKLEMETAR.VisibleIndex = 1
        Me.colDOKEKLEMETAR.Width = 130
        Me.colDOKGECTAR.Caption = "Geçerlilik Tarihi"
        Me.colDOKGECTAR.FieldName = "DOKGECTAR"
        Me.colDOKGECTAR.Visible = True
        Me.colDOKGECTAR.VisibleIndex = 2
        Me.colDOKGECTAR.Width = 130
        Me.colBOYUT.Caption = "Boyut (bayt)"
        Me.colBOYUT.FieldName = "BOYUT"
        Me.colBOYUT.Visible = True
        Me.colBOYUT.VisibleIndex = 3
        Me.colBOYUT.Width = 90
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.btnKapat)
        Me.GroupControl1.Controls.Add(Me.btnSil)
        Me.GroupControl1.Controls.Add(Me.btnEkle)
        Me.GroupControl1.Controls.Add(Me.txtAciklama)
        Me.GroupControl1.Controls.Add(Me.LabelControl1)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(640, 64)
        Me.GroupControl1.Text = "Doküman"
        Me.LabelControl1.Location = New System.Drawing.Point(10, 32)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Text = "Açıklama"
        Me.txtAciklama.Location = New System.Drawing.Point(70, 29)
        Me.txtAciklama.Name = "txtAciklama"
        Me.txtAciklama.Size = New System.Drawing.Size(250, 20)
        Me.btnEkle.Location = New System.Drawing.Point(330, 27)
        Me.btnEkle.Name = "btnEkle"
        Me.btnEkle.Size = New System.Drawing.Size(95, 24)
        Me.btnEkle.Text = "Dosya Ekle"
        Me.btnSil.Location = New System.Drawing.Point(430, 27)
        Me.btnSil.Name = "btnSil"
        Me.btnSil.Size = New System.Drawing.Size(95, 24)
        Me.btnSil.Text = "Sil"
        Me.btnKapat.Location = New System.Drawing.Point(530, 27)
        Me.btnKapat.Name = "btnKapat"
        Me.btnKapat.Size = New System.Drawing.Size(95, 24)
        Me.btnKapat.Text = "Kapat"
        '
        'FrmDokuman
        '
        Me.ClientSize = New System.Drawing.Size(640, 360)
        Me.Controls.Add(Me.GridControl1)
        Me.Controls.Add(Me.GroupControl1)
        Me.Name = "FrmDokuman"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Dokümanlar"
        Me.GroupControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colDOKACIKLAMA As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDOKEKLEMETAR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDOKGECTAR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBOYUT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtAciklama As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnEkle As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSil As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnKapat As DevExpress.XtraEditors.SimpleButton
End Class
