Imports ObredexCommon

''' <summary>
''' Lists the accounts of MUHHESAP whose code or name contains the text of txtkod ('*' works as a
''' wildcard). In dialog mode Enter or a double-click returns the row in Result; Escape closes.
''' </summary>
Public Class FrmListMuhasebe
    Inherits ObredexForms.FrmListBase
    Public Result As New List(Of IResult)

    Public Class IResult
        Public Property HesKod As String
    End Class

    Sub New(ByVal _FormDialog As Boolean)
        FormDialog = _FormDialog
        Kolonlar("MUHKOD", "Hesap Kodu", "MUHADI1", "Hesap Adı")
        Text = "Muhasebe Hesap Listesi"
    End Sub

    ''' <summary>The search box, under the name the callers fill it by.</summary>
    Public ReadOnly Property txtkod As DevExpress.XtraEditors.TextEdit
        Get
            Return txtarama
        End Get
    End Property

    Protected Overrides Function Sorgu() As String
        Return "SELECT MUHKOD, MUHADI1 FROM " & Islemler.SirketName & "..MUHHESAP WITH(NOLOCK)
WHERE MUHKOD + ' ' + ISNULL(MUHADI1,'') LIKE @ARA ORDER BY MUHKOD"
    End Function

    Protected Overrides Sub Sec(row As DataRow)
        Result.Add(New IResult With {.HesKod = row("MUHKOD").ToString})
    End Sub
End Class
