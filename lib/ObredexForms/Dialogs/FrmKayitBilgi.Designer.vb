Namespace ObredexForms

    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
    Partial Class FrmKayitBilgi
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
            Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
            Me.txtEkleyen = New DevExpress.XtraEditors.TextEdit()
            Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
            Me.txtEklemeTarihi = New DevExpress.XtraEditors.TextEdit()
            Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
            Me.txtGuncelleyen = New DevExpress.XtraEditors.TextEdit()
            Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
            Me.txtGuncellemeTarihi = New DevExpress.XtraEditors.TextEdit()
            CType(Me.txtEkleyen.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.txtEklemeTarihi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.txtGuncelleyen.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.txtGuncellemeTarihi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.SuspendLayout()
            '
            'LabelControl1
            '
            Me.LabelControl1.Location = New System.Drawing.Point(12, 18)
            Me.LabelControl1.Name = "LabelControl1"
            Me.LabelControl1.Text = "Kaydı Oluşturan :"
            '
            'txtEkleyen
            '
            Me.txtEkleyen.Location = New System.Drawing.Point(140, 15)
            Me.txtEkleyen.Name = "txtEkleyen"
            Me.txtEkleyen.Properties.ReadOnly = True
            Me.txtEkleyen.Size = New System.Drawing.Size(220, 20)
            Me.txtEkleyen.TabIndex = 0
            '
            'LabelControl2
            '
            Me.LabelControl2.Location = New System.Drawing.Point(12, 46)
            Me.LabelControl2.Name = "LabelControl2"
            Me.LabelControl2.Text = "Oluşturma Tarihi :"
            '
            'txtEklemeTarihi
            '
            Me.txtEklemeTarihi.Location = New System.Drawing.Point(140, 43)
            Me.txtEklemeTarihi.Name = "txtEklemeTarihi"
            Me.txtEklemeTarihi.Properties.ReadOnly = True
            Me.txtEklemeTarihi.Size = New System.Drawing.Size(220, 20)
            Me.txtEklemeTarihi.TabIndex = 1
            '
            'LabelControl3
            '
            Me.LabelControl3.Location = New System.Drawing.Point(12, 74)
            Me.LabelControl3.Name = "LabelControl3"
            Me.LabelControl3.Text = "Son Değiştiren :"
            '
            'txtGuncelleyen
            '
            Me.txtGuncelleyen.Location = New System.Drawing.Point(140, 71)
            Me.txtGuncelleyen.Name = "txtGuncelleyen"
            Me.txtGuncelleyen.Properties.ReadOnly = True
            Me.txtGuncelleyen.Size = New System.Drawing.Size(220, 20)
            Me.txtGuncelleyen.TabIndex = 2
            '
            'LabelControl4
            '
            Me.LabelControl4.Location = New System.Drawing.Point(12, 102)
            Me.LabelControl4.Name = "LabelControl4"
            Me.LabelControl4.Text = "Son Değişiklik Tarihi :"
            '
            'txtGuncellemeTarihi
            '
            Me.txtGuncellemeTarihi.Location = New System.Drawing.Point(140, 99)
            Me.txtGuncellemeTarihi.Name = "txtGuncellemeTarihi"
            Me.txtGuncellemeTarihi.Properties.ReadOnly = True
            Me.txtGuncellemeTarihi.Size = New System.Drawing.Size(220, 20)
            Me.txtGuncellemeTarihi.TabIndex = 3
            '
            'FrmKayitBilgi
            '
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.ClientSize = New System.Drawing.Size(374, 126)
            Me.Controls.Add(Me.txtEkleyen)
            Me.Controls.Add(Me.LabelControl1)
            Me.Controls.Add(Me.txtEklemeTarihi)
            Me.Controls.Add(Me.LabelControl2)
            Me.Controls.Add(Me.txtGuncelleyen)
            Me.Controls.Add(Me.LabelControl3)
            Me.Controls.Add(Me.txtGuncellemeTarihi)
            Me.Controls.Add(Me.LabelControl4)
            Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
            Me.KeyPreview = True
            Me.MaximizeBox = False
            Me.MinimizeBox = False
            Me.Name = "FrmKayitBilgi"
            Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
            Me.Text = "Kayıt Bilgisi"
            CType(Me.txtEkleyen.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.txtEklemeTarihi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.txtGuncelleyen.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.txtGuncellemeTarihi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)
            Me.PerformLayout()

        End Sub
        Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
        Friend WithEvents txtEkleyen As DevExpress.XtraEditors.TextEdit
        Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
        Friend WithEvents txtEklemeTarihi As DevExpress.XtraEditors.TextEdit
        Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
        Friend WithEvents txtGuncelleyen As DevExpress.XtraEditors.TextEdit
        Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
        Friend WithEvents txtGuncellemeTarihi As DevExpress.XtraEditors.TextEdit
    End Class

End Namespace
