' Saves an accounting voucher from this form and keeps its debit and credit totals current. The
' save handler calls AltTopla to refresh the totals from the lines grid, then checks the header
' fields, the user's level and the balance. It validates each line's account code, asks for
' confirmation, and builds one MUHFIS header whose MUHHARLIST holds the MUHHAR line models.
' ManageMuhasebe inserts them inside a SqlTransaction on the shared Baglan connection. AltTopla
' and Gizle branch on the voucher kind (Mahsup, Tahsil, Tediye), so the totals, the visible
' columns and the save checks follow the same kind. The remaining handlers fill grid cells from
' pick-list dialogs, copy or export rows, and close the form.
Imports System.Data.SqlClient
Imports ObredexCommon
Imports ObredexBankaForms
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraBars


Partial Public Class FrmMuhasebeFis
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    ''' <summary>
    ''' Handles both Kaydet and KaydetYeni, which differ only at the end: after a successful commit,
    ''' KaydetYeni opens the voucher-type picker and starts a new voucher. Each failed check shows a
    ''' message and returns before any transaction is opened.
    ''' </summary>
    Private Sub btnKaydet_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKaydet.ItemClick, btnKaydetYeni.ItemClick
        Try
            ' Must run first because decBorc and decAlacak below are read back from the total
            ' boxes that AltTopla fills. Without it, the Mahsup balance check would compare stale
            ' totals.
            AltTopla()
            GridViewMuhFisKalemleri.FocusedRowHandle = -1
            ' The filters are cleared because DataRowCount and GetDataRow in the loops below walk
            ' only the rows the view currently shows. A filtered-out line would otherwise be
            ' skipped by the account-code check and by the save.
            GridViewMuhFisKalemleri.ClearColumnsFilter()
            GridViewMuhFisKalemleri.ClearFindFilter()
            GridViewMuhFisKalemleri.Focus()
            ' Switches to the header tab so that the Focus calls on header editors in the checks
            ' below land on a visible control.
            XtraTabControl1.SelectedTabPage = tabFisBilgileri
            ' Saving is allowed only when the voucher level is not above the user's level. Empty or
            ' non-numeric text makes CInt throw, and the outer Catch reports it.
            If (CInt(txtMuhFisSevNo.Text) <= Islemler.KulSevNo) Then
            Else
                Msg.Mesaj("Kullanıcı Seviye Hatası ...", True)
                Exit Sub
            End If
            ' Or evaluates both sides. A voucher with no date value or with empty date text stops
            ' here.
            If txtmuhfistar.EditValue Is Nothing Or txtmuhfistar.Text = "" Then
                Msg.Mesaj("Lütfen Fiş Tarihi Giriniz ...", True)
                txtmuhfistar.Focus()
                Exit Sub
            End If
            If txtmuhfisisyeri.Text.Trim = "" Then
                Msg.Mesaj("Lütfen İşyeri Belirtiniz ...", True)
                txtmuhfisisyeri.Focus()
                Exit Sub
            End If
            ' Implicit String-to-Decimal conversion of the totals written by AltTopla. Text that
            ' does not parse throws and is reported by the outer Catch, so nothing is written.
            Dim decBorc As Decimal = txtborctop.Text.Trim
            Dim decAlacak As Decimal = txtalacaktop.Text.Trim
            ' Only Mahsup vouchers must balance. Other types skip the balance check and need a
            ' cash code instead.
            If TipGenel.MUHGENFTTIP = MuhCins.Mahsup Then
                If decAlacak <> decBorc Then
                    Msg.Mesaj("Borç ve Alacak Toplamı Eşit Olmalı ...", True)
                    Exit Sub
                End If
            Else
                If txtmuhfiskasakod.Text.Trim = "" Then
                    Msg.Mesaj("Lütfen Kasa Kodu Belirtiniz ...", True)
                    txtmuhfiskasakod.Focus()
                    Exit Sub
                End If
            End If
            ' Baglan is shared with the rest of the form. It is opened only when closed and is not
            ' closed again here.
            If Baglan.State = ConnectionState.Closed Then Baglan.Open()
            Dim Komut As New SqlCommand
            Komut.Connection = Baglan
            Dim intSayi As Integer = 0
            ' Controls receives Komut before any transaction is attached, so the account-code
            ' checks below run outside the transaction.
            Dim Control As New ObredexCommon.Obredex.Data.Eta.Controls(Komut)
            Dim intRefNo As Integer
            Dim Transaction As SqlTransaction
            ' The first pass only validates. It counts the lines that have an account code and
            ' stops at the first code that Control.Muhasebe rejects, focusing that row. Lines with
            ' an empty code are ignored here and in the build loop.
            For Satir As Integer = 0 To GridViewMuhFisKalemleri.DataRowCount - 1
                Dim DataKartRow As DataRow = GridViewMuhFisKalemleri.GetDataRow(Satir)
                Dim MuhKod As String = DataKartRow("MUHHARMUHKOD").ToString
                If MuhKod <> "" Then
                    intSayi += 1
                    If Control.Muhasebe(MuhKod) = False Then
                        GridViewMuhFisKalemleri.FocusedRowHandle = Satir
                        Exit Sub
                    End If
                End If
            Next
            ' A zero count means no grid line has an account code, so there is nothing to save.
            If intSayi = 0 Then
                Msg.Mesaj("Ekranda Kayıt Edilecek Kalem Bilgisi Bulunamadı ...", True)
                GridViewMuhFisKalemleri.Focus()
                Exit Sub
            End If

            ' Any answer other than OK cancels the save with nothing opened or written.
            If Msg.Sor(Msg.AskSave, False) = DialogResult.OK Then
            Else : Exit Sub
            End If

            ' Empty reference text becomes 0, and the same number goes into the header and every
            ' line. After the insert, the returned RefNo replaces the text, so saving the same
            ' form again sends the stored number.
            intRefNo = If(txtmuhfisrefno.Text.Trim = "", 0, CInt(txtmuhfisrefno.Text.Trim))
            ' The transaction starts only after every check and the confirmation. Komut must carry
            ' it, because SqlClient refuses to run a command on a connection that has a pending
            ' local transaction unless the command is enlisted in it.
            Transaction = Baglan.BeginTransaction
            Komut.Transaction = Transaction
            Try
                ' ManageMuhasebe gets the same Komut, so its statements run inside this
                ' transaction.
                Dim Muhasebe As New Obredex.Data.Eta.Manage.ManageMuhasebe(Komut, Islemler.MasterName, Islemler.KulKod)
                Dim _FIS As New List(Of Obredex.Data.Eta.Models.ModelMuhasebeGrup.MUHFIS)
                Dim _HAR As New List(Of Obredex.Data.Eta.Models.ModelMuhasebeGrup.MUHHAR)
                Dim _Convert As New ObredexCommon.Obredex.Convert
                ' The second pass builds the line models. MUHHARSIRANO is the grid position plus
                ' one, so skipped lines leave gaps. For example, if only rows 0 and 2 have account
                ' codes, they get sequence numbers 1 and 3.
                For Satir As Integer = 0 To GridViewMuhFisKalemleri.DataRowCount - 1
                    Dim DataKartRow As DataRow = GridViewMuhFisKalemleri.GetDataRow(Satir)
                    Dim MuhKod As String = DataKartRow("MUHHARMUHKOD").ToString
                    ' Empty or DBNull cells give an empty string and count as 0. Any other text
                    ' must parse as Decimal, or the whole save rolls back.
                    Dim Borc As Decimal = If(DataKartRow("MUHHARBORC").ToString = "", 0, CType(DataKartRow("MUHHARBORC").ToString, Decimal))
                    Dim Alacak As Decimal = If(DataKartRow("MUHHARALACAK").ToString = "", 0, CType(DataKartRow("MUHHARALACAK").ToString, Decimal))
                    ' A debit above the credit makes a debit line, otherwise it is a credit line. The
                    ' amount is their difference, so the voucher stays balanced. Example: debit 0
                    ' and credit 50 give a credit line with amount 50. Debit 100 and credit 30 give a
                    ' debit line with amount 70.
                    Dim BATip As Obredex.Enums.Eta.Gcflag = If(Borc > Alacak, Obredex.Enums.Eta.Gcflag.Borc, Obredex.Enums.Eta.Gcflag.Alacak)
                    If MuhKod <> "" Then
                        ' MUHHARTUTAR is the absolute difference, so a line with equal debit and
                        ' credit is saved as a credit line with amount 0, because Borc > Alacak is
                        ' false. For example, 40 and 40 gives a credit line of 0. Belge type comes
                        ' from the header, and kind and order come from TipGenel, so every line
                        ' matches the header. The fixed source and transfer flags are 0.
                        _HAR.Add(New Obredex.Data.Eta.Models.ModelMuhasebeGrup.MUHHAR With {
                                 .MUHHARMUHKOD = MuhKod,
                                 .MUHHARSIRANO = Satir + 1,
                                 .MUHHARACIKLAMA = GridViewMuhFisKalemleri.GetRowCellValue(Satir, "MUHHARACIKLAMA").ToString(),
                                 .MUHHARBATIPI = BATip,
                                 .MUHHARTUTAR = Math.Abs(Borc - Alacak),
                                 .MUHHAREVRAKNO = GridViewMuhFisKalemleri.GetRowCellValue(Satir, "MUHHAREVRAKNO").ToString(),
                                 .MUHHAROZELKOD = GridViewMuhFisKalemleri.GetRowCellValue(Satir, "MUHHAROZELKOD").ToString(),
                                 .MUHHARMASMER = GridViewMuhFisKalemleri.GetRowCellValue(Satir, "MUHHARMASMER").ToString(),
                                 .MUHHARACIKLAMA1 = GridViewMuhFisKalemleri.GetRowCellValue(Satir, "MUHHARACIKLAMA1").ToString(),
                                 .MUHHARACIKLAMA2 = GridViewMuhFisKalemleri.GetRowCellValue(Satir, "MUHHARACIKLAMA2").ToString(),
                                 .MUHHARACIKLAMA3 = GridViewMuhFisKalemleri.GetRowCellValue(Satir, "MUHHARACIKLAMA3").ToString(),
                                 .MUHHAREVRAKTAR = _Convert.StringToDate(GridViewMuhFisKalemleri.GetRowCellValue(Satir, "MUHHAREVRAKTAR").ToString()),
                                 .MUHHARVADESİ = _Convert.StringToDate(GridViewMuhFisKalemleri.GetRowCellValue(Satir, "MUHHARVADESİ").ToString()),
                                 .MUHHARBELTUR = txtmuhfisbeltur.Text,
                                 .MUHHARCINSI = TipGenel.MUHGENFTNO,
                                 .MUHHARDOVKOD = GridViewMuhFisKalemleri.GetRowCellValue(Satir, "MUHHARDOVKOD").ToString().Trim,
                                 .MUHHARDOVKUR = _Convert.StringToDecimal(GridViewMuhFisKalemleri.GetRowCellValue(Satir, "MUHHARDOVKUR").ToString().Trim),
                                 .MUHHARDOVTUR = GridViewMuhFisKalemleri.GetRowCellValue(Satir, "MUHHARDOVTUR").ToString().Trim,
                                 .MUHHARDOVTUTAR = _Convert.StringToDecimal(GridViewMuhFisKalemleri.GetRowCellValue(Satir, "MUHHARDOVTUTAR").ToString().Trim),
                                 .MUHHAREKCHAR1 = GridViewMuhFisKalemleri.GetRowCellValue(Satir, "MUHHAREKCHAR1").ToString().Trim,
                                 .MUHHAREKCHAR2 = GridViewMuhFisKalemleri.GetRowCellValue(Satir, "MUHHAREKCHAR2").ToString().Trim,
                                 .MUHHAREKDATE1 = _Convert.StringToDate(GridViewMuhFisKalemleri.GetRowCellValue(Satir, "MUHHAREKDATE1").ToString()),
                                 .MUHHAREKDATE2 = _Convert.StringToDate(GridViewMuhFisKalemleri.GetRowCellValue(Satir, "MUHHAREKDATE2").ToString()),
                                 .MUHHAREKDOVTUT1 = _Convert.StringToDecimal(GridViewMuhFisKalemleri.GetRowCellValue(Satir, "MUHHAREKDOVTUT1").ToString().Trim),
                                 .MUHHAREKDOVTUT2 = _Convert.StringToDecimal(GridViewMuhFisKalemleri.GetRowCellValue(Satir, "MUHHAREKDOVTUT2").ToString().Trim),
                                 .MUHHAREKINT1 = _Convert.StringToInteger(GridViewMuhFisKalemleri.GetRowCellValue(Satir, "MUHHAREKINT1").ToString().Trim),
                                 .MUHHAREKINT2 = _Convert.StringToInteger(GridViewMuhFisKalemleri.GetRowCellValue(Satir, "MUHHAREKINT2").ToString().Trim),
                                 .MUHHAREKMIK1 = _Convert.StringToDecimal(GridViewMuhFisKalemleri.GetRowCellValue(Satir, "MUHHAREKMIK1").ToString().Trim),
                                 .MUHHAREKMIK2 = _Convert.StringToDecimal(GridViewMuhFisKalemleri.GetRowCellValue(Satir, "MUHHAREKMIK2").ToString().Trim),
                                 .MUHHAREKORAN1 = _Convert.StringToDecimal(GridViewMuhFisKalemleri.GetRowCellValue(Satir, "MUHHAREKORAN1").ToString().Trim),
                                 .MUHHAREKORAN2 = _Convert.StringToDecimal(GridViewMuhFisKalemleri.GetRowCellValue(Satir, "MUHHAREKORAN2").ToString().Trim),
                                 .MUHHAREKTUT1 = _Convert.StringToDecimal(GridViewMuhFisKalemleri.GetRowCellValue(Satir, "MUHHAREKTUT1").ToString().Trim),
                                 .MUHHAREKTUT2 = _Convert.StringToDecimal(GridViewMuhFisKalemleri.GetRowCellValue(Satir, "MUHHAREKTUT2").ToString().Trim),
                                 .MUHHARKAYNAK = 0,
                                 .MUHHARMATATEFLAG = _Convert.StringToInteger(GridViewMuhFisKalemleri.GetRowCellValue(Satir, "MUHHARMATATEFLAG").ToString().Trim),
                                 .MUHHARMIKTUT = _Convert.StringToDecimal(GridViewMuhFisKalemleri.GetRowCellValue(Satir, "MUHHARMIKTUT").ToString().Trim),
                                 .MUHHARNO = GridViewMuhFisKalemleri.GetRowCellValue(Satir, "MUHHARNO").ToString().Trim,
                                 .MUHHAROZELFLAG = _Convert.StringToInteger(GridViewMuhFisKalemleri.GetRowCellValue(Satir, "MUHHAROZELFLAG").ToString().Trim),
                                 .MUHHARTAR = _Convert.StringToDate(GridViewMuhFisKalemleri.GetRowCellValue(Satir, "MUHHARTAR").ToString()),
                                 .MUHHARVADEORAN = _Convert.StringToDecimal(GridViewMuhFisKalemleri.GetRowCellValue(Satir, "MUHHARVADEORAN").ToString().Trim),
                                 .MUHHARVADETUTAR = _Convert.StringToDecimal(GridViewMuhFisKalemleri.GetRowCellValue(Satir, "MUHHARVADETUTAR").ToString().Trim),
                                 .MUHHARYEVNO = _Convert.StringToInteger(GridViewMuhFisKalemleri.GetRowCellValue(Satir, "MUHHARYEVNO").ToString().Trim),
                                 .MUHHARREFNO = intRefNo,
                                 .MUHHARKAYITONC = TipGenel.MUHGENFTKAYONC,
                                 .MUHHARTFRSFLAG = 0
                            })

                    End If

                Next

                ' One header is built and carries all lines in MUHHARLIST. MUHFISSAAT takes the
                ' first five characters of the current long time string, so 14:05:33 gives 14:05.
                ' MUHFISDOVKUR uses a direct CType, so empty rate text throws and the transaction
                ' is rolled back.
                _FIS.Add(New Obredex.Data.Eta.Models.ModelMuhasebeGrup.MUHFIS With {
                                .MUHFISREFNO = intRefNo,
                                .MUHFISTAR = _Convert.StringToDate(CType(txtmuhfistar.EditValue, String)),
                                .MUHFISNO = txtmuhfisno.Text.Trim,
                                .MUHFISYEVNO = txtmuhfisyevno.Text.Trim,
                                .MUHFISBELTUR = txtmuhfisbeltur.Text.Trim,
                                .MUHFISOZELKOD1 = txtmuhfisozkod1.Text.Trim,
                                .MUHFISOZELKOD2 = txtmuhfisozkod2.Text.Trim,
                                .MUHFISOZELKOD3 = txtmuhfisozkod3.Text.Trim,
                                .MUHFISDOVTAR = _Convert.StringToDate(txtmuhfisdovtar.Text.Trim),
                                .MUHFISDOVKOD = txtmuhfisdovkod.Text.Trim,
                                .MUHFISDOVKUR = CType(txtmuhfisdovkur.Text.Trim, Decimal),
                                .MUHFISDOVTUR = txtmuhfisdovtur.Text.Trim,
                                .MUHFISHAZKOD = txtmuhfishazkod.Text.Trim,
                                .MUHFISKONTKOD = txtmuhfiskontkod.Text.Trim,
                                .MUHFISONAYKOD = txtmuhfisonaykod.Text.Trim,
                                .MUHFISHAZTAR = _Convert.StringToDate(CType(txtmuhfishaztar.EditValue, String)),
                                .MUHFISKONTTAR = _Convert.StringToDate(CType(txtmuhfiskonttar.EditValue, String)),
                                .MUHFISONAYTAR = _Convert.StringToDate(CType(txtmuhfisonaytar.EditValue, String)),
                                .MUHFISHAZNOT = txtmuhfishaznot.Text.Trim,
                                .MUHFISKONTNOT = txtmuhfiskontnot.Text.Trim,
                                .MUHFISONAYNOT = txtmuhfisonaynot.Text.Trim,
                                .MUHFISSAAT = DateTime.Now.ToLongTimeString.Substring(0, 5),
                                .MUHFISCINSI = TipGenel.MUHGENFTNO,
                                .MUHFISKAYNAK = CType(txtMuhfisModul.EditValue, Integer),
                                .MUHHARLIST = _HAR,
                                .MUHFISSEVNO = txtMuhFisSevNo.Text.Trim,
                                .MUHFISMASMER = txtmuhfismasmer.Text.Trim,
                                .MUHFISISYKOD = txtmuhfisisyeri.Text.Trim,
                                .MUHFISKAYITONC = TipGenel.MUHGENFTKAYONC
                            })

                ' The commit happens only after the insert returns. The first result supplies the
                ' reference and document numbers written back to the form, which makes a later
                ' save of this form carry the stored reference.
                Dim _RESULT As List(Of Obredex.Data.Eta.Manage.ManageMuhasebe.IResult) = Muhasebe.InsertMuhasebeFis(_FIS)
                Transaction.Commit()
                txtmuhfisrefno.Text = _RESULT(0).RefNo
                txtmuhfisno.Text = _RESULT(0).EvrakNo
                txtMuhFisTipi.Text = TipGenel.MUHGENFTNO
                Msg.Mesaj(Msg.Saved, False)
                ' The caption shows the voucher type code and the newly assigned reference number.
                Me.Text = "Muhasebe Fişi (" + TipFis.MUHFTKOD.ToString + ")(" + txtmuhfisrefno.Text.Trim + ")"
                If e.Item.Name = btnKaydetYeni.Name Then
                    Dim Yeni As New FrmMuhFisTipList
                    If Yeni.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                        ' The new voucher uses the first type picked in the dialog. If the dialog
                        ' is cancelled, the saved voucher stays on screen.
                        Me.Yeni(Yeni.Result(0).FisTipNo, Obredex.Enums.Moduller.MuhasebeModul)
                    End If
                End If
                ' Bekle is cleared only when the save, and the optional new-voucher step, finish
                ' without an exception.
                Bekle = False
            Catch ex As Exception
                ' The rollback has its own Try. An exception raised after Commit, for example in
                ' the new-voucher step, makes Rollback throw on a finished transaction, and
                ' swallowing that keeps the original error for Msg.Hata.
                Try
                    Transaction.Rollback()
                Catch ex_ As Exception

                End Try
                Msg.Hata(ex)
            End Try
        Catch ex As Exception
            ' Catches failures before the transaction: the level and total conversions, opening
            ' the connection, and the account-code checks.
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Passes the focused line's account code to UserMuhasebeAlt1.Getir. A negative handle, such as
    ''' the -1 set during save, passes an empty code instead.
    ''' </summary>
    Private Sub GridViewMuhFisKalemleri_FocusedRowObjectChanged(sender As Object, e As FocusedRowObjectChangedEventArgs) Handles GridViewMuhFisKalemleri.FocusedRowObjectChanged
        Try
            Dim MuhKod As String = ""
            If GridViewMuhFisKalemleri.FocusedRowHandle >= 0 Then
                MuhKod = GridViewMuhFisKalemleri.GetFocusedRowCellValue("MUHHARMUHKOD").ToString.Trim
            End If
            UserMuhasebeAlt1.Getir(MuhKod)
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Writes the first selected code from the list dialog into MUHHAROZELKOD of the focused line.
    ''' A cancelled dialog leaves the cell unchanged.
    ''' </summary>
    Private Sub Secozelkod_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles secozelkod.ButtonClick
        Try
            Dim Secim As New ObredexForms.FrmListOzkod(9, ObredexCommon.Obredex.Enums.Moduller.MuhasebeModul)
            If Secim.ShowDialog = DialogResult.OK Then
                GridViewMuhFisKalemleri.SetFocusedRowCellValue("MUHHAROZELKOD", Secim.Result(0).OzKod)
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Writes the first selected code from the list dialog into MUHHARMASMER of the focused line. A
    ''' cancelled dialog leaves the cell unchanged.
    ''' </summary>
    Private Sub Secmasmer_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles secmasmer.ButtonClick
        Try
            Dim Secim As New ObredexForms.FrmListMasMer
            If Secim.ShowDialog = DialogResult.OK Then
                GridViewMuhFisKalemleri.SetFocusedRowCellValue("MUHHARMASMER", Secim.Result(0).MasMerKod)
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub BtnKapat_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnKapat.ItemClick
        Try
            Me.Close()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Sums the debit and credit columns over the data rows, treating blank or DBNull cells as 0,
    ''' and writes both totals. Save depends on these boxes. Any exception is swallowed, which
    ''' leaves the boxes as they were.
    ''' </summary>
    Sub AltTopla()
        Try
            Dim decBorcTop As Decimal = 0
            Dim decAlacakTop As Decimal = 0
            For Satir As Integer = 0 To GridViewMuhFisKalemleri.DataRowCount - 1
                ' A non-blank value that does not parse as Decimal throws out of the loop, so the
                ' totals are not written for that call.
                Dim Borc As Decimal = If(GridViewMuhFisKalemleri.GetRowCellValue(Satir, "MUHHARBORC").ToString.Trim = "", 0, CType(GridViewMuhFisKalemleri.GetRowCellValue(Satir, "MUHHARBORC").ToString, Decimal))
                Dim Alacak As Decimal = If(GridViewMuhFisKalemleri.GetRowCellValue(Satir, "MUHHARALACAK").ToString.Trim = "", 0, CType(GridViewMuhFisKalemleri.GetRowCellValue(Satir, "MUHHARALACAK").ToString, Decimal))

                decBorcTop = decBorcTop + Borc
                decAlacakTop = decAlacakTop + Alacak
            Next
            txtborctop.EditValue = decBorcTop
            txtalacaktop.EditValue = decAlacakTop

            ' For Mahsup the shortfall goes in the opposite column and is coloured red. Debit 500
            ' and credit 300 put 200 into txtalacakfark.
            If TipGenel.MUHGENFTTIP = MuhCins.Mahsup Then

                ' Equal totals clear both difference boxes and reset their colours to white. For
                ' example, 250 and 250 shows 0 and 0.
                If decBorcTop = decAlacakTop Then
                    txtborcfark.EditValue = 0
                    txtalacakfark.EditValue = 0
                    txtborcfark.BackColor = System.Drawing.Color.White
                    txtalacakfark.BackColor = System.Drawing.Color.White

                ElseIf decBorcTop > decAlacakTop Then
                    txtalacakfark.EditValue = decBorcTop - decAlacakTop
                    txtborcfark.EditValue = 0
                    txtalacakfark.BackColor = System.Drawing.Color.IndianRed
                    txtborcfark.BackColor = System.Drawing.Color.White
                ElseIf decBorcTop < decAlacakTop Then
                    txtborcfark.EditValue = decAlacakTop - decBorcTop
                    txtalacakfark.EditValue = 0
                    txtborcfark.BackColor = System.Drawing.Color.IndianRed
                    txtalacakfark.BackColor = System.Drawing.Color.White
                End If
            Else
                ' Kinds other than Mahsup never show a difference. Both total boxes show the
                ' larger sum: debit 500 and credit 0 displays 500 in each box. This is consistent
                ' with save skipping the balance check for these kinds.
                txtalacakfark.EditValue = 0
                txtborcfark.EditValue = 0

                If decBorcTop > decAlacakTop Then
                    txtalacaktop.EditValue = decBorcTop
                ElseIf decBorcTop < decAlacakTop Then
                    txtborctop.EditValue = decAlacakTop
                End If
            End If

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Loads the three user-defined captions for the header's special-code fields, using the
    ''' accounting-module titles read through Islemler.Command.
    ''' </summary>
    Sub BaslikGetir()
        Try
            Dim _Titles As New ObredexCommon.Obredex.Data.Eta.Titles(Islemler.Command, Obredex.Enums.Moduller.MuhasebeModul)
            Dim Basliklar = _Titles.Islem(ObredexCommon.Obredex.Data.Eta.Titles.Type.All)
            lblozkod1.Text = Basliklar.Saha1
            lblozkod2.Text = Basliklar.Saha2
            lblozkod3.Text = Basliklar.Saha3


        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Tahsil hides GridColumn3 and Tediye hides GridColumn4, and both show the cash fields. Mahsup
    ''' shows both columns and leaves the cash fields as they are.
    ''' </summary>
    Sub Gizle(ByVal TipCins As MuhCins)
        ' Any exception here is swallowed, so column and cash-field visibility may stay as it was.
        Try
            If TipCins = MuhCins.Tahsil Then
                GridColumn3.Visible = False
                GridColumn3.OptionsColumn.ShowInCustomizationForm = False
                GridColumn4.Visible = True
                GridColumn4.OptionsColumn.ShowInCustomizationForm = True
                txtmuhfiskasakod.Visible = True
                txtmuhfiskasaacik.Visible = True
                lblKasaKodu.Visible = True
                lblKasaAdi.Visible = True
            ElseIf TipCins = MuhCins.Tediye Then
                GridColumn4.Visible = False
                GridColumn4.OptionsColumn.ShowInCustomizationForm = False
                GridColumn3.Visible = True
                GridColumn3.OptionsColumn.ShowInCustomizationForm = True
                txtmuhfiskasakod.Visible = True
                txtmuhfiskasaacik.Visible = True
                lblKasaKodu.Visible = True
                lblKasaAdi.Visible = True
            ElseIf TipCins = MuhCins.Mahsup Then
                GridColumn4.Visible = True
                GridColumn4.OptionsColumn.ShowInCustomizationForm = True
                GridColumn3.Visible = True
                GridColumn3.OptionsColumn.ShowInCustomizationForm = True
            Else
                txtmuhfiskasakod.Text = ""
                txtmuhfiskasaacik.Text = ""
                txtmuhfiskasakod.Visible = False
                txtmuhfiskasaacik.Visible = False
                lblKasaKodu.Visible = False
                lblKasaAdi.Visible = False
                GridColumn4.Visible = True
                GridColumn4.OptionsColumn.ShowInCustomizationForm = True
                GridColumn3.Visible = True
                GridColumn3.OptionsColumn.ShowInCustomizationForm = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Opens the export dialog for the lines grid, passing the form caption. It has no Handles
    ''' clause, so it runs only if it is attached to an event by other code.
    ''' </summary>
    Private Sub BarButtonItem16_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            Dim Secme As New ObredexForms.FrmExport(GridViewMuhFisKalemleri, Text)
            Secme.ShowDialog()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Duplicates the lines-grid row via the shared helper. Errors are swallowed without a message.
    ''' </summary>
    Private Sub btnKopyala_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKopyala.ItemClick
        Try
            Obredex.Views.Grid.CopyRow(GridViewMuhFisKalemleri)
        Catch ex As Exception

        End Try
    End Sub


End Class
