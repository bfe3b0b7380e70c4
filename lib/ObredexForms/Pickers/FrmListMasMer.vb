Imports ObredexCommon

Namespace ObredexForms
    ''' <summary>
    ''' Cost centre picker over MASMER; Result(0).MasMerKod.
    ''' </summary>
    Public Class FrmListMasMer
        Inherits ObredexForms.FrmListBase

        ''' <summary>
        ''' Only the cost centre code comes back from a pick.
        ''' </summary>
        Public Class IResult
            Public Property MasMerKod As String
        End Class
        Public Result As New List(Of IResult)

        Sub New()
            ' Pairs of field and caption; MASMERKOD is the first visible column.
            Kolonlar("MASMERKOD", "Masraf Merkezi Kodu", "MASMERADI", "Masraf Merkezi Adı")
            Text = "Masraf Merkezi Listesi"
        End Sub

        Protected Overrides Function Sorgu() As String
            ' Searches code and name joined by a space, with ISNULL so a centre without a name can
            ' still match by code.
            Return "SELECT MASMERKOD, MASMERADI FROM " & Islemler.SirketName & "..MASMER WITH(NOLOCK) WHERE MASMERKOD + ' ' + ISNULL(MASMERADI,'') LIKE @ARA ORDER BY MASMERKOD"
        End Function

        Protected Overrides Sub Sec(row As DataRow)
            Result.Add(New IResult With {.MasMerKod = row("MASMERKOD").ToString})
        End Sub
    End Class
End Namespace
