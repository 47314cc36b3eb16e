Imports System.Data.SqlClient
Imports ObredexCommon

''' <summary>
''' The program's start: sets Islemler from My.Settings, then opens the candidate card as a new
''' candidate, or the candidate list when started with the argument "liste".
''' </summary>
Public Module Program
    Public Sub Main(args As String())
        Application.EnableVisualStyles()
        Baslat()
        If args.Length > 0 AndAlso args(0) = "liste" Then
            Application.Run(New FrmListAday(False))
        Else
            Dim frm As New FrmIseAlim()
            frm.Yeni()
            Application.Run(frm)
        End If
    End Sub

    Public Sub Baslat()
        Islemler.ApplicationName = My.Settings.UygulamaAdi
        Islemler.Command = New SqlCommand With {.Connection = New SqlConnection(My.Settings.Baglanti)}
        Islemler.IKName = My.Settings.IKName
        Islemler.MasterName = My.Settings.MasterName
        Islemler.KulKod = My.Settings.KulKod
        Islemler.LayoutPath = My.Settings.LayoutPath
        Islemler.Path.IseAlimPath = My.Settings.IseAlimPath
    End Sub
End Module
