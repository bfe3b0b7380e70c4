Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Columns
Imports ObredexCommon

Namespace ObredexForms

    ''' <summary>
    ''' The plain voucher form shared by the bank, cash, invoice and current-account modules: it
    ''' shows, read-only, the module voucher that produced an accounting voucher. The header table
    ''' has the columns {FisOnEk}REFNO, NO, TAR, KOD, ACIKLAMA and MUHREFNO (the accounting
    ''' voucher's MUHFISREFNO); the line table has {HarOnEk}REFNO and SIRANO plus the module's own
    ''' fields, shown as they come.
    ''' </summary>
    Public Class FrmEntegreFis
        Dim Msg As New Obredex.Editors.Messages
        ReadOnly Baslik, FisTablo, HarTablo, FisOnEk, HarOnEk As String

        Shared ReadOnly Basliklar As New Dictionary(Of String, String) From {
            {"SIRANO", "Sıra"}, {"KOD", "Hesap Kodu"}, {"STOKKOD", "Stok Kodu"}, {"ACIKLAMA", "Açıklama"}, {"BORC", "Borç"},
            {"ALACAK", "Alacak"}, {"MIKTAR", "Miktar"}, {"FIYAT", "Fiyat"}, {"TUTAR", "Tutar"}}

        Protected Sub New(ByVal _Baslik As String, ByVal _KodBaslik As String, ByVal _FisTablo As String, ByVal _HarTablo As String, ByVal _FisOnEk As String, ByVal _HarOnEk As String)
            InitializeComponent()
            Baslik = _Baslik
            FisTablo = _FisTablo
            HarTablo = _HarTablo
            FisOnEk = _FisOnEk
            HarOnEk = _HarOnEk
            Text = _Baslik
            lblKod.Text = _KodBaslik
        End Sub

        ''' <summary>
        ''' Loads the voucher whose accounting reference is MuhRefNo. Modul names the calling module;
        ''' the form saves nothing whoever calls it.
        ''' </summary>
        Public Sub Eski_Entegre(ByVal MuhRefNo As Integer, ByVal Modul As Obredex.Enums.Moduller)
            Try
                Dim Fis As DataTable = Veri.Tablo("SELECT TOP 1 * FROM " & Islemler.SirketName & ".." & FisTablo & " WITH(NOLOCK) WHERE " & FisOnEk & "MUHREFNO=@MuhRefNo",
                                                   New SqlParameter("@MuhRefNo", MuhRefNo))
                If Fis.Rows.Count = 0 Then
                    Msg.Mesaj("Fiş Kaydı Bulunamadı ...", True)
                    Exit Sub
                End If
                Dim Row As DataRow = Fis.Rows(0)
                txtRefNo.Text = Row(FisOnEk & "REFNO").ToString.Trim
                txtFisNo.Text = Row(FisOnEk & "NO").ToString.Trim
                txtTarih.EditValue = If(IsDBNull(Row(FisOnEk & "TAR")), Nothing, Row(FisOnEk & "TAR"))
                txtKod.Text = Row(FisOnEk & "KOD").ToString.Trim
                txtAciklama.Text = Row(FisOnEk & "ACIKLAMA").ToString.Trim
                txtMuhRefNo.Text = MuhRefNo.ToString
                Text = Baslik & " (" & txtRefNo.Text & ")"

                Dim Kalemler As DataTable = Veri.Tablo("SELECT * FROM " & Islemler.SirketName & ".." & HarTablo & " WITH(NOLOCK) WHERE " & HarOnEk & "REFNO=@RefNo ORDER BY " & HarOnEk & "SIRANO",
                                                      New SqlParameter("@RefNo", Row(FisOnEk & "REFNO")))
                GridControl1.DataSource = Kalemler
                GridViewKalemler.PopulateColumns()
                For Each Kolon As GridColumn In GridViewKalemler.Columns
                    Dim Ad As String = Kolon.FieldName.Substring(HarOnEk.Length)
                    If Kalemler.Columns(Kolon.FieldName).DataType Is GetType(Decimal) Then
                        Kolon.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
                        Kolon.DisplayFormat.FormatString = "n2"
                    End If
                    If Basliklar.ContainsKey(Ad) Then Kolon.Caption = Basliklar(Ad)
                    If Ad = "REFNO" Then Kolon.Visible = False
                Next
            Catch ex As Exception
                Msg.Hata(ex)
            End Try
        End Sub

        Private Sub FrmEntegreFis_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
            Try
                If e.KeyCode = Keys.Escape Then Close()
            Catch ex As Exception
                Msg.Hata(ex)
            End Try
        End Sub

    End Class

End Namespace
