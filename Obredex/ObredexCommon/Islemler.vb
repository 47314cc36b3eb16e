Namespace ObredexCommon
    ''' <summary>
    ''' The program's shared settings: set once at start, read by every form.
    ''' </summary>
    Public Module Islemler
        Public ApplicationName As String = ""
        ''' <summary>Its Connection carries the connection string that the forms copy.</summary>
        Public Command As New SqlCommand With {.Connection = New SqlConnection()}
        ''' <summary>Database names, used as IKName..TABLE.</summary>
        Public IKName As String = ""
        Public MasterName As String = ""
        ''' <summary>The user's code.</summary>
        Public KulKod As String = ""
        ''' <summary>Folder of the saved grid layouts.</summary>
        Public LayoutPath As String = ""

        Public Class Path
            ''' <summary>Folder of the candidates' document folders; the candidate id is appended to it.</summary>
            Public Shared IseAlimPath As String = ""
        End Class
    End Module
End Namespace
