Imports System.Data.SqlClient
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

Namespace ObredexCommon.Obredex.Data

    ''' <summary>Runs a caller's query and hands its rows to a grid or back as a table.</summary>
    Public Class DataFill

        Public Shared Sub View(cmd As SqlCommand, grid As GridControl)
            grid.DataSource = Datatable(cmd)
        End Sub

        Public Shared Sub View(cmd As SqlCommand, gorunum As GridView)
            gorunum.GridControl.DataSource = Datatable(cmd)
        End Sub

        Public Shared Function Datatable(cmd As SqlCommand) As Global.System.Data.DataTable
            Dim dt As New Global.System.Data.DataTable
            Using da As New SqlDataAdapter(cmd)
                da.Fill(dt)
            End Using
            Return dt
        End Function

    End Class

End Namespace
