Imports DevExpress.XtraGrid.Views.Grid

Namespace ObredexCommon.Obredex.Views

    ''' <summary>
    ''' Common grid set-ups (a read-only list or an entry grid) and line moves of an entry grid.
    ''' Line moves work on the bound DataTable's rows, so they raise no CellValueChanged.
    ''' </summary>
    Public Class Grid

        Private ReadOnly View As GridView

        Public Sub New(view As GridView)
            Me.View = view
        End Sub

        ''' <summary>A read-only list. indikator is the width of the row indicator; coklu allows selecting several rows.</summary>
        Public Sub ListeAyar(indikator As Integer, coklu As Boolean)
            Ortak(indikator)
            View.OptionsBehavior.Editable = False
            View.OptionsSelection.MultiSelect = coklu
        End Sub

        ''' <summary>An entry grid's view: one row selected at a time, totals in the footer.</summary>
        Public Sub VeriListeAyar(indikator As Integer)
            Ortak(indikator)
            View.OptionsSelection.MultiSelect = False
        End Sub

        ''' <summary>Lets the user type into the cells.</summary>
        Public Sub EditSettings()
            View.OptionsBehavior.Editable = True
        End Sub

        Private Sub Ortak(indikator As Integer)
            View.IndicatorWidth = indikator
            View.OptionsView.ShowGroupPanel = False
            View.OptionsView.ColumnAutoWidth = False
            View.OptionsView.ShowFooter = True
        End Sub

        Public Sub UpRow()
            Tasi(-1)
        End Sub

        Public Sub DownRow()
            Tasi(1)
        End Sub

        ' Swaps the focused line with its neighbour and follows it with the focus.
        Private Sub Tasi(yon As Integer)
            Dim satir As Integer = View.FocusedRowHandle
            Dim hedef As Integer = satir + yon
            If satir < 0 OrElse hedef < 0 OrElse hedef >= View.DataRowCount Then Exit Sub
            Dim a As DataRow = View.GetDataRow(satir)
            Dim b As DataRow = View.GetDataRow(hedef)
            Dim degerler() As Object = a.ItemArray
            a.ItemArray = b.ItemArray
            b.ItemArray = degerler
            View.FocusedRowHandle = hedef
        End Sub

        ''' <summary>Inserts a blank line at the focused one, pushing it and the lines below down.</summary>
        Public Shared Sub ArayaSatir(view As GridView)
            Dim satir As Integer = view.FocusedRowHandle
            If satir < 0 Then Exit Sub
            Dim satirlar As List(Of DataRow) = YerAc(view, satir)
            satirlar(satir).ItemArray = Enumerable.Repeat(Of Object)(DBNull.Value, satirlar(satir).Table.Columns.Count).ToArray()
            view.FocusedRowHandle = satir
        End Sub

        ''' <summary>Copies the focused line into a new line right under it.</summary>
        Public Shared Sub CopyRow(view As GridView)
            Dim satir As Integer = view.FocusedRowHandle
            If satir < 0 Then Exit Sub
            Dim satirlar As List(Of DataRow) = YerAc(view, satir + 1)
            satirlar(satir + 1).ItemArray = satirlar(satir).ItemArray
            view.FocusedRowHandle = satir + 1
        End Sub

        ' Adds a row at the end and shifts the lines from position yer on one down, so that
        ' position yer is free; gives the lines in grid order, the new one included.
        Private Shared Function YerAc(view As GridView, yer As Integer) As List(Of DataRow)
            Dim satirlar As New List(Of DataRow)
            For i As Integer = 0 To view.DataRowCount - 1
                satirlar.Add(view.GetDataRow(i))
            Next
            Dim tablo As DataTable = satirlar(0).Table
            Dim yeni As DataRow = tablo.NewRow()
            tablo.Rows.Add(yeni)
            satirlar.Add(yeni)
            For i As Integer = satirlar.Count - 1 To yer + 1 Step -1
                satirlar(i).ItemArray = satirlar(i - 1).ItemArray
            Next
            Return satirlar
        End Function

    End Class

End Namespace
