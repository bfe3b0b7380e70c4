Imports ObredexCommon
Imports ObredexCommon.Obredex.Data

''' <summary>
''' Lists the accounting voucher types of the master database (MUHFISTIP). Enter or a
''' double-click returns the type number in Result(0).FisTipNo; Escape closes without a result.
''' </summary>
Public Class FrmMuhFisTipList
    Dim Msg As New Obredex.Editors.Messages
    Public Result As New List(Of IResult)

    Public Class IResult
        Public Property FisTipNo As Integer
    End Class

    ''' <summary>
    ''' The list is not filtered: every MUHFISTIP row is loaded once when the form opens, ordered by
    ''' MUHFTNO.
    ''' </summary>
    Private Sub FrmMuhFisTipList_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Islemler.Command is reused across queries, so old parameters are cleared first.
            Islemler.Command.Parameters.Clear()
            ' The table is read from the master database (MasterName), not the company one.
            Islemler.Command.CommandText = "SELECT MUHFTNO, MUHFTKOD, MUHFTBELTUR FROM " & Islemler.MasterName & "..MUHFISTIP WITH(NOLOCK) ORDER BY MUHFTNO"
            GridControl1.DataSource = DataFill.Datatable(Islemler.Command)
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        Try
            ' A negative handle means no data row is focused, so nothing is returned.
            If GridViewFisTip.FocusedRowHandle >= 0 Then
                Result.Add(New IResult With {.FisTipNo = CInt(GridViewFisTip.GetFocusedRowCellValue("MUHFTNO"))})
                ' Setting DialogResult closes the modal form, so callers read Result(0) after
                ' ShowDialog returns OK.
                Me.DialogResult = DialogResult.OK
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub GridControl1_KeyDown(sender As Object, e As KeyEventArgs) Handles GridControl1.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                ' Enter reuses the double-click handler, so both pick the same row.
                GridControl1_DoubleClick(sender, e)
            ElseIf e.KeyCode = Keys.Escape Then
                Me.Close()
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
End Class
