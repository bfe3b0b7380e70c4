' Prepares the accounting voucher form, either blank for a new voucher of a given type or filled
' from a stored voucher found by reference number. Both paths read the type settings through
' ManageFisTip into TipGenel and TipFis and pass the type to Gizle. They then bind GridControl1 to
' a MUHHAR-shaped table and pad it with blank rows. They apply the grid layout through
' Lay.EventObject, compute totals with AltTopla, and clear Bekle only when they succeed. Database
' work goes through the shared connection Baglan.
Imports DevExpress.XtraEditors
Imports ObredexCommon.Obredex.Data
Imports ObredexCommon.Obredex.Editors
Imports ObredexCommon.Obredex.Enums
Imports ObredexCommon.Obredex.Data.Eta.Manage
Imports ObredexCommon.Obredex.Data.Eta.Models.MdlFisTip
Imports ObredexCommon

Partial Public Class FrmMuhasebeFis
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    ''' <summary>
    ''' Reads the type settings for the Muhasebe module from FisTipNo, resets every header field to
    ''' its default, and leaves the grid with blank lines only.
    ''' </summary>
    Public Sub Yeni(FisTipNo As Integer, Mdl As Moduller)
        Try

            Dim TipFisOku As New ManageFisTip(Islemler.Command, FisTipNo, Moduller.Muhasebe, Islemler.MasterName)
            TipGenel = TipFisOku.ParamFisTip.MuhasebeGenel
            TipFis = TipFisOku.ParamFisTip.Muhasebe
            Text = "Muhasebe Fişi (" + TipFis.MUHFTKOD.ToString + ")"
            Gizle(TipGenel.MUHGENFTTIP)
            ' Because of WHERE 1=0 the query returns columns but no rows, so the grid gets the
            ' MUHHAR structure plus zero-valued debit and credit columns, ready for entry.
            GridControl1.DataSource = DataFill.Datatable(New SqlClient.SqlCommand() With {.Connection = Baglan,
                                                                                     .CommandText = "select *,CAST(0 AS numeric(28,9)) as MUHHARBORC,CAST(0 AS numeric(28,9)) as MUHHARALACAK from " & Islemler.SirketName & "..MUHHAR WHERE 1=0"})


            ' The loop runs from 0 to 100, so it adds 101 empty lines.
            For a As Integer = 0 To 100
                GridViewMuhFisKalemleri.AddNewRow()
            Next
            txtmuhfisrefno.Text = ""
            txtmuhfisaciklama.Text = ""
            txtmuhfisno.Text = ""
            txtmuhfisdovkod.Text = ""
            txtmuhfisdovkur.EditValue = 0D
            txtmuhfisdovtar.EditValue = Islemler.CalismaTarihi
            txtmuhfisdovtur.Text = ""
            txtmuhfisdovtutar.EditValue = 0D
            ' The preparer, control and approval codes default to the values in
            ' Islemler.Ozellikler, not to empty text.
            txtmuhfishazkod.Text = Islemler.Ozellikler.HazKod
            txtmuhfishaznot.Text = ""
            txtmuhfishaztar.EditValue = Nothing
            txtmuhfiskasaacik.Text = ""
            txtmuhfiskasakod.Text = ""
            txtmuhfiskontnot.Text = ""
            txtmuhfiskonttar.EditValue = Nothing
            txtmuhfiskontkod.Text = Islemler.Ozellikler.KontKod
            txtmuhfisodeme.Text = ""
            txtmuhfisonaykod.Text = Islemler.Ozellikler.OnayKod
            txtmuhfisonaynot.Text = ""
            txtmuhfisonaytar.EditValue = Nothing
            txtmuhfisozkod1.Text = ""
            txtmuhfisozkod2.Text = ""
            txtmuhfisozkod3.Text = ""
            txtmuhfistar.EditValue = Islemler.CalismaTarihi
            txtmuhfisyevno.Text = ""

            txtmuhfisdurum.Text = "Yeni Fiş"
            txtMuhFisTipi.Text = "0"
            txtMuhFisSevNo.Text = Islemler.KulSevNo
            txtmuhfisisyeri.Text = Islemler.Ozellikler.IsyeriKodu
            txtmuhfismasmer.Text = Islemler.Ozellikler.MasrafMerkezi
            txtMuhfisModul.EditValue = Moduller.Muhasebe
            ' The connection is closed first if it is open, so Open never fails on an open
            ' connection. It is closed again once BelgeTur has returned.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim Cmd As New SqlClient.SqlCommand With {.Connection = Baglan}

            Dim Muhasebe As New Obredex.Data.Eta.Manage.ManageMuhasebe(Cmd, Islemler.MasterName, Islemler.KulKod)

            ' BelgeTur receives 0 and the general type number. Its result fills the document type
            ' field.
            txtmuhfisbeltur.Text = Muhasebe.BelgeTur(0, TipGenel.MUHGENFTNO, Moduller.Muhasebe)

            If Baglan.State = ConnectionState.Open Then Baglan.Close()

            ' The layout key is the form name plus the voucher type number. Eski uses the same
            ' key, so both share a layout per voucher type.
            Lay.EventObject(GridViewMuhFisKalemleri, Name & TipFis.MUHFTNO)

            AltTopla()
            txtmuhfistar.Focus()

            Focus()
            ' Bekle is cleared only on success. After an exception it keeps its previous value.
            Bekle = False
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the voucher header, type settings, document type and lines for RefNo. If no header row
    ''' exists, it shows a message instead.
    ''' </summary>
    Public Sub Eski(RefNo As Integer)
        Try
            Dim FisCinsi As Integer = 0
            ' The connection is opened only when it is closed. Unlike Yeni, an already open
            ' connection is reused.
            If Baglan.State = ConnectionState.Closed Then Baglan.Open()
            Dim Cmd As New SqlClient.SqlCommand With {.Connection = Baglan}
            Cmd.Parameters.AddWithValue("@RefNo", RefNo.ToString)
            ' NOLOCK lets the read see rows that other transactions have not yet committed.
            Cmd.CommandText = "select TOP 1 * from " & Islemler.SirketName & "..MUHFIS WITH(NOLOCK) WHERE MUHFISREFNO=@RefNo"
            Dim Dr As SqlClient.SqlDataReader = Cmd.ExecuteReader
            If Dr.Read Then
                txtmuhfisrefno.Text = RefNo.ToString.Trim
                ' The stored kind is converted implicitly to Integer. Text that is not numeric
                ' throws and ends in the Catch.
                FisCinsi = Dr("MUHFISCINSI").ToString.Trim

                txtmuhfistar.EditValue = CDate(Dr("MUHFISTAR").ToString.Trim)
                txtmuhfisno.Text = Dr("MUHFISNO").ToString.Trim
                txtmuhfisyevno.Text = Dr("MUHFISYEVNO").ToString.Trim
                txtmuhfisozkod1.Text = Dr("MUHFISOZELKOD1").ToString.Trim
                txtmuhfisozkod2.Text = Dr("MUHFISOZELKOD2").ToString.Trim
                txtmuhfisozkod3.Text = Dr("MUHFISOZELKOD3").ToString.Trim
                txtmuhfisisyeri.Text = Dr("MUHFISISYKOD").ToString.Trim
                txtmuhfismasmer.Text = Dr("MUHFISMASMER").ToString.Trim

                ' A stored 01.01.1900 is treated as no date and shown as an empty string. Any
                ' other date is shown as is. The same rule applies to the preparation, control and
                ' approval dates.
                txtmuhfisdovtar.EditValue = If(CDate(Dr("MUHFISDOVTAR")).ToString("dd.MM.yyyy") = "01.01.1900", "", CDate(Dr("MUHFISDOVTAR")))
                txtmuhfisdovkod.Text = Dr("MUHFISDOVKOD").ToString.Trim
                txtmuhfisdovtur.Text = Dr("MUHFISDOVTUR").ToString.Trim
                txtmuhfisdovkur.Text = Dr("MUHFISDOVKUR").ToString.Trim
                txtmuhfishazkod.Text = Dr("MUHFISHAZKOD").ToString.Trim
                txtmuhfishaztar.EditValue = If(CDate(Dr("MUHFISHAZTAR")).ToString("dd.MM.yyyy") = "01.01.1900", "", CDate(Dr("MUHFISHAZTAR")))
                txtmuhfishaznot.Text = Dr("MUHFISHAZNOT").ToString.Trim
                txtmuhfiskontkod.Text = Dr("MUHFISKONTKOD").ToString.Trim
                txtmuhfiskonttar.EditValue = If(CDate(Dr("MUHFISKONTTAR")).ToString("dd.MM.yyyy") = "01.01.1900", "", CDate(Dr("MUHFISKONTTAR")))
                txtmuhfiskontnot.Text = Dr("MUHFISKONTNOT").ToString.Trim
                txtmuhfisonaykod.Text = Dr("MUHFISONAYKOD").ToString.Trim
                txtmuhfisonaytar.EditValue = If(CDate(Dr("MUHFISONAYTAR")).ToString("dd.MM.yyyy") = "01.01.1900", "", CDate(Dr("MUHFISONAYTAR")))
                txtmuhfisonaynot.Text = Dr("MUHFISONAYNOT").ToString.Trim
                txtMuhfisModul.EditValue = CInt(Dr("MUHFISKAYNAK").ToString())
                txtMuhFisSevNo.Text = CInt(Dr("MUHFISSEVNO").ToString())
                txtMuhFisTipi.Text = CInt(Dr("MUHFISCINSI").ToString())

                ' The type settings come from the stored kind, not from a caller argument, so
                ' Gizle matches the saved voucher.
                Dim TipFisOku As New Obredex.Data.Eta.Manage.ManageFisTip(Islemler.Command, FisCinsi, Obredex.Enums.Moduller.Muhasebe, Islemler.MasterName)
                TipGenel = TipFisOku.ParamFisTip.MuhasebeGenel
                TipFis = TipFisOku.ParamFisTip.Muhasebe
                Gizle(TipGenel.MUHGENFTTIP)
                ' The reader must be closed before Cmd runs again on the same connection. The
                ' connection allows only one open reader at a time.
                Dr.Close()
                ' The document type is taken from the lines. TOP 1 keeps one value even if the
                ' lines hold several.
                Cmd.CommandText = "SELECT TOP 1 MUHHARBELTUR FROM " & Islemler.SirketName & "..MUHHAR WHERE MUHHARREFNO=@RefNo GROUP BY MUHHARBELTUR"
                Dr = Cmd.ExecuteReader
                If Dr.Read Then
                    txtmuhfisbeltur.Text = Dr("MUHHARBELTUR")
                    Dr.Close()
                Else
                    Dr.Close()
                End If

                Text = "Muhasebe Fişi (" & TipFis.MUHFTKOD.ToString & ")" & "(" & txtmuhfisrefno.Text.Trim & ")"

                ' MUHHARTUTAR is split by MUHHARBATIPI: 1 goes to debit and 2 to credit. For
                ' example, an amount of 500 with type 2 gives debit 0 and credit 500. Lines come
                ' in MUHHARSIRANO order.
                Cmd.CommandText = "SELECT *," & vbNewLine &
                "CASE WHEN MUHHARBATIPI=1 THEN MUHHARTUTAR ELSE 0 END AS MUHHARBORC," & vbNewLine &
                "CASE WHEN MUHHARBATIPI=2 THEN MUHHARTUTAR ELSE 0 END AS MUHHARALACAK" & vbNewLine &
                "FROM " & Islemler.SirketName & "..MUHHAR WITH(NOLOCK) WHERE MUHHARREFNO=@RefNo ORDER BY MUHHARSIRANO"
                Dim Sda As New SqlClient.SqlDataAdapter(Cmd)
                Dim Dta As New DataTable
                Sda.Fill(Dta)
                GridControl1.DataSource = Dta
                ' 101 blank lines are added after the stored ones, so 3 stored lines give 104
                ' rows.
                For a As Integer = 0 To 100
                    GridViewMuhFisKalemleri.AddNewRow()
                Next
                GridViewMuhFisKalemleri.FocusedRowHandle = 0
                AltTopla()
                Lay.EventObject(GridViewMuhFisKalemleri, Name & TipFis.MUHFTNO)
                txtmuhfistar.Focus()
            Else
                ' The reader is closed before the message. Bekle is still cleared after this
                ' branch.
                Dr.Close()
                Msg.Mesaj("Fiş Kaydı Bulunamadı ...", True)
            End If
            Bekle = False
        Catch ex As Exception
            ' Closing the connection also closes a reader left open by the failure.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Msg.Hata(ex)
        End Try

    End Sub

End Class
