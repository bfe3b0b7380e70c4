Imports System.Data.SqlClient

Namespace ObredexCommon

    ''' <summary>
    ''' The session of the signed-in user. The start (and the test fixture) fills it from the
    ''' settings and the master database before any form is created, since forms read it in
    ''' their field initializers.
    ''' </summary>
    Public Module Islemler
        ''' <summary>A command on an open connection; callers set its CommandText before each use.</summary>
        Public Command As SqlCommand
        ''' <summary>Company database; SQL names its tables SirketName & "..TABLE".</summary>
        Public SirketName As String
        ''' <summary>Master database: users, configuration, voucher types, captions.</summary>
        Public MasterName As String
        ''' <summary>Folder for saved grid layouts; empty means layouts are neither restored nor saved.</summary>
        Public LayoutPath As String
        Public KulKod As String
        ''' <summary>The user's level; a voucher can be saved only when its level is not above it.</summary>
        Public KulSevNo As Integer
        Public KulInfo As New KullaniciBilgi
        ''' <summary>Working date: default date of new vouchers.</summary>
        Public CalismaTarihi As Date = Date.Today
        ''' <summary>The user's default codes for new vouchers.</summary>
        Public Ozellikler As New KullaniciOzellik
        ''' <summary>All users (KULKOD, KULADI), for showing names instead of codes.</summary>
        Public DtKullanicilar As New DataTable
        ''' <summary>Module switches; Config(0) holds the company's settings.</summary>
        Public Config As New List(Of ConfigBilgi)
    End Module

    Public Class KullaniciBilgi
        Public Property KULYETKIKOD As String
    End Class

    Public Class KullaniciOzellik
        Public Property HazKod As String
        Public Property KontKod As String
        Public Property OnayKod As String
        Public Property IsyeriKodu As String
        Public Property MasrafMerkezi As String
    End Class

    ''' <summary>Which optional modules are switched on (master CONFIG).</summary>
    Public Class ConfigBilgi
        Public Property MdlFatura As Boolean
        Public Property MdlCari As Boolean
        Public Property MdlFinansBanka As Boolean
        Public Property MdlFinansKasa As Boolean
    End Class

End Namespace
