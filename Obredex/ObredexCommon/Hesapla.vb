Namespace ObredexCommon.Obredex.Calculate
    Public Class Hesapla
        ''' <summary>
        ''' The Turkish identity number rule, checked for citizens only: 11 digits, the first not 0,
        ''' the 10th from the odd and even places, the 11th from the sum of the first ten.
        ''' </summary>
        Public Function TcKontrol(no As String, vatandas As Boolean) As Boolean
            If Not vatandas Then Return True
            If no Is Nothing OrElse no.Length <> 11 OrElse Not no.All(Function(c) c >= "0"c AndAlso c <= "9"c) OrElse no(0) = "0"c Then Return False
            Dim d = no.Select(Function(c) AscW(c) - AscW("0"c)).ToArray()
            Dim tek = d(0) + d(2) + d(4) + d(6) + d(8)
            Dim cift = d(1) + d(3) + d(5) + d(7)
            Return ((tek * 7 - cift) Mod 10 + 10) Mod 10 = d(9) AndAlso d.Take(10).Sum() Mod 10 = d(10)
        End Function
    End Class
End Namespace
