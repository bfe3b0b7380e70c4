Imports System.Reflection
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports ObredexCommon

''' <summary>Pickers, the account card and the account panel (lib/ObredexForms/Pickers, Components; src pickers).</summary>
Public Class PickerTests
    Inherits Ortam

    ''' <summary>
    ''' Searches the whole control tree and takes the first control named GridControl1; a form
    ''' without one throws on the index.
    ''' </summary>
    Private Shared Function Izgara(Frm As Form) As GridControl
        Return CType(Frm.Controls.Find("GridControl1", True)(0), GridControl)
    End Function

    ''' <summary>Raises the control's event as a key press or a double-click would.</summary>
    Private Shared Sub Olay(Kontrol As Control, Ad As String, Arg As EventArgs)
        ' The protected method is looked up on Control by name, and invoking it dispatches to the
        ' grid's own override, just as a real key press or click would.
        GetType(Control).GetMethod(Ad, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Kontrol, {Arg})
    End Sub

    <Fact>
    Public Sub MuhasebeListesiAramaylaSuzulurVeEnterSatiriDondurur()
        Dim Frm As New EvteVo.FrmListMuhasebe(True)
        ' The filter is typed before Show, and the test expects the rows listed right after Show
        ' to already be narrowed to two.
        Frm.txtkod.Text = "120"
        Frm.Show()
        Dim View As GridView = CType(Izgara(Frm).MainView, GridView)
        Assert.Equal(2, View.RowCount)
        ' Focuses the second of the two filtered rows, which the test expects to be account
        ' 120.01.
        View.FocusedRowHandle = 1
        Olay(Izgara(Frm), "OnKeyDown", New KeyEventArgs(Keys.Enter))
        Assert.Equal(DialogResult.OK, Frm.DialogResult)
        Assert.Equal("120.01", Frm.Result(0).HesKod)
    End Sub

    <Fact>
    Public Sub KasaListesiCiftTiklamaylaSecerEscapeBosKapatir()
        Dim Frm As New ObredexKasaForms.FrmListKasaKart(True)
        Frm.txtarama.Text = "ŞUBE"
        Frm.Show()
        Assert.Equal(1, CType(Izgara(Frm).MainView, GridView).RowCount)
        Olay(Izgara(Frm), "OnDoubleClick", EventArgs.Empty)
        Assert.Equal("K02", Frm.Result(0).KasKod)
        Assert.Equal("ŞUBE KASA", Frm.Result(0).KasAdi)

        Dim Kur As New ObredexForms.FrmListDovKurGecmis(#2024-01-15 10:30#)
        Kur.Show()
        Assert.Equal(3, CType(Izgara(Kur).MainView, GridView).RowCount)
        ' Escape is expected to close the history list with an empty Result and leave it hidden.
        Olay(Izgara(Kur), "OnKeyDown", New KeyEventArgs(Keys.Escape))
        Assert.Empty(Kur.Result)
        Assert.False(Kur.Visible)
    End Sub

    <Fact>
    Public Sub MuhasebeKartiVarOlanKoduReddeder()
        Dim Frm As New EvteVo.FrmMuhasebeKarti
        Frm.YeniMuhasebeHesap()
        Frm.Show()
        Frm.txtmuhkod.Text = "100"
        Frm.txtmuhadi.Text = "BAŞKA KASA"
        Frm.btnKaydet.PerformClick()
        ' Mesajlar is filled by the base class's message-box hook, so Last is the most recently
        ' shown box.
        Assert.Contains("Zaten Var", Mesajlar.Last())
        Assert.True(Frm.Visible)
        ' The stored name is still KASA, so the rejected save changed nothing.
        Assert.Equal("KASA", Sorgu("SELECT MUHADI1 FROM $MUHHESAP WHERE MUHKOD='100'").Rows(0)(0).ToString)

        ' The same form is reused: only the code changes, and the name typed earlier stays.
        Frm.txtmuhkod.Text = "770"
        Frm.btnKaydet.PerformClick()
        Assert.Equal(1, Sorgu("SELECT MUHKOD FROM $MUHHESAP WHERE MUHKOD='770'").Rows.Count)
    End Sub

    <Fact>
    Public Sub HesapPaneliBorcAlacakBakiyeGosterir()
        ' Sorgu replaces $ with the company database name plus "..", so these rows land in that
        ' database's MUHHAR table.
        Sorgu("INSERT INTO $MUHHAR (MUHHARREFNO, MUHHARSIRANO, MUHHARMUHKOD, MUHHARBATIPI, MUHHARTUTAR) VALUES (1, 1, '100.01', 1, 150.25)")
        Sorgu("INSERT INTO $MUHHAR (MUHHARREFNO, MUHHARSIRANO, MUHHARMUHKOD, MUHHARBATIPI, MUHHARTUTAR) VALUES (1, 2, '100.01', 2, 50)")
        ' This 999 row is on account 100, not 100.01, so it must not count. Type 1 sums to 150.25
        ' and type 2 to 50, giving a balance of 150.25 − 50 = 100.25.
        Sorgu("INSERT INTO $MUHHAR (MUHHARREFNO, MUHHARSIRANO, MUHHARMUHKOD, MUHHARBATIPI, MUHHARTUTAR) VALUES (1, 3, '100', 1, 999)")
        Using Host As New Form
            Dim Alt As New ObredexComponents.userMuhasebeAlt
            Host.Controls.Add(Alt)
            Alt.Getir("100.01")
            Assert.Equal("100.01", Alt.txtmuhkod.Text)
            Assert.Equal("MERKEZ KASA", Alt.txtmuhadi.Text)
            Assert.Equal(150.25D, CDec(Alt.txtborc.EditValue))
            Assert.Equal(50D, CDec(Alt.txtalacak.EditValue))
            Assert.Equal(100.25D, CDec(Alt.txtbakiye.EditValue))
            ' For an unknown code, the panel is expected to clear its fields.
            Alt.Getir("999")
            Assert.Equal("", Alt.txtmuhkod.Text)
            Assert.Null(Alt.txtborc.EditValue)
        End Using
    End Sub
End Class
