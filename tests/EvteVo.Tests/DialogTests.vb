Imports System.IO
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports ObredexCommon
Imports ObredexCommon.Obredex.Enums

''' <summary>ObredexForms' dialogs and module voucher forms (lib/ObredexForms/Dialogs, Modules).</summary>
Public Class DialogTests
    Inherits Ortam

    ''' <summary>
    ''' The grid is added to Host's controls, so Host must outlive the view; the two captions are
    ''' set so the export's header line can be checked against the caption text.
    ''' </summary>
    Private Shared Function Izgara(Host As Form, Tablo As DataTable) As GridView
        Dim Grid As New GridControl, View As New GridView
        Grid.MainView = View
        View.GridControl = Grid
        Host.Controls.Add(Grid)
        Grid.DataSource = Tablo
        View.PopulateColumns()
        View.Columns("MUHHARMUHKOD").Caption = "Hesap Kodu"
        View.Columns("MUHHARBORC").Caption = "Borç"
        Return View
    End Function

    ''' <summary>
    ''' Controls.Find searches nested containers and the first match is taken, so a missing control
    ''' name fails with an index error rather than an assertion.
    ''' </summary>
    Private Shared Function Alan(Frm As Form, Ad As String) As String
        Return Frm.Controls.Find(Ad, True)(0).Text
    End Function

    <Fact>
    Public Sub DisaVerilenSatirlarGeriAlinir()
        ' The description holds a semicolon, doubled quotes and a comma, so both the .txt and the
        ' .csv round trip must quote or escape them to keep the row in one piece.
        Sorgu("INSERT INTO $MUHHAR (MUHHARREFNO, MUHHARSIRANO, MUHHARMUHKOD, MUHHARTAR, MUHHARBATIPI, MUHHARTUTAR, MUHHARACIKLAMA) VALUES (5, 1, '100.01', '2024-03-05', 1, 150.25, 'Kasa; ""tırnak"", virgül')")
        ' MUHHARTAR is left out of this row, so the round trip must also carry a null date.
        Sorgu("INSERT INTO $MUHHAR (MUHHARREFNO, MUHHARSIRANO, MUHHARMUHKOD, MUHHARBATIPI, MUHHARTUTAR, MUHHARACIKLAMA) VALUES (5, 2, '120.01', 2, 150.25, 'Alıcı')")
        ' MUHHARBORC is a computed column: the debit row (type 1) gives 150.25, the credit row
        ' gives 0.
        Dim Kaynak As DataTable = Sorgu("SELECT *, CASE WHEN MUHHARBATIPI=1 THEN MUHHARTUTAR ELSE 0 END AS MUHHARBORC FROM $MUHHAR ORDER BY MUHHARSIRANO")
        Using Host As New Form
            Dim View1 As GridView = Izgara(Host, Kaynak)
            ' A hidden column is not expected back, which is why the comparison below expects
            ' DBNull for MUHHAREKCHAR1.
            View1.Columns("MUHHAREKCHAR1").Visible = False
            For Each Uzanti As String In {".txt", ".csv"}
                Dim Dosya As String = Path.Combine(Klasor, "kalemler" & Uzanti)
                Call New ObredexForms.FrmExport(View1, "Kalemler").DisaVer(Dosya)
                Assert.StartsWith("MUHHARREFNO", File.ReadAllLines(Dosya)(0))
                Assert.Contains("Hesap Kodu", File.ReadAllLines(Dosya)(0))

                ' Clone copies the columns and their types without rows, so the import lands in an
                ' empty table shaped like the source.
                Dim Hedef As DataTable = Kaynak.Clone
                Dim View2 As GridView = Izgara(Host, Hedef)
                ' DisardanAl returns how many rows it read; both rows of the file must arrive.
                Assert.Equal(2, New ObredexForms.FrmImports(View2, Moduller.Muhasebe).DisardanAl(Dosya))
                Assert.Equal(2, View2.DataRowCount)
                For r As Integer = 0 To 1
                    For Each Kolon As DataColumn In Kaynak.Columns
                        Dim Beklenen As Object = If(Kolon.ColumnName = "MUHHAREKCHAR1", DBNull.Value, Kaynak.Rows(r)(Kolon))
                        Dim Gelen As Object = Hedef.Rows(r)(Kolon.ColumnName)
                        ' Decimals are compared after CDec so that a value read back as another
                        ' numeric type still matches.
                        If TypeOf Beklenen Is Decimal Then
                            Assert.Equal(CDec(Beklenen), CDec(Gelen))
                        Else
                            Assert.Equal(Beklenen, Gelen)
                        End If
                    Next
                Next
            Next
        End Using
    End Sub

    <Fact>
    Public Sub BankaFisiMuhasebeFisindenAcilir()
        ' Accounting voucher 7 is the one bank voucher 3 points to through BNKFISMUHREFNO.
        Sorgu("INSERT INTO $MUHFIS (MUHFISREFNO, MUHFISTAR, MUHFISNO, MUHFISKAYNAK) VALUES (7, '2024-03-05', 'M0007', 3)")
        Sorgu("INSERT INTO $BANKAFIS (BNKFISREFNO, BNKFISNO, BNKFISTAR, BNKFISKOD, BNKFISACIKLAMA, BNKFISMUHREFNO) VALUES (3, 'B0003', '2024-03-05', 'BNK01', 'Havale', 7)")
        Sorgu("INSERT INTO $BANKAHAR (BNKHARREFNO, BNKHARSIRANO, BNKHARKOD, BNKHARACIKLAMA, BNKHARBORC, BNKHARALACAK) VALUES (3, 1, '120.01', 'Tahsilat', 0, 150.5)")
        Sorgu("INSERT INTO $BANKAHAR (BNKHARREFNO, BNKHARSIRANO, BNKHARKOD, BNKHARACIKLAMA, BNKHARBORC, BNKHARALACAK) VALUES (3, 2, '320.01', 'Masraf', 2.5, 0)")

        Dim Frm As New ObredexBankaForms.FrmBankaFis
        ' The form is opened by the accounting voucher's number, 7, and must find bank voucher 3
        ' through the link.
        Frm.Eski_Entegre(7, Moduller.Muhasebe)
        Frm.Show()
        ' DoEvents lets the handlers queued by Show run before the fields are read.
        Application.DoEvents()
        Assert.Empty(Mesajlar)
        Assert.Equal("3", Alan(Frm, "txtRefNo"))
        Assert.Equal("B0003", Alan(Frm, "txtFisNo"))
        Assert.Equal("BNK01", Alan(Frm, "txtKod"))
        Assert.Equal("Havale", Alan(Frm, "txtAciklama"))
        Dim Kalemler = CType(CType(Frm.Controls.Find("GridControl1", True)(0), GridControl).MainView, GridView)
        Assert.Equal(2, Kalemler.DataRowCount)
        Assert.Equal("Masraf", Kalemler.GetRowCellValue(1, "BNKHARACIKLAMA").ToString)
        Assert.Equal(150.5D, CDec(Kalemler.GetRowCellValue(0, "BNKHARALACAK")))

        ' A voucher of another module has no bank voucher behind it.
        Call New ObredexBankaForms.FrmBankaFis().Eski_Entegre(8, Moduller.Muhasebe)
        ' The not-found path must add exactly this one message, since the list was empty before
        ' the call.
        Assert.Equal({"Fiş Kaydı Bulunamadı ..."}, Mesajlar)
    End Sub
End Class
