Imports System.Data.SqlClient

Namespace ObredexCommon.Obredex.Data

    ''' <summary>
    ''' Runs one statement on a caller's command (its connection and transaction) and then gives
    ''' the command back its own text and parameters, so callers that reuse it still work.
    ''' Parameters come as name, value pairs; Nothing goes as NULL.
    ''' </summary>
    Friend Module Sorgu

        Function Tablo(cmd As SqlCommand, sql As String, ParamArray prm() As Object) As DataTable
            Return Calistir(cmd, sql, prm, Function() DataFill.Datatable(cmd))
        End Function

        ''' <summary>The first column of the first row, or Nothing when there is no row.</summary>
        Function Deger(cmd As SqlCommand, sql As String, ParamArray prm() As Object) As Object
            Return Calistir(cmd, sql, prm, Function() cmd.ExecuteScalar())
        End Function

        Sub Yap(cmd As SqlCommand, sql As String, ParamArray prm() As Object)
            Calistir(cmd, sql, prm, Function() cmd.ExecuteNonQuery())
        End Sub

        Private Function Calistir(Of T)(cmd As SqlCommand, sql As String, prm() As Object, islem As Func(Of T)) As T
            Dim eskiMetin As String = cmd.CommandText
            Dim eskiPrm As New List(Of SqlParameter)(cmd.Parameters.Cast(Of SqlParameter)())
            cmd.Parameters.Clear()
            Try
                cmd.CommandText = sql
                For i As Integer = 0 To prm.Length - 2 Step 2
                    cmd.Parameters.AddWithValue(CStr(prm(i)), If(prm(i + 1), DBNull.Value))
                Next
                Return islem()
            Finally
                cmd.Parameters.Clear()
                For Each p As SqlParameter In eskiPrm
                    cmd.Parameters.Add(p)
                Next
                cmd.CommandText = eskiMetin
            End Try
        End Function

    End Module

End Namespace
