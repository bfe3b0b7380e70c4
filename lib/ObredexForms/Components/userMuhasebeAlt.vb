Imports ObredexCommon

Namespace ObredexComponents
    ''' <summary>
    ''' The panel under the voucher lines: the focused line's account with its debit, credit and
    ''' balance over every MUHHAR line of that exact code.
    ''' </summary>
    Public Class userMuhasebeAlt
        Dim Msg As New Obredex.Editors.Messages

        ''' <summary>
        ''' Shows the account with this code; an empty or unknown code clears the panel. Debit sums
        ''' the lines of type 1, credit those of type 2, and the balance is debit minus credit.
        ''' </summary>
        Public Sub Getir(ByVal MuhKod As String)
            Try
                txtmuhkod.Text = ""
                txtmuhadi.Text = ""
                txtborc.EditValue = Nothing
                txtalacak.EditValue = Nothing
                txtbakiye.EditValue = Nothing
                If If(MuhKod, "").Trim = "" Then Exit Sub

                Islemler.Command.Parameters.Clear()
                Islemler.Command.Parameters.AddWithValue("@MUHKOD", MuhKod.Trim)
                Islemler.Command.CommandText = "SELECT MUHKOD, MUHADI1 FROM " & Islemler.SirketName & "..MUHHESAP WITH(NOLOCK) WHERE MUHKOD=@MUHKOD"
                Dim Hesap As DataTable = Obredex.Data.DataFill.Datatable(Islemler.Command)
                If Hesap.Rows.Count = 0 Then
                    Islemler.Command.Parameters.Clear()
                    Exit Sub
                End If

                Islemler.Command.CommandText = "SELECT ISNULL(SUM(CASE WHEN MUHHARBATIPI=1 THEN MUHHARTUTAR ELSE 0 END),0) AS BORC,
ISNULL(SUM(CASE WHEN MUHHARBATIPI=2 THEN MUHHARTUTAR ELSE 0 END),0) AS ALACAK
FROM " & Islemler.SirketName & "..MUHHAR WITH(NOLOCK) WHERE MUHHARMUHKOD=@MUHKOD"
                Dim Toplam As DataTable = Obredex.Data.DataFill.Datatable(Islemler.Command)
                Islemler.Command.Parameters.Clear()

                Dim Borc As Decimal = CDec(Toplam.Rows(0)("BORC"))
                Dim Alacak As Decimal = CDec(Toplam.Rows(0)("ALACAK"))
                txtmuhkod.Text = Hesap.Rows(0)("MUHKOD").ToString.Trim
                txtmuhadi.Text = Hesap.Rows(0)("MUHADI1").ToString.Trim
                txtborc.EditValue = Borc
                txtalacak.EditValue = Alacak
                txtbakiye.EditValue = Borc - Alacak
            Catch ex As Exception
                Msg.Hata(ex)
            End Try
        End Sub
    End Class
End Namespace
