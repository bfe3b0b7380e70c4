<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmListMuhasebe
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
        Me.txtkod = New DevExpress.XtraEditors.TextEdit()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridViewMuhasebe = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colMUHKOD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMUHADI1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SuspendLayout()
        '
        'txtkod
        '
        Me.txtkod.Dock = System.Windows.Forms.DockStyle.Top
        Me.txtkod.Location = New System.Drawing.Point(0, 0)
        Me.txtkod.Name = "txtkod"
        Me.txtkod.Size = New System.Drawing.Size(600, 20)
        Me.txtkod.TabIndex = 0
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.Location = New System.Drawing.Point(0, 20)
        Me.GridControl1.MainView = Me.GridViewMuhasebe
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(600, 420)
        Me.GridControl1.TabIndex = 1
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewMuhasebe})
        '
        'GridViewMuhasebe
        '
        Me.GridViewMuhasebe.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colMUHKOD, Me.colMUHADI1})
        Me.GridViewMuhasebe.GridControl = Me.GridControl1
        Me.GridViewMuhasebe.Name = "GridViewMuhasebe"
        Me.GridViewMuhasebe.OptionsBehavior.Editable = False
        Me.GridViewMuhasebe.OptionsView.ShowGroupPanel = False
        '
        'colMUHKOD
        '
        Me.colMUHKOD.Caption = "Hesap Kodu"
        Me.colMUHKOD.FieldName = "MUHKOD"
        Me.colMUHKOD.Name = "colMUHKOD"
        Me.colMUHKOD.Visible = True
        Me.colMUHKOD.VisibleIndex = 0
        Me.colMUHKOD.Width = 150
        '
        'colMUHADI1
        '
        Me.colMUHADI1.Caption = "Hesap Adı"
        Me.colMUHADI1.FieldName = "MUHADI1"
        Me.colMUHADI1.Name = "colMUHADI1"
        Me.colMUHADI1.Visible = True
        Me.colMUHADI1.VisibleIndex = 1
        Me.colMUHADI1.Width = 400
        '
        'FrmListMuhasebe
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(600, 440)
        Me.Controls.Add(Me.GridControl1)
        Me.Controls.Add(Me.txtkod)
        Me.Name = "FrmListMuhasebe"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Muhasebe Hesap Listesi"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtkod As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewMuhasebe As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colMUHKOD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMUHADI1 As DevExpress.XtraGrid.Columns.GridColumn
End Class
