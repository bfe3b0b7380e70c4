Imports System.Globalization

Namespace ObredexCommon.Obredex

    ''' <summary>
    ''' Turns enums into lookup tables and grid cell texts into values. Cell texts come from
    ''' values' ToString under the current culture, so they are parsed with it; empty text means
    ''' "no value": 01.01.1900 for dates, 0 for numbers.
    ''' </summary>
    Public Class Convert

        Friend Shared ReadOnly BosTarih As New Date(1900, 1, 1)

        ''' <summary>One row per member: ID (its value) and NAME (its name).</summary>
        Public Function EnumToDatatable(tip As Type) As DataTable
            Dim dt As New DataTable
            dt.Columns.Add("ID", GetType(Integer))
            dt.Columns.Add("NAME", GetType(String))
            For Each deger As Object In [Enum].GetValues(tip)
                dt.Rows.Add(System.Convert.ToInt32(deger), [Enum].GetName(tip, deger))
            Next
            Return dt
        End Function

        Public Function StringToDate(metin As String) As Date
            If String.IsNullOrWhiteSpace(metin) Then Return BosTarih
            Return Date.Parse(metin.Trim, CultureInfo.CurrentCulture)
        End Function

        Public Function StringToDecimal(metin As String) As Decimal
            If String.IsNullOrWhiteSpace(metin) Then Return 0D
            Return Decimal.Parse(metin.Trim, NumberStyles.Any, CultureInfo.CurrentCulture)
        End Function

        Public Function StringToInteger(metin As String) As Integer
            If String.IsNullOrWhiteSpace(metin) Then Return 0
            Return Integer.Parse(metin.Trim, NumberStyles.Any, CultureInfo.CurrentCulture)
        End Function

    End Class

End Namespace
