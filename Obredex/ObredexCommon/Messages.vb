Namespace ObredexCommon.Obredex.Editors
    ''' <summary>
    ''' Message boxes captioned with the application name.
    ''' </summary>
    Public Class Messages
        ''' <summary>
        ''' The six texts carry no caption or icon of their own; a caller passes one as the text
        ''' argument of Mesaj or Sor, and the uyari flag there picks the icon.
        ''' </summary>
        Public ReadOnly AskSave As String = "Kaydı Kaydetmek İstediğinize Emin Misiniz?"
        Public ReadOnly Saved As String = "Kayıt Kaydedildi."
        Public ReadOnly AskNew As String = "Kaydedilmemiş Değişiklikler Var. Yeni Kayda Geçmek İstediğinize Emin Misiniz?"
        Public ReadOnly AskDelete As String = "Kaydı Silmek İstediğinize Emin Misiniz?"
        Public ReadOnly Deleted As String = "Kayıt Silindi."
        Public ReadOnly AskCloseSave As String = "Kaydedilmemiş Değişiklikler Var. Kapatmak İstediğinize Emin Misiniz?"
        ''' <summary>
        ''' Caption of every box this instance shows, fixed when the object is built.
        ''' </summary>
        Private ReadOnly Baslik As String

        Public Sub New(applicationName As String)
            Baslik = applicationName
        End Sub

        ''' <summary>
        ''' Shows only the exception's Message, without its type or stack trace, with the error icon
        ''' and a single OK button.
        ''' </summary>
        Public Sub Hata(ex As Exception)
            MessageBox.Show(ex.Message, Baslik, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Sub

        Public Sub Mesaj(text As String, uyari As Boolean)
            ' uyari only changes the icon: True gives Warning, False gives Information.
            MessageBox.Show(text, Baslik, MessageBoxButtons.OK, If(uyari, MessageBoxIcon.Warning, MessageBoxIcon.Information))
        End Sub

        ''' <summary>Returns OK or Cancel.</summary>
        Public Function Sor(text As String, uyari As Boolean) As DialogResult
            ' uyari False gives the Question icon; closing the box with Escape or its close button
            ' also returns Cancel.
            Return MessageBox.Show(text, Baslik, MessageBoxButtons.OKCancel, If(uyari, MessageBoxIcon.Warning, MessageBoxIcon.Question))
        End Function
    End Class
End Namespace
