Imports System.Data.SqlClient
Imports ObredexCommon.Obredex.Enums
Imports ObredexCommon.Obredex.Data.Eta.Models

Namespace ObredexCommon.Obredex.Data.Eta.Manage

    ''' <summary>Reads a voucher type's settings from the master database.</summary>
    Public Class ManageFisTip

        ''' <summary>
        ''' Two views of the same MUHFISTIP row: the type's general settings, and its number and
        ''' code.
        ''' </summary>
        Public Class FisTipParam
            Public Property MuhasebeGenel As New MdlFisTip.MuhasebeGenel
            Public Property Muhasebe As New MdlFisTip.Muhasebe
        End Class

        ''' <summary>
        ''' The property is read-only, but its nested objects are filled in place by the
        ''' constructor, so after construction both always hold the row that was read.
        ''' </summary>
        Public ReadOnly Property ParamFisTip As New FisTipParam

        ''' <summary>no: the type number; modul: Muhasebe or MuhasebeModul, whose types are in MUHFISTIP.</summary>
        Public Sub New(cmd As SqlCommand, no As Integer, modul As Moduller, master As String)
            ' Only the two accounting modules are accepted, because only their types are stored in
            ' MUHFISTIP. Any other module throws before a query runs.
            If modul <> Moduller.Muhasebe AndAlso modul <> Moduller.MuhasebeModul Then
                Throw New NotSupportedException(modul.ToString & " Modülünün Fiş Tipleri Burada Okunmaz ...")
            End If
            Dim dt As DataTable = Sorgu.Tablo(cmd, "SELECT MUHFTNO,MUHFTKOD,MUHFTTIP,MUHFTKAYONC FROM " & master & "..MUHFISTIP WITH(NOLOCK) WHERE MUHFTNO=@MUHFTNO",
                                              "@MUHFTNO", no)
            ' An unknown type number throws instead of leaving defaults, so a constructed instance
            ' always carries a real voucher type.
            If dt.Rows.Count = 0 Then Throw New ApplicationException(no & " Nolu Muhasebe Fiş Tipi Bulunamadı ...")
            Dim r As DataRow = dt.Rows(0)
            ' MUHFTNO goes into both objects. For example, no = 3 sets MUHGENFTNO = 3 and MUHFTNO
            ' = 3.
            ParamFisTip.MuhasebeGenel.MUHGENFTNO = CInt(r("MUHFTNO"))
            ParamFisTip.MuhasebeGenel.MUHGENFTTIP = CInt(r("MUHFTTIP"))
            ParamFisTip.MuhasebeGenel.MUHGENFTKAYONC = CInt(r("MUHFTKAYONC"))
            ParamFisTip.Muhasebe.MUHFTNO = CInt(r("MUHFTNO"))
            ParamFisTip.Muhasebe.MUHFTKOD = r("MUHFTKOD").ToString.Trim
        End Sub

    End Class

End Namespace
