Imports DevExpress.XtraGrid.Views.Grid

Namespace ObredexCommon.Obredex.Editors
    ''' <summary>
    ''' Keeps a grid's column layout per user: restored when the form opens, saved when it closes,
    ''' in a file per user, form and view under the layout folder.
    ''' </summary>
    Public Class SaveRestore
        Private ReadOnly Klasor As String
        Private ReadOnly Kullanici As String

        Public Sub New(layoutPath As String, kulKod As String)
            Klasor = layoutPath
            Kullanici = kulKod
        End Sub

        Public Sub EventObject(view As GridView, formAdi As String)
            Dim dosya = IO.Path.Combine(Klasor, Kullanici & "_" & formAdi & "_" & view.Name & ".xml")
            If IO.File.Exists(dosya) Then view.RestoreLayoutFromXml(dosya)
            AddHandler view.GridControl.FindForm().FormClosed,
                Sub()
                    IO.Directory.CreateDirectory(Klasor)
                    view.SaveLayoutToXml(dosya)
                End Sub
        End Sub
    End Class
End Namespace
