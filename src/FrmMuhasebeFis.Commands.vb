' Handles the ribbon buttons, grid keys and header editors of an accounting voucher form. The
' voucher lines sit in GridViewMuhFisKalemleri, and the row, column and import/export buttons act
' on that view. Header edits set the shared flag Bekle to True. The navigation, new-voucher and
' closing handlers ask for confirmation while Bekle is set, and deletion clears it before calling
' Yeni. Navigation finds a reference number in MUHFIS for the voucher kind in txtMuhFisTipi and
' passes it to Eski. The lookup and navigation handlers reopen the shared connection Baglan and
' close it once they have read what they need.
Imports DevExpress.XtraEditors.Controls

Imports DevExpress.XtraBars
Imports ObredexCommon.Obredex.Views.Grid
Imports ObredexForms
Imports ObredexKasaForms
Imports ObredexCommon
Imports System.Data.SqlClient
Imports ObredexCommon.Obredex


Partial Public Class FrmMuhasebeFis
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    ''' <summary>
    ''' Voucher kinds with explicit values from 1 to 8, so reordering or adding members does not
    ''' change the number each existing member stands for.
    ''' </summary>
    Enum MuhCins

        Mahsup = 1
        Tahsil = 2
        Tediye = 3
        Acilis = 4
        Kapanis = 5
        OzelFis = 6
        Yansitma = 7
        KurFarki = 8

    End Enum


#Region "Fis Hareketleri"


    Private Sub btnSatirEkle_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSatirEkle.ItemClick
        Try
            Views.Grid.ArayaSatir(GridViewMuhFisKalemleri)
        Catch ex As Exception
            Msg.Hata(ex)
        End Try

    End Sub

    Private Sub btnSatirSil_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSatirSil.ItemClick
        Try
            ' Removes whichever row holds the focus.
            GridViewMuhFisKalemleri.DeleteRow(GridViewMuhFisKalemleri.FocusedRowHandle)
            ' AltTopla runs right after the delete so that anything it derives from the grid rows
            ' reflects the rows that remain.
            AltTopla()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnOtoGenislik_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnOtoGenislik.ItemClick
        Try
            GridViewMuhFisKalemleri.BestFitColumns()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try

    End Sub

    Private Sub Btnsil_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnsil.ItemClick
        Try
            ' A voucher not yet saved has nothing to delete.
            If txtmuhfisrefno.Text.Trim = "" Or txtmuhfisrefno.Text.Trim = "0" Then Exit Sub
            ' Anything other than OK, including closing the question box, leaves the voucher
            ' untouched.
            If Msg.Sor("Fiş Silinecek, Emin misiniz ...", True) <> Windows.Forms.DialogResult.OK Then Exit Sub
            ' Opened only when closed, so an already open connection is reused as it is.
            If Baglan.State = ConnectionState.Closed Then Baglan.Open()
            ' Header, lines and log row go together in one transaction.
            Dim Komut As New SqlCommand With {.Connection = Baglan}
            ' The transaction is set on the same command the manager is built with, so all the
            ' statements it issues for the delete share one commit or rollback.
            Komut.Transaction = Baglan.BeginTransaction
            Try
                Dim Muhasebe As New Obredex.Data.Eta.Manage.ManageMuhasebe(Komut, Islemler.MasterName, Islemler.KulKod)
                Muhasebe.SilMuhasebeFis(CInt(txtmuhfisrefno.Text.Trim))
                Komut.Transaction.Commit()
            Catch ex As Exception
                ' After a rollback the exception is rethrown, so the outer handler reports it and
                ' the code below never runs; the form keeps showing the voucher that failed to
                ' delete.
                Komut.Transaction.Rollback()
                Throw
            End Try
            ' Bekle is cleared before Yeni so the deleted voucher counts as having no pending
            ' edits. Yeni is given TipGenel.MUHGENFTNO as the kind, not the kind of the deleted
            ' voucher.
            Bekle = False
            Yeni(TipGenel.MUHGENFTNO, Enums.Moduller.Muhasebe)
        Catch ex As Exception
            Msg.Hata(ex)
        End Try

    End Sub

    Private Sub btnFisListesi_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFisListesi.ItemClick
        Try
            Dim Fis As New FrmListMuhFis(True)
            If Fis.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' The first selected row of the list supplies the reference number that Eski
                ' loads.
                Eski(Fis.Result(0).FisRefNo)
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub txtmuhfiskasakod_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtmuhfiskasakod.ButtonClick
        Try
            Dim Kasa As New FrmListKasaKart(True)
            ' The list opens already filtered by whatever code the user has typed.
            Kasa.txtarama.Text = txtmuhfiskasakod.Text.Trim
            If Kasa.ShowDialog = Windows.Forms.DialogResult.OK Then
                txtmuhfiskasakod.Text = Kasa.Result(0).KasKod
                txtmuhfiskasaacik.Text = Kasa.Result(0).KasAdi
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Shared by the code and name editors, so Enter in either one runs the lookup. The lookup
    ''' always searches with the text of the code editor.
    ''' </summary>
    Private Sub txtmuhfiskasakod_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtmuhfiskasakod.KeyDown, txtmuhfiskasaacik.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If txtmuhfiskasakod.Text.Trim = "" Then
                    txtmuhfiskasaacik.Text = ""
                    Exit Sub
                End If

                ' Closing and reopening means the lookup always starts from a freshly opened
                ' connection, whatever state earlier handlers left it in.
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Baglan.Open()

                Dim VeriOku As SqlDataReader

                Dim Komut As New SqlCommand
                Komut.Connection = Baglan
                Komut.Parameters.Clear()
                ' Counts cash cards whose code, a space and the name together contain the typed
                ' text. Example: "mer*z" is uppercased to "MER*Z", and the star becomes %, giving
                ' the pattern '%MER%Z%'. That pattern matches any entry holding MER followed
                ' somewhere later by Z.
                Komut.CommandText = "Select COUNT(*) FROM " & Islemler.SirketName & "..KASAKART WHERE KASKOD + ' '+ KASADI LIKE '%' + @kaskod + '%'"
                Komut.Parameters.AddWithValue("kaskod", Replace(txtmuhfiskasakod.Text.Trim.ToUpper, "*", "%"))
                Dim Sayi As Integer = Komut.ExecuteScalar
                ' Only an exact single match is filled in directly. No match or several matches
                ' open the full picker instead, and the connection is closed before the dialog is
                ' shown.
                If Sayi > 1 Or Sayi = 0 Then
                    If Baglan.State = ConnectionState.Open Then Baglan.Close()
                    Dim Kasa As New FrmListKasaKart(True)
                    If Kasa.ShowDialog = Windows.Forms.DialogResult.OK Then
                        txtmuhfiskasakod.Text = Kasa.Result(0).KasKod.Trim
                        txtmuhfiskasaacik.Text = Kasa.Result(0).KasAdi.Trim
                    End If
                Else
                    ' Reuses the same filter and the parameter that is already added, so TOP 1
                    ' returns the one row that was counted.
                    Komut.CommandText = "SELECT TOP 1 KASKOD,KASADI FROM " & Islemler.SirketName & "..KASAKART WHERE KASKOD + ' '+ KASADI  LIKE '%' + @kaskod + '%'"
                    VeriOku = Komut.ExecuteReader
                    If VeriOku.Read Then
                        txtmuhfiskasakod.Text = VeriOku("KASKOD").ToString.Trim
                        txtmuhfiskasaacik.Text = VeriOku("KASADI").ToString.Trim
                        VeriOku.Close()
                        If Baglan.State = ConnectionState.Open Then Baglan.Close()
                    Else
                        VeriOku.Close()
                        If Baglan.State = ConnectionState.Open Then Baglan.Close()
                    End If
                End If
            End If
        Catch ex As Exception
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub txtmuhfisodeme_VisibleChanged(sender As Object, e As EventArgs) Handles txtmuhfisodeme.VisibleChanged
        ' The label follows the editor's visibility, so hiding the payment field also hides its
        ' caption.
        LabelControl8.Visible = txtmuhfisodeme.Visible
    End Sub

    Private Sub btnYukari_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnYukari.ItemClick
        Try
            ' The move of the focused row is handed to the Views.Grid wrapper built around the
            ' lines view.
            Dim Grd As New Views.Grid(GridViewMuhFisKalemleri)
            Grd.UpRow()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnAsagi_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnAsagi.ItemClick
        Try
            Dim Grd As New Views.Grid(GridViewMuhFisKalemleri)
            Grd.DownRow()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnDisardanAl_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnDisardanAl.ItemClick
        Try
            Dim Disardanal As New FrmImports(GridViewMuhFisKalemleri, Enums.Moduller.Muhasebe)
            Disardanal.ShowDialog()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try

    End Sub

    Private Sub btnDisaVer_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnDisaVer.ItemClick
        Try
            Dim Export As New FrmExport(GridViewMuhFisKalemleri, "Muhasebe Kalem Listesi")
            Export.ShowDialog()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try

    End Sub

    Private Sub btnKolonSecimi_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKolonSecimi.ItemClick
        Try
            GridViewMuhFisKalemleri.ShowCustomization()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try

    End Sub


    Private Sub BarButtonItem9_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem9.ItemClick
        Try
            ' Puts the focus on the first visible column of the focused row and opens its editor,
            ' so typing can start at once.
            GridViewMuhFisKalemleri.FocusedColumn = GridViewMuhFisKalemleri.VisibleColumns(0)
            GridViewMuhFisKalemleri.Focus()
            GridViewMuhFisKalemleri.ShowEditor()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' One handler serves four buttons. The buttons are told apart by e.Item.Name, compared with
    ''' each button's Name.
    ''' </summary>
    Private Sub btnilk_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnonceki.ItemClick, btnsonraki.ItemClick, btnson.ItemClick, btnilk.ItemClick
        Try
            ' With unsaved header edits, moving away needs an OK; any other answer stays on the
            ' current voucher.
            If Bekle Then
                If Msg.Sor(Msg.AskAdd, True) = Windows.Forms.DialogResult.OK Then
                Else : Exit Sub
                End If
            End If
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim Komut As New SqlCommand
            Komut.Connection = Baglan
            ' Both parameters are added up front. The first and last queries use only @cinsi, so
            ' @refno goes unused there.
            Komut.Parameters.AddWithValue("cinsi", txtMuhFisTipi.Text.Trim)
            Komut.Parameters.AddWithValue("refno", txtmuhfisrefno.Text.Trim)
            Dim VeriOku As SqlDataReader
            ' Navigation stays within the current voucher kind. Example: from voucher 120, next
            ' picks the smallest number above 120 of that kind, such as 125, and previous picks
            ' the largest number below it.
            Select Case e.Item.Name
                Case btnilk.Name
                    Komut.CommandText = "select TOP 1 MUHFISREFNO from " & Islemler.SirketName & "..MUHFIS WITH(NOLOCK) WHERE MUHFISCINSI=@cinsi ORDER BY MUHFISREFNO ASC"
                Case btnson.Name
                    Komut.CommandText = "select TOP 1 MUHFISREFNO from " & Islemler.SirketName & "..MUHFIS WITH(NOLOCK) WHERE MUHFISCINSI=@cinsi ORDER BY MUHFISREFNO DESC"
                Case btnsonraki.Name
                    Komut.CommandText = "select TOP 1 MUHFISREFNO from " & Islemler.SirketName & "..MUHFIS WITH(NOLOCK) WHERE MUHFISREFNO>@refno AND MUHFISCINSI=@cinsi ORDER BY MUHFISREFNO ASC"
                Case btnonceki.Name
                    Komut.CommandText = "select TOP 1 MUHFISREFNO from " & Islemler.SirketName & "..MUHFIS WITH(NOLOCK) WHERE MUHFISREFNO<@refno AND MUHFISCINSI=@cinsi ORDER BY MUHFISREFNO  DESC"
            End Select
            VeriOku = Komut.ExecuteReader
            If VeriOku.Read Then
                ' The number is read, and the reader and connection are closed, before Eski runs.
                ' This way Eski starts with Baglan closed.
                Dim RefNo As Integer = CType(VeriOku("MUHFISREFNO").ToString, Integer)
                VeriOku.Close()
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Eski(RefNo)
            Else
                VeriOku.Close()
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                ' Reached when there is no further voucher of this kind in the chosen direction,
                ' or when no voucher of this kind exists at all.
                Msg.Mesaj("Kayıt Bulunamadı ...", True)
            End If
        Catch ex As Exception
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub FrmMuhasebeFis_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' The form closes freely when nothing is pending. With pending edits, only OK lets it
            ' close; any other answer cancels the close.
            If Bekle Then
                If Msg.Sor(Msg.AskCloseSave, True) = Windows.Forms.DialogResult.OK Then
                    e.Cancel = False
                Else : e.Cancel = True
                End If
            Else : e.Cancel = False
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnyazdir_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnyazdir.ItemClick
        Try
            ' Nothing can be printed until a saved voucher number is shown.
            If txtmuhfisrefno.Text.Trim = "" Or txtmuhfisrefno.Text.Trim = "0" Then Exit Sub
            ' The design list gets the module and the reference number as text; the two trailing
            ' arguments are passed empty.
            Dim Frm As New FrmListDizaynTip(Enums.Design.Moduller.Muhasebe, txtmuhfisrefno.Text.Trim(), "", "")
            Frm.ShowDialog()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnkayitbil_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnkayitbil.ItemClick
        Try
            If txtmuhfisrefno.Text.Trim = "" Or txtmuhfisrefno.Text.Trim = "0" Then Exit Sub
            ' CInt throws on text that is not a number, and Msg.Hata then reports the error.
            Dim KayBil As New FrmKayitBilgi(Enums.Moduller.Muhasebe, CInt(txtmuhfisrefno.Text.Trim), "")
            KayBil.ShowDialog()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The navigation, record-info, delete and print buttons are enabled only while a voucher
    ''' number other than "" or "0" is shown. This keeps previous and next from comparing against
    ''' an empty reference.
    ''' </summary>
    Private Sub txtmuhfisrefno_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtmuhfisrefno.TextChanged
        Try

            ' btnYeni is not toggled here, so a new voucher can be started at any time.
            If txtmuhfisrefno.Text.Trim = "" Or txtmuhfisrefno.Text.Trim = "0" Then
                btnonceki.Enabled = False
                btnsonraki.Enabled = False
                btnkayitbil.Enabled = False
                btnsil.Enabled = False
                btnyazdir.Enabled = False
                btnilk.Enabled = False
                btnson.Enabled = False
            Else
                btnonceki.Enabled = True
                btnsonraki.Enabled = True
                btnkayitbil.Enabled = True
                btnsil.Enabled = True
                btnyazdir.Enabled = True
                btnilk.Enabled = True
                btnson.Enabled = True
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Any change in these header editors marks the voucher as having pending edits. Values written
    ''' by the pickers in this file, such as the cash card and currency fields, raise the same
    ''' events and set Bekle too.
    ''' </summary>
    Private Sub txtmuhfiskasakod_TextChanged(sender As Object, e As EventArgs) Handles txtmuhfisaciklama.TextChanged, txtmuhfisdovkur.TextChanged, txtmuhfisdovkod.TextChanged, txtmuhfisdovtur.TextChanged, txtmuhfisdovtutar.TextChanged, txtmuhfisdovtar.TextChanged, txtmuhfiskasaacik.TextChanged, txtmuhfishazkod.TextChanged, txtmuhfishaztar.TextChanged, txtmuhfishaznot.TextChanged, txtmuhfiskontkod.TextChanged, txtmuhfiskonttar.TextChanged, txtmuhfiskontnot.TextChanged, txtmuhfiskasakod.TextChanged, txtmuhfisodeme.TextChanged, txtmuhfisno.TextChanged, txtmuhfisonaykod.TextChanged, txtmuhfisonaytar.TextChanged, txtmuhfisonaynot.TextChanged,
        txtmuhfisyevno.TextChanged, txtmuhfistar.TextChanged, txtmuhfisbeltur.TextChanged, txtmuhfisozkod1.TextChanged, txtmuhfisozkod2.TextChanged, txtmuhfisozkod3.TextChanged, txtmuhfisisyeri.TextChanged, txtmuhfismasmer.TextChanged
        Try
            Bekle = True
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub txtmuhfisdovkur_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles txtmuhfisdovkur.ButtonClick
        Try
            If e.Button.Index = 0 Then
                ' The rate history opens at the currency date, or at the current time when that
                ' date is empty. CDate is only evaluated in the branch where a date is present.
                Dim DcGecmis As New FrmListDovKurGecmis(If(txtmuhfisdovtar.EditValue Is Nothing Or txtmuhfisdovtar.Text = "", Now, CDate(txtmuhfisdovtar.EditValue)))

                If DcGecmis.ShowDialog = Windows.Forms.DialogResult.OK Then
                    ' The date, code, rate and type all come from the first selected history row,
                    ' which keeps the four currency fields consistent with each other.
                    txtmuhfisdovtar.EditValue = DcGecmis.Result(0).DovTar
                    txtmuhfisdovkod.EditValue = DcGecmis.Result(0).DovKod
                    txtmuhfisdovkur.EditValue = DcGecmis.Result(0).DovKur
                    txtmuhfisdovtur.EditValue = DcGecmis.Result(0).DovTur
                End If
            ElseIf e.Button.Index = 1 Then
                ' The editor's second button hands the editor itself to Degistir.
                Degistir(sender)
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnYeni_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnYeni.ItemClick
        Try
            If Bekle Then
                If Msg.Sor(Msg.AskNew, True) = Windows.Forms.DialogResult.OK Then
                Else : Exit Sub
                End If
            End If
            ' The new voucher's kind is chosen from the type list. Cancelling that list keeps the
            ' current voucher on screen.
            Dim fiscinsi As New FrmMuhFisTipList()
            If fiscinsi.ShowDialog = Windows.Forms.DialogResult.OK Then
                Yeni(fiscinsi.Result(0).FisTipNo, Enums.Moduller.Muhasebe)
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub GridControl1_EditorKeyDown(sender As Object, e As KeyEventArgs) Handles GridControl1.EditorKeyDown
        Try
            ' Ctrl and the numpad star copy the value of the focused column from the row directly
            ' above into the focused row. The first row has no row above and is left as it is.
            If e.KeyCode = Keys.Multiply AndAlso e.Control = True AndAlso GridViewMuhFisKalemleri.FocusedRowHandle > 0 Then
                Dim AktifSatir As Integer = GridViewMuhFisKalemleri.FocusedRowHandle
                GridViewMuhFisKalemleri.SetFocusedRowCellValue(GridViewMuhFisKalemleri.FocusedColumn, GridViewMuhFisKalemleri.GetRowCellValue(AktifSatir - 1, GridViewMuhFisKalemleri.FocusedColumn))
            End If
            ' Home moves the focus to the first visible column.
            If e.KeyCode = Keys.Home Then
                GridViewMuhFisKalemleri.FocusedColumn = GridViewMuhFisKalemleri.VisibleColumns(0)
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub secbeltur_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles secbeltur.ButtonClick

        Try

        Catch ex As Exception
            Msg.Hata(ex)
        End Try

    End Sub

#End Region

End Class
