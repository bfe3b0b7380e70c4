Namespace ObredexForms

    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
    Partial Class FrmEntegreFis
        Inherits DevExpress.XtraEditors.XtraForm

        <System.Diagnostics.DebuggerNonUserCode()> _
        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
            MyBase.Dispose(disposing)
        End Sub

        Private components As System.ComponentModel.IContainer

        <System.Diagnostics.DebuggerStepThrough()> _
        Private Sub InitializeComponent()
            Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
            Me.lblRefNo = New DevExpress.XtraEditors.LabelControl()
            Me.txtRefNo = New DevExpress.XtraEditors.TextEdit()
            Me.lblFisNo = New DevExpress.XtraEditors.LabelControl()
            Me.txtFisNo = New DevExpress.XtraEditors.TextEdit()
            Me.lblTarih = New DevExpress.XtraEditors.LabelControl()
            Me.txtTarih = New DevExpress.XtraEditors.DateEdit()
            Me.lblKod = New DevExpress.XtraEditors.LabelControl()
            Me.txtKod = New DevExpress.XtraEditors.TextEdit()
            Me.lblAciklama = New DevExpress.XtraEditors.LabelControl()
            Me.txtAciklama = New DevExpress.XtraEditors.TextEdit()
            Me.lblMuhRefNo = New DevExpress.XtraEditors.LabelControl()
            Me.txtMuhRefNo = New DevExpress.XtraEditors.TextEdit()
            Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
            Me.GridViewKalemler = New DevExpress.XtraGrid.Views.Grid.GridView()
            CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.GroupControl1.SuspendLayout()
            CType(Me.txtRefNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.txtFisNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.txtTarih.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.txtKod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.txtAciklama.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.txtMuhRefNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.GridViewKalemler, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.SuspendLayout()
            '
            'GroupControl1
            '
            Me.GroupControl1.Controls.Add(Me.txtRefNo)
            Me.GroupControl1.Controls.Add(Me.lblRefNo)
            Me.GroupControl1.Controls.Add(Me.txtFisNo)
            Me.GroupControl1.Controls.Add(Me.lblFisNo)
            Me.GroupControl1.Controls.Add(Me.txtTarih)
            Me.GroupControl1.Controls.Add(Me.lblTarih)
            Me.GroupControl1.Controls.Add(Me.txtKod)
            Me.GroupControl1.Controls.Add(Me.lblKod)
            Me.GroupControl1.Controls.Add(Me.txtAciklama)
            Me.GroupControl1.Controls.Add(Me.lblAciklama)
            Me.GroupControl1.Controls.Add(Me.txtMuhRefNo)
            Me.GroupControl1.Controls.Add(Me.lblMuhRefNo)
            Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Top
            Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
            Me.GroupControl1.Name = "GroupControl1"
            Me.GroupControl1.Size = New System.Drawing.Size(704, 90)
            Me.GroupControl1.TabIndex = 0
            Me.GroupControl1.Text = "Fiş Bilgileri"
            '
            'lblRefNo
            '
            Me.lblRefNo.Location = New System.Drawing.Point(10, 33)
            Me.lblRefNo.Name = "lblRefNo"
            Me.lblRefNo.Text = "Ref No :"
            '
            'txtRefNo
            '
            Me.txtRefNo.Location = New System.Drawing.Point(90, 30)
            Me.txtRefNo.Name = "txtRefNo"
            Me.txtRefNo.Properties.ReadOnly = True
            Me.txtRefNo.Size = New System.Drawing.Size(140, 20)
            Me.txtRefNo.TabIndex = 0
            '
            'lblFisNo
            '
            Me.lblFisNo.Location = New System.Drawing.Point(240, 33)
            Me.lblFisNo.Name = "lblFisNo"
            Me.lblFisNo.Text = "Fiş No :"
            '
            'txtFisNo
            '
            Me.txtFisNo.Location = New System.Drawing.Point(320, 30)
            Me.txtFisNo.Name = "txtFisNo"
            Me.txtFisNo.Properties.ReadOnly = True
            Me.txtFisNo.Size = New System.Drawing.Size(140, 20)
            Me.txtFisNo.TabIndex = 1
            '
            'lblTarih
            '
            Me.lblTarih.Location = New System.Drawing.Point(470, 33)
            Me.lblTarih.Name = "lblTarih"
            Me.lblTarih.Text = "Tarih :"
            '
            'txtTarih
            '
            Me.txtTarih.Location = New System.Drawing.Point(550, 30)
            Me.txtTarih.Name = "txtTarih"
            Me.txtTarih.Properties.ReadOnly = True
            Me.txtTarih.Size = New System.Drawing.Size(140, 20)
            Me.txtTarih.TabIndex = 2
            '
            'lblKod
            '
            Me.lblKod.Location = New System.Drawing.Point(10, 61)
            Me.lblKod.Name = "lblKod"
            Me.lblKod.Text = "Kod :"
            '
            'txtKod
            '
            Me.txtKod.Location = New System.Drawing.Point(90, 58)
            Me.txtKod.Name = "txtKod"
            Me.txtKod.Properties.ReadOnly = True
            Me.txtKod.Size = New System.Drawing.Size(140, 20)
            Me.txtKod.TabIndex = 3
            '
            'lblAciklama
            '
            Me.lblAciklama.Location = New System.Drawing.Point(240, 61)
            Me.lblAciklama.Name = "lblAciklama"
            Me.lblAciklama.Text = "Açıklama :"
            '
            'txtAciklama
            '
            Me.txtAciklama.Location = New System.Drawing.Point(320, 58)
            Me.txtAciklama.Name = "txtAciklama"
            Me.txtAciklama.Properties.ReadOnly = True
            Me.txtAciklama.Size = New System.Drawing.Size(140, 20)
            Me.txtAciklama.TabIndex = 4
            '
            'lblMuhRefNo
            '
            Me.lblMuhRefNo.Location = New System.Drawing.Point(470, 61)
            Me.lblMuhRefNo.Name = "lblMuhRefNo"
            Me.lblMuhRefNo.Text = "Muh. Ref No :"
            '
            'txtMuhRefNo
            '
            Me.txtMuhRefNo.Location = New System.Drawing.Point(550, 58)
            Me.txtMuhRefNo.Name = "txtMuhRefNo"
            Me.txtMuhRefNo.Properties.ReadOnly = True
            Me.txtMuhRefNo.Size = New System.Drawing.Size(140, 20)
            Me.txtMuhRefNo.TabIndex = 5
            '
            'GridControl1
            '
            Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
            Me.GridControl1.Location = New System.Drawing.Point(0, 90)
            Me.GridControl1.MainView = Me.GridViewKalemler
            Me.GridControl1.Name = "GridControl1"
            Me.GridControl1.Size = New System.Drawing.Size(704, 321)
            Me.GridControl1.TabIndex = 1
            Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewKalemler})
            '
            'GridViewKalemler
            '
            Me.GridViewKalemler.GridControl = Me.GridControl1
            Me.GridViewKalemler.Name = "GridViewKalemler"
            Me.GridViewKalemler.OptionsBehavior.Editable = False
            Me.GridViewKalemler.OptionsView.ShowGroupPanel = False
            '
            'FrmEntegreFis
            '
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.ClientSize = New System.Drawing.Size(704, 411)
            Me.Controls.Add(Me.GridControl1)
            Me.Controls.Add(Me.GroupControl1)
            Me.KeyPreview = True
            Me.Name = "FrmEntegreFis"
            Me.Text = "Fiş"
            CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
            Me.GroupControl1.ResumeLayout(False)
            Me.GroupControl1.PerformLayout()
            CType(Me.txtRefNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.txtFisNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.txtTarih.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.txtKod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.txtAciklama.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.txtMuhRefNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.GridViewKalemler, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)

        End Sub
        Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
        Friend WithEvents lblRefNo As DevExpress.XtraEditors.LabelControl
        Friend WithEvents txtRefNo As DevExpress.XtraEditors.TextEdit
        Friend WithEvents lblFisNo As DevExpress.XtraEditors.LabelControl
        Friend WithEvents txtFisNo As DevExpress.XtraEditors.TextEdit
        Friend WithEvents lblTarih As DevExpress.XtraEditors.LabelControl
        Friend WithEvents txtTarih As DevExpress.XtraEditors.DateEdit
        Friend WithEvents lblKod As DevExpress.XtraEditors.LabelControl
        Friend WithEvents txtKod As DevExpress.XtraEditors.TextEdit
        Friend WithEvents lblAciklama As DevExpress.XtraEditors.LabelControl
        Friend WithEvents txtAciklama As DevExpress.XtraEditors.TextEdit
        Friend WithEvents lblMuhRefNo As DevExpress.XtraEditors.LabelControl
        Friend WithEvents txtMuhRefNo As DevExpress.XtraEditors.TextEdit
        Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
        Friend WithEvents GridViewKalemler As DevExpress.XtraGrid.Views.Grid.GridView
    End Class

End Namespace
