Imports System.Data.SqlClient
Imports ObredexCommon.Obredex.Editors

Namespace ObredexCommon.Obredex.Data.Eta

    ''' <summary>Checks of codes against the company's cards, on the caller's command.</summary>
    Public Class Controls

        Private ReadOnly Cmd As SqlCommand

        Public Sub New(cmd As SqlCommand)
            Me.Cmd = cmd
        End Sub

        ''' <summary>True when the account exists in MUHHESAP; otherwise tells the user and gives False.</summary>
        Public Function Muhasebe(kod As String) As Boolean
            ' SQL Server ignores trailing spaces when comparing; the code is passed without them.
            Dim sayi As Object = Sorgu.Deger(Cmd, "SELECT COUNT(*) FROM " & Islemler.SirketName & "..MUHHESAP WITH(NOLOCK) WHERE MUHKOD=@MUHKOD",
                                             "@MUHKOD", If(kod, "").TrimEnd())
            If System.Convert.ToInt32(sayi) > 0 Then Return True
            Dim msg As New Messages
            msg.Mesaj(If(kod, "").Trim & " Kodlu Muhasebe Hesabı Bulunamadı ...", True)
            Return False
        End Function

    End Class

End Namespace
