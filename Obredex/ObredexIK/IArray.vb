Namespace ObredexIK.Library
    ''' <summary>Fixed option lists of the HR forms.</summary>
    Public Class IArray
        Public ReadOnly KanGrubu As String() = {"0 Rh+", "0 Rh-", "A Rh+", "A Rh-", "B Rh+", "B Rh-", "AB Rh+", "AB Rh-"}
    End Class
End Namespace
