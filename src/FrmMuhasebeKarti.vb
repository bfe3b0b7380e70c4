Imports ObredexCommon

''' <summary>
''' The account card: a code and a name saved into MUHHESAP.
''' </summary>
Public Class FrmMuhasebeKarti
    Dim Msg As New Obredex.Editors.Messages

    ''' <summary>
    ''' Empties the card for a new account; the caller may then put a code into txtmuhkod.
    ''' </summary>
    Public Sub YeniMuhasebeHesap()
        Try
            txtmuhkod.Text = ""
            txtmuhadi.Text = ""
            Me.Text = "Yeni Muhasebe Hesabı"
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the new account. An empty code or a code that is already in MUHHESAP is refused with a
    ''' message and the card stays open; after a save the card closes.
    ''' </summary>
    Private Sub btnKaydet_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKaydet.ItemClick
        Try
            Dim MuhKod As String = txtmuhkod.Text.Trim
            If MuhKod = "" Then
                Msg.Mesaj("Lütfen Hesap Kodu Giriniz ...", True)
                txtmuhkod.Focus()
                Exit Sub
            End If

            Islemler.Command.Parameters.Clear()
            Islemler.Command.Parameters.AddWithValue("@MUHKOD", MuhKod)
            Islemler.Command.Parameters.AddWithValue("@MUHADI1", txtmuhadi.Text.Trim)
            Islemler.Command.CommandText = "SELECT COUNT(*) FROM " & Islemler.SirketName & "..MUHHESAP WITH(NOLOCK) WHERE MUHKOD=@MUHKOD"
            If CInt(Islemler.Command.ExecuteScalar()) > 0 Then
                Islemler.Command.Parameters.Clear()
                Msg.Mesaj(MuhKod & " Nolu Muhasebe Hesabı Zaten Var ...", True)
                txtmuhkod.Focus()
                Exit Sub
            End If

            Islemler.Command.CommandText = "INSERT INTO " & Islemler.SirketName & "..MUHHESAP (MUHKOD, MUHADI1) VALUES (@MUHKOD, @MUHADI1)"
            Islemler.Command.ExecuteNonQuery()
            Islemler.Command.Parameters.Clear()
            Msg.Mesaj(Msg.Saved, False)
            Me.Close()
        Catch ex As Exception
            Islemler.Command.Parameters.Clear()
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnKapat_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKapat.ItemClick
        Try
            Me.Close()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
End Class
