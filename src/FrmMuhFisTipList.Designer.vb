<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMuhFisTipList
    Inherits DevExpress.XtraEditors.XtraForm

    'Form geçersiz kılma dispose, bileşen listesini temizlemek için kullanılır.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows Form Tasarımcısı için gerekli
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridViewFisTip = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colMUHFTNO = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMUHFTKOD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMUHFTBELTUR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SuspendLayout()
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.Location = New System.Drawing.Point(0, 0)
        Me.GridControl1.MainView = Me.GridViewFisTip
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(420, 300)
        Me.GridControl1.TabIndex = 0
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewFisTip})
        '
        'GridViewFisTip
        '
        Me.GridViewFisTip.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colMUHFTNO, Me.colMUHFTKOD, Me.colMUHFTBELTUR})
        Me.GridViewFisTip.GridControl = Me.GridControl1
        Me.GridViewFisTip.Name = "GridViewFisTip"
        Me.GridViewFisTip.OptionsBehavior.Editable = False
        Me.GridViewFisTip.OptionsView.ShowGroupPanel = False
        '
        'colMUHFTNO
        '
        Me.colMUHFTNO.Caption = "No"
        Me.colMUHFTNO.FieldName = "MUHFTNO"
        Me.colMUHFTNO.Name = "colMUHFTNO"
        Me.colMUHFTNO.Visible = True
        Me.colMUHFTNO.VisibleIndex = 0
        Me.colMUHFTNO.Width = 50
        '
        'colMUHFTKOD
        '
        Me.colMUHFTKOD.Caption = "Fiş Tipi"
        Me.colMUHFTKOD.FieldName = "MUHFTKOD"
        Me.colMUHFTKOD.Name = "colMUHFTKOD"
        Me.colMUHFTKOD.Visible = True
        Me.colMUHFTKOD.VisibleIndex = 1
        Me.colMUHFTKOD.Width = 200
        '
        'colMUHFTBELTUR
        '
        Me.colMUHFTBELTUR.Caption = "Belge Türü"
        Me.colMUHFTBELTUR.FieldName = "MUHFTBELTUR"
        Me.colMUHFTBELTUR.Name = "colMUHFTBELTUR"
        Me.colMUHFTBELTUR.Visible = True
        Me.colMUHFTBELTUR.VisibleIndex = 2
        Me.colMUHFTBELTUR.Width = 120
        '
        'FrmMuhFisTipList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(420, 300)
        Me.Controls.Add(Me.GridControl1)
        Me.Name = "FrmMuhFisTipList"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Muhasebe Fiş Tipleri"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewFisTip As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colMUHFTNO As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMUHFTKOD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMUHFTBELTUR As DevExpress.XtraGrid.Columns.GridColumn
End Class
