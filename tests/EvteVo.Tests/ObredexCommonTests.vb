Imports System.Data.SqlClient
Imports ObredexCommon
Imports ObredexCommon.Obredex.Data.Eta
Imports ObredexCommon.Obredex.Data.Eta.Manage
Imports ObredexCommon.Obredex.Data.Eta.Models
Imports ObredexCommon.Obredex.Enums

''' <summary>ObredexCommon: the rules the voucher save rests on (ManageMuhasebe) and the account code check.</summary>
Public Class ObredexCommonTests
    Inherits Ortam

    ''' <summary>
    ''' Lines are numbered 1, 2, … in argument order by setting MUHHARSIRANO on the passed objects
    ''' themselves, and the header is marked as coming from the accounting module.
    ''' </summary>
    Private Shared Function Fis(RefNo As Integer, Tip As Integer, No As String, Tarih As Date, ParamArray Kalemler() As ModelMuhasebeGrup.MUHHAR) As ModelMuhasebeGrup.MUHFIS
        For i As Integer = 0 To Kalemler.Length - 1
            Kalemler(i).MUHHARSIRANO = i + 1
        Next
        Return New ModelMuhasebeGrup.MUHFIS With {.MUHFISREFNO = RefNo, .MUHFISCINSI = Tip, .MUHFISNO = No, .MUHFISTAR = Tarih,
                                                 .MUHFISKAYNAK = Moduller.MuhasebeModul, .MUHHARLIST = Kalemler.ToList()}
    End Function

    Private Shared Function Har(Kod As String, Taraf As Eta.Gcflag, Tutar As Decimal) As ModelMuhasebeGrup.MUHHAR
        Return New ModelMuhasebeGrup.MUHHAR With {.MUHHARMUHKOD = Kod, .MUHHARBATIPI = Taraf, .MUHHARTUTAR = Tutar}
    End Function

    ''' <summary>Saves as the voucher form does: a new command on the open connection, in a transaction, then commit.</summary>
    Private Shared Function Kaydet(Kullanici As String, ParamArray Fisler() As ModelMuhasebeGrup.MUHFIS) As List(Of ManageMuhasebe.IResult)
        ' The command shares the fixture's open connection; SqlClient requires a command on a
        ' connection with an open transaction to carry that transaction, so it is assigned before
        ' the insert runs.
        Dim Komut As New SqlCommand With {.Connection = Islemler.Command.Connection}
        Komut.Transaction = Komut.Connection.BeginTransaction
        Dim Sonuc = New ManageMuhasebe(Komut, Islemler.MasterName, Kullanici).InsertMuhasebeFis(Fisler.ToList())
        ' Commit comes only after InsertMuhasebeFis has returned its results.
        Komut.Transaction.Commit()
        Return Sonuc
    End Function

    <Fact>
    Public Sub YeniFisSiradakiNumaralariAlir()
        ' Type 1 holds "9" and "10" (text order would give "9" as the largest); type 2 a larger number.
        Sorgu("INSERT INTO $MUHFIS (MUHFISREFNO, MUHFISNO, MUHFISCINSI) VALUES (5, '9', 1)")
        Sorgu("INSERT INTO $MUHFIS (MUHFISREFNO, MUHFISNO, MUHFISCINSI) VALUES (6, '10', 1)")
        Sorgu("INSERT INTO $MUHFIS (MUHFISREFNO, MUHFISNO, MUHFISCINSI) VALUES (7, '50', 2)")
        ' A has an empty number, B its own "T-7" and C a single space; all three are saved in one
        ' call.
        Dim A = Fis(0, 1, "", #2024-03-15#, Har("100", Eta.Gcflag.Borc, 10))
        Dim B = Fis(0, 2, "T-7", #2024-03-15#, Har("100", Eta.Gcflag.Borc, 10))
        Dim C = Fis(0, 1, " ", #2024-03-15#, Har("100", Eta.Gcflag.Borc, 10))
        Dim Sonuc = Kaydet("ADMIN", A, B, C)

        ' RefNos continue from the largest 7 across both types: 8, 9, 10.
        Assert.Equal({8, 9, 10}, Sonuc.Select(Function(s) s.RefNo).ToArray())
        ' Numbers compare numerically within type 1 (10 beats 9), so A gets 11; B keeps its own
        ' text; the blank C counts as empty and gets 12, after A.
        Assert.Equal({"11", "T-7", "12"}, Sonuc.Select(Function(s) s.EvrakNo).ToArray())
        ' The assigned RefNo and number are written back into the passed model C.
        Assert.Equal(10, C.MUHFISREFNO)
        Assert.Equal("12", C.MUHFISNO)
        Dim Satirlar As DataTable = Sorgu("SELECT MUHFISREFNO, MUHFISNO FROM $MUHFIS WHERE MUHFISREFNO > 7 ORDER BY MUHFISREFNO")
        Assert.Equal({"8:11", "9:T-7", "10:12"}, Satirlar.Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString & ":" & r(1).ToString.Trim).ToArray())
        ' The line rows carry the header's new RefNo 10.
        Assert.Equal(10, CInt(Sorgu("SELECT MUHHARREFNO FROM $MUHHAR WHERE MUHHARREFNO = 10").Rows(0)(0)))
    End Sub

    <Fact>
    Public Sub FisToplamKalemTarihiVeKaydiYazilir()
        ' A one second margin on each side lets the log timestamp be checked with InRange.
        Dim Once As Date = Date.Now.AddSeconds(-1)
        Dim Kendi = Har("600", Eta.Gcflag.Alacak, 250.5D)
        ' The line's own date is replaced on save by the header date, as the MUHHARTAR query below
        ' expects.
        Kendi.MUHHARTAR = #2024-03-10#
        Dim RefNo As Integer = Kaydet("ADMIN", Fis(0, 1, "", #2024-03-15#,
            Har("100.01", Eta.Gcflag.Borc, 200.25D), Har("120.01", Eta.Gcflag.Borc, 50.25D), Kendi))(0).RefNo
        Dim Sonra As Date = Date.Now.AddSeconds(1)

        Dim Baslik As DataRow = Sorgu("SELECT MUHFISBORCTOP, MUHFISALACAKTOP FROM $MUHFIS WHERE MUHFISREFNO = " & RefNo).Rows(0)
        ' Debit 200.25 + 50.25 = 250.5 equals the single 250.5 credit, giving both header totals.
        Assert.Equal(250.5D, CDec(Baslik("MUHFISBORCTOP")))
        Assert.Equal(250.5D, CDec(Baslik("MUHFISALACAKTOP")))
        Dim Tarihler As DataTable = Sorgu("SELECT MUHHARTAR FROM $MUHHAR WHERE MUHHARREFNO = " & RefNo & " ORDER BY MUHHARSIRANO")
        Assert.Equal({#2024-03-15#, #2024-03-15#, #2024-03-15#}, Tarihler.Rows.Cast(Of DataRow).Select(Function(r) CDate(r(0))).ToArray())

        Dim Kayit As DataTable = Sorgu("SELECT * FROM $SIRKETLOG WHERE SIRLOGKYTREFNO = " & RefNo)
        Assert.Equal(1, Kayit.Rows.Count)
        Dim Log As DataRow = Kayit.Rows(0)
        Assert.Equal({CInt(KayitTip.Fis), CInt(Modul.Muhasebe), CInt(Moduller.Muhasebe)},
                     {CInt(Log("SIRLOGKYTTIPI")), CInt(Log("SIRLOGKONU")), CInt(Log("SIRLOGMODUL"))})
        Assert.Equal("ADMIN", Log("SIRLOGILKKULKOD").ToString.Trim)
        Assert.Equal("ADMIN", Log("SIRLOGSONKULKOD").ToString.Trim)
        Assert.InRange(CDate(Log("SIRLOGILKTAR")), Once, Sonra)
        ' A new record's first and last log times are equal.
        Assert.Equal(CDate(Log("SIRLOGILKTAR")), CDate(Log("SIRLOGSONTAR")))
    End Sub

    <Fact>
    Public Sub DuzeltilenFisCiftlenmedenYerineYazilir()
        Dim Ilk = Kaydet("ADMIN", Fis(0, 1, "", #2024-03-15#,
            Har("100", Eta.Gcflag.Borc, 100), Har("600", Eta.Gcflag.Alacak, 60), Har("600", Eta.Gcflag.Alacak, 40)))(0)
        Dim IlkLog As DataRow = Sorgu("SELECT SIRLOGILKTAR FROM $SIRKETLOG").Rows(0)
        ' The pause of over a second lets the correction's last log time come out later than the
        ' first.
        Threading.Thread.Sleep(1100)

        ' The lines hold what they were loaded with; the header gets a new date, number and yevmiye number.
        Dim Kalemler() As ModelMuhasebeGrup.MUHHAR = {Har("120", Eta.Gcflag.Borc, 70), Har("320", Eta.Gcflag.Alacak, 70)}
        For Each Kalem In Kalemler
            Kalem.MUHHARTAR = #2024-03-15#
            Kalem.MUHHARNO = Ilk.EvrakNo
            Kalem.MUHHARYEVNO = 11
        Next
        ' Passing the saved RefNo makes the save replace voucher Ilk instead of adding one.
        Dim Yeni = Fis(Ilk.RefNo, 1, "22", #2024-03-16#, Kalemler)
        Yeni.MUHFISYEVNO = "15"
        Dim Duzelt = Kaydet("MEHMET", Yeni)(0)
        Assert.Equal(Ilk.RefNo, Duzelt.RefNo)
        Assert.Equal("22", Duzelt.EvrakNo)

        Dim Baslik As DataTable = Sorgu("SELECT MUHFISTAR, MUHFISBORCTOP, MUHFISALACAKTOP FROM $MUHFIS")
        ' One header remains, now dated 2024-03-16 with totals 70 and 70, and the three old lines
        ' are replaced by the two new ones.
        Assert.Equal(1, Baslik.Rows.Count)
        Assert.Equal(#2024-03-16#, CDate(Baslik.Rows(0)("MUHFISTAR")))
        Assert.Equal(70D, CDec(Baslik.Rows(0)("MUHFISBORCTOP")))
        Assert.Equal(70D, CDec(Baslik.Rows(0)("MUHFISALACAKTOP")))
        Dim Satirlar As DataTable = Sorgu("SELECT MUHHARMUHKOD, MUHHARTAR, MUHHARNO, MUHHARYEVNO FROM $MUHHAR ORDER BY MUHHARSIRANO")
        ' Each line's date, number and yevmiye number are replaced from the header: 2024-03-16,
        ' "22" and 15, not the loaded values.
        Assert.Equal({"120:2024-03-16:22:15", "320:2024-03-16:22:15"}, Satirlar.Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString.Trim & ":" &
            CDate(r(1)).ToString("yyyy-MM-dd") & ":" & r(2).ToString.Trim & ":" & r(3).ToString).ToArray())

        Dim Kayit As DataTable = Sorgu("SELECT * FROM $SIRKETLOG")
        ' The single log row keeps its first user and time and records MEHMET as the last user.
        Assert.Equal(1, Kayit.Rows.Count)
        Dim Log As DataRow = Kayit.Rows(0)
        Assert.Equal("ADMIN", Log("SIRLOGILKKULKOD").ToString.Trim)
        Assert.Equal(CDate(IlkLog("SIRLOGILKTAR")), CDate(Log("SIRLOGILKTAR")))
        Assert.Equal("MEHMET", Log("SIRLOGSONKULKOD").ToString.Trim)
        Assert.True(CDate(Log("SIRLOGSONTAR")) > CDate(Log("SIRLOGILKTAR")))
    End Sub

    <Fact>
    Public Sub MuhasebeKoduBilinmiyorsaKullaniciyaSoylenir()
        Dim Kontrol As New Controls(Islemler.Command)
        ' A known code returns True without a message; an unknown one returns False and shows one
        ' message naming the code.
        Assert.True(Kontrol.Muhasebe("100.01"))
        Assert.Empty(Mesajlar)
        Assert.False(Kontrol.Muhasebe("999"))
        Assert.Equal(1, Mesajlar.Count)
        Assert.Contains("999", Mesajlar(0))
        Assert.Contains("Bulunamadı", Mesajlar(0))
    End Sub

    ''' <summary>Empty cell texts become the stored "no value" (pure functions: no database).</summary>
    Public Class Cevirme
        <Fact>
        Public Sub BosMetinBosDegerVerir()
            Dim Cevir As New ObredexCommon.Obredex.Convert
            ' Empty text maps to 1900-01-01 for dates and to 0 for decimals and integers.
            Assert.Equal(#1900-01-01#, Cevir.StringToDate(""))
            Assert.Equal(0D, Cevir.StringToDecimal(""))
            Assert.Equal(0, Cevir.StringToInteger(""))
        End Sub
    End Class
End Class
