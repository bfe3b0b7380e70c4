Imports System.Globalization
Imports System.IO
Imports System.Text
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid

Namespace ObredexForms

    ''' <summary>
    ''' Writes a grid's visible columns, captions first, and its rows to a UTF-8 text file: CSV
    ''' (the culture's list separator) when the name ends in .csv, tab-separated otherwise.
    ''' FrmImports reads such a file back.
    ''' </summary>
    Public Class FrmExport
        Dim Msg As New ObredexCommon.Obredex.Editors.Messages
        Dim View As GridView
        Dim Baslik As String

        Sub New(ByVal _View As GridView, ByVal _Baslik As String)
            InitializeComponent()
            View = _View
            Baslik = _Baslik
            Text = "Dışa Ver - " & _Baslik
        End Sub

        Private Sub txtDosya_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtDosya.ButtonClick
            Try
                Using Dlg As New SaveFileDialog With {.Filter = "Sekmeli Metin (*.txt)|*.txt|CSV (*.csv)|*.csv", .FileName = Baslik}
                    If Dlg.ShowDialog(Me) <> DialogResult.OK Then Exit Sub
                    txtDosya.Text = Dlg.FileName
                End Using
                Yaz()
            Catch ex As Exception
                Msg.Hata(ex)
            End Try
        End Sub

        Private Sub txtDosya_KeyDown(sender As Object, e As KeyEventArgs) Handles txtDosya.KeyDown
            Try
                If e.KeyCode = Keys.Enter AndAlso txtDosya.Text.Trim <> "" Then Yaz()
                If e.KeyCode = Keys.Escape Then Close()
            Catch ex As Exception
                Msg.Hata(ex)
            End Try
        End Sub

        Sub Yaz()
            DisaVer(txtDosya.Text.Trim)
            Msg.Mesaj(View.DataRowCount & " Satır " & txtDosya.Text.Trim & " Dosyasına Aktarıldı ...", False)
            DialogResult = DialogResult.OK
        End Sub

        ''' <summary>
        ''' Writes the file without asking: one caption line (a column without caption gives its
        ''' field name), then one line per data row, columns in their visible order.
        ''' </summary>
        Public Sub DisaVer(ByVal Dosya As String)
            Dim Ayrac As String = If(Path.GetExtension(Dosya).ToLowerInvariant = ".csv", CultureInfo.CurrentCulture.TextInfo.ListSeparator, vbTab)
            Dim Kolonlar As List(Of GridColumn) = View.VisibleColumns

            Dim Metin As New StringBuilder
            Metin.AppendLine(String.Join(Ayrac, Kolonlar.Select(Function(k) Alan(If(k.Caption = "", k.FieldName, k.Caption), Ayrac))))
            For Satir As Integer = 0 To View.DataRowCount - 1
                Dim i As Integer = Satir
                Metin.AppendLine(String.Join(Ayrac, Kolonlar.Select(Function(k) Alan(View.GetRowCellValue(i, k.FieldName), Ayrac))))
            Next
            File.WriteAllText(Dosya, Metin.ToString, New UTF8Encoding(True))
        End Sub

        ''' <summary>
        ''' Text of one cell in the current culture, so that FrmImports parses it back: a date
        ''' without time gives the short date, a decimal loses its trailing zeros. A value holding
        ''' the separator, a quote or a line break is quoted, quotes doubled.
        ''' </summary>
        Shared Function Alan(ByVal Deger As Object, ByVal Ayrac As String) As String
            Dim s As String
            If Deger Is Nothing OrElse IsDBNull(Deger) Then
                s = ""
            ElseIf TypeOf Deger Is Date Then
                Dim d As Date = CDate(Deger)
                s = If(d.TimeOfDay = TimeSpan.Zero, d.ToShortDateString, d.ToString)
            ElseIf TypeOf Deger Is Decimal Then
                s = CDec(Deger).ToString("0.############################")
            Else
                s = Convert.ToString(Deger, CultureInfo.CurrentCulture)
            End If
            If s.Contains(Ayrac) OrElse s.Contains("""") OrElse s.Contains(vbCr) OrElse s.Contains(vbLf) Then
                s = """" & s.Replace("""", """""") & """"
            End If
            Return s
        End Function

    End Class

End Namespace
