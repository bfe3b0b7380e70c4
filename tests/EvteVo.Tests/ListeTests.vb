Imports System.Data.SqlClient
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports ObredexCommon
Imports ObredexCommon.Obredex.Enums
Imports ObredexCommon.Obredex.Data.Eta.Models.ModelMuhasebeGrup

''' <summary>The voucher list, the line list, the account ledger and the start (src/FrmListMuhFis, FrmListMuhHar, FrmRprMuhMuavin, Program).</summary>
Public Class ListeTests
    Inherits Ortam

    ''' <summary>Saves a voucher as the voucher form does (ManageMuhasebe in a transaction); Satirlar are code, type (1 debit, 2 credit), amount.</summary>
    Private Function Kaydet(Tarih As Date, Satirlar As Object(), Optional Kaynak As Moduller = Moduller.Muhasebe, Optional RefNo As Integer = 0, Optional Kullanici As String = "ADMIN", Optional YevNo As String = "") As Integer
        ' A fresh connection with its own transaction is used; a RefNo of 0 adds a new voucher and
        ' a nonzero RefNo saves over that voucher, which is how a later save by another user is
        ' simulated.
        Using Baglan As New SqlConnection(Islemler.Command.Connection.ConnectionString)
            Baglan.Open()
            Dim Komut As New SqlCommand With {.Connection = Baglan, .Transaction = Baglan.BeginTransaction}
            Dim Fis As New MUHFIS With {.MUHFISREFNO = RefNo, .MUHFISTAR = Tarih, .MUHFISCINSI = 1, .MUHFISKAYNAK = Kaynak, .MUHFISISYKOD = "01", .MUHFISHAZKOD = Kullanici, .MUHFISSEVNO = 1, .MUHFISYEVNO = YevNo}
            For i As Integer = 0 To Satirlar.Length - 1 Step 3
                Fis.MUHHARLIST.Add(New MUHHAR With {.MUHHARSIRANO = i \ 3 + 1, .MUHHARMUHKOD = Satirlar(i), .MUHHARBATIPI = Satirlar(i + 1), .MUHHARTUTAR = Satirlar(i + 2)})
            Next
            Dim Sonuc = New Obredex.Data.Eta.Manage.ManageMuhasebe(Komut, Islemler.MasterName, Kullanici).InsertMuhasebeFis(New List(Of MUHFIS) From {Fis})
            ' Without this commit the insert would be rolled back when the connection is disposed.
            Komut.Transaction.Commit()
            Return Sonuc(0).RefNo
        End Using
    End Function

    ''' <summary>The value the view shows under the column captioned Baslik.</summary>
    Private Shared Function Hucre(View As GridView, Satir As Integer, Baslik As String) As Decimal
        ' First throws when no column has that caption, and CDec fails on a DBNull cell.
        Return CDec(View.GetRowCellValue(Satir, View.Columns.First(Function(c) c.Caption = Baslik)))
    End Function

    ''' <summary>The text the grid shows in a row under a column (lookups show names).</summary>
    Private Shared Function Gorunen(Grid As GridControl, View As GridView, Satir As Integer, Alan As String) As String
        ' The index is taken among visible columns, so the column asked for must be visible or
        ' IndexOf gives -1.
        Dim Kutu As DataGridView = Grid.Controls.OfType(Of DataGridView)().First()
        Return Kutu.Rows(Satir).Cells(View.VisibleColumns.IndexOf(View.Columns(Alan))).FormattedValue.ToString
    End Function

    <Fact>
    Public Sub FisListesiEkleyenGuncelleyenVeKalemleriGosterir()
        ' This user code gets a display name so the updater column can be checked for the name
        ' shown in its place.
        Islemler.DtKullanicilar.Rows.Add("AYSE", "Ayşe")
        Dim Ref1 = Kaydet(#2024-03-01#, {"100", 1, 150.25D, "600", 2, 150.25D})
        Dim Ref2 = Kaydet(#2024-03-02#, {"120", 1, 80D, "600", 2, 80D})
        ' Saving Ref1 again as the second user must leave the adder as ADMIN and make the updater
        ' that user.
        Kaydet(#2024-03-01#, {"100", 1, 150.25D, "600", 2, 150.25D}, RefNo:=Ref1, Kullanici:="AYSE")

        Dim Frm As New EvteVo.FrmListMuhFis(False)
        Frm.Show()
        Dim Fisler = Frm.GridViewFisListesi, Kalemler = Frm.GridViewFisKalemListesi
        Assert.Equal(2, Fisler.RowCount)
        Assert.Equal(Ref1, CInt(Fisler.GetRowCellValue(0, "MUHFISREFNO")))
        Assert.Equal("ADMIN", Fisler.GetRowCellValue(0, "EKLEYEN").ToString.Trim)
        Assert.Equal("AYSE", Fisler.GetRowCellValue(0, "GUNCELLEYEN").ToString.Trim)
        Assert.Equal("Ayşe", Gorunen(Frm.GridControl2, Fisler, 0, "GUNCELLEYEN"))
        ' The second voucher was never saved again, so its updater equals its adder.
        Assert.Equal("ADMIN", Fisler.GetRowCellValue(1, "GUNCELLEYEN").ToString.Trim)

        ' The line grid follows the focused voucher; moving focus to row 1 must reload it with
        ' that voucher's lines.
        Assert.Equal(2, Kalemler.RowCount)
        Assert.Equal(150.25D, Hucre(Kalemler, 0, "Borç"))
        Assert.Equal(0D, Hucre(Kalemler, 0, "Alacak"))
        Assert.Equal(150.25D, Hucre(Kalemler, 1, "Alacak"))
        Fisler.FocusedRowHandle = 1
        Assert.Equal("120", Kalemler.GetRowCellValue(0, "MUHHARMUHKOD").ToString.Trim)
        Assert.Equal(80D, Hucre(Kalemler, 0, "Borç"))
        Assert.Empty(Mesajlar)
    End Sub

    <Fact>
    Public Sub FisListesiSecimdeEnterFisiDondurur()
        Kaydet(#2024-03-01#, {"100", 1, 10D, "600", 2, 10D})
        ' The voucher is deliberately unbalanced, 80.5 against 80, so the result must carry debit
        ' and credit totals separately.
        Dim Ref2 = Kaydet(#2024-03-02#, {"120", 1, 80.5D, "600", 2, 80D})
        Dim Frm As New EvteVo.FrmListMuhFis(True)
        Frm.Show()
        Frm.GridViewFisListesi.FocusedRowHandle = 1
        Tus(Frm.GridControl2, Keys.Enter)
        Assert.Equal(DialogResult.OK, Frm.DialogResult)
        Assert.Single(Frm.Result)
        Assert.Equal(Ref2, Frm.Result(0).FisRefNo)
        Assert.Equal(#2024-03-02#, Frm.Result(0).FisTar)
        Assert.Equal(80.5D, Frm.Result(0).FisBorc)
        Assert.Equal(80D, Frm.Result(0).FisAlacak)
        ' Voucher numbers follow save order, so the second saved voucher has number 2.
        Assert.Equal("2", Frm.Result(0).FisNo.Trim)
        Assert.Equal(1, Frm.Result(0).FisCinsi)
        Assert.Equal("ADMIN", Frm.Result(0).HazKod.Trim)
    End Sub

    <Fact>
    Public Sub EntegreFisDuzenleKaynaginAnahtarinaGoreAcilir()
        ' Saved on consecutive days, rows 0 to 4 hold the Muhasebe, Banka, Kasa, Fatura and Cari
        ' vouchers in that order.
        Dim Kaynaklar = {Moduller.Muhasebe, Moduller.Banka, Moduller.Kasa, Moduller.Fatura, Moduller.Cari}
        For i As Integer = 0 To 4
            Kaydet(#2024-03-01#.AddDays(i), {"100", 1, 10D, "600", 2, 10D}, Kaynaklar(i))
        Next
        Dim Frm As New EvteVo.FrmListMuhFis(False)
        Frm.Show()
        Dim Fisler = Frm.GridViewFisListesi, Ayar = Islemler.Config(0)
        For Each Acik As Boolean In {True, False}
            For i As Integer = 0 To 3
                ' Only this source's switch differs from the others (Banka, Kasa, Fatura, Cari).
                Dim Anahtar() As Boolean = Enumerable.Repeat(Not Acik, 4).ToArray
                Anahtar(i) = Acik
                Ayar.MdlFinansBanka = Anahtar(0) : Ayar.MdlFinansKasa = Anahtar(1) : Ayar.MdlFatura = Anahtar(2) : Ayar.MdlCari = Anahtar(3)
                ' Focusing row 0 first makes each later focus a real change, so the button state
                ' is worked out again after the switches were set.
                Fisler.FocusedRowHandle = 0
                Assert.False(Frm.btnEntegreFisDuzenle.Enabled, "Muhasebe")
                ' (i + 1) Mod 4 + 1 picks another source's row whose switch has the opposite
                ' value, e.g. i = 3 gives row 1 (Banka); the button must follow that other switch.
                Fisler.FocusedRowHandle = (i + 1) Mod 4 + 1
                Assert.Equal(Not Acik, Frm.btnEntegreFisDuzenle.Enabled)
                Fisler.FocusedRowHandle = i + 1
                Assert.True(Acik = Frm.btnEntegreFisDuzenle.Enabled, Kaynaklar(i + 1).ToString & " " & Acik)
            Next
        Next
        Assert.Empty(Mesajlar)
    End Sub

    <Fact>
    Public Sub KalemListesiBorcAlacakGosterirYenileYeniKalemiGetirir()
        Kaydet(#2024-03-01#, {"100", 1, 150.25D, "600", 2, 150.25D})
        Dim Frm As New EvteVo.FrmListMuhHar(False)
        Frm.Show()
        Dim Kalemler = Frm.GridViewMuhFisKalemListesi
        Assert.Equal(2, Kalemler.RowCount)
        Assert.Equal(150.25D, Hucre(Kalemler, 0, "Borç"))
        Assert.Equal(0D, Hucre(Kalemler, 0, "Alacak"))
        Assert.Equal(0D, Hucre(Kalemler, 1, "Borç"))
        Assert.Equal(150.25D, Hucre(Kalemler, 1, "Alacak"))

        Dim Ref2 = Kaydet(#2024-03-02#, {"320", 2, 7.5D, "120", 1, 7.5D})
        ' Saving a voucher does not update an open list; only Yenile reloads it.
        Assert.Equal(2, Kalemler.RowCount)
        Frm.btnYenile.PerformClick()
        Assert.Equal(4, Kalemler.RowCount)
        ' The new line is found by account code, since its row position is not asserted.
        Dim Yeni = Enumerable.Range(0, 4).First(Function(r) Kalemler.GetRowCellValue(r, "MUHHARMUHKOD").ToString.Trim = "120")
        Assert.Equal(Ref2, CInt(Kalemler.GetRowCellValue(Yeni, "MUHHARREFNO")))
        Assert.Equal(7.5D, Hucre(Kalemler, Yeni, "Borç"))
        Assert.Empty(Mesajlar)

        ' A list query that fails is reported, not dropped.
        Islemler.SirketName = "YOKSIRKET"
        ' A company name that does not exist makes the list query fail, which must show exactly
        ' one message.
        Frm.btnYenile.PerformClick()
        Assert.Single(Mesajlar)
    End Sub

    <Fact>
    Public Sub SeciliHesabaYeniFisHesabiIlkSatiraKoyar()
        Kaydet(#2024-03-01#, {"100", 1, 20D, "320", 2, 20D})
        Dim Frm As New EvteVo.FrmListMuhHar(False)
        Frm.Show()
        ' Row 1 is the credit line on account 320, whose code must become the first line of the
        ' new voucher.
        Frm.GridViewMuhFisKalemListesi.FocusedRowHandle = 1
        ' Answers the voucher-type list as a user would: the Mahsup row, then Enter.
        Dim Cevapla As EventHandler = Nothing
        ' Cevapla is declared first so the lambda can remove itself; it runs on Idle inside the
        ' modal loop, waits until the type list is visible and removes itself so it answers only
        ' once.
        Cevapla = Sub(s, e)
                      Dim Tip = Application.OpenForms.OfType(Of EvteVo.FrmMuhFisTipList)().FirstOrDefault()
                      If Tip Is Nothing OrElse Not Tip.Visible Then Return
                      RemoveHandler Application.Idle, Cevapla
                      Dim View = Tip.GridViewFisTip
                      View.FocusedRowHandle = Enumerable.Range(0, View.RowCount).First(Function(r) View.GetRowCellValue(r, "MUHFTKOD").ToString = "Mahsup")
                      Tus(Tip.GridControl1, Keys.Enter)
                  End Sub
        AddHandler Application.Idle, Cevapla
        Try
            Frm.btnSeciliHesabaYeniFis.PerformClick()
        Finally
            ' The handler is removed again in case the type list never appeared.
            RemoveHandler Application.Idle, Cevapla
        End Try
        ' Single also proves that exactly one voucher form was opened.
        Dim Fis = Application.OpenForms.OfType(Of EvteVo.FrmMuhasebeFis)().Single()
        Assert.Contains("Mahsup", Fis.Text)
        Assert.Equal("320", Fis.GridViewMuhFisKalemleri.GetRowCellValue(0, "MUHHARMUHKOD").ToString.Trim)
        Assert.Empty(Mesajlar)
    End Sub

    <Fact>
    Public Sub MuavinTarihSirasiylaYuruyenBakiyeVeToplamlarGosterir()
        ' Vouchers are saved out of date order; the ledger must sort by date, giving balances
        ' -30.5, then -30.5 + 50 = 19.5 on 120.01, then 19.5 + 100.25 = 119.75.
        Kaydet(#2024-03-10#, {"120", 1, 100.25D, "600", 2, 100.25D}, YevNo:="11")
        Kaydet(#2024-03-01#, {"600", 1, 30.5D, "120", 2, 30.5D}, YevNo:="12")
        Kaydet(#2024-03-05#, {"120.01", 1, 50D, "600", 2, 50D}, YevNo:="13")
        Dim Frm As New EvteVo.FrmRprMuhMuavin("120")
        Frm.Show()
        ' The sub-accounts switch is on when the ledger opens.
        Assert.Equal({-30.5D, 19.5D, 119.75D}, Bakiyeler(Frm))
        Assert.Equal("120.01", Frm.GridView1.GetRowCellValue(1, "MUHHARMUHKOD").ToString.Trim)
        ' "Fiş No" shows each line's voucher number.
        Assert.Equal({"2", "3", "1"}, Enumerable.Range(0, 3).Select(Function(r) Frm.GridView1.GetRowCellValue(r, "MUHHARNO").ToString.Trim).ToArray)
        ' "Yevmiye No" shows each line's voucher yevmiye number.
        Assert.Equal({"12", "13", "11"}, Enumerable.Range(0, 3).Select(Function(r) Frm.GridView1.GetRowCellValue(r, "MUHHARYEVNO").ToString).ToArray)
        Assert.Equal("120", Frm.txtmuhkod.Text)
        Assert.Equal("ALICILAR", Frm.txtmuhadi.Text)
        ' Debit total 100.25 + 50 = 150.25, credit 30.5, balance 119.75, shown with the colour of
        ' a positive balance.
        Assert.Equal(150.25D.ToString("N2"), Frm.txtborctop.Text)
        Assert.Equal(30.5D.ToString("N2"), Frm.txtalacaktop.Text)
        Assert.Equal(119.75D.ToString("N2"), Frm.txtbakiye.Text)
        Assert.Equal(Color.MidnightBlue, Frm.txtbakiye.BackColor)
    End Sub

    Private Shared Function Bakiyeler(Frm As EvteVo.FrmRprMuhMuavin) As Decimal()
        ' DataRowCount counts data rows only, so any group or total rows of the view are not read.
        Return Enumerable.Range(0, Frm.GridView1.DataRowCount).Select(Function(r) CDec(Frm.GridView1.GetRowCellValue(r, "BAKIYE"))).ToArray
    End Function

    <Fact>
    Public Sub MuavinAltHesaplarlaVeEksiBakiyeyleRenk()
        Kaydet(#2024-03-10#, {"120", 1, 100.25D, "600", 2, 100.25D})
        Kaydet(#2024-03-05#, {"120.01", 1, 50D, "600", 2, 50D})
        Kaydet(#2024-03-01#, {"600", 1, 30.5D, "120", 2, 30.5D})
        Dim Frm As New EvteVo.FrmRprMuhMuavin("120")
        Frm.Show()
        ' With sub-accounts off, the 120.01 line drops out: -30.5, then -30.5 + 100.25 = 69.75.
        Frm.chkalthesap.Checked = False
        Assert.Equal({-30.5D, 69.75D}, Bakiyeler(Frm))
        ' The header totals take the sub-accounts whatever the switch.
        Assert.Equal(150.25D.ToString("N2"), Frm.txtborctop.Text)
        Frm.chkalthesap.Checked = True
        Assert.Equal(3, Frm.GridView1.DataRowCount)

        Dim Satis As New EvteVo.FrmRprMuhMuavin("600")
        Satis.Show()
        ' Account 600 has credits 100.25 + 50 against a debit of 30.5, a balance of -119.75.
        Assert.Equal((-119.75D).ToString("N2"), Satis.txtbakiye.Text)
        Assert.Equal(Color.Maroon, Satis.txtbakiye.BackColor)
        Dim Bos As New EvteVo.FrmRprMuhMuavin("320")
        Bos.Show()
        Assert.Equal(0D.ToString("N2"), Bos.txtbakiye.Text)
        ' Account 320 has no lines, yet a zero balance takes the same colour as a negative one.
        Assert.Equal(Color.Maroon, Bos.txtbakiye.BackColor)
    End Sub

    <Fact>
    Public Sub BaslatBilinmeyenKullanicidaDurur()
        Dim Eski = Islemler.Command.Connection
        ' An unknown user code must stop the start with an exception naming that user.
        Dim Hata = Assert.Throws(Of ApplicationException)(Sub() EvteVo.Program.Baslat(Eski.ConnectionString, "EVTESIRKET", "EVTEMASTER", "YOK", ""))
        Assert.Contains("YOK", Hata.Message)
        Eski.Close()
    End Sub

    <Fact>
    Public Sub AnaFormArgumanaGoreFormAcar()
        Dim Ref = Kaydet(#2024-03-01#, {"100", 1, 150.25D, "600", 2, 150.25D})
        ' No arguments open the voucher list; otherwise the first argument names the form and the
        ' second passes an account code or a voucher number.
        Assert.IsType(Of EvteVo.FrmListMuhFis)(EvteVo.Program.AnaForm({}))
        Dim Har = Assert.IsType(Of EvteVo.FrmListMuhHar)(EvteVo.Program.AnaForm({"FrmListMuhHar"}))
        Har.Show()
        Assert.Equal(2, Har.GridViewMuhFisKalemListesi.RowCount)
        Dim Muavin = Assert.IsType(Of EvteVo.FrmRprMuhMuavin)(EvteVo.Program.AnaForm({"FrmRprMuhMuavin", "100"}))
        Muavin.Show()
        Assert.Equal("KASA", Muavin.txtmuhadi.Text)
        Assert.Equal(150.25D.ToString("N2"), Muavin.txtbakiye.Text)
        Dim Fis = Assert.IsType(Of EvteVo.FrmMuhasebeFis)(EvteVo.Program.AnaForm({"FrmMuhasebeFis", Ref.ToString}))
        Assert.Equal(Ref.ToString, Fis.txtmuhfisrefno.Text)
        Assert.Equal("100", Fis.GridViewMuhFisKalemleri.GetRowCellValue(0, "MUHHARMUHKOD").ToString.Trim)
        Assert.Equal(150.25D, CDec(Fis.GridViewMuhFisKalemleri.GetRowCellValue(0, "MUHHARBORC")))
        Assert.Empty(Mesajlar)
    End Sub

    ''' <summary>Main shows a bad argument's error and runs no form that closed itself.</summary>
    <Fact>
    Public Sub MainHatayiGosterirKapananFormuCalistirmaz()
        ' Main takes its connection string from the settings, so it is pointed at the test
        ' database first.
        EvteVo.My.MySettings.Default("ConnectionString") = Islemler.Command.Connection.ConnectionString
        ' "abc" is not a voucher number, so Main must show one message and run no form.
        EvteVo.Program.Main({"FrmMuhasebeFis", "abc"})
        Assert.Single(Mesajlar)
        ' Escape in the ledger's account picker.
        Dim Kapat As EventHandler = Sub()
                                        For Each F In Application.OpenForms.OfType(Of EvteVo.FrmListMuhasebe)().Where(Function(x) x.Visible).ToList()
                                            Tus(F.GridControl1, Keys.Escape)
                                        Next
                                    End Sub
        AddHandler Application.Idle, Kapat
        EvteVo.Program.Main({"FrmRprMuhMuavin"})
        RemoveHandler Application.Idle, Kapat
        Assert.Single(Mesajlar)
    End Sub
End Class
