' Stands in for DevExpress: DevExpress.XtraPivotGrid. PivotGridControl groups its DataSource by the
' row-area fields and shows the sums of the data-area fields (with a grand total) in a read-only grid.
Imports System.ComponentModel

Namespace DevExpress.XtraPivotGrid
    Public Enum PivotArea : RowArea : ColumnArea : FilterArea : DataArea : End Enum
    Public Enum PivotDataProcessingEngine : [Default] : Legacy : Optimized : End Enum

    Public Class PivotGridField
        Inherits Component
        Public Property Name As String = ""
        Public Property Caption As String = ""
        Public Property FieldName As String = ""
        Public Property Area As PivotArea
        Public Property AreaIndex As Integer
        Public Property Width As Integer = 100
    End Class

    ''' <summary>
    ''' DataProcessingEngine is kept but never read in this stub; in DevExpress it selects the
    ''' engine that computes the summaries.
    ''' </summary>
    Public Class PivotGridOptionsData : Public Property DataProcessingEngine As PivotDataProcessingEngine : End Class

    Public Class PivotGridControl
        Inherits Control
        Implements ISupportInitialize
        Private ReadOnly Grid As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False,
            .RowHeadersVisible = False, .BackgroundColor = SystemColors.Window}
        Private _source As Object
        Private _table As DataTable
        Private _dirty As Boolean
        Public ReadOnly Property Fields As New List(Of PivotGridField)
        Public ReadOnly Property OptionsData As New PivotGridOptionsData

        Public Sub New()
            Controls.Add(Grid)
            AddHandler Grid.DataBindingComplete, Sub()
                                                     For Each c As DataGridViewColumn In Grid.Columns
                                                         If c.ValueType Is GetType(Decimal) Then c.DefaultCellStyle.Format = "n2" : c.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                                                     Next
                                                     Grid.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)
                                                 End Sub
        End Sub

        Public Property DataSource As Object
            Get
                Return _source
            End Get
            Set(value As Object)
                If _table IsNot Nothing Then
                    RemoveHandler _table.RowChanged, AddressOf TableChanged
                    RemoveHandler _table.RowDeleted, AddressOf TableChanged
                    RemoveHandler _table.TableCleared, AddressOf TableChanged
                End If
                _source = value
                _table = If(TypeOf value Is DataView, DirectCast(value, DataView).Table, TryCast(value, DataTable))
                If _table IsNot Nothing Then
                    AddHandler _table.RowChanged, AddressOf TableChanged
                    AddHandler _table.RowDeleted, AddressOf TableChanged
                    AddHandler _table.TableCleared, AddressOf TableChanged
                End If
                Recalculate()
            End Set
        End Property

        ''' <summary>Data changes are summed again once the pending events are done (or when the control is shown).</summary>
        Private Sub TableChanged(sender As Object, e As EventArgs)
            If _dirty Then Return
            _dirty = True
            If IsHandleCreated Then BeginInvoke(New Action(AddressOf Recalculate))
        End Sub

        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            If _dirty Then Recalculate()
        End Sub

        Private Sub Recalculate()
            _dirty = False
            ' Only row-area and data-area fields take part in this stub, and every data field is
            ' summed; DevExpress also lays column-area values out as columns and lets data fields
            ' use other summary types.
            Dim rows = Fields.Where(Function(f) f.Area = PivotArea.RowArea).OrderBy(Function(f) f.AreaIndex).ToList()
            Dim data = Fields.Where(Function(f) f.Area = PivotArea.DataArea).OrderBy(Function(f) f.AreaIndex).ToList()
            Dim result As New DataTable
            For Each f In rows : result.Columns.Add(If(f.Caption <> "", f.Caption, f.FieldName), GetType(String)) : Next
            For Each f In data : result.Columns.Add(If(f.Caption <> "", f.Caption, f.FieldName), GetType(Decimal)) : Next
            If _table IsNot Nothing Then
                Dim view = If(TypeOf _source Is DataView, DirectCast(_source, DataView), _table.DefaultView)
                Dim groups As New SortedDictionary(Of String, Object())(StringComparer.Ordinal)
                Dim total(rows.Count + data.Count - 1) As Object
                For i = 0 To data.Count - 1 : total(rows.Count + i) = 0D : Next
                If rows.Count > 0 Then total(0) = "Genel Toplam"
                For Each r As DataRowView In view
                    Dim keys = rows.Select(Function(f) If(_table.Columns.Contains(f.FieldName), r(f.FieldName).ToString(), "")).ToArray()
                    Dim k = String.Join(ChrW(1), keys)
                    Dim values As Object() = Nothing
                    If Not groups.TryGetValue(k, values) Then
                        ReDim values(rows.Count + data.Count - 1)
                        keys.CopyTo(values, 0)
                        For i = 0 To data.Count - 1 : values(rows.Count + i) = 0D : Next
                        groups.Add(k, values)
                    End If
                    For i = 0 To data.Count - 1
                        Dim v = If(_table.Columns.Contains(data(i).FieldName), r(data(i).FieldName), Nothing)
                        If v IsNot Nothing AndAlso Not IsDBNull(v) AndAlso Information.IsNumeric(v) Then
                            values(rows.Count + i) = CDec(values(rows.Count + i)) + CDec(v)
                            total(rows.Count + i) = CDec(total(rows.Count + i)) + CDec(v)
                        End If
                    Next
                Next
                For Each g In groups.Values : result.Rows.Add(g) : Next
                If result.Columns.Count > 0 Then result.Rows.Add(total)
            End If
            Grid.DataSource = result
        End Sub

        ''' <summary>
        ''' Both do nothing in this stub, so each DataSource assignment is summed at once;
        ''' DevExpress holds back its updates between BeginInit and EndInit.
        ''' </summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
