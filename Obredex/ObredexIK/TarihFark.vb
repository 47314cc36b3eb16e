Namespace ObredexIK.Library
    Public Class TarihFark
        ''' <summary>Age in whole years at simdi.</summary>
        Public Function YasHesapla(dogum As Date, simdi As Date) As Integer
            Dim yas = simdi.Year - dogum.Year
            ' AddYears moves the birth date into year simdi; if that day is still ahead, a year is
            ' taken off. For example, one day before a 24th birthday gives 24 - 1 = 23.
            If simdi.Date < dogum.Date.AddYears(yas) Then yas -= 1
            Return yas
        End Function
    End Class
End Namespace
