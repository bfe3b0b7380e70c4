Imports ObredexCommon.Obredex.Enums
Imports ObredexCommon.Obredex.Editors

''' <summary>The voucher entry form (src/FrmMuhasebeFis*.vb), driven as the user drives it.</summary>
Public Class MuhasebeFisTests
    Inherits Ortam
    Implements IDisposable

    ''' <summary>A new voucher of the type, opened as the voucher list opens it.</summary>
    Private Shared Function Yeni(Tip As Integer) As EvteVo.FrmMuhasebeFis
        ' The voucher is set up before Show, so the form appears already holding the defaults that
        ' YeniMahsupFisiVarsayilanlarlaAcilir checks.
        Dim Frm As New EvteVo.FrmMuhasebeFis
        Frm.Yeni(Tip, Moduller.Muhasebe)
        Frm.Show()
        Return Frm
    End Function

    ''' <summary>A saved voucher opened as the voucher list opens it.</summary>
    Private Shared Function Eski(RefNo As Integer) As EvteVo.FrmMuhasebeFis
        ' An unknown RefNo still returns a shown form; the load reports "Fiş Kaydı Bulunamadı ..."
        ' instead, as the call with 99 in KaydedilenFisEskiIleGeriGelir expects.
        Dim Frm As New EvteVo.FrmMuhasebeFis
        Frm.Eski(RefNo)
        Frm.Show()
        Return Frm
    End Function

    ''' <summary>Types a value into a cell of the row, as the user does after moving to it.</summary>
    Private Shared Sub Yaz(Frm As EvteVo.FrmMuhasebeFis, Satir As Integer, Alan As String, Deger As Object)
        ' The row is focused before the value goes in, so the form treats the value as an edit of
        ' the focused row; tests then read UserMuhasebeAlt1, which shows that row's account.
        Frm.GridViewMuhFisKalemleri.FocusedRowHandle = Satir
        Frm.GridViewMuhFisKalemleri.SetRowCellValue(Satir, Alan, Deger)
    End Sub

    Private Shared Function Hucre(Frm As EvteVo.FrmMuhasebeFis, Satir As Integer, Alan As String) As String
        ' ToString fails on a Nothing cell value, while a DBNull cell reads as "", which the
        ' currency test compares against for its untouched row.
        Return Frm.GridViewMuhFisKalemleri.GetRowCellValue(Satir, Alan).ToString
    End Function

    ''' <summary>Two lines, 600 in debit and 120.01 in credit, for the amount.</summary>
    Private Shared Sub Kalemler(Frm As EvteVo.FrmMuhasebeFis, Tutar As Decimal)
        ' Each row gets its code before its amount, as a user types them; both sides carry the
        ' same Tutar, so the voucher balances and both difference fields stay at zero.
        Yaz(Frm, 0, "MUHHARMUHKOD", "600")
        Yaz(Frm, 0, "MUHHARBORC", Tutar)
        Yaz(Frm, 1, "MUHHARMUHKOD", "120.01")
        Yaz(Frm, 1, "MUHHARALACAK", Tutar)
    End Sub

    ''' <summary>Presses Kaydet and gives the messages it showed, joined by "|".</summary>
    Private Function Kaydet(Frm As EvteVo.FrmMuhasebeFis) As String
        ' Clearing first leaves only this press's messages in the result, e.g. the confirmation
        ' question and the success message for a save that goes through.
        Mesajlar.Clear()
        Frm.btnKaydet.PerformClick()
        Return String.Join("|", Mesajlar)
    End Function

    ''' <summary>A voucher of the type with two lines of the amount, saved through the form.</summary>
    Private Function Kayitli(Tip As Integer, Tutar As Decimal) As EvteVo.FrmMuhasebeFis
        ' The cash code is set whatever the type, because a type 2 voucher is refused without one;
        ' the assert makes any refusal fail the calling test here rather than later.
        Dim Frm As EvteVo.FrmMuhasebeFis = Yeni(Tip)
        Kalemler(Frm, Tutar)
        Frm.txtmuhfiskasakod.Text = "K01"
        Assert.Equal("Kaydetmek İstediğinizden Emin misiniz ...|Kayıt Başarıyla Tamamlandı ...", Kaydet(Frm))
        Return Frm
    End Function

    Private Function Sayi(Tablo As String) As Integer
        ' Tablo is joined into the SQL text as it stands, so only fixed table names are passed;
        ' the count in the first cell is converted to Integer on return.
        Return Sorgu("SELECT COUNT(*) FROM $" & Tablo).Rows(0)(0)
    End Function

    ''' <summary>Names of the modal forms that opened: each is closed (Cancel) from Application.Idle, so no path hangs a test.</summary>
    Private ReadOnly Acilan As New List(Of String)

    ''' <summary>
    ''' Each test instance subscribes its own Kapat; a modal dialog runs its own message loop, which
    ''' raises Application.Idle, so Kapat runs while a dialog is waiting.
    ''' </summary>
    Public Sub New()
        AddHandler Application.Idle, AddressOf Kapat
    End Sub

    ''' <summary>
    ''' OpenForms is copied first, because giving a modal form a DialogResult closes it and would
    ''' change the collection mid-loop.
    ''' </summary>
    Private Sub Kapat(sender As Object, e As EventArgs)
        For Each F As Form In Application.OpenForms.Cast(Of Form).ToList()
            ' Forms opened with Show, such as the voucher forms, are not modal and are left open.
            If F.Modal AndAlso F.Visible Then
                Acilan.Add(F.GetType().Name)
                ' ShowDialog then returns Cancel, so the code that opened the dialog sees a user
                ' cancel; KasaKoduEnterIleBulunur expects its fields unchanged after this.
                F.DialogResult = DialogResult.Cancel
            End If
        Next
    End Sub

    ''' <summary>
    ''' Application.Idle is a static event, so the handler is removed before the base disposal;
    ''' otherwise later Idle events would still reach this instance's Kapat and keep it referenced.
    ''' </summary>
    Public Shadows Sub Dispose() Implements IDisposable.Dispose
        RemoveHandler Application.Idle, AddressOf Kapat
        MyBase.Dispose()
    End Sub

    ''' <summary>Runs the action and gives the names of the modal forms it opened.</summary>
    Private Function Modal(Islem As Action) As List(Of String)
        ' Clearing first means only forms opened during Islem are counted; the copy returned does
        ' not change if Kapat adds names later.
        Acilan.Clear()
        Islem()
        Return Acilan.ToList()
    End Function

    <Fact>
    Public Sub YeniMahsupFisiVarsayilanlarlaAcilir()
        ' A fresh type 1 voucher must open without any message and with every header field at its
        ' default.
        Dim Frm As EvteVo.FrmMuhasebeFis = Yeni(1)
        Assert.Empty(Mesajlar)
        Assert.Equal("Muhasebe Fişi (Mahsup)", Frm.Text)
        Assert.Equal(101, Frm.GridViewMuhFisKalemleri.DataRowCount)
        Assert.Equal(Date.Today, CDate(Frm.txtmuhfistar.EditValue))
        Assert.Equal("DEKONT", Frm.txtmuhfisbeltur.Text)
        Assert.Equal("Yeni Fiş", Frm.txtmuhfisdurum.Text)
        Assert.Equal("", Frm.txtmuhfisrefno.Text)
        Assert.Equal("9", Frm.txtMuhFisSevNo.Text)
        Assert.Equal("01", Frm.txtmuhfisisyeri.Text)
        Assert.Equal("GENEL", Frm.txtmuhfismasmer.Text)
        Assert.Equal("ADMIN", Frm.txtmuhfishazkod.Text)
        Assert.Equal(1, CInt(Frm.txtMuhfisModul.EditValue))
        ' A second form of type 2 is opened just to compare its default document type with the
        ' type 1 default.
        Assert.Equal("MAKBUZ", Yeni(2).txtmuhfisbeltur.Text)
    End Sub

    ''' <summary>The wildcard search used to check the typed text and clear the cell.</summary>
    <Fact>
    Public Sub HesapKoduTamKodlaVeYildizliAramaylaBulunur()
        ' A pool of three, which the lookups used up by leaving their connections open.
        ObredexCommon.Islemler.Command.Connection.Close()
        ' The old connection is closed first so it goes back to its own pool; the changed
        ' connection string gets a separate pool of three, and the one second timeout makes a
        ' stalled Open fail fast instead of hanging.
        ObredexCommon.Islemler.Command.Connection = New SqlClient.SqlConnection(ObredexCommon.Islemler.Command.Connection.ConnectionString & ";Max Pool Size=3;Connect Timeout=1")
        ' This connection itself takes one of the three pooled slots.
        ObredexCommon.Islemler.Command.Connection.Open()
        Dim Frm As EvteVo.FrmMuhasebeFis = Yeni(1)
        Yaz(Frm, 0, "MUHHARMUHKOD", "600")
        Assert.Equal("600", Hucre(Frm, 0, "MUHHARMUHKOD"))
        Assert.Equal("600", Frm.UserMuhasebeAlt1.txtmuhkod.Text)
        ' A pattern with "*" must resolve to the single matching account, writing the full code
        ' into the cell and filling the account code and name below the grid.
        Yaz(Frm, 1, "MUHHARMUHKOD", "120*YURT")
        Assert.Equal("120.01", Hucre(Frm, 1, "MUHHARMUHKOD"))
        Assert.Equal("120.01", Frm.UserMuhasebeAlt1.txtmuhkod.Text)
        Assert.Equal("YURT İÇİ ALICILAR", Frm.UserMuhasebeAlt1.txtmuhadi.Text)
        ' Four more lookups are more than the pool's free slots, so a lookup that kept its
        ' connection open would make a later Open time out.
        For Satir As Integer = 2 To 5
            Yaz(Frm, Satir, "MUHHARMUHKOD", "600")
            Assert.Equal("600", Frm.UserMuhasebeAlt1.txtmuhkod.Text)
        Next
        ' No message means every lookup found its account.
        Assert.Empty(Mesajlar)
    End Sub

    <Fact>
    Public Sub BorcAyniSatirinAlacaginiSilerEksiTutarSifirlanir()
        Dim Frm As EvteVo.FrmMuhasebeFis = Yeni(1)
        Yaz(Frm, 0, "MUHHARMUHKOD", "600")
        ' The credit is typed first so that the debit entry below has something on the same row to
        ' clear.
        Yaz(Frm, 0, "MUHHARALACAK", 100D)
        Yaz(Frm, 0, "MUHHARBORC", 40D)
        ' Typing 40 in debit sets the row's credit of 100 to 0, so the totals become 40 and 0.
        Assert.Equal(0D, CDec(Hucre(Frm, 0, "MUHHARALACAK")))
        Assert.Equal(40D, CDec(Hucre(Frm, 0, "MUHHARBORC")))
        Assert.Equal(40D, CDec(Frm.txtborctop.EditValue))
        Assert.Equal(0D, CDec(Frm.txtalacaktop.EditValue))
        ' A negative amount is put back to 0, and the debit total drops from 40 to 0 with it.
        Yaz(Frm, 0, "MUHHARBORC", -5D)
        Assert.Equal(0D, CDec(Hucre(Frm, 0, "MUHHARBORC")))
        Assert.Equal(0D, CDec(Frm.txtborctop.EditValue))
        Assert.Empty(Mesajlar)
    End Sub

    ''' <summary>Ctrl and the numpad star in a line's cell take the value of the line above; on the first line nothing changes.</summary>
    <Fact>
    Public Sub CtrlYildizUstSatirinDegeriniAlir()
        Dim Frm As EvteVo.FrmMuhasebeFis = Yeni(1)
        Yaz(Frm, 0, "MUHHARACIKLAMA", "Bes a")
        Yaz(Frm, 1, "MUHHARACIKLAMA", "Bes b")
        Dim CtrlYildiz As Action(Of Integer) = Sub(Satir)
                                                   Frm.GridViewMuhFisKalemleri.FocusedRowHandle = Satir
                                                   Frm.GridViewMuhFisKalemleri.FocusedColumn = Frm.GridViewMuhFisKalemleri.Columns.ColumnByFieldName("MUHHARACIKLAMA")
                                                   ' The key goes to the first child control of
                                                   ' GridControl1 with the ACIKLAMA column focused, so
                                                   ' row 1 copies "Bes a" from row 0.
                                                   Tus(Frm.GridControl1.Controls(0), Keys.Control Or Keys.Multiply)
                                               End Sub
        CtrlYildiz(1)
        Assert.Equal("Bes a", Hucre(Frm, 1, "MUHHARACIKLAMA"))
        ' Row 0 has no row above, so its own value stays.
        CtrlYildiz(0)
        Assert.Equal("Bes a", Hucre(Frm, 0, "MUHHARACIKLAMA"))
        Assert.Empty(Mesajlar)
    End Sub

    <Fact>
    Public Sub ToplamlarVeFarklarFisTipineGore()
        Dim Frm As EvteVo.FrmMuhasebeFis = Yeni(1)
        ' Both sides at 100 give totals of 100 and zero differences, shown white.
        Kalemler(Frm, 100D)
        Assert.Equal(100D, CDec(Frm.txtborctop.EditValue))
        Assert.Equal(100D, CDec(Frm.txtalacaktop.EditValue))
        Assert.Equal(0D, CDec(Frm.txtborcfark.EditValue))
        Assert.Equal(0D, CDec(Frm.txtalacakfark.EditValue))
        Assert.Equal(Color.White, Frm.txtalacakfark.BackColor)

        ' Credit 30 against debit 100 leaves 70 on the credit side's difference, which turns
        ' IndianRed while the debit difference stays 0 and white.
        Yaz(Frm, 1, "MUHHARALACAK", 30D)
        Assert.Equal(70D, CDec(Frm.txtalacakfark.EditValue))
        Assert.Equal(0D, CDec(Frm.txtborcfark.EditValue))
        Assert.Equal(Color.IndianRed, Frm.txtalacakfark.BackColor)
        Assert.Equal(Color.White, Frm.txtborcfark.BackColor)

        ' Credit 130 against debit 100 moves the difference to the debit side: 30, IndianRed
        ' there, with the credit side back to 0 and white.
        Yaz(Frm, 1, "MUHHARALACAK", 130D)
        Assert.Equal(30D, CDec(Frm.txtborcfark.EditValue))
        Assert.Equal(0D, CDec(Frm.txtalacakfark.EditValue))
        Assert.Equal(Color.IndianRed, Frm.txtborcfark.BackColor)
        Assert.Equal(Color.White, Frm.txtalacakfark.BackColor)

        ' Tahsil: no difference, both totals show the larger sum.
        Dim Tahsil As EvteVo.FrmMuhasebeFis = Yeni(2)
        ' Debit is 300 + 200 = 500 and credit 300, yet both totals read 500 with zero differences.
        Kalemler(Tahsil, 300D)
        Yaz(Tahsil, 2, "MUHHARMUHKOD", "320")
        Yaz(Tahsil, 2, "MUHHARBORC", 200D)
        Assert.Equal(500D, CDec(Tahsil.txtborctop.EditValue))
        Assert.Equal(500D, CDec(Tahsil.txtalacaktop.EditValue))
        Assert.Equal(0D, CDec(Tahsil.txtborcfark.EditValue))
        Assert.Equal(0D, CDec(Tahsil.txtalacakfark.EditValue))
        Assert.Empty(Mesajlar)

        ' Tahsil hides Borç, Mahsup shows it again, in one form and in the next one.
        Dim Borc As Func(Of EvteVo.FrmMuhasebeFis, Boolean) = Function(F) F.GridViewMuhFisKalemleri.Columns("MUHHARBORC").Visible
        Assert.False(Borc(Tahsil))
        ' Yeni on the same form switches the column between types 1, 2, 1, while the credit column
        ' stays visible throughout.
        For Each Tip As Integer In {1, 2, 1}
            Tahsil.Yeni(Tip, Moduller.Muhasebe)
            Assert.Equal(Tip = 1, Borc(Tahsil))
            Assert.True(Tahsil.GridViewMuhFisKalemleri.Columns("MUHHARALACAK").Visible)
        Next
        ' The form is left on type 2 and closed, so the following check shows that a new type 1
        ' form does not inherit the hidden column.
        Tahsil.Yeni(2, Moduller.Muhasebe)
        Tahsil.Close()
        Assert.True(Borc(Yeni(1)))
    End Sub

    <Fact>
    Public Sub KayitEksikVeyaHataliFisiReddeder()
        ' Each refusal is provoked and then undone before the next one, so every save attempt
        ' reaches exactly one rule.
        Dim Frm As EvteVo.FrmMuhasebeFis = Yeni(1)
        Kalemler(Frm, 100D)

        ' Level 10 against the default of 9 is refused with a level error.
        Frm.txtMuhFisSevNo.Text = "10"
        Assert.Equal("Kullanıcı Seviye Hatası ...", Kaydet(Frm))
        Frm.txtMuhFisSevNo.Text = "9"

        Frm.txtmuhfistar.EditValue = Nothing
        Assert.Equal("Lütfen Fiş Tarihi Giriniz ...", Kaydet(Frm))
        Frm.txtmuhfistar.EditValue = Date.Today

        Frm.txtmuhfisisyeri.Text = ""
        Assert.Equal("Lütfen İşyeri Belirtiniz ...", Kaydet(Frm))
        Frm.txtmuhfisisyeri.Text = "01"

        ' Credit 90 against debit 100 is refused as unbalanced; 100 restores the balance.
        Yaz(Frm, 1, "MUHHARALACAK", 90D)
        Assert.Equal("Borç ve Alacak Toplamı Eşit Olmalı ...", Kaydet(Frm))
        Yaz(Frm, 1, "MUHHARALACAK", 100D)

        ' A code that never went through the lookup (as imported lines arrive).
        Frm.GridViewMuhFisKalemleri.GetDataRow(2)("MUHHARMUHKOD") = "999"
        Assert.Equal("999 Kodlu Muhasebe Hesabı Bulunamadı ...", Kaydet(Frm))
        ' The refusal also focuses the row holding the unknown code.
        Assert.Equal(2, Frm.GridViewMuhFisKalemleri.FocusedRowHandle)
        ' DBNull puts row 2 back to empty, so the next save sees only the two filled rows.
        Frm.GridViewMuhFisKalemleri.GetDataRow(2)("MUHHARMUHKOD") = DBNull.Value

        ' Declining the confirmation question stops the save: only the question is shown and no
        ' RefNo is assigned.
        Cevap = DialogResult.Cancel
        Assert.Equal("Kaydetmek İstediğinizden Emin misiniz ...", Kaydet(Frm))
        Assert.Equal("", Frm.txtmuhfisrefno.Text)
        Cevap = DialogResult.OK

        Assert.Equal("Ekranda Kayıt Edilecek Kalem Bilgisi Bulunamadı ...", Kaydet(Yeni(1)))

        Dim Tahsil As EvteVo.FrmMuhasebeFis = Yeni(2)
        Kalemler(Tahsil, 100D)
        Assert.Equal("Lütfen Kasa Kodu Belirtiniz ...", Kaydet(Tahsil))

        ' No header, line or log rows exist after all of these refusals.
        Assert.Equal(0, Sayi("MUHFIS"))
        Assert.Equal(0, Sayi("MUHHAR"))
        Assert.Equal(0, Sayi("SIRKETLOG"))
    End Sub

    ''' <summary>Yeni gives the user's own level, which the save used to refuse.</summary>
    <Fact>
    Public Sub KaydedilenFisEskiIleGeriGelir()
        Dim Frm As EvteVo.FrmMuhasebeFis = Yeni(1)
        Frm.txtmuhfisozkod1.Text = "OZ1"
        Yaz(Frm, 0, "MUHHARMUHKOD", "600")
        Yaz(Frm, 0, "MUHHARACIKLAMA", "Satış")
        Yaz(Frm, 0, "MUHHARBORC", 150.5D)
        Yaz(Frm, 1, "MUHHARMUHKOD", "120*YURT")
        Yaz(Frm, 1, "MUHHARALACAK", 150.5D)
        Assert.Equal("Kaydetmek İstediğinizden Emin misiniz ...|Kayıt Başarıyla Tamamlandı ...", Kaydet(Frm))
        ' The first save on the empty tables gets RefNo 1 and number 1, and the title gains "(1)".
        Assert.Equal("1", Frm.txtmuhfisrefno.Text)
        Assert.Equal("1", Frm.txtmuhfisno.Text)
        Assert.Equal("Muhasebe Fişi (Mahsup)(1)", Frm.Text)

        Dim Fis As DataRow = Sorgu("SELECT * FROM $MUHFIS").Rows(0)
        Assert.Equal(9, CInt(Fis("MUHFISSEVNO")))
        Assert.Equal(1, CInt(Fis("MUHFISCINSI")))
        Assert.Equal(150.5D, CDec(Fis("MUHFISBORCTOP")))
        Assert.Equal(150.5D, CDec(Fis("MUHFISALACAKTOP")))
        ' Row 1 has BATIPI 1 and row 2 BATIPI 2, each with the positive amount 150.5.
        Dim Har As DataTable = Sorgu("SELECT MUHHARSIRANO, MUHHARMUHKOD, MUHHARBATIPI, MUHHARTUTAR FROM $MUHHAR ORDER BY MUHHARSIRANO")
        Assert.Equal(2, Har.Rows.Count)
        ' Decimals are formatted "0.##" in the invariant culture, so a stored 150.50 compares as
        ' "150.5" whatever its scale or the machine's culture.
        Assert.Equal({"1", "600", "1", "150.5"}, Har.Rows(0).ItemArray.Select(Function(x) If(TypeOf x Is Decimal, CDec(x).ToString("0.##", Globalization.CultureInfo.InvariantCulture), x.ToString)).ToArray)
        Assert.Equal({"2", "120.01", "2", "150.5"}, Har.Rows(1).ItemArray.Select(Function(x) If(TypeOf x Is Decimal, CDec(x).ToString("0.##", Globalization.CultureInfo.InvariantCulture), x.ToString)).ToArray)
        ' The save writes a log row keyed by the new RefNo that records ADMIN as its first user.
        Assert.Equal("ADMIN", Sorgu("SELECT SIRLOGILKKULKOD FROM $SIRKETLOG WHERE SIRLOGKYTREFNO=1").Rows(0)(0).ToString)

        Dim Acilan As EvteVo.FrmMuhasebeFis = Eski(1)
        Assert.Equal("Muhasebe Fişi (Mahsup)(1)", Acilan.Text)
        Assert.Equal(Date.Today, CDate(Acilan.txtmuhfistar.EditValue))
        Assert.Equal("1", Acilan.txtmuhfisno.Text)
        Assert.Equal("OZ1", Acilan.txtmuhfisozkod1.Text)
        Assert.Equal("01", Acilan.txtmuhfisisyeri.Text)
        Assert.Equal("DEKONT", Acilan.txtmuhfisbeltur.Text)
        Assert.Equal("1", Acilan.txtMuhFisTipi.Text)
        Assert.Equal(103, Acilan.GridViewMuhFisKalemleri.DataRowCount)
        Assert.Equal("600", Hucre(Acilan, 0, "MUHHARMUHKOD"))
        Assert.Equal("Satış", Hucre(Acilan, 0, "MUHHARACIKLAMA"))
        Assert.Equal(150.5D, CDec(Hucre(Acilan, 0, "MUHHARBORC")))
        Assert.Equal(0D, CDec(Hucre(Acilan, 0, "MUHHARALACAK")))
        Assert.Equal("120.01", Hucre(Acilan, 1, "MUHHARMUHKOD"))
        Assert.Equal(0D, CDec(Hucre(Acilan, 1, "MUHHARBORC")))
        Assert.Equal(150.5D, CDec(Hucre(Acilan, 1, "MUHHARALACAK")))
        Assert.Equal(150.5D, CDec(Acilan.txtborctop.EditValue))
        Assert.Equal(0D, CDec(Acilan.txtalacakfark.EditValue))
        ' Mesajlar was not cleared after the save, so a count of 2 means reopening added no
        ' message of its own.
        Assert.Equal(2, Mesajlar.Count)

        Eski(99)
        Assert.Equal("Fiş Kaydı Bulunamadı ...", Mesajlar.Last())

        ' A line holding both amounts, as an imported line may, is saved as their
        ' difference, so the saved voucher balances as the form's totals did.
        Dim Iki As EvteVo.FrmMuhasebeFis = Yeni(1)
        Yaz(Iki, 0, "MUHHARMUHKOD", "600")
        ' Writing to the DataRow bypasses the grid edit, so the rule that clears the row's other
        ' side does not run and both amounts stay.
        Iki.GridViewMuhFisKalemleri.GetDataRow(0)("MUHHARBORC") = 100D
        Iki.GridViewMuhFisKalemleri.GetDataRow(0)("MUHHARALACAK") = 30D
        Yaz(Iki, 1, "MUHHARMUHKOD", "120.01")
        Yaz(Iki, 1, "MUHHARALACAK", 70D)
        Assert.Equal("Kaydetmek İstediğinizden Emin misiniz ...|Kayıt Başarıyla Tamamlandı ...", Kaydet(Iki))
        ' Row 1 saves 100 − 30 = 70 as debit, which balances row 2's 70 credit, giving header
        ' totals of 70 and 70.
        Fis = Sorgu("SELECT * FROM $MUHFIS WHERE MUHFISREFNO=2").Rows(0)
        Assert.Equal(70D, CDec(Fis("MUHFISBORCTOP")))
        Assert.Equal(70D, CDec(Fis("MUHFISALACAKTOP")))
        Dim Satir1 As DataRow = Sorgu("SELECT * FROM $MUHHAR WHERE MUHHARREFNO=2 AND MUHHARSIRANO=1").Rows(0)
        Assert.Equal(1, CInt(Satir1("MUHHARBATIPI")))
        Assert.Equal(70D, CDec(Satir1("MUHHARTUTAR")))
    End Sub

    <Fact>
    Public Sub IlkOncekiSonrakiSonAyniTiptekiFislerdeGezer()
        ' Four saves give RefNos 1 to 4; only RefNo 2 is type 2, so navigation from a type 1
        ' voucher skips it.
        Kayitli(1, 100D)
        Kayitli(2, 200D)
        Kayitli(1, 300D)
        Kayitli(1, 400D)
        Dim Frm As EvteVo.FrmMuhasebeFis = Eski(3)
        Mesajlar.Clear()
        Frm.btnilk.PerformClick()
        Assert.Equal("1", Frm.txtmuhfisrefno.Text)
        Assert.Equal(100D, CDec(Frm.txtborctop.EditValue))
        ' Next from 1 lands on 3, passing over the type 2 voucher at RefNo 2.
        Frm.btnsonraki.PerformClick()
        Assert.Equal("3", Frm.txtmuhfisrefno.Text)
        Assert.Equal(300D, CDec(Frm.txtborctop.EditValue))
        Frm.btnson.PerformClick()
        Assert.Equal("4", Frm.txtmuhfisrefno.Text)
        Frm.btnonceki.PerformClick()
        Assert.Equal("3", Frm.txtmuhfisrefno.Text)
        Assert.Empty(Mesajlar)
        Frm.btnson.PerformClick()
        ' Next past the last type 1 voucher reports "Kayıt Bulunamadı ..." and keeps voucher 4
        ' with its 400 total.
        Frm.btnsonraki.PerformClick()
        Assert.Equal({"Kayıt Bulunamadı ..."}, Mesajlar)
        Assert.Equal("4", Frm.txtmuhfisrefno.Text)
        Assert.Equal(400D, CDec(Frm.txtborctop.EditValue))

        ' Unsaved edits, in a line or in the header: a declined question keeps the voucher.
        Yaz(Frm, 0, "MUHHARACIKLAMA", "Y")
        Cevap = DialogResult.Cancel
        Frm.btnilk.PerformClick()
        ' With the row edited, moving away asks first; Cancel keeps RefNo 4 on screen.
        Assert.Equal(New Messages().AskAdd, Mesajlar.Last())
        Assert.Equal("4", Frm.txtmuhfisrefno.Text)
        ' Closing with unsaved edits asks to save; declining leaves the form open and undisposed.
        Frm.Close()
        Assert.Equal(New Messages().AskCloseSave, Mesajlar.Last())
        Assert.False(Frm.IsDisposed)
        ' Reloading voucher 4 drops the row edit, so the next question is caused by the header
        ' edit alone.
        Frm.Eski(4)
        Frm.txtmuhfisozkod1.Text = "X"
        Cevap = DialogResult.Cancel
        Frm.btnilk.PerformClick()
        Assert.Equal(New Messages().AskAdd, Mesajlar.Last())
        Assert.Equal("4", Frm.txtmuhfisrefno.Text)
    End Sub

    ''' <summary>The currency type's second button used to open the picker like the first.</summary>
    <Fact>
    Public Sub DovizBilgileriHesabiOlanKalemlereUygulanir()
        Dim Frm As EvteVo.FrmMuhasebeFis = Yeni(1)
        Kalemler(Frm, 100D)
        ' Row 2 has an amount but no account code, so the currency values must not reach it.
        Yaz(Frm, 2, "MUHHARBORC", 5D)
        Frm.txtmuhfisdovkod.Text = "USD"
        Frm.txtmuhfisdovtur.Text = "EFEKTIF"
        Frm.txtmuhfisdovkur.EditValue = 32.5D
        Mesajlar.Clear()
        ' Modal returns no names, so button 1 of each field applies its value after a question and
        ' opens no picker.
        Assert.Empty(Modal(Sub()
                               Frm.txtmuhfisdovkod.PerformClick(1)
                               Frm.txtmuhfisdovtur.PerformClick(1)
                               Frm.txtmuhfisdovkur.PerformClick(1)
                           End Sub))
        Assert.Equal({"Tüm Döviz Kodlarını Değiştirmek İstediğinizden Emin misiniz ...",
                      "Tüm Döviz Türlerini Değiştirmek İstediğinizden Emin misiniz ...",
                      "Tüm Döviz Kurlarını Değiştirmek İstediğinizden Emin misiniz ..."}, Mesajlar)
        For Satir As Integer = 0 To 1
            Assert.Equal("USD", Hucre(Frm, Satir, "MUHHARDOVKOD"))
            Assert.Equal("EFEKTIF", Hucre(Frm, Satir, "MUHHARDOVTUR"))
            Assert.Equal(32.5D, CDec(Hucre(Frm, Satir, "MUHHARDOVKUR")))
        Next
        ' Row 2's currency cells stay DBNull, which reads as "".
        Assert.Equal("", Hucre(Frm, 2, "MUHHARDOVKOD"))
        Assert.Equal("", Hucre(Frm, 2, "MUHHARDOVTUR"))
        Assert.Equal("", Hucre(Frm, 2, "MUHHARDOVKUR"))

        ' Declined, or an empty header field: the lines keep their values.
        Frm.txtmuhfisdovkod.Text = "EUR"
        Cevap = DialogResult.Cancel
        ' Declining the question keeps USD on the rows even though the header now says EUR.
        Frm.txtmuhfisdovkod.PerformClick(1)
        Cevap = DialogResult.OK
        Frm.txtmuhfisdovtur.Text = ""
        Mesajlar.Clear()
        ' An empty currency type gives a warning instead of the question, and the rows keep
        ' EFEKTIF.
        Frm.txtmuhfisdovtur.PerformClick(1)
        Assert.Equal({"Lütfen Döviz Türü Girişi Sağlayınız ..."}, Mesajlar)
        Assert.Equal("USD", Hucre(Frm, 0, "MUHHARDOVKOD"))
        Assert.Equal("EFEKTIF", Hucre(Frm, 0, "MUHHARDOVTUR"))
    End Sub

    <Fact>
    Public Sub KasaKoduEnterIleBulunur()
        ' A type 2 voucher shows the cash code field and hides GridColumn3.
        Dim Frm As EvteVo.FrmMuhasebeFis = Yeni(2)
        Assert.True(Frm.txtmuhfiskasakod.Visible)
        Assert.False(Frm.GridColumn3.Visible)
        Dim Enter As Action = Sub() Tus(Frm.txtmuhfiskasakod, Keys.Enter)
        ' Lower-case "k01" resolves to "K01" and fills the cash description.
        Frm.txtmuhfiskasakod.Text = "k01"
        Enter()
        Assert.Equal("K01", Frm.txtmuhfiskasakod.Text)
        Assert.Equal("MERKEZ KASA", Frm.txtmuhfiskasaacik.Text)

        ' Several matches open the cash list; cancelled, the fields stay as they were.
        Frm.txtmuhfiskasakod.Text = "K0"
        ' "K0" matches more than one cash record, so the cash list opens and Kapat cancels it.
        Assert.Equal({"FrmListKasaKart"}, Modal(Enter))
        Assert.Equal("K0", Frm.txtmuhfiskasakod.Text)
        Assert.Equal("MERKEZ KASA", Frm.txtmuhfiskasaacik.Text)

        ' An emptied code clears the description without any message.
        Frm.txtmuhfiskasakod.Text = ""
        Enter()
        Assert.Equal("", Frm.txtmuhfiskasaacik.Text)
        Assert.Empty(Mesajlar)
    End Sub

    ''' <summary>The delete button's handler used to be empty.</summary>
    <Fact>
    Public Sub FisSilinirYeniFisAcilir()
        Kayitli(1, 100D)
        Dim Frm As EvteVo.FrmMuhasebeFis = Kayitli(1, 200D)
        Mesajlar.Clear()
        ' Delete on an unsaved new voucher does nothing and asks nothing.
        Yeni(1).btnsil.PerformClick()
        Assert.Empty(Mesajlar)

        Cevap = DialogResult.Cancel
        ' A declined delete question removes nothing: both headers remain.
        Frm.btnsil.PerformClick()
        Assert.Equal({"Fiş Silinecek, Emin misiniz ..."}, Mesajlar)
        Assert.Equal(2, Sayi("MUHFIS"))
        Cevap = DialogResult.OK
        ' The confirmed delete adds a second message and removes the header, lines and log row of
        ' RefNo 2 only; RefNo 1 keeps its header, two lines and log row.
        Frm.btnsil.PerformClick()
        Assert.Equal(2, Mesajlar.Count)
        Assert.Equal("1", Sorgu("SELECT MUHFISREFNO FROM $MUHFIS").Rows(0)(0).ToString)
        Assert.Equal(1, Sayi("MUHFIS"))
        Assert.Equal(0, Sorgu("SELECT * FROM $MUHHAR WHERE MUHHARREFNO=2").Rows.Count)
        Assert.Equal(2, Sayi("MUHHAR"))
        Assert.Equal(0, Sorgu("SELECT * FROM $SIRKETLOG WHERE SIRLOGKYTREFNO=2").Rows.Count)
        Assert.Equal(1, Sayi("SIRKETLOG"))
        ' After the delete the form is back in its new voucher state, with an empty grid of 101
        ' rows.
        Assert.Equal("", Frm.txtmuhfisrefno.Text)
        Assert.Equal("Yeni Fiş", Frm.txtmuhfisdurum.Text)
        Assert.Equal("Muhasebe Fişi (Mahsup)", Frm.Text)
        Assert.Equal(101, Frm.GridViewMuhFisKalemleri.DataRowCount)
        Assert.Equal("", Hucre(Frm, 0, "MUHHARMUHKOD"))
    End Sub
End Class
