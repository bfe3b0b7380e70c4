Imports ObredexCommon
Imports ObredexCommon.Obredex.Data

Namespace ObredexForms
    ''' <summary>
    ''' Common picker: lists one table in GridView1, filtered by the text of txtarama ('*' works as
    ''' a wildcard). Enter or a double-click on a row hands that row to Sec and closes with OK;
    ''' Escape closes without a result. Enter in the search box lists again.
    ''' </summary>
    Public MustInherit Class FrmListBase
        Protected Msg As New Obredex.Editors.Messages
        ''' <summary>False leaves the list without picking: Enter and double-click do nothing.</summary>
        Protected FormDialog As Boolean = True

        Sub New()
            InitializeComponent()
        End Sub

        ''' <summary>
        ''' The SELECT that lists the table. @ARA holds the search text wrapped in '%'; a picker
        ''' with more parameters adds them to Islemler.Command here.
        ''' </summary>
        Protected MustOverride Function Sorgu() As String

        ''' <summary>Adds the chosen row to the picker's Result.</summary>
        Protected MustOverride Sub Sec(row As DataRow)

        ''' <summary>Adds visible columns from pairs of field name and caption.</summary>
        Protected Sub Kolonlar(ParamArray alanlar() As String)
            For i As Integer = 0 To alanlar.Length - 2 Step 2
                Dim kolon As New DevExpress.XtraGrid.Columns.GridColumn With {.FieldName = alanlar(i), .Caption = alanlar(i + 1),
                    .Name = "col" & alanlar(i), .Visible = True, .VisibleIndex = i \ 2}
                GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {kolon})
            Next
        End Sub

        Sub Listele()
            Try
                Islemler.Command.Parameters.Clear()
                Islemler.Command.Parameters.AddWithValue("@ARA", "%" & txtarama.Text.Trim.Replace("*", "%") & "%")
                Islemler.Command.CommandText = Sorgu()
                GridControl1.DataSource = DataFill.Datatable(Islemler.Command)
                Islemler.Command.Parameters.Clear()
            Catch ex As Exception
                Msg.Hata(ex)
            End Try
        End Sub

        Private Sub FrmListBase_Load(sender As Object, e As EventArgs) Handles MyBase.Load
            Try
                Listele()
            Catch ex As Exception
                Msg.Hata(ex)
            End Try
        End Sub

        Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
            Try
                If FormDialog AndAlso GridView1.FocusedRowHandle >= 0 Then
                    Sec(GridView1.GetDataRow(GridView1.FocusedRowHandle))
                    Me.DialogResult = DialogResult.OK
                End If
            Catch ex As Exception
                Msg.Hata(ex)
            End Try
        End Sub

        Private Sub Tus_KeyDown(sender As Object, e As KeyEventArgs) Handles GridControl1.KeyDown, txtarama.KeyDown
            Try
                If e.KeyCode = Keys.Escape Then
                    Me.Close()
                ElseIf e.KeyCode = Keys.Enter AndAlso sender Is txtarama Then
                    Listele()
                    GridControl1.Focus()
                ElseIf e.KeyCode = Keys.Enter Then
                    GridControl1_DoubleClick(sender, e)
                End If
            Catch ex As Exception
                Msg.Hata(ex)
            End Try
        End Sub
    End Class
End Namespace
