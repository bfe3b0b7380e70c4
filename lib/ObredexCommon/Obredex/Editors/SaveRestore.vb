Imports System.Globalization
Imports System.IO
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid

Namespace ObredexCommon.Obredex.Editors

    ''' <summary>
    ''' Keeps a grid's column layout (order, visibility, width) per user and key in a small text
    ''' file under the layout folder: restores it now and saves it when the grid's form closes.
    ''' One line per column: field name, visible, visible index, width (tab separated).
    ''' </summary>
    Public Class SaveRestore

        Private ReadOnly Klasor As String
        Private ReadOnly Kullanici As String
        ' The key each view was last restored under; the layout is kept under it when the form closes.
        Private ReadOnly Anahtarlar As New Dictionary(Of GridView, String)

        Public Sub New(path As String, user As String)
            Klasor = path
            Kullanici = If(user, "")
        End Sub

        Public Sub EventObject(view As GridView, key As String)
            If String.IsNullOrEmpty(Klasor) OrElse view Is Nothing Then Exit Sub
            Dim eski As String = Nothing
            If Anahtarlar.TryGetValue(view, eski) AndAlso eski = key Then Exit Sub
            If eski Is Nothing Then KapanistaKaydet(view)
            Anahtarlar(view) = key
            Yukle(view, key)
        End Sub

        Private Sub KapanistaKaydet(view As GridView)
            Dim grid As Control = view.GridControl
            If grid Is Nothing Then Exit Sub
            Dim form As Form = grid.FindForm()
            If form IsNot Nothing Then
                AddHandler form.FormClosed, Sub() Kaydet(view, Anahtarlar(view))
                Exit Sub
            End If
            ' Not on a form yet: wait until it is.
            Dim bekle As EventHandler = Nothing
            bekle = Sub()
                        If grid.FindForm() Is Nothing Then Exit Sub
                        RemoveHandler grid.ParentChanged, bekle
                        KapanistaKaydet(view)
                    End Sub
            AddHandler grid.ParentChanged, bekle
        End Sub

        Private Function Dosya(view As GridView, key As String) As String
            Dim ad As String = Kullanici & "_" & key & "_" & view.Name
            For Each c As Char In Path.GetInvalidFileNameChars()
                ad = ad.Replace(c, "_"c)
            Next
            Return Path.Combine(Klasor, ad & ".layout")
        End Function

        Private Sub Kaydet(view As GridView, key As String)
            Try
                Dim satirlar As New List(Of String)
                For Each col As GridColumn In view.Columns
                    If col.FieldName = "" Then Continue For
                    satirlar.Add(String.Join(vbTab, col.FieldName, col.Visible.ToString(), col.VisibleIndex.ToString(CultureInfo.InvariantCulture),
                                             col.Width.ToString(CultureInfo.InvariantCulture)))
                Next
                Directory.CreateDirectory(Klasor)
                File.WriteAllLines(Dosya(view, key), satirlar)
            Catch ex As IOException
                ' A layout that cannot be written is simply not kept.
            Catch ex As UnauthorizedAccessException
            End Try
        End Sub

        Private Sub Yukle(view As GridView, key As String)
            Dim yol As String = Dosya(view, key)
            If Not File.Exists(yol) Then Exit Sub
            Dim kolonlar As New List(Of Tuple(Of GridColumn, Boolean, Integer, Integer))
            For Each satir As String In File.ReadAllLines(yol)
                Dim p() As String = satir.Split(ControlChars.Tab)
                Dim gorunur As Boolean, sira, genislik As Integer
                If p.Length <> 4 OrElse Not Boolean.TryParse(p(1), gorunur) OrElse
                   Not Integer.TryParse(p(2), NumberStyles.Integer, CultureInfo.InvariantCulture, sira) OrElse
                   Not Integer.TryParse(p(3), NumberStyles.Integer, CultureInfo.InvariantCulture, genislik) Then Continue For
                Dim col As GridColumn = view.Columns.ColumnByFieldName(p(0))
                If col IsNot Nothing Then kolonlar.Add(Tuple.Create(col, gorunur, sira, genislik))
            Next
            ' Hidden columns first, then the visible ones in their saved order.
            For Each k In kolonlar.OrderBy(Function(x) If(x.Item2, x.Item3, -1))
                If k.Item4 > 0 Then k.Item1.Width = k.Item4
                k.Item1.Visible = k.Item2
                If k.Item2 Then k.Item1.VisibleIndex = k.Item3
            Next
        End Sub

    End Class

End Namespace
