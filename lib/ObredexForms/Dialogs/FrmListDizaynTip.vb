Imports System.Data.SqlClient
Imports System.IO
Imports System.Text
Imports ObredexCommon

Namespace ObredexForms

    ''' <summary>
    ''' Lists the print designs of a module (DIZAYN) and prints a voucher with the one chosen.
    ''' Printing writes the voucher's header (MUHFIS) and lines (MUHHAR), laid out by the design,
    ''' to a UTF-8 text file. Design.Moduller has only accounting, so the voucher tables are those
    ''' of accounting.
    ''' </summary>
    Public Class FrmListDizaynTip
        Dim Msg As New Obredex.Editors.Messages
        Dim Modul As Obredex.Enums.Design.Moduller
        Dim RefNo As String
        Dim Baslik As String
        Dim Dosya As String

        ''' <summary>
        ''' _Baslik, when not empty, heads the printout instead of the design's name; _Dosya, when
        ''' not empty, is the file written instead of one in the temp folder.
        ''' </summary>
        Sub New(ByVal _Modul As Obredex.Enums.Design.Moduller, ByVal _RefNo As String, ByVal _Baslik As String, ByVal _Dosya As String)
            InitializeComponent()
            Modul = _Modul
            RefNo = _RefNo
            Baslik = _Baslik
            Dosya = _Dosya
        End Sub

        Private Sub FrmListDizaynTip_Load(sender As Object, e As EventArgs) Handles MyBase.Load
            Try
                GridControl1.DataSource = Veri.Tablo("SELECT DIZNO, DIZADI FROM " & Islemler.SirketName & "..DIZAYN WITH(NOLOCK) WHERE DIZMODUL=@Modul ORDER BY DIZNO",
                                                      New SqlParameter("@Modul", CInt(Modul)))
            Catch ex As Exception
                Msg.Hata(ex)
            End Try
        End Sub

        Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
            Try
                Sec()
            Catch ex As Exception
                Msg.Hata(ex)
            End Try
        End Sub

        Private Sub FrmListDizaynTip_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
            Try
                If e.KeyCode = Keys.Enter Then Sec()
                If e.KeyCode = Keys.Escape Then Close()
            Catch ex As Exception
                Msg.Hata(ex)
            End Try
        End Sub

        Sub Sec()
            If GridViewDizayn.FocusedRowHandle < 0 Then Exit Sub
            Dim Yazilan As String = Yazdir(CInt(GridViewDizayn.GetFocusedRowCellValue("DIZNO")))
            If Yazilan = "" Then Exit Sub
            Msg.Mesaj("Fiş Yazdırıldı : " & Yazilan, False)
            DialogResult = DialogResult.OK
        End Sub

        ''' <summary>
        ''' Prints the voucher with design DizNo and returns the file written ("" when the voucher
        ''' or the design is not found, after saying so). DIZBASLIK lists header fields as
        ''' FIELD=Caption separated by ';', printed one a line; DIZKALEM lists line fields as
        ''' FIELD=Caption:Width, printed as columns (numbers on the right). BORC and ALACAK are the
        ''' line's debit and credit.
        ''' </summary>
        Public Function Yazdir(ByVal DizNo As Integer) As String
            Dim Dizayn As DataTable = Veri.Tablo("SELECT TOP 1 * FROM " & Islemler.SirketName & "..DIZAYN WITH(NOLOCK) WHERE DIZNO=@DizNo AND DIZMODUL=@Modul",
                                                  New SqlParameter("@DizNo", DizNo), New SqlParameter("@Modul", CInt(Modul)))
            If Dizayn.Rows.Count = 0 Then
                Msg.Mesaj("Dizayn Bulunamadı ...", True)
                Return ""
            End If
            Dim Fis As DataTable = Veri.Tablo("SELECT TOP 1 * FROM " & Islemler.SirketName & "..MUHFIS WITH(NOLOCK) WHERE MUHFISREFNO=@RefNo",
                                               New SqlParameter("@RefNo", CInt(RefNo)))
            If Fis.Rows.Count = 0 Then
                Msg.Mesaj("Fiş Kaydı Bulunamadı ...", True)
                Return ""
            End If
            Dim Kalem As DataTable = Veri.Tablo("SELECT *,
CASE WHEN MUHHARBATIPI=1 THEN MUHHARTUTAR ELSE 0 END AS BORC,
CASE WHEN MUHHARBATIPI=2 THEN MUHHARTUTAR ELSE 0 END AS ALACAK
FROM " & Islemler.SirketName & "..MUHHAR WITH(NOLOCK) WHERE MUHHARREFNO=@RefNo ORDER BY MUHHARSIRANO", New SqlParameter("@RefNo", CInt(RefNo)))

            Dim D As DataRow = Dizayn.Rows(0)
            Dim Cikti As New StringBuilder
            Cikti.AppendLine(If(Baslik <> "", Baslik, D("DIZADI").ToString.Trim))
            Cikti.AppendLine()
            For Each Tanim As String In D("DIZBASLIK").ToString.Split({";"c}, StringSplitOptions.RemoveEmptyEntries)
                Dim p() As String = Tanim.Split("="c)
                Cikti.AppendLine(p(1).PadRight(20) & ": " & Bicim(Fis.Rows(0)(p(0).Trim)))
            Next
            Cikti.AppendLine()
            Dim Kolonlar As List(Of String()) = D("DIZKALEM").ToString.Split({";"c}, StringSplitOptions.RemoveEmptyEntries).Select(Function(t) t.Split("="c, ":"c)).ToList
            Cikti.AppendLine(String.Join(" ", Kolonlar.Select(Function(k) Hucre(k(1), CInt(k(2)), False))))
            Cikti.AppendLine(New String("-"c, Kolonlar.Sum(Function(k) CInt(k(2)) + 1)))
            For Each Row As DataRow In Kalem.Rows
                Cikti.AppendLine(String.Join(" ", Kolonlar.Select(Function(k) Hucre(Bicim(Row(k(0).Trim)), CInt(k(2)), Not TypeOf Row(k(0).Trim) Is String AndAlso IsNumeric(Row(k(0).Trim))))))
            Next

            Dim Yol As String = If(Dosya <> "", Dosya, Path.Combine(Path.GetTempPath, Modul.ToString & "Fis_" & RefNo & "_" & DizNo & ".txt"))
            File.WriteAllText(Yol, Cikti.ToString, New UTF8Encoding(True))
            Return Yol
        End Function

        Shared Function Bicim(ByVal Deger As Object) As String
            If IsDBNull(Deger) Then Return ""
            If TypeOf Deger Is Date Then Return CDate(Deger).ToString("dd.MM.yyyy")
            If TypeOf Deger Is Decimal OrElse TypeOf Deger Is Double Then Return CDec(Deger).ToString("N2")
            Return Deger.ToString.Trim.Replace(vbCr, " ").Replace(vbLf, " ").Replace(vbTab, " ")
        End Function

        Shared Function Hucre(ByVal Metin As String, ByVal Genislik As Integer, ByVal Sag As Boolean) As String
            If Metin.Length > Genislik Then Return Metin.Substring(0, Genislik)
            Return If(Sag, Metin.PadLeft(Genislik), Metin.PadRight(Genislik))
        End Function

    End Class

End Namespace
