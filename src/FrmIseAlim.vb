Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports ObredexCommon
Imports ObredexIK.Library
Imports ObredexIK.Library.Repository

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmIseAlim
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'Required by the Component Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods of this partial class handle these controls' events with Handles
    ''' clauses; assigning a new instance to one of these fields moves those handlers onto it.
    ''' </summary>
    Friend WithEvents btnFotoSil As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnFotoEkle As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtDogumYeri As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tabDokuman As DevExpress.XtraTab.XtraTabPage
    ''' <summary>
    ''' Declared with its concrete type rather than a base control type, so members specific to
    ''' userDocument can be called on it without a cast.
    ''' </summary>
    Friend WithEvents UserDocument1 As ObredexComponents.userDocument
    Friend WithEvents txtAdresil As DevExpress.XtraEditors.ComboBoxEdit

End Class
