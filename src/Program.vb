Imports System.Data.SqlClient
Imports ObredexCommon

''' <summary>
''' The start: fills Islemler from the settings and the master database, then runs the voucher
''' list, or the form named as the first argument.
''' </summary>
Public Module Program

    Public Sub Main(ByVal args As String())
        Application.EnableVisualStyles()
        Application.SetCompatibleTextRenderingDefault(False)
        Dim Frm As Form
        Try
            Baslat(My.Settings.ConnectionString, My.Settings.SirketName, My.Settings.MasterName, My.Settings.KulKod, My.Settings.LayoutPath)
            Frm = AnaForm(args)
        Catch ex As Exception
            Dim Msg As New Obredex.Editors.Messages
            Msg.Hata(ex)
            Exit Sub
        End Try
        ' A form may close itself while it is made (Escape in the ledger's account picker).
        If Not Frm.IsDisposed Then Application.Run(Frm)
    End Sub

    ''' <summary>
    ''' Opens Islemler.Command's connection and reads the user, the users list and the module
    ''' switches from the master database. An unknown user code stops with an exception.
    ''' </summary>
    Public Sub Baslat(Baglanti As String, Sirket As String, Master As String, Kullanici As String, Layout As String)
        Dim Baglan As New SqlConnection(Baglanti)
        Baglan.Open()
        Islemler.Command = New SqlCommand With {.Connection = Baglan}
        Islemler.SirketName = Sirket
        Islemler.MasterName = Master
        Islemler.LayoutPath = Layout
        Islemler.CalismaTarihi = Date.Today

        Dim Cmd As New SqlCommand("SELECT * FROM " & Master & "..KULLANICI WHERE KULKOD=@KULKOD", Baglan)
        Cmd.Parameters.AddWithValue("@KULKOD", Kullanici)
        Using Dr As SqlDataReader = Cmd.ExecuteReader
            If Not Dr.Read Then Throw New ApplicationException(Kullanici & " Kullanıcısı Bulunamadı ...")
            Islemler.KulKod = Dr("KULKOD").ToString.Trim
            Islemler.KulSevNo = CInt(Dr("KULSEVNO"))
            Islemler.KulInfo = New KullaniciBilgi With {.KULYETKIKOD = Dr("KULYETKIKOD").ToString.Trim}
            Islemler.Ozellikler = New KullaniciOzellik With {.HazKod = Dr("KULHAZKOD").ToString.Trim, .KontKod = Dr("KULKONTKOD").ToString.Trim,
                .OnayKod = Dr("KULONAYKOD").ToString.Trim, .IsyeriKodu = Dr("KULISYKOD").ToString.Trim, .MasrafMerkezi = Dr("KULMASMER").ToString.Trim}
        End Using
        Islemler.DtKullanicilar = Obredex.Data.DataFill.Datatable(New SqlCommand("SELECT KULKOD, KULADI FROM " & Master & "..KULLANICI", Baglan))
        Islemler.Config = New List(Of ConfigBilgi)
        For Each Row As DataRow In Obredex.Data.DataFill.Datatable(New SqlCommand("SELECT * FROM " & Master & "..CONFIG", Baglan)).Rows
            Islemler.Config.Add(New ConfigBilgi With {.MdlFatura = Row("MDLFATURA"), .MdlCari = Row("MDLCARI"),
                .MdlFinansBanka = Row("MDLFINANSBANKA"), .MdlFinansKasa = Row("MDLFINANSKASA")})
        Next
    End Sub

    ''' <summary>
    ''' FrmListMuhHar, FrmRprMuhMuavin [account code] or FrmMuhasebeFis [reference number];
    ''' anything else opens the voucher list.
    ''' </summary>
    Public Function AnaForm(args As String()) As Form
        Dim Arg As String = If(args.Length > 1, args(1), "")
        Select Case If(args.Length > 0, args(0), "")
            Case "FrmListMuhHar"
                Return New FrmListMuhHar(False)
            Case "FrmRprMuhMuavin"
                Return New FrmRprMuhMuavin(Arg)
            Case "FrmMuhasebeFis"
                Dim Frm As New FrmMuhasebeFis
                If Arg <> "" Then Frm.Eski(CInt(Arg))
                Return Frm
            Case Else
                Return New FrmListMuhFis(False)
        End Select
    End Function

End Module
