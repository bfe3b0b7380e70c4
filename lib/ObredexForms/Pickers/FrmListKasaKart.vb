Imports ObredexCommon

Namespace ObredexKasaForms
    ''' <summary>
    ''' Cash account picker over KASAKART, filtered by txtarama; Result(0).KasKod and KasAdi. Pass False to only show the list.
    ''' </summary>
    Public Class FrmListKasaKart
        Inherits ObredexForms.FrmListBase

        ''' <summary>
        ''' Carries code and name, so one pick can fill a code box and a name box.
        ''' </summary>
        Public Class IResult
            Public Property KasKod As String
            Public Property KasAdi As String
        End Class
        Public Result As New List(Of IResult)

        ''' <summary>
        ''' With False, FormDialog turns off picking and the list only shows accounts.
        ''' </summary>
        Sub New(ByVal _FormDialog As Boolean)
            FormDialog = _FormDialog
            Kolonlar("KASKOD", "Kasa Kodu", "KASADI", "Kasa Adı")
            Text = "Kasa Listesi"
        End Sub

        Protected Overrides Function Sorgu() As String
            ' KASKOD and KASADI are searched as one spaced string, so text can match either.
            Return "SELECT KASKOD, KASADI FROM " & Islemler.SirketName & "..KASAKART WITH(NOLOCK) WHERE KASKOD + ' ' + ISNULL(KASADI,'') LIKE @ARA ORDER BY KASKOD"
        End Function

        Protected Overrides Sub Sec(row As DataRow)
            ' KASADI goes through ToString, so a null name comes back as empty text.
            Result.Add(New IResult With {.KasKod = row("KASKOD").ToString, .KasAdi = row("KASADI").ToString})
        End Sub
    End Class
End Namespace
