Imports System.Data.SqlClient
Imports ObredexCommon.Obredex.Enums
Imports ObredexCommon.Obredex.Data.Eta.Models

Namespace ObredexCommon.Obredex.Data.Eta.Manage

    ''' <summary>
    ''' Writes and deletes accounting vouchers on the caller's command, so that everything runs
    ''' inside the caller's transaction. SIRKETLOG keeps who created each voucher and when, and
    ''' who changed it last and when.
    ''' </summary>
    Public Class ManageMuhasebe

        Public Class IResult
            Public Property RefNo As Integer
            Public Property EvrakNo As String
        End Class

        Private ReadOnly Cmd As SqlCommand
        Private ReadOnly Master As String
        Private ReadOnly Kullanici As String

        Public Sub New(cmd As SqlCommand, master As String, user As String)
            Me.Cmd = cmd
            Me.Master = master
            Kullanici = user
        End Sub

        Private ReadOnly Property Sirket As String
            Get
                Return Islemler.SirketName
            End Get
        End Property

        ''' <summary>
        ''' The document type of a voucher: a saved voucher's own (RefNo &lt;&gt; 0) when it has one, otherwise the
        ''' default of its voucher type. Accounting voucher types are all in MUHFISTIP, whatever modul.
        ''' </summary>
        Public Function BelgeTur(RefNo As Integer, FisTipNo As Integer, modul As Moduller) As String
            Dim tur As Object = Nothing
            If RefNo <> 0 Then
                tur = Sorgu.Deger(Cmd, "SELECT MUHFISBELTUR FROM " & Sirket & "..MUHFIS WITH(NOLOCK) WHERE MUHFISREFNO=@REFNO", "@REFNO", RefNo)
            End If
            If tur Is Nothing OrElse tur.ToString.Trim = "" Then
                tur = Sorgu.Deger(Cmd, "SELECT MUHFTBELTUR FROM " & Master & "..MUHFISTIP WITH(NOLOCK) WHERE MUHFTNO=@MUHFTNO", "@MUHFTNO", FisTipNo)
            End If
            Return If(tur Is Nothing, "", tur.ToString.Trim)
        End Function

        ''' <summary>
        ''' Writes each header with its lines. Reference number 0 takes the next free one (and an
        ''' empty document number the next one of its voucher type); an existing number replaces
        ''' that voucher. Gives each voucher's reference and document numbers, and leaves them in
        ''' the models as well.
        ''' </summary>
        Public Function InsertMuhasebeFis(list As List(Of ModelMuhasebeGrup.MUHFIS)) As List(Of IResult)
            Dim sonuc As New List(Of IResult)
            Dim simdi As Date = Date.Now
            For Each fis As ModelMuhasebeGrup.MUHFIS In list
                If fis.MUHFISREFNO = 0 Then
                    fis.MUHFISREFNO = CInt(Sorgu.Deger(Cmd, "SELECT ISNULL(MAX(MUHFISREFNO),0)+1 FROM " & Sirket & "..MUHFIS"))
                Else
                    Sil(fis.MUHFISREFNO, False)
                End If
                If If(fis.MUHFISNO, "").Trim = "" Then fis.MUHFISNO = SiradakiEvrakNo(fis.MUHFISCINSI)

                Dim yevNo As Integer = 0
                If If(fis.MUHFISYEVNO, "").Trim <> "" Then yevNo = New Convert().StringToInteger(fis.MUHFISYEVNO)
                Dim borc As Decimal = 0, alacak As Decimal = 0
                For Each har As ModelMuhasebeGrup.MUHHAR In fis.MUHHARLIST
                    har.MUHHARREFNO = fis.MUHFISREFNO
                    ' Every line takes its voucher's date, number and yevmiye number, whatever it held:
                    ' the ledger's periods, "Fiş No" and "Yevmiye No" follow the voucher.
                    har.MUHHARTAR = fis.MUHFISTAR
                    har.MUHHARNO = fis.MUHFISNO
                    har.MUHHARYEVNO = yevNo
                    If har.MUHHARBATIPI = Enums.Eta.Gcflag.Borc Then borc += har.MUHHARTUTAR
                    If har.MUHHARBATIPI = Enums.Eta.Gcflag.Alacak Then alacak += har.MUHHARTUTAR
                    Ekle("MUHHAR", har)
                Next
                Ekle("MUHFIS", fis, "MUHFISYEVNO", yevNo, "MUHFISBORCTOP", borc, "MUHFISALACAKTOP", alacak)
                Logla(fis.MUHFISREFNO, simdi)
                sonuc.Add(New IResult With {.RefNo = fis.MUHFISREFNO, .EvrakNo = fis.MUHFISNO})
            Next
            Return sonuc
        End Function

        ''' <summary>Deletes a voucher: its lines, its header and its log row.</summary>
        Public Sub SilMuhasebeFis(RefNo As Integer)
            Sil(RefNo, True)
        End Sub

        Private Sub Sil(refNo As Integer, logDahil As Boolean)
            Sorgu.Yap(Cmd, "DELETE FROM " & Sirket & "..MUHHAR WHERE MUHHARREFNO=@REFNO", "@REFNO", refNo)
            Sorgu.Yap(Cmd, "DELETE FROM " & Sirket & "..MUHFIS WHERE MUHFISREFNO=@REFNO", "@REFNO", refNo)
            If logDahil Then Sorgu.Yap(Cmd, "DELETE FROM " & Sirket & "..SIRKETLOG" & LogKosul, LogPrm(refNo))
        End Sub

        ' Document numbers are numbers kept as text: the next one is the largest numeric one of
        ' the voucher type plus one (text order would put "9" after "10").
        Private Function SiradakiEvrakNo(fisCinsi As Integer) As String
            Dim dt As DataTable = Sorgu.Tablo(Cmd, "SELECT MUHFISNO FROM " & Sirket & "..MUHFIS WHERE MUHFISCINSI=@CINSI", "@CINSI", fisCinsi)
            Dim enBuyuk As Long = 0
            For Each r As DataRow In dt.Rows
                Dim n As Long
                If Long.TryParse(r(0).ToString.Trim, n) AndAlso n > enBuyuk Then enBuyuk = n
            Next
            Return (enBuyuk + 1).ToString
        End Function

        ' INSERT of a model: one column per property of the same name (lists left out); ek gives
        ' column, value pairs that replace or add values. Strings are never stored as NULL.
        Private Sub Ekle(tablo As String, model As Object, ParamArray ek() As Object)
            Dim degerler As New Dictionary(Of String, Object)
            For Each p As Reflection.PropertyInfo In model.GetType().GetProperties()
                If p.PropertyType.IsGenericType Then Continue For
                degerler(p.Name) = If(p.GetValue(model, Nothing), If(p.PropertyType Is GetType(String), "", Nothing))
            Next
            For i As Integer = 0 To ek.Length - 2 Step 2
                degerler(CStr(ek(i))) = ek(i + 1)
            Next
            Dim prm As New List(Of Object)
            Dim adlar As New List(Of String)
            For Each d In degerler
                adlar.Add("@P" & adlar.Count)
                prm.Add(adlar.Last)
                prm.Add(d.Value)
            Next
            Sorgu.Yap(Cmd, "INSERT INTO " & Sirket & ".." & tablo & " (" & String.Join(",", degerler.Keys) & ") VALUES (" & String.Join(",", adlar) & ")", prm.ToArray)
        End Sub

        Private Const LogKosul As String = " WHERE SIRLOGKYTTIPI=@TIP AND SIRLOGKONU=@KONU AND SIRLOGMODUL=@MODUL AND SIRLOGKYTREFNO=@REFNO"

        Private Function LogPrm(refNo As Integer, ParamArray ek() As Object) As Object()
            Return New Object() {"@TIP", CInt(KayitTip.Fis), "@KONU", CInt(Modul.Muhasebe), "@MODUL", CInt(Moduller.Muhasebe), "@REFNO", refNo}.Concat(ek).ToArray
        End Function

        ' A new voucher gets its log row (creator and last changer are the same); a replaced one
        ' keeps its creator and records the last change.
        Private Sub Logla(refNo As Integer, zaman As Date)
            Dim prm() As Object = LogPrm(refNo, "@KUL", If(Kullanici, ""), "@ZAMAN", zaman)
            If System.Convert.ToInt32(Sorgu.Deger(Cmd, "SELECT COUNT(*) FROM " & Sirket & "..SIRKETLOG" & LogKosul, prm)) = 0 Then
                Sorgu.Yap(Cmd, "INSERT INTO " & Sirket & "..SIRKETLOG (SIRLOGKYTTIPI,SIRLOGKONU,SIRLOGMODUL,SIRLOGKYTREFNO,SIRLOGILKKULKOD,SIRLOGILKTAR,SIRLOGSONKULKOD,SIRLOGSONTAR)" &
                               " VALUES (@TIP,@KONU,@MODUL,@REFNO,@KUL,@ZAMAN,@KUL,@ZAMAN)", prm)
            Else
                Sorgu.Yap(Cmd, "UPDATE " & Sirket & "..SIRKETLOG SET SIRLOGSONKULKOD=@KUL,SIRLOGSONTAR=@ZAMAN" & LogKosul, prm)
            End If
        End Sub

    End Class

End Namespace
