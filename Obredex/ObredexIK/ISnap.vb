Imports ObredexCommon

Namespace ObredexIK.Library
    ''' <summary>
    ''' Shows a person's stored documents of one type from TIK_DOKUMAN: an image as a picture,
    ''' another file by its description and size.
    ''' </summary>
    Public Class ISnap
        ''' <summary>
        ''' perId and dosyaKod go into the query as parameters; only the database name is joined
        ''' into the SQL text.
        ''' </summary>
        Public Sub SnapView(dosyaKod As String, perId As String)
            Dim dt As DataTable
            Using baglanti As New SqlConnection(Islemler.Command.Connection.ConnectionString)
                dt = Repository.Sorgu(baglanti, "select DOKID, DOKACIKLAMA, DOKEKLEMETAR, DOKDOSYA from " & Islemler.IKName &
                                      "..TIK_DOKUMAN where DOKPERID = @pDOKPERID and DOKDOSKOD = @pDOKDOSKOD order by DOKID",
                                      New SqlParameter("@pDOKPERID", perId), New SqlParameter("@pDOKDOSKOD", dosyaKod))
            End Using
            ' Each call builds a new modal window, and Using disposes it once it is closed.
            Using frm As New Form With {.Text = dosyaKod, .Size = New Size(700, 500), .StartPosition = FormStartPosition.CenterParent}
                Dim liste As New ListBox With {.Dock = DockStyle.Left, .Width = 250}
                Dim resim As New PictureBox With {.Dock = DockStyle.Fill, .SizeMode = PictureBoxSizeMode.Zoom}
                Dim bilgi As New Label With {.Dock = DockStyle.Bottom, .Height = 24}
                For Each satir As DataRow In dt.Rows
                    ' One item per row in row order; the text is the description and byte count,
                    ' for example "CV (2048 bayt)".
                    liste.Items.Add(satir("DOKACIKLAMA").ToString & " (" & CType(satir("DOKDOSYA"), Byte()).Length & " bayt)")
                Next
                AddHandler liste.SelectedIndexChanged,
                    Sub()
                        ' The list index maps directly to dt's row index because the items were
                        ' added one per row, in the same order.
                        Dim satir = dt.Rows(liste.SelectedIndex)
                        bilgi.Text = liste.SelectedItem.ToString & "  " & satir("DOKEKLEMETAR").ToString
                        Try
                            ' Bytes that are not an image make FromStream throw ArgumentException;
                            ' the picture is then cleared, while the label still shows the
                            ' description and the added date.
                            resim.Image = Image.FromStream(New IO.MemoryStream(CType(satir("DOKDOSYA"), Byte())))
                        Catch ex As ArgumentException
                            resim.Image = Nothing
                        End Try
                    End Sub
                ' resim, docked Fill, comes first in the z-order, so the Left list and the Bottom
                ' label take their space before it fills the rest.
                frm.Controls.AddRange({resim, liste, bilgi})
                ' Selecting the first item runs the handler before the window opens; with no rows
                ' the window opens empty.
                If liste.Items.Count > 0 Then liste.SelectedIndex = 0
                frm.ShowDialog()
            End Using
        End Sub
    End Class
End Namespace
