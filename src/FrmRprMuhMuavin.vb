' Shows ledger rows from MUHHAR for one code in a grid, with a running BAKIYE column, and binds
' the same rows to a pivot grid. getir then fills the header boxes with the account's name and
' summed totals. The code comes from the constructor argument or from a picker dialog. Toggling
' chkalthesap reruns the whole load, and any change to txtbakiye recolours that box.
Imports System.Data.SqlClient
Imports ObredexCommon
Imports DevExpress.XtraEditors
Imports ObredexComponents
Imports ObredexForms
Imports ObredexCommon.Obredex.Data

Public Class FrmRprMuhMuavin
    ''' <summary>
    ''' Set once in the constructor, from the argument or from the first picked row. Every query
    ''' filters on it.
    ''' </summary>
    Dim muhkod As String
    Dim Msg As New ObredexCommon.Obredex.Editors.Messages

    Sub New(ByVal fmuhkod As String)
        ' Bu çağrı Windows Form Tasarımcısı için gereklidir.
        InitializeComponent()

        ' InitializeComponent() çağrısından sonra başlatma kodunuzu ekleyin.

        muhkod = fmuhkod

        ' With no code passed, a picker supplies one. Cancelling calls Close before the form is
        ' ever shown.
        If muhkod = "" Then
            Dim frm As New FrmListMuhasebe(True)
            If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                muhkod = frm.Result(0).HesKod.Trim
            Else
                Me.Close()
            End If
        End If

    End Sub

    Private Sub FrmRprMuhMuavin_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try
            ' Checked means a prefix match, so code "120" also returns rows whose code starts with
            ' "120". Unchecked requires an exact match. MUHHARBATIPI 1 goes to BORC, 2 to ALACAK,
            ' and any other value to neither.
            If chkalthesap.Checked = True Then
                Islemler.Command.CommandText = "select *,CONVERT(varchar(7),MUHHARTAR ,111) AS DONEM,
case WHEN MUHHARBATIPI=1 THEN MUHHARTUTAR ELSE 0 END BORC,case WHEN MUHHARBATIPI=2 THEN MUHHARTUTAR ELSE 0 END ALACAK,
CAST(0 AS NUMERIC(28,2)) AS BAKIYE FROM " & Islemler.SirketName & "..MUHHAR WHERE MUHHARMUHKOD 
LIKE '" & Replace(muhkod, "'", "''") & "' + '%' ORDER BY MUHHARTAR,MUHHARREFNO"

            Else
                Islemler.Command.CommandText = "select *,CONVERT(varchar(7),MUHHARTAR ,111) AS DONEM,
case WHEN MUHHARBATIPI=1 THEN MUHHARTUTAR ELSE 0 END BORC,
case WHEN MUHHARBATIPI=2 THEN MUHHARTUTAR ELSE 0 END ALACAK,
CAST(0 AS NUMERIC(28,2)) AS BAKIYE FROM " & Islemler.SirketName & "..MUHHAR WHERE MUHHARMUHKOD = '" & Replace(muhkod, "'", "''") & "' ORDER BY MUHHARTAR,MUHHARREFNO"

            End If
            DataFill.View(Islemler.Command, GridView1)

            ' The pivot shares the grid's data source, so both show the same rows.
            PivotGridControl1.DataSource = GridControl1.DataSource

            ' Each row's BAKIYE is its own BORC minus ALACAK, plus the previous row's BAKIYE. Rows
            ' (100, 0) then (0, 30) give 100, then 70. This follows grid row order, which is the
            ' query's date then reference order unless the grid has been re-sorted.
            For i As Integer = 0 To GridView1.DataRowCount - 1
                If i = 0 Then
                    GridView1.SetRowCellValue(i, "BAKIYE", CDec(GridView1.GetRowCellValue(i, "BORC").ToString()) - CDec(GridView1.GetRowCellValue(i, "ALACAK").ToString()))
                Else
                    Dim bak As Decimal = CDec(GridView1.GetRowCellValue(i, "BORC").ToString()) - CDec(GridView1.GetRowCellValue(i, "ALACAK").ToString())
                    Dim onki As Decimal = CDec(GridView1.GetRowCellValue(i - 1, "BAKIYE").ToString())
                    GridView1.SetRowCellValue(i, "BAKIYE", bak + onki)
                End If
            Next

            ' Failures here are swallowed so the grid stays loaded. getir reports its own errors.
            Try
                getir()
            Catch ex As Exception

            End Try

        Catch ex As Exception
            Msg.Hata(ex)
        End Try

    End Sub

    Sub getir()
        ' Opens a separate connection with the shared command's connection string, so its readers
        ' stay off that command's connection.
        Dim conn = New SqlConnection(Islemler.Command.Connection.ConnectionString)
        Try

            If conn.State = ConnectionState.Open Then conn.Close()
            conn.Open()

            Dim cmd As New SqlCommand
            cmd.Connection = conn

            cmd.CommandText = "select TOP 1 * from " & Islemler.SirketName & "..MUHHESAP WHERE MUHKOD=@muhkod"
            cmd.Parameters.AddWithValue("@muhkod", If(muhkod, ""))
            Dim sqrd As SqlDataReader = cmd.ExecuteReader

            If sqrd.Read Then

                txtmuhkod.Text = sqrd.Item("MUHKOD").ToString.Trim
                txtmuhadi.Text = sqrd.Item("MUHADI1").ToString.Trim
                sqrd.Close()

                ' The totals always use a prefix match, whatever chkalthesap is set to. They are
                ' computed only when the account row was found.
                cmd.CommandText = "SELECT ISNULL(SUM(SS.BORC),0) AS BORC,ISNULL(SUM(SS.ALACAK),0) AS ALACAK,ISNULL(SUM(SS.BORC),0)-ISNULL(SUM(SS.ALACAK),0) AS BAKIYE  FROM (
SELECT  CASE WHEN MUHHARBATIPI=1 THEN MUHHARTUTAR ELSE  0 END AS BORC,CASE WHEN MUHHARBATIPI=2 THEN MUHHARTUTAR ELSE  0 END AS ALACAK FROM " & Islemler.SirketName & "..MUHHAR WHERE MUHHARMUHKOD LIKE @muhkod+'%')SS"
                sqrd = cmd.ExecuteReader
                If sqrd.Read Then
                    txtalacaktop.Text = CDec(sqrd.Item("ALACAK")).ToString("N2")
                    txtborctop.Text = CDec(sqrd.Item("BORC")).ToString("N2")
                    txtbakiye.Text = CDec(sqrd.Item("BAKIYE")).ToString("N2")
                    sqrd.Close()
                Else
                    sqrd.Close()
                    txtalacaktop.Text = Decimal.Zero.ToString("N2")
                    txtborctop.Text = Decimal.Zero.ToString("N2")
                    txtbakiye.Text = Decimal.Zero.ToString("N2")
                End If
            Else
                ' With no matching account row, the total boxes keep their previous text.
                sqrd.Close()
                txtmuhadi.Text = ""
            End If

            If conn.State = ConnectionState.Open Then conn.Close()

        Catch ex As Exception
            ' Any failure is reported and leaves the header showing zero totals and no account
            ' name.
            conn.Close()
            Msg.Hata(ex)
            txtalacaktop.Text = Decimal.Zero.ToString("N2")
            txtborctop.Text = Decimal.Zero.ToString("N2")
            txtbakiye.Text = Decimal.Zero.ToString("N2")
            txtmuhadi.Text = ""
        End Try
    End Sub

    Private Sub txtbakiye_EditValueChanged(sender As Object, e As EventArgs) Handles txtbakiye.EditValueChanged

        Try

            ' Blank text counts as zero. Text that fails to convert is caught, and the colours
            ' stay as they were.
            Dim tutar As Decimal = If(txtbakiye.Text.Trim = "", Decimal.Zero, CDec(txtbakiye.Text.Trim))
            ' A positive balance shows blue. Zero or negative shows maroon.
            If tutar > 0 Then
                txtbakiye.BackColor = Color.MidnightBlue
                txtbakiye.ForeColor = Color.White
            Else
                txtbakiye.BackColor = Color.Maroon
                txtbakiye.ForeColor = Color.White
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub chkalthesap_CheckedChanged(sender As Object, e As EventArgs) Handles chkalthesap.CheckedChanged
        Try
            ' Reruns the full load so the grid, pivot and header follow the new match mode.
            FrmRprMuhMuavin_Load(sender, e)
        Catch ex As Exception

        End Try
    End Sub
End Class
