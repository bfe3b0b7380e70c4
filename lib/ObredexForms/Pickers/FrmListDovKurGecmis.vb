Imports ObredexCommon

Namespace ObredexForms
    ''' <summary>
    ''' Exchange rates (DOVKUR) of one day, searched by currency code; Result(0) carries the whole chosen rate.
    ''' </summary>
    Public Class FrmListDovKurGecmis
        Inherits ObredexForms.FrmListBase

        Public Class IResult
            Public Property DovTar As Date
            Public Property DovKod As String
            Public Property DovKur As Decimal
            Public Property DovTur As String
        End Class
        Public Result As New List(Of IResult)

        Dim Tarih As Date

        Sub New(ByVal _Tarih As Date)
            Tarih = _Tarih
            Kolonlar("DOVTAR", "Tarih", "DOVKOD", "Döviz Kodu", "DOVTUR", "Döviz Türü", "DOVKUR", "Kur")
            Text = "Döviz Kurları (" & _Tarih.ToShortDateString & ")"
        End Sub

        Protected Overrides Function Sorgu() As String
            ' Style 111 gives yyyy/mm/dd, so every rate of the day matches whatever its time.
            Islemler.Command.Parameters.AddWithValue("@TAR", Tarih.ToString("yyyy\/MM\/dd"))
            Return "SELECT DOVTAR, DOVKOD, DOVTUR, DOVKUR FROM " & Islemler.SirketName & "..DOVKUR WITH(NOLOCK) WHERE CONVERT(varchar(10), DOVTAR, 111)=@TAR AND DOVKOD LIKE @ARA ORDER BY DOVKOD, DOVTUR"
        End Function

        Protected Overrides Sub Sec(row As DataRow)
            Result.Add(New IResult With {.DovTar = row("DOVTAR"), .DovKod = row("DOVKOD").ToString, .DovKur = row("DOVKUR"), .DovTur = row("DOVTUR").ToString})
        End Sub
    End Class
End Namespace
