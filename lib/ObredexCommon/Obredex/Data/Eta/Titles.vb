Imports System.Data.SqlClient
Imports ObredexCommon.Obredex.Enums

Namespace ObredexCommon.Obredex.Data.Eta

    ''' <summary>Captions of a module's three special-code fields (master OZELKODBASLIK).</summary>
    Public Class Titles

        Public Enum Type
            All
        End Enum

        Public Class Basliklar
            Public Property Saha1 As String
            Public Property Saha2 As String
            Public Property Saha3 As String
        End Class

        Private ReadOnly Cmd As SqlCommand
        ''' <summary>
        ''' Sent as its integer value in the MODUL parameter to select the module's caption row.
        ''' </summary>
        Private ReadOnly Modul As Moduller

        Public Sub New(cmd As SqlCommand, modul As Moduller)
            Me.Cmd = cmd
            Me.Modul = modul
        End Sub

        ''' <summary>The captions; a module without its own captions gets "Özel Kod 1" to "Özel Kod 3".</summary>
        Public Function Islem(tip As Type) As Basliklar
            ' Reads Islemler.MasterName at call time, so the session must be filled before Islem
            ' runs.
            Dim dt As DataTable = Sorgu.Tablo(Cmd, "SELECT SAHA1,SAHA2,SAHA3 FROM " & Islemler.MasterName & "..OZELKODBASLIK WITH(NOLOCK) WHERE MODUL=@MODUL",
                                              "@MODUL", CInt(Modul))
            Dim s(2) As String
            For i As Integer = 0 To 2
                ' Only the first row is used, and columns are taken by position as SAHA1 to SAHA3.
                ' With no row, all three fall to their defaults.
                s(i) = If(dt.Rows.Count > 0, dt.Rows(0)(i).ToString.Trim, "")
                ' Each field falls back on its own. For example, a SAHA2 of only spaces trims to
                ' "" and becomes "Özel Kod 2", while SAHA1 and SAHA3 keep their texts.
                If s(i) = "" Then s(i) = "Özel Kod " & (i + 1)
            Next
            Return New Basliklar With {.Saha1 = s(0), .Saha2 = s(1), .Saha3 = s(2)}
        End Function

    End Class

End Namespace
