Imports System.Globalization

Namespace ObredexCommon.Obredex
    ''' <summary>
    ''' Turns editor values into the texts that SQL takes, and back.
    ''' </summary>
    Public Class Convert
        Private Shared Function Bos(deger As Object) As Boolean
            Return deger Is Nothing OrElse IsDBNull(deger) OrElse deger.ToString.Trim = ""
        End Function

        ''' <summary>A date or date text as yyyyMMdd; Nothing when empty.</summary>
        Public Function DateToSting(deger As Object) As String
            If Bos(deger) Then Return Nothing
            Return CDate(deger).ToString("yyyyMMdd", CultureInfo.InvariantCulture)
        End Function

        ''' <summary>A number or number text as invariant decimal text; an empty amount is 0.</summary>
        Public Function DecimalToSting(deger As Object) As String
            If Bos(deger) Then Return "0"
            Return CDec(deger).ToString(CultureInfo.InvariantCulture)
        End Function

        ''' <summary>A date text (yyyyMMdd or the current culture's) as a date; Nothing when empty.</summary>
        Public Function StringToDate(deger As String) As Object
            If Bos(deger) Then Return Nothing
            Dim tarih As Date
            If Date.TryParseExact(deger.Trim, "yyyyMMdd", CultureInfo.InvariantCulture, DateTimeStyles.None, tarih) Then Return tarih
            Return CDate(deger)
        End Function
    End Class
End Namespace
