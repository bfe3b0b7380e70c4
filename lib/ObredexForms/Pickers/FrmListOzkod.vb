Imports ObredexCommon

Namespace ObredexForms
    ''' <summary>
    ''' Special code picker over OZELKOD: the codes of one field number (OZKSAHA) of one module (OZKMODUL, a Moduller value); Result(0).OzKod.
    ''' </summary>
    Public Class FrmListOzkod
        Inherits ObredexForms.FrmListBase

        Public Class IResult
            Public Property OzKod As String
        End Class
        Public Result As New List(Of IResult)

        ''' <summary>
        ''' Field number and module both narrow the list; they are set once in the constructor and
        ''' read in Sorgu.
        ''' </summary>
        Dim Saha As Integer
        Dim Modul As Integer

        Sub New(ByVal _Saha As Integer, ByVal _Modul As Integer)
            Saha = _Saha
            Modul = _Modul
            Kolonlar("OZKKOD", "Özel Kod", "OZKADI", "Açıklama")
            Text = "Özel Kodlar"
        End Sub

        Protected Overrides Function Sorgu() As String
            ' Sorgu runs after Listele has cleared the parameters and added @ARA, so these two are
            ' added alongside it each time the list is refreshed.
            Islemler.Command.Parameters.AddWithValue("@SAHA", Saha)
            Islemler.Command.Parameters.AddWithValue("@MODUL", Modul)
            ' Only codes of the given field and module are listed, and the search text applies
            ' within them.
            Return "SELECT OZKKOD, OZKADI FROM " & Islemler.SirketName & "..OZELKOD WITH(NOLOCK) WHERE OZKSAHA=@SAHA AND OZKMODUL=@MODUL AND OZKKOD + ' ' + ISNULL(OZKADI,'') LIKE @ARA ORDER BY OZKKOD"
        End Function

        Protected Overrides Sub Sec(row As DataRow)
            Result.Add(New IResult With {.OzKod = row("OZKKOD").ToString})
        End Sub
    End Class
End Namespace
