Imports ObredexCommon

Namespace ObredexForms
    ''' <summary>
    ''' Workplace picker over ISYERI; Result(0).ISYKOD. Pass False to only show the list.
    ''' </summary>
    Public Class FrmListIsyeri
        Inherits ObredexForms.FrmListBase

        Public Class IResult
            Public Property ISYKOD As String
        End Class
        Public Result As New List(Of IResult)

        ''' <summary>
        ''' False is copied to FormDialog, so Enter and double-click then pick nothing and the list
        ''' is only for viewing.
        ''' </summary>
        Sub New(ByVal _FormDialog As Boolean)
            FormDialog = _FormDialog
            Kolonlar("ISYKOD", "İşyeri Kodu", "ISYADI", "İşyeri Adı")
            Text = "İşyeri Listesi"
        End Sub

        Protected Overrides Function Sorgu() As String
            ' Matches @ARA against code and name joined by a space; ISNULL keeps workplaces with
            ' no name searchable by code.
            Return "SELECT ISYKOD, ISYADI FROM " & Islemler.SirketName & "..ISYERI WITH(NOLOCK) WHERE ISYKOD + ' ' + ISNULL(ISYADI,'') LIKE @ARA ORDER BY ISYKOD"
        End Function

        Protected Overrides Sub Sec(row As DataRow)
            ' Only ISYKOD is returned; the name stays in the grid.
            Result.Add(New IResult With {.ISYKOD = row("ISYKOD").ToString})
        End Sub
    End Class
End Namespace
