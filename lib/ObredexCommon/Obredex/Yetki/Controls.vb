Imports System.Data.SqlClient

Namespace ObredexCommon.Obredex.Yetki

    ''' <summary>The user's permissions: a permission code and the command to read its rights with.</summary>
    Public Class Controls

        Private ReadOnly YetkiKod As String
        Private ReadOnly Cmd As SqlCommand

        Public Sub New(yetkikod As String, cmd As SqlCommand)
            Me.YetkiKod = yetkikod
            Me.Cmd = cmd
        End Sub

    End Class

End Namespace
