' Lists the MUHFIS header rows together with their SIRKETLOG audit columns, and shows the MUHHAR
' line rows of whichever header is focused. Focusing a header row drives ListHar, so the lower
' grid always follows the upper one. A double-click, Enter or the edit button runs one shared
' path. In dialog mode that path hands the row back through Result; otherwise it opens the voucher
' editor. Every query goes through the shared Islemler.Command and is prefixed with
' Islemler.SirketName as the database name.
Imports ObredexCommon
Imports ObredexCommon.Obredex
Imports ObredexCommon.Obredex.Data

Public Class FrmListMuhFis
    Dim Msg As New Obredex.Editors.Messages
    ''' <summary>
    ''' Filled only when FormDialog is True, with one entry per accepted row, and read by the caller
    ''' after the form returns DialogResult.OK.
    ''' </summary>
    Public Result As New List(Of IResult)
    ''' <summary>
    ''' Picks what the shared double-click path does: True returns the row to the caller, False
    ''' opens FrmMuhasebeFis for it.
    ''' </summary>
    Dim FormDialog As Boolean = False
    Dim con As New Obredex.Convert

    ''' <summary>
    ''' Carries the values of one MUHFIS row; GridControl2_DoubleClick shows which column feeds each
    ''' property.
    ''' </summary>
    Public Class IResult
        Public Property FisTar As Date
        Public Property FisNo As String
        Public Property FisCinsi As Integer
        Public Property FisYevNo As Integer
        Public Property FisRefNo As Integer
        Public Property FisBorc As Decimal
        Public Property FisAlacak As Decimal
        Public Property HazKod As String
    End Class


    ''' <summary>
    ''' Pass True when the form is opened as a picker whose choice the caller reads from Result.
    ''' </summary>
    Sub New(ByVal _FormDialog As Boolean)
        InitializeComponent()
        FormDialog = _FormDialog
    End Sub

    ''' <summary>
    ''' The LEFT JOIN keeps vouchers that have no matching SIRKETLOG row, and ISNULL turns those log
    ''' columns into '' instead of NULL. The join accepts log rows only when record type, subject
    ''' and module all match the enum values placed into the text.
    ''' </summary>
    Sub ListFis()

        Try
            Islemler.Command.CommandText = "select      
            ISNULL(T2.SIRLOGILKKULKOD,'') AS EKLEYEN,
            ISNULL(T2.SIRLOGILKTAR,'') AS EKLEMETARIHI,
            ISNULL(T2.SIRLOGSONKULKOD,'') AS GUNCELLEYEN,
            ISNULL(T2.SIRLOGSONTAR,'') AS GUNCELLEMETARIHI,* from " & Islemler.SirketName & "..MUHFIS WITH(NOLOCK)
LEFT JOIN " & Islemler.SirketName & "..SIRKETLOG T2 WITH(NOLOCK) ON(SIRLOGKYTTIPI='" & Enums.KayitTip.Fis & "' AND SIRLOGKONU='" & Enums.Modul.Muhasebe & "' AND MUHFIS.MUHFISREFNO=T2.SIRLOGKYTREFNO AND T2.SIRLOGMODUL='" & Enums.Moduller.Muhasebe & "')
ORDER BY MUHFISTAR"

            ' Binding a new source changes the focused row, which reloads the line grid through
            ' FocusedRowChanged.
            GridControl2.DataSource = DataFill.Datatable(Islemler.Command)

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The CASE splits MUHHARTUTAR into two columns by MUHHARBATIPI: type 1 goes to BORC and type 2
    ''' to ALACAK. For example, a type 2 line of 150 shows BORC 0 and ALACAK 150, and any other type
    ''' shows 0 in both.
    ''' </summary>
    Sub ListHar(ByVal _RefNo As Integer)
        Try
            Islemler.Command.CommandText = "SELECT *,
case WHEN MUHHARBATIPI=1 THEN MUHHARTUTAR ELSE 0 END AS BORC,
case WHEN MUHHARBATIPI=2 THEN MUHHARTUTAR ELSE 0 END AS ALACAK

FROM " & Islemler.SirketName & "..MUHHAR WITH(NOLOCK)
WHERE MUHHARREFNO= '" & _RefNo & "' ORDER BY MUHHARSIRANO"
            DataFill.View(Islemler.Command, GridControl1)
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Users are bound and grid layouts are registered before ListFis fills the grids, and the
    ''' module lookup is bound last.
    ''' </summary>
    Private Sub FrmListMuhFis_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            KullaniciGetir()

            ' Layouts are stored per user code under the layout path, and each grid view is
            ' registered under this form's Name.
            Dim SaveRestore As New Obredex.Editors.SaveRestore(Islemler.LayoutPath, Islemler.KulKod)
            SaveRestore.EventObject(GridViewFisKalemListesi, Name)
            SaveRestore.EventObject(GridViewFisListesi, Name)

            Dim ListKalem As New Obredex.Views.Grid(GridViewFisKalemListesi)
            Dim List As New Obredex.Views.Grid(GridViewFisListesi)
            ListKalem.ListeAyar(50, False)
            List.ListeAyar(50, False)
            ListFis()

            ' The Moduller enum is turned into a table whose ID column is the value and whose NAME
            ' column is the shown text.
            secmodul.DataSource = con.EnumToDatatable(GetType(Enums.Moduller))
            secmodul.ValueMember = "ID"
            secmodul.DisplayMember = "NAME"

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Sub KullaniciGetir()
        Try
            secKullanici.DataSource = Islemler.DtKullanicilar
            secKullanici.ValueMember = "KULKOD"
            secKullanici.DisplayMember = "KULADI"
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub GridControl2_DoubleClick(sender As Object, e As EventArgs) Handles GridControl2.DoubleClick
        Try
            ' Negative handles are not data rows, for example when the grid is empty, so nothing
            ' happens then.
            If GridViewFisListesi.FocusedRowHandle >= 0 Then
                Dim row As DataRow = GridViewFisListesi.GetDataRow(GridViewFisListesi.FocusedRowHandle)

                ' The cell is turned into a string and then implicitly into an Integer; the
                ' conversion fails if the text is not numeric.
                Dim FisRefNo As Integer = row.Item("MUHFISREFNO").ToString()

                If FormDialog = True Then
                    Result.Add(New IResult With {.FisTar = row.Item("MUHFISTAR"), .FisNo = row.Item("MUHFISNO"), .FisRefNo = FisRefNo, .HazKod = row.Item("MUHFISHAZKOD"), .FisAlacak = row.Item("MUHFISALACAKTOP"), .FisBorc = row.Item("MUHFISBORCTOP"), .FisCinsi = row.Item("MUHFISCINSI"), .FisYevNo = row.Item("MUHFISYEVNO")})
                    ' Setting DialogResult closes a modal form, and Exit Sub keeps the editor from
                    ' also opening.
                    Me.DialogResult = DialogResult.OK
                    Exit Sub
                End If

                Dim Frm As New FrmMuhasebeFis
                ' Eski loads the existing voucher by its reference number before the editor is
                ' shown modally.
                Frm.Eski(FisRefNo)
                Frm.ShowDialog()
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Enter reuses the double-click path and Escape closes the form; any exception here is ignored
    ''' without a message.
    ''' </summary>
    Private Sub GridControl2_KeyDown(sender As Object, e As KeyEventArgs) Handles GridControl2.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                GridControl2_DoubleClick(sender, e)
            End If
            If e.KeyCode = Keys.Escape Then
                Me.Close()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub GridViewFisListesi_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridViewFisListesi.FocusedRowChanged
        Try
            If GridViewFisListesi.FocusedRowHandle >= 0 Then
                ' The string value is implicitly converted to the Integer parameter of ListHar.
                Dim _RefNo = GridViewFisListesi.GetFocusedRowCellValue("MUHFISREFNO").ToString()
                ListHar(_RefNo)
            Else
                ' When no data row is focused, the line grid is cleared so it shows no lines from
                ' a row that is no longer focused.
                GridControl1.DataSource = ""
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnYeniMuhasebeFisi_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnYeniMuhasebeFisi.ItemClick
        Try
            Dim Frm As New FrmMuhFisTipList
            ' The new voucher is created only when the type picker returns OK, using the FisTipNo
            ' of its first Result entry.
            If Frm.ShowDialog() = DialogResult.OK Then
                Dim FrmMuhFis As New FrmMuhasebeFis
                FrmMuhFis.Yeni(Frm.Result(0).FisTipNo, Enums.Moduller.Muhasebe)
                ' Unlike the edit path, the new voucher form opens without blocking this list.
                FrmMuhFis.Show()
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnYeniMuhasebeKarti_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnYeniMuhasebeKarti.ItemClick
        Try
            Dim FrmMuhKart As New FrmMuhasebeKarti
            FrmMuhKart.YeniMuhasebeHesap()
            FrmMuhKart.Show()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnMuhasebeFisiDuzenle_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMuhasebeFisiDuzenle.ItemClick
        Try
            ' Because this runs the double-click handler, in dialog mode the edit button also
            ' returns the row and closes the form.
            GridControl2_DoubleClick(sender, e)
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnYenile_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnYenile.ItemClick
        Try
            ListFis()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnYazdir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnYazdir.ItemClick
        Try
            ' The focused voucher's trimmed reference number is passed to the design list, with
            ' the module set to Muhasebe.
            Dim Frm As New ObredexForms.FrmListDizaynTip(Obredex.Enums.Design.Moduller.Muhasebe, GridViewFisListesi.GetFocusedRowCellValue("MUHFISREFNO").ToString().Trim(), "", "")
            Frm.ShowDialog()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnFisListesiniDisaVer_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFisListesiniDisaVer.ItemClick
        Try
            Dim Frm As New ObredexForms.FrmExport(GridViewFisListesi, "Muhasebe Fiş Listesi")
            Frm.ShowDialog()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnKalemListesiniDisaVer_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKalemListesiniDisaVer.ItemClick
        Try
            Dim Frm As New ObredexForms.FrmExport(GridViewFisKalemListesi, "Muhasebe Fişi Kalem Listesi")
            Frm.ShowDialog()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnKapat_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKapat.ItemClick
        Try
            Me.Close()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub


    Private Sub btnEntegreFisDuzenle_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnEntegreFisDuzenle.ItemClick
        Try
            ' MUHFISKAYNAK names the module the voucher came from; its trimmed text is converted
            ' to the enum. For example, a Kasa value opens FrmKasaFis.
            Dim kaynak As Enums.Moduller = CInt(GridViewFisListesi.GetFocusedRowCellValue("MUHFISKAYNAK").ToString().Trim())
            Dim RefNo As Integer = GridViewFisListesi.GetFocusedRowCellValue("MUHFISREFNO").ToString().Trim()

            ' Each source form receives the voucher reference through Eski_Entegre, with Muhasebe
            ' as the calling module; any other source value, Muhasebe included, opens nothing.
            Select Case kaynak
                Case Enums.Moduller.Banka
                    Dim FrmFin As New ObredexBankaForms.FrmBankaFis
                    FrmFin.Eski_Entegre(RefNo, Enums.Moduller.Muhasebe)
                    FrmFin.Show()
                Case Enums.Moduller.Kasa
                    Dim FrmKas As New ObredexKasaForms.FrmKasaFis
                    FrmKas.Eski_Entegre(RefNo, Enums.Moduller.Muhasebe)
                    FrmKas.Show()
                Case Enums.Moduller.Fatura
                    Dim FrmFat As New ObredexFaturaForms.FrmFatura
                    FrmFat.Eski_Entegre(RefNo, Enums.Moduller.Muhasebe)
                    FrmFat.Show()
                Case Enums.Moduller.Cari
                    Dim FrmCar As New ObredexCariForms.FrmCarFis
                    FrmCar.Eski_Entegre(RefNo, Enums.Moduller.Muhasebe)
                    FrmCar.Show()
            End Select
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The button is enabled only when the row came from Fatura, Cari, Banka or Kasa and the
    ''' matching flag in Islemler.Config(0) is True. For example, a Fatura row with MdlFatura False
    ''' leaves it disabled. When no data row is focused, its state is left as it was.
    ''' </summary>
    Private Sub GridViewFisListesi_SelectionChanged(sender As Object, e As DevExpress.Data.SelectionChangedEventArgs) Handles GridViewFisListesi.SelectionChanged
        Try
            If GridViewFisListesi.FocusedRowHandle >= 0 Then
                Dim kaynak As Integer = GridViewFisListesi.GetFocusedRowCellValue("MUHFISKAYNAK").ToString().Trim()

                ' Disabling first means any source value not handled below leaves the button
                ' disabled.
                btnEntegreFisDuzenle.Enabled = False

                If kaynak = Enums.Moduller.Muhasebe Then
                    btnEntegreFisDuzenle.Enabled = False
                    Exit Sub
                End If

                Select Case kaynak
                    Case Enums.Moduller.Fatura
                        If Islemler.Config(0).MdlFatura = True Then
                            btnEntegreFisDuzenle.Enabled = True
                        Else
                            btnEntegreFisDuzenle.Enabled = False
                        End If

                    Case Enums.Moduller.Cari
                        If Islemler.Config(0).MdlCari = True Then
                            btnEntegreFisDuzenle.Enabled = True
                        Else
                            btnEntegreFisDuzenle.Enabled = False
                        End If

                    Case Enums.Moduller.Banka
                        If Islemler.Config(0).MdlFinansBanka = True Then
                            btnEntegreFisDuzenle.Enabled = True
                        Else
                            btnEntegreFisDuzenle.Enabled = False
                        End If

                    Case Enums.Moduller.Kasa
                        If Islemler.Config(0).MdlFinansKasa = True Then
                            btnEntegreFisDuzenle.Enabled = True
                        Else
                            btnEntegreFisDuzenle.Enabled = False
                        End If

                End Select
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

End Class
