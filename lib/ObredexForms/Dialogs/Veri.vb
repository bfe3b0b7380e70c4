Imports System.Data.SqlClient
Imports ObredexCommon

Namespace ObredexForms

    ''' <summary>
    ''' Runs a query with parameters on Islemler.Command for the dialogs and module forms, and
    ''' leaves the shared command without parameters afterwards.
    ''' </summary>
    Friend Module Veri

        Function Tablo(ByVal Sql As String, ByVal ParamArray Parametreler() As SqlParameter) As DataTable
            Islemler.Command.Parameters.Clear()
            Islemler.Command.Parameters.AddRange(Parametreler)
            Islemler.Command.CommandText = Sql
            Try
                Return Obredex.Data.DataFill.Datatable(Islemler.Command)
            Finally
                Islemler.Command.Parameters.Clear()
            End Try
        End Function

    End Module

End Namespace
