Imports System.Data.SqlClient
Imports ObredexCommon

Namespace ObredexForms

    ''' <summary>
    ''' Shows who created a voucher and when, and who changed it last and when, from the
    ''' voucher's SIRKETLOG row (voucher type, accounting subject, the given module and reference).
    ''' </summary>
    Public Class FrmKayitBilgi
        ''' <summary>
        ''' Reads one SIRKETLOG row for the voucher and fills the four text boxes with who created
        ''' it, when, who changed it last and when. The constructor stores Modul and RefNo, and Load
        ''' reads them to filter the query, so they are set before the form appears. Kullanici adds
        ''' a name from the shared Islemler.DtKullanicilar table, and Tarih turns the stored times
        ''' into text.
        ''' </summary>
        Dim Msg As New Obredex.Editors.Messages
        Dim Modul As Obredex.Enums.Moduller
        Dim RefNo As Integer

        ''' <summary>
        ''' A non-empty _Baslik replaces the form's caption.
        ''' </summary>
        Sub New(ByVal _Modul As Obredex.Enums.Moduller, ByVal _RefNo As Integer, ByVal _Baslik As String)
            InitializeComponent()
            Modul = _Modul
            RefNo = _RefNo
            ' A _Baslik of Nothing compares equal to "" in Visual Basic, so it also keeps the
            ' designer's caption.
            If _Baslik <> "" Then Text = _Baslik
        End Sub

        Private Sub FrmKayitBilgi_Load(sender As Object, e As EventArgs) Handles MyBase.Load
            Try
                Dim Dt As DataTable = Veri.Tablo("SELECT TOP 1 SIRLOGILKKULKOD, SIRLOGILKTAR, SIRLOGSONKULKOD, SIRLOGSONTAR FROM " & Islemler.SirketName & "..SIRKETLOG WITH(NOLOCK)
WHERE SIRLOGKYTTIPI=@Tip AND SIRLOGKONU=@Konu AND SIRLOGMODUL=@Modul AND SIRLOGKYTREFNO=@RefNo",
                    New SqlParameter("@Tip", CInt(Obredex.Enums.KayitTip.Fis)), New SqlParameter("@Konu", CInt(Obredex.Enums.Modul.Muhasebe)),
                    New SqlParameter("@Modul", CInt(Modul)), New SqlParameter("@RefNo", RefNo))
                ' With no log row the boxes keep their designed contents and only a warning is
                ' shown.
                If Dt.Rows.Count = 0 Then
                    Msg.Mesaj("Kayıt Bilgisi Bulunamadı ...", True)
                    Exit Sub
                End If
                Dim Row As DataRow = Dt.Rows(0)
                txtEkleyen.Text = Kullanici(Row("SIRLOGILKKULKOD"))
                txtEklemeTarihi.Text = Tarih(Row("SIRLOGILKTAR"))
                txtGuncelleyen.Text = Kullanici(Row("SIRLOGSONKULKOD"))
                txtGuncellemeTarihi.Text = Tarih(Row("SIRLOGSONTAR"))
            Catch ex As Exception
                Msg.Hata(ex)
            End Try
        End Sub

        Private Sub FrmKayitBilgi_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
            Try
                If e.KeyCode = Keys.Escape Then Close()
            Catch ex As Exception
                Msg.Hata(ex)
            End Try
        End Sub

        ''' <summary>
        ''' The user code followed by the name from Islemler.DtKullanicilar, when it is listed there.
        ''' </summary>
        Function Kullanici(ByVal Kod As Object) As String
            ' A DBNull code gives "" through ToString, so an empty log field shows as an empty
            ' box.
            Dim s As String = Kod.ToString.Trim
            If s = "" OrElse Islemler.DtKullanicilar Is Nothing OrElse Not Islemler.DtKullanicilar.Columns.Contains("KULKOD") Then Return s
            ' Doubling apostrophes keeps the filter expression valid, e.g. code A'B becomes
            ' 'A''B'.
            Dim Bulunan() As DataRow = Islemler.DtKullanicilar.Select("KULKOD = '" & s.Replace("'", "''") & "'")
            ' Only the first matching user is used, giving text such as "K01 - name".
            Return If(Bulunan.Length = 0, s, s & " - " & Bulunan(0)("KULADI").ToString.Trim)
        End Function

        Function Tarih(ByVal Deger As Object) As String
            ' DBNull gives an empty box; any other value must convert to Date or CDate throws into
            ' Load's handler.
            Return If(IsDBNull(Deger), "", CDate(Deger).ToString("dd.MM.yyyy HH:mm:ss"))
        End Function

    End Class

End Namespace
