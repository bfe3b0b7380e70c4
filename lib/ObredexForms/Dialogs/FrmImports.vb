Imports System.Globalization
Imports System.IO
Imports System.Text
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports ObredexCommon

Namespace ObredexForms

    ''' <summary>
    ''' Reads a file written by FrmExport (or any tab, semicolon or comma separated UTF-8 text
    ''' whose first line names the columns) and appends its rows to the table bound to the view.
    ''' </summary>
    Public Class FrmImports
        Dim Msg As New Obredex.Editors.Messages
        Dim View As GridView

        Sub New(ByVal _View As GridView, ByVal _Modul As Obredex.Enums.Moduller)
            InitializeComponent()
            View = _View
            Text = "Dışarıdan Al - " & _Modul.ToString
        End Sub

        Private Sub txtDosya_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtDosya.ButtonClick
            Try
                Using Dlg As New OpenFileDialog With {.Filter = "Metin (*.txt;*.csv)|*.txt;*.csv|Tüm Dosyalar (*.*)|*.*"}
                    If Dlg.ShowDialog(Me) <> DialogResult.OK Then Exit Sub
                    txtDosya.Text = Dlg.FileName
                End Using
                Al()
            Catch ex As Exception
                Msg.Hata(ex)
            End Try
        End Sub

        Private Sub txtDosya_KeyDown(sender As Object, e As KeyEventArgs) Handles txtDosya.KeyDown
            Try
                If e.KeyCode = Keys.Enter AndAlso txtDosya.Text.Trim <> "" Then Al()
                If e.KeyCode = Keys.Escape Then Close()
            Catch ex As Exception
                Msg.Hata(ex)
            End Try
        End Sub

        Sub Al()
            Dim Sayi As Integer = DisardanAl(txtDosya.Text.Trim)
            If Sayi = 0 Then
                Msg.Mesaj("Aktarılacak Kayıt Bulunamadı ...", True)
            Else
                Msg.Mesaj(Sayi & " Satır Aktarıldı ...", False)
                DialogResult = DialogResult.OK
            End If
        End Sub

        ''' <summary>
        ''' Appends the file's rows to the view's DataTable and returns how many. A file column
        ''' goes to the view column whose caption or field name equals its heading (case ignored),
        ''' or else to the table column of that name; other file columns are left out. Empty text
        ''' gives DBNull, other text is converted in the current culture to the column's type.
        ''' Blank lines are skipped.
        ''' </summary>
        Public Function DisardanAl(ByVal Dosya As String) As Integer
            Dim Kaynak As Object = View.DataSource
            Dim Tablo As DataTable = If(TypeOf Kaynak Is DataView, CType(Kaynak, DataView).Table, TryCast(Kaynak, DataTable))
            If Tablo Is Nothing Then Throw New InvalidOperationException("Listeye bağlı bir tablo yok.")
            Dim Satirlar As List(Of List(Of String)) = Oku(File.ReadAllText(Dosya, Encoding.UTF8))
            If Satirlar.Count = 0 Then Return 0

            Dim Hedef(Satirlar(0).Count - 1) As DataColumn
            For k As Integer = 0 To Hedef.Length - 1
                Dim Ad As String = Satirlar(0)(k).Trim
                If Ad = "" Then Continue For
                For Each Kolon As GridColumn In View.Columns
                    If (String.Equals(Kolon.Caption, Ad, StringComparison.CurrentCultureIgnoreCase) OrElse String.Equals(Kolon.FieldName, Ad, StringComparison.OrdinalIgnoreCase)) AndAlso Tablo.Columns.Contains(Kolon.FieldName) Then
                        Hedef(k) = Tablo.Columns(Kolon.FieldName)
                        Exit For
                    End If
                Next
                If Hedef(k) Is Nothing AndAlso Tablo.Columns.Contains(Ad) Then Hedef(k) = Tablo.Columns(Ad)
                If Hedef(k) IsNot Nothing AndAlso Hedef(k).ReadOnly Then Hedef(k) = Nothing
            Next
            If Hedef.All(Function(h) h Is Nothing) Then Return 0

            Dim Sayi As Integer = 0
            For r As Integer = 1 To Satirlar.Count - 1
                Dim Satir As List(Of String) = Satirlar(r)
                If Satir.All(Function(s) s.Trim = "") Then Continue For
                Dim Row As DataRow = Tablo.NewRow
                For k As Integer = 0 To Math.Min(Satir.Count, Hedef.Length) - 1
                    If Hedef(k) Is Nothing Then Continue For
                    Dim s As String = Satir(k)
                    If s.Trim = "" Then
                        Row(Hedef(k)) = DBNull.Value
                    ElseIf Hedef(k).DataType Is GetType(String) Then
                        Row(Hedef(k)) = s
                    Else
                        Row(Hedef(k)) = Convert.ChangeType(s.Trim, Hedef(k).DataType, CultureInfo.CurrentCulture)
                    End If
                Next
                Tablo.Rows.Add(Row)
                Sayi += 1
            Next
            Return Sayi
        End Function

        ''' <summary>
        ''' Splits the text into lines of fields. The separator is a tab if the first line holds
        ''' one, else a semicolon if it holds one, else a comma. A quoted field may hold the
        ''' separator, line breaks and doubled quotes.
        ''' </summary>
        Shared Function Oku(ByVal Metin As String) As List(Of List(Of String))
            Dim Ilk As String = Metin.Split({vbCr(0), vbLf(0)})(0)
            Dim Ayrac As Char = If(Ilk.Contains(vbTab), vbTab(0), If(Ilk.Contains(";"), ";"c, ","c))
            Dim Liste As New List(Of List(Of String))
            Dim Satir As New List(Of String)
            Dim Alan As New StringBuilder
            Dim Tirnak As Boolean = False
            Dim i As Integer = 0
            While i < Metin.Length
                Dim c As Char = Metin(i)
                If Tirnak Then
                    If c <> """"c Then
                        Alan.Append(c)
                    ElseIf i + 1 < Metin.Length AndAlso Metin(i + 1) = """"c Then
                        Alan.Append(c)
                        i += 1
                    Else
                        Tirnak = False
                    End If
                ElseIf c = """"c AndAlso Alan.Length = 0 Then
                    Tirnak = True
                ElseIf c = Ayrac Then
                    Satir.Add(Alan.ToString)
                    Alan.Clear()
                ElseIf c = vbCr(0) OrElse c = vbLf(0) Then
                    If c = vbCr(0) AndAlso i + 1 < Metin.Length AndAlso Metin(i + 1) = vbLf(0) Then i += 1
                    Satir.Add(Alan.ToString)
                    Alan.Clear()
                    Liste.Add(Satir)
                    Satir = New List(Of String)
                Else
                    Alan.Append(c)
                End If
                i += 1
            End While
            If Alan.Length > 0 OrElse Satir.Count > 0 Then
                Satir.Add(Alan.ToString)
                Liste.Add(Satir)
            End If
            Return Liste
        End Function

    End Class

End Namespace
