Imports DevExpress.XtraBars
Imports DevExpress.XtraPivotGrid
Imports ObredexCommon.Obredex.Editors
Imports ObredexCommon.Obredex.Views
Imports ObredexCommon

Public Class FrmListMuhHar
    ''' <summary>
    ''' IResult carries a voucher's reference number back to the code that opened this form; only
    ''' the edit button in dialog mode creates one.
    ''' </summary>
    Public Class IResult
        Public Property FisRefNo As Integer
    End Class
    ''' <summary>
    ''' Entries are only ever appended, and nothing in this class clears the list, so a caller reads
    ''' the number it wants from here after an OK result.
    ''' </summary>
    Public Result As New List(Of IResult)
    ''' <summary>
    ''' FormDialog decides whether the edit button hands back a reference number or opens the
    ''' voucher itself.
    ''' </summary>
    Dim FormDialog As Boolean = False
    Dim Msg As New ObredexCommon.Obredex.Editors.Messages
    Dim Yetki As New ObredexCommon.Obredex.Yetki.Controls(KulInfo.KULYETKIKOD, Command)

    Sub New(ByVal _FormDialog As Boolean)
        InitializeComponent()

        FormDialog = _FormDialog

    End Sub
    Private Sub FrmListMuhHar_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            Dim SaveRestore As New ObredexCommon.Obredex.Editors.SaveRestore(LayoutPath, KulKod)
            SaveRestore.EventObject(GridViewMuhFisKalemListesi, Me.Name)


            Dim grid As New ObredexCommon.Obredex.Views.Grid(GridViewMuhFisKalemListesi)
            grid.ListeAyar(50, True)


            ' Liste catches its own errors, so this handler reports only layout and grid setup
            ' failures.
            Liste()

        Catch ex As Exception
            Msg.Hata(ex)
        End Try


    End Sub


    Sub Liste()
        Try
            ' Type 1 puts MUHHARTUTAR into BORC and type 2 into ALACAK; any other type gives 0 in
            ' both. Example: amount 100 with type 2 gives ALACAK 100, BORC 0. NOLOCK lets the list
            ' show rows from uncommitted transactions.
            Command.CommandText = "SELECT *,
case WHEN MUHHARBATIPI=1 THEN MUHHARTUTAR ELSE 0 END AS BORC,
case WHEN MUHHARBATIPI=2 THEN MUHHARTUTAR ELSE 0 END AS ALACAK
FROM " & SirketName & "..MUHHAR WITH(NOLOCK) ORDER BY MUHHARSIRANO"
            ObredexCommon.Obredex.Data.DataFill.View(Command, GridControl1)

        Catch ex As Exception
            Msg.Hata(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Both toolbar items share this handler, and e.Item.Name tells them apart; a voucher type must
    ''' be chosen in FrmMuhFisTipList and confirmed with OK, and the first entry of its Result
    ''' supplies the type number.
    ''' </summary>
    Private Sub btnYeniMuhasebeFis_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnYeniMuhasebeFis.ItemClick, btnSeciliHesabaYeniFis.ItemClick
        Try
            Dim Frm As New FrmMuhFisTipList
            If Frm.ShowDialog() = DialogResult.OK Then
                Dim FrmMuhFis As New FrmMuhasebeFis
                FrmMuhFis.Yeni(Frm.Result(0).FisTipNo, ObredexCommon.Obredex.Enums.Moduller.Muhasebe)
                ' The selected-account item puts the focused line's account on the first line.
                If e.Item.Name = btnSeciliHesabaYeniFis.Name AndAlso GridViewMuhFisKalemListesi.FocusedRowHandle >= 0 Then
                    FrmMuhFis.GridViewMuhFisKalemleri.FocusedRowHandle = 0
                    FrmMuhFis.Getir(GridViewMuhFisKalemListesi.GetFocusedRowCellValue("MUHHARMUHKOD").ToString.Trim)
                End If
                ' The new voucher opens modelessly, so the list stays usable but does not show the
                ' new lines until it is refreshed.
                FrmMuhFis.Show()
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' A blank account card opens modelessly and does not change this list.
    ''' </summary>
    Private Sub btnYeniMuhasebeKarti_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnYeniMuhasebeKarti.ItemClick
        Try
            Dim FrmMuhKart As New FrmMuhasebeKarti
            FrmMuhKart.YeniMuhasebeHesap()
            FrmMuhKart.Show()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the focused line's voucher; in dialog mode returns its reference number instead.
    ''' </summary>
    Private Sub btnDuzenle_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnDuzenle.ItemClick
        Try
            If GridViewMuhFisKalemListesi.FocusedRowHandle >= 0 Then
                ' The cell value goes through a string into an Integer by implicit conversion, so
                ' "125" becomes 125, while a non-numeric value throws and is reported by the Catch
                ' below.
                Dim FisRefNo As Integer = GridViewMuhFisKalemListesi.GetFocusedRowCellValue("MUHHARREFNO").ToString()
                If FormDialog = True Then
                    Result.Add(New IResult With {.FisRefNo = FisRefNo})
                    ' Setting DialogResult closes a modally shown form, and Exit Sub keeps the
                    ' voucher editor from opening as well.
                    Me.DialogResult = DialogResult.OK
                    Exit Sub
                End If
                Dim Frm As New FrmMuhasebeFis
                Frm.Eski(FisRefNo)
                ' The voucher opens modally, but the list is not re-read afterwards, so edits show
                ' only after Refresh.
                Frm.ShowDialog()
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnYenile_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnYenile.ItemClick
        Try
            ' Refresh re-runs the whole query and picks up lines that were added or changed since
            ' the list was last loaded.
            Liste()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnDisaVer_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnDisaVer.ItemClick
        Try
            ' Export works on the grid view and its current columns, under the title "Muhasebe
            ' Kalem Listesi".
            Dim Frm As New ObredexForms.FrmExport(GridViewMuhFisKalemListesi, "Muhasebe Kalem Listesi")
            Frm.ShowDialog()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnKapat_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnKapat.ItemClick
        Try
            ' Closing without choosing a line leaves Result empty, and a caller that showed this
            ' form modally gets Cancel rather than OK.
            Me.Close()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub


End Class
