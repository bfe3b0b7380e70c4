Imports ObredexCommon

Namespace ObredexForms
    ''' <summary>
    ''' Currency code picker over DOVIZKOD; Result(0).DovKod.
    ''' </summary>
    Public Class FrmListDovizKod
        Inherits ObredexForms.FrmListBase

        ''' <summary>
        ''' Holds what one pick returns: only the currency code comes back, not its name.
        ''' </summary>
        Public Class IResult
            Public Property DovKod As String
        End Class
        Public Result As New List(Of IResult)

        Sub New()
            ' Field and caption pairs: DOVKOD shows first, DOVADI second.
            Kolonlar("DOVKOD", "Döviz Kodu", "DOVADI", "Döviz Adı")
            Text = "Döviz Kodları"
        End Sub

        Protected Overrides Function Sorgu() As String
            ' Code, a space and name are matched together, so text from either finds the row;
            ' ISNULL keeps rows with no name from matching nothing.
            Return "SELECT DOVKOD, DOVADI FROM " & Islemler.SirketName & "..DOVIZKOD WITH(NOLOCK) WHERE DOVKOD + ' ' + ISNULL(DOVADI,'') LIKE @ARA ORDER BY DOVKOD"
        End Function

        Protected Overrides Sub Sec(row As DataRow)
            ' Each pick appends one entry, so callers read Result(0).
            Result.Add(New IResult With {.DovKod = row("DOVKOD").ToString})
        End Sub
    End Class
End Namespace
