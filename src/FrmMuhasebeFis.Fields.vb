' Header editors of an entry form feed a line grid. Each editor button opens a picker dialog and
' copies the first selected row's code back, and the currency editors can push their value into
' every grid line. Grid edits go from GridViewMuhFisKalemleri_CellValueChanged into YanTopla.
' YanTopla resolves typed MUHHARMUHKOD text against MUHHESAP in the SirketName database and keeps
' MUHHARBORC and MUHHARALACAK exclusive and non-negative before calling AltTopla. YanBekle is
' raised around code-driven writes to MUHHARMUHKOD so they do not re-enter YanTopla; Getir reuses
' the form-level Baglan connection, while YanTopla opens its own from the same connection string.
Imports ObredexCommon
Imports ObredexCommon.Obredex.Editors
Imports ObredexCommon.Obredex.Data.Eta
Imports DevExpress.XtraEditors
Imports ObredexForms
Imports ObredexComponents
Imports ObredexCommon.Islemler
Imports ObredexCommon.Obredex.Convert
Imports ObredexCommon.Obredex.Enums


Partial Public Class FrmMuhasebeFis
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    Public dt As DataTable = New DataTable()
    ''' <summary>
    ''' Used by every handler to show caught exceptions through Hata and to ask OK/cancel questions
    ''' through Sor, whose OK result gates bulk updates and account creation.
    ''' </summary>
    Dim Msg As New Obredex.Editors.Messages
    ''' <summary>
    ''' Getir opens this lazily on first use and leaves it open, while YanTopla only borrows its
    ''' connection string for a separate connection.
    ''' </summary>
    Private Baglan As New SqlClient.SqlConnection(Islemler.Command.Connection.ConnectionString)

    Private Bekle As Boolean = False
    Private Lay As New SaveRestore(Islemler.LayoutPath, Islemler.KulKod)
    ''' <summary>
    ''' Re-entrancy guard: while True, the CellValueChanged handler skips YanTopla, so code that
    ''' writes MUHHARMUHKOD itself sets it just around the write.
    ''' </summary>
    Private YanBekle As Boolean = False

    ''' <summary>
    ''' Binds the module lookup to a table built from the Moduller enum, storing ID and showing
    ''' NAME; it must follow InitializeComponent, which creates the editor.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        txtMuhfisModul.Properties.DataSource = New Obredex.Convert().EnumToDatatable(GetType(Obredex.Enums.Moduller))
        txtMuhfisModul.Properties.ValueMember = "ID"
        txtMuhfisModul.Properties.DisplayMember = "NAME"
    End Sub


    ''' <summary>
    ''' Applies the grid's list settings (passing 50) and edit settings to the line grid, then calls
    ''' BaslikGetir; a failure is shown through Msg.Hata rather than aborting the load.
    ''' </summary>
    Private Sub FrmMuhasebeFis_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        Try
            Dim clsObredexGrid As New Obredex.Views.Grid(GridViewMuhFisKalemleri)
            clsObredexGrid.VeriListeAyar(50)
            clsObredexGrid.EditSettings()
            BaslikGetir()

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub


    ''' <summary>
    ''' The three special-code pickers differ only in the first FrmListOzkod argument (6, 7 or 8)
    ''' under the Muhasebe module; this one trims the chosen OzKod, the other two copy it as
    ''' returned.
    ''' </summary>
    Private Sub Txtmuhfisozkod1_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtmuhfisozkod1.ButtonClick
        Try
            Dim Frm As New FrmListOzkod(6, Moduller.Muhasebe)
            If Frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                txtmuhfisozkod1.Text = Frm.Result.Item(0).OzKod.Trim
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try

    End Sub


    Private Sub Txtmuhfisozkod2_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtmuhfisozkod2.ButtonClick
        Try
            Dim Frm As New FrmListOzkod(7, Moduller.Muhasebe)
            If Frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                txtmuhfisozkod2.Text = Frm.Result.Item(0).OzKod
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub Txtmuhfisozkod3_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtmuhfisozkod3.ButtonClick
        Try
            Dim Frm As New FrmListOzkod(8, Moduller.Muhasebe)
            If Frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                txtmuhfisozkod3.Text = Frm.Result.Item(0).OzKod
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub Txtmuhfisbeltur_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtmuhfisbeltur.ButtonClick
        Try

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves three editors: sender is cast back to whichever ButtonEdit raised the
    ''' click, so the picked SatKod lands in that editor.
    ''' </summary>
    Private Sub Txtmuhfishazkod_ButtonClick(sender As System.Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtmuhfisonaykod.ButtonClick, txtmuhfiskontkod.ButtonClick, txtmuhfishazkod.ButtonClick
        Try
            Dim Frm As New FrmListSatici()
            If Frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                TryCast(sender, ButtonEdit).Text = Frm.Result.Item(0).SatKod
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same pick-and-copy pattern: the list opens with True and the first result's ISYKOD fills the
    ''' editor only on OK.
    ''' </summary>
    Private Sub Txtmuhfisisyeri_ButtonClick(sender As System.Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtmuhfisisyeri.ButtonClick
        Try
            Dim Frm As New FrmListIsyeri(True)
            If Frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                txtmuhfisisyeri.Text = Frm.Result.Item(0).ISYKOD
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub Txtmuhfismasmer_ButtonClick(sender As System.Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtmuhfismasmer.ButtonClick
        Try
            Dim Frm As New FrmListMasMer()
            If Frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                txtmuhfismasmer.Text = Frm.Result.Item(0).MasMerKod
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub Txtmuhfisno_ButtonClick(sender As System.Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtmuhfisno.ButtonClick
        Try
            Dim Frm As New FrmMuhFisTipList()
            If Frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Button 0 picks a currency code from FrmListDovizKod; button 1 hands this editor to Degistir,
    ''' which copies the header code into the MUHHARDOVKOD column of the grid lines.
    ''' </summary>
    Private Sub Txtmuhfisdovkod_ButtonClick(sender As System.Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtmuhfisdovkod.ButtonClick
        Try
            If e.Button.Index = 0 Then
                Dim Frm As New FrmListDovizKod()
                If Frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    txtmuhfisdovkod.Text = Frm.Result.Item(0).DovKod
                End If
            ElseIf e.Button.Index = 1 Then
                Degistir(sender)
            End If

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub


    ''' <summary>
    ''' Chooses the target column, value and prompt wording by the sender's Name, asks once for
    ''' confirmation, then writes the value into every data row whose MUHHARMUHKOD is non-blank,
    ''' leaving empty lines untouched. A blank header editor stops with a message before any prompt,
    ''' and any exception here is swallowed without a message.
    ''' </summary>
    Public Sub Degistir(sender As Object)
        Try
            Dim mesaj As String = ""
            Dim Deger As String = ""
            Dim Kolon As String = ""

            Select Case sender.name
                Case txtmuhfisdovkod.Name
                    ' Or evaluates both sides, so Text is still read when EditValue is Nothing;
                    ' either condition alone blocks the update.
                    If txtmuhfisdovkod.EditValue Is Nothing Or txtmuhfisdovkod.Text = "" Then
                        Msg.Mesaj("Lütfen Döviz Kodu Girişi Sağlayınız ...", True)
                        Exit Sub
                    Else
                        Deger = txtmuhfisdovkod.Text.Trim
                        Kolon = "MUHHARDOVKOD"
                        mesaj = "Döviz Kodlarını"
                    End If
                Case txtmuhfisdovtur.Name
                    If txtmuhfisdovtur.EditValue Is Nothing Or txtmuhfisdovtur.Text = "" Then
                        Msg.Mesaj("Lütfen Döviz Türü Girişi Sağlayınız ...", True)
                        Exit Sub
                    Else
                        Deger = txtmuhfisdovtur.Text.Trim
                        Kolon = "MUHHARDOVTUR"
                        mesaj = "Döviz Türlerini"
                    End If
                Case txtmuhfisdovkur.Name
                    If txtmuhfisdovkur.EditValue Is Nothing Or txtmuhfisdovkur.Text = "" Then
                        Msg.Mesaj("Lütfen Döviz Kuru Girişi Sağlayınız ...", True)
                        Exit Sub
                    Else
                        ' The rate is taken from EditValue rather than the displayed Text and
                        ' converted to String when assigned to Deger.
                        Deger = txtmuhfisdovkur.EditValue
                        Kolon = "MUHHARDOVKUR"
                        mesaj = "Döviz Kurlarını"
                    End If
            End Select
            If Msg.Sor("Tüm " & mesaj & " Değiştirmek İstediğinizden Emin misiniz ...", False) = Windows.Forms.DialogResult.OK Then
                ' Handles 0 to DataRowCount - 1 cover the data rows only, not the new-item row or
                ' group rows.
                For i As Integer = 0 To GridViewMuhFisKalemleri.DataRowCount - 1
                    Dim MuhKod As String = GridViewMuhFisKalemleri.GetRowCellValue(i, "MUHHARMUHKOD").ToString.Trim
                    If MuhKod <> "" Then
                        GridViewMuhFisKalemleri.SetRowCellValue(i, Kolon, Deger)
                    End If
                Next
            End If
        Catch
        End Try
    End Sub

    Private Sub Txtmuhfisdovtur_ButtonClick(sender As System.Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtmuhfisdovtur.ButtonClick
        Try
            ' Button 0 opens the currency type list. Button 1 applies the header type to all lines.
            If e.Button.Index = 0 Then
                Dim Frm As New FrmListDovizTur()
                If Frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    txtmuhfisdovtur.Text = Frm.Result.Item(0).DovTurKod
                End If
            ElseIf e.Button.Index = 1 Then
                Degistir(sender)
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the picked HesKod into the focused row without setting YanBekle, so CellValueChanged
    ''' then runs YanTopla on it exactly as if it had been typed.
    ''' </summary>
    Private Sub Secmuhkod_ButtonClick(sender As System.Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles secmuhkod.ButtonClick
        Try
            Dim Frm As New FrmListMuhasebe(True)
            If Frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                GridViewMuhFisKalemleri.SetFocusedRowCellValue("MUHHARMUHKOD", Frm.Result.Item(0).HesKod)
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Looks up the exact code in MUHHESAP. On a hit it writes the stored, trimmed code back into
    ''' the focused row under YanBekle so no nested lookup starts, then loads UserMuhasebeAlt1 with
    ''' it. On a miss UserMuhasebeAlt1 is loaded with an empty string.
    ''' </summary>
    Public Sub Getir(MuhKod As String)
        Try
            If Baglan.State = ConnectionState.Closed Then Baglan.Open()
            Dim CmdMuh As New SqlClient.SqlCommand("select TOP 1 MUHADI1,MUHKOD from " & SirketName & "..MUHHESAP WITH(NOLOCK) WHERE MUHKOD=@MUHKOD", Baglan)
            ' A Nothing code is sent as an empty string.
            CmdMuh.Parameters.AddWithValue("@MUHKOD", If(MuhKod, ""))
            Dim ReadMuh As SqlClient.SqlDataReader = CmdMuh.ExecuteReader
            If ReadMuh.Read Then
                Dim Adi As String = ReadMuh("MUHADI1").ToString.Trim
                MuhKod = ReadMuh("MUHKOD").ToString.Trim
                ' Both values are copied out first because the reader cannot be read after Close.
                ReadMuh.Close()
                YanBekle = True
                GridViewMuhFisKalemleri.SetFocusedRowCellValue("MUHHARMUHKOD", MuhKod)
                YanBekle = False
                UserMuhasebeAlt1.Getir(MuhKod)
            Else
                UserMuhasebeAlt1.Getir("")
                ReadMuh.Close()
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub


    ''' <summary>
    ''' Reacts to one cell edit by column name. A MUHHARMUHKOD entry is resolved to an account code;
    ''' the two amount columns are kept exclusive. Every path except the new-account branch ends in
    ''' AltTopla.
    ''' </summary>
    Public Sub YanTopla(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs)
        Try
            Dim column As String = e.Column.FieldName
            Dim deger As String = e.Value.ToString
            Bekle = True
            Select Case column
                Case "MUHHARMUHKOD"


                    ' Clearing the code skips the lookup but still falls through to AltTopla.
                    If deger = "" Then

                        Exit Select
                    End If

                    ' A separate connection built from Baglan's string is opened here and closed
                    ' before both normal exits from this case.
                    Dim Baglanlist As New SqlClient.SqlConnection(Baglan.ConnectionString)
                    If Baglanlist.State = ConnectionState.Closed Then Baglanlist.Open()

                    Dim Cmd As New SqlClient.SqlCommand
                    Cmd.Connection = Baglanlist

                    Dim Muhasebe As New Obredex.Data.Eta.Controls(Cmd)
                    Dim MuhKod As String = ""
                    ' Counts accounts whose code followed by name contains the text anywhere, with
                    ' a typed * turned into the SQL % wildcard. Example: typing 12*KASA searches
                    ' with the pattern '%12%KASA%'.
                    Cmd.CommandText = "SELECT COUNT(*) FROM " & SirketName & "..MUHHESAP WITH(NOLOCK) WHERE MUHKOD +'' + MUHADI1 LIKE '%' + @ARA + '%'"
                    Cmd.Parameters.AddWithValue("@ARA", deger.Replace("*", "%"))
                    Dim DrMuh As Integer = Cmd.ExecuteScalar
                    ' Exactly one match is taken directly; zero or several matches go to the
                    ' dialog path below.
                    If DrMuh = 1 Then
                        Cmd.CommandText = "SELECT top 1 MUHKOD FROM " & SirketName & "..MUHHESAP WITH(NOLOCK) WHERE MUHKOD +'' + MUHADI1  LIKE '%' + @ARA + '%'"
                        MuhKod = Cmd.ExecuteScalar
                    Else
                        ' Only plain text without * and with no match offers to create an account.
                        ' On OK the card form opens prefilled with the text, and the method exits
                        ' without the Controls check or AltTopla.
                        If deger.IndexOf("*") = -1 And DrMuh = 0 Then
                            If Msg.Sor(deger & " Nolu Muhasebe Hesabı Bulunamadı." & vbNewLine & "Yeni Hesap Oluşturmak İster misiniz ...", True) = Windows.Forms.DialogResult.OK Then
                                Dim FrmMuh As New FrmMuhasebeKarti()
                                FrmMuh.YeniMuhasebeHesap()
                                FrmMuh.txtmuhkod.Text = deger
                                FrmMuh.ShowDialog()
                                Baglanlist.Close()
                                Exit Sub
                            End If
                        End If
                        ' Reached on decline, on a wildcard entry or on several matches; the list
                        ' opens with the typed text as its filter, and cancelling leaves MuhKod
                        ' empty.
                        Dim Frm As New FrmListMuhasebe(True)
                        Frm.txtkod.Text = deger
                        If Frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                            MuhKod = Frm.Result.Item(0).HesKod
                        End If
                    End If
                    ' Cmd was handed to the Controls instance created above, so @ARA is removed
                    ' before that check runs on it.
                    Cmd.Parameters.Clear()

                    If MuhKod <> "" Then
                        Getir(MuhKod)
                    End If
                    ' If the code found fails the Controls check, the cell is cleared without
                    ' re-triggering the lookup. The editor then reopens on the first visible
                    ' column.
                    If Muhasebe.Muhasebe(MuhKod) = False Then
                        YanBekle = True
                        GridViewMuhFisKalemleri.SetRowCellValue(e.RowHandle, "MUHHARMUHKOD", Nothing)
                        YanBekle = False
                        GridViewMuhFisKalemleri.FocusedColumn = GridViewMuhFisKalemleri.VisibleColumns(0)
                        GridViewMuhFisKalemleri.Focus()
                        GridViewMuhFisKalemleri.ShowEditor()
                    End If
                    Baglanlist.Close()
                    Exit Select
                Case "MUHHARBORC"
                    ' The cell already holds the new value when this event fires, so Borc is the
                    ' amount just entered. A blank cell counts as 0.
                    Dim Borc As Decimal = If(GridViewMuhFisKalemleri.GetRowCellValue(e.RowHandle, "MUHHARBORC").ToString = "", 0, GridViewMuhFisKalemleri.GetRowCellValue(e.RowHandle, "MUHHARBORC").ToString)
                    Dim Alacak As Decimal = If(GridViewMuhFisKalemleri.GetRowCellValue(e.RowHandle, "MUHHARALACAK").ToString = "", 0, GridViewMuhFisKalemleri.GetRowCellValue(e.RowHandle, "MUHHARALACAK").ToString)
                    If deger = "" Then
                        ' A blank entry is treated as 0 so the CDbl test below does not fail.
                        deger = 0
                    End If
                    ' A nonzero entry here zeroes MUHHARALACAK on the same row. For example,
                    ' entering 100 where MUHHARALACAK holds 40 leaves 100 and 0. These writes are
                    ' not guarded by YanBekle, so each re-enters YanTopla for the other column.
                    ' There the written 0 changes nothing but runs AltTopla again.
                    If Not CDbl(deger) = 0 And Not Alacak = 0 Then
                        GridViewMuhFisKalemleri.SetRowCellValue(e.RowHandle, "MUHHARALACAK", 0)
                    End If
                    ' A negative entry is reset to 0, which also re-enters YanTopla with a zero
                    ' value.
                    If Borc < 0 Then
                        GridViewMuhFisKalemleri.SetRowCellValue(e.RowHandle, "MUHHARBORC", 0)
                    End If
                    Exit Select
                ' Mirror of the MUHHARBORC case with the two columns swapped.
                Case "MUHHARALACAK"
                    Dim Alacak As Decimal = If(GridViewMuhFisKalemleri.GetRowCellValue(e.RowHandle, "MUHHARALACAK").ToString = "", 0, GridViewMuhFisKalemleri.GetRowCellValue(e.RowHandle, "MUHHARALACAK").ToString)
                    Dim Borc As Decimal = If(GridViewMuhFisKalemleri.GetRowCellValue(e.RowHandle, "MUHHARBORC").ToString = "", 0, GridViewMuhFisKalemleri.GetRowCellValue(e.RowHandle, "MUHHARBORC").ToString)
                    If deger = "" Then
                        deger = 0
                    End If
                    If Not CDbl(deger) = 0 And Not Borc = 0 Then
                        GridViewMuhFisKalemleri.SetRowCellValue(e.RowHandle, "MUHHARBORC", 0)
                    End If
                    If Alacak < 0 Then
                        GridViewMuhFisKalemleri.SetRowCellValue(e.RowHandle, "MUHHARALACAK", 0)
                    End If
                    Exit Select
            End Select


            ' Totals are recomputed after every handled edit, including edits to columns not
            ' listed above.
            AltTopla()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Entry point for every cell edit; skipped while YanBekle is set, and anything thrown from
    ''' YanTopla is swallowed here.
    ''' </summary>
    Private Sub GridViewMuhFisKalemleri_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridViewMuhFisKalemleri.CellValueChanged
        Try
            If Not YanBekle Then
                YanTopla(sender, e)
            End If
        Catch
        End Try
    End Sub
End Class
