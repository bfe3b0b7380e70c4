Imports ObredexCommon
Imports ObredexCommon.Obredex.Data

''' <summary>
''' Lists the accounts of MUHHESAP whose code or name contains the text of txtkod ('*' works as a
''' wildcard). In dialog mode Enter or a double-click returns the row in Result; Escape closes.
''' </summary>
Public Class FrmListMuhasebe
    Dim Msg As New Obredex.Editors.Messages
    Public Result As New List(Of IResult)
    Dim FormDialog As Boolean = False

    Public Class IResult
        Public Property HesKod As String
    End Class

    Sub New(ByVal _FormDialog As Boolean)
        InitializeComponent()
        FormDialog = _FormDialog
    End Sub

    Sub Liste()
        Try
            Islemler.Command.Parameters.Clear()
            Islemler.Command.Parameters.AddWithValue("@ARA", "%" & txtkod.Text.Trim.Replace("*", "%") & "%")
            Islemler.Command.CommandText = "SELECT MUHKOD, MUHADI1 FROM " & Islemler.SirketName & "..MUHHESAP WITH(NOLOCK)
WHERE MUHKOD + ' ' + ISNULL(MUHADI1,'') LIKE @ARA ORDER BY MUHKOD"
            GridControl1.DataSource = DataFill.Datatable(Islemler.Command)
            Islemler.Command.Parameters.Clear()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub FrmListMuhasebe_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Liste()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        Try
            If FormDialog AndAlso GridViewMuhasebe.FocusedRowHandle >= 0 Then
                Dim row As DataRow = GridViewMuhasebe.GetDataRow(GridViewMuhasebe.FocusedRowHandle)
                Result.Add(New IResult With {.HesKod = row("MUHKOD").ToString})
                Me.DialogResult = DialogResult.OK
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Enter in the search box lists again and moves to the grid; Enter in the grid picks the row.
    ''' </summary>
    Private Sub Tus_KeyDown(sender As Object, e As KeyEventArgs) Handles GridControl1.KeyDown, txtkod.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                Me.Close()
            ElseIf e.KeyCode = Keys.Enter AndAlso sender Is txtkod Then
                Liste()
                GridControl1.Focus()
            ElseIf e.KeyCode = Keys.Enter Then
                GridControl1_DoubleClick(sender, e)
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
End Class
