Imports ObredexCommon

Namespace ObredexForms
    ''' <summary>
    ''' Rate type picker over DOVIZTUR (buying, selling...); Result(0).DovTurKod.
    ''' </summary>
    Public Class FrmListDovizTur
        Inherits ObredexForms.FrmListBase

        ''' <summary>
        ''' One pick carries back only the rate type code, not its description.
        ''' </summary>
        Public Class IResult
            Public Property DovTurKod As String
        End Class
        Public Result As New List(Of IResult)

        Sub New()
            Kolonlar("DOVTURKOD", "Döviz Türü", "DOVTURADI", "Açıklama")
            Text = "Döviz Türleri"
        End Sub

        Protected Overrides Function Sorgu() As String
            ' DOVTURKOD, a space and DOVTURADI are searched as one string, so @ARA matches either;
            ' ISNULL stops a missing description from nulling the whole string.
            Return "SELECT DOVTURKOD, DOVTURADI FROM " & Islemler.SirketName & "..DOVIZTUR WITH(NOLOCK) WHERE DOVTURKOD + ' ' + ISNULL(DOVTURADI,'') LIKE @ARA ORDER BY DOVTURKOD"
        End Function

        Protected Overrides Sub Sec(row As DataRow)
            ' ToString turns the cell into text before it is returned.
            Result.Add(New IResult With {.DovTurKod = row("DOVTURKOD").ToString})
        End Sub
    End Class
End Namespace
