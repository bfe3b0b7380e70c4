Imports ObredexCommon

Namespace ObredexForms
    ''' <summary>
    ''' Salesperson picker over SATICI; the chosen code comes back in Result(0).SatKod.
    ''' </summary>
    Public Class FrmListSatici
        Inherits ObredexForms.FrmListBase

        ''' <summary>
        ''' A pick returns only the salesperson code.
        ''' </summary>
        Public Class IResult
            Public Property SatKod As String
        End Class
        Public Result As New List(Of IResult)

        Sub New()
            ' SATKOD is the first visible column and SATADI the second.
            Kolonlar("SATKOD", "Satıcı Kodu", "SATADI", "Satıcı Adı")
            Text = "Satıcı Listesi"
        End Sub

        Protected Overrides Function Sorgu() As String
            ' The code and name are joined with a space and compared to @ARA; ISNULL keeps rows
            ' with a null name in reach of a code search.
            Return "SELECT SATKOD, SATADI FROM " & Islemler.SirketName & "..SATICI WITH(NOLOCK) WHERE SATKOD + ' ' + ISNULL(SATADI,'') LIKE @ARA ORDER BY SATKOD"
        End Function

        Protected Overrides Sub Sec(row As DataRow)
            Result.Add(New IResult With {.SatKod = row("SATKOD").ToString})
        End Sub
    End Class
End Namespace
