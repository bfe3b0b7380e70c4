Namespace ObredexComponents
    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
    Partial Class userMuhasebeAlt
        Inherits System.Windows.Forms.UserControl

        <System.Diagnostics.DebuggerNonUserCode()>
        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
            MyBase.Dispose(disposing)
        End Sub

        Private components As System.ComponentModel.IContainer

        <System.Diagnostics.DebuggerStepThrough()>
        Private Sub InitializeComponent()
            Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
            Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
            Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
            Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
            Me.txtmuhkod = New DevExpress.XtraEditors.TextEdit()
            Me.txtmuhadi = New DevExpress.XtraEditors.TextEdit()
            Me.txtborc = New DevExpress.XtraEditors.TextEdit()
            Me.txtalacak = New DevExpress.XtraEditors.TextEdit()
            Me.txtbakiye = New DevExpress.XtraEditors.TextEdit()
            Me.SuspendLayout()
            '
            'LabelControl1
            '
            Me.LabelControl1.Location = New System.Drawing.Point(8, 9)
            Me.LabelControl1.Name = "LabelControl1"
            Me.LabelControl1.Size = New System.Drawing.Size(33, 13)
            Me.LabelControl1.Text = "Hesap"
            '
            'LabelControl2
            '
            Me.LabelControl2.Location = New System.Drawing.Point(8, 35)
            Me.LabelControl2.Name = "LabelControl2"
            Me.LabelControl2.Size = New System.Drawing.Size(24, 13)
            Me.LabelControl2.Text = "Borç"
            '
            'LabelControl3
            '
            Me.LabelControl3.Location = New System.Drawing.Point(8, 61)
            Me.LabelControl3.Name = "LabelControl3"
            Me.LabelControl3.Size = New System.Drawing.Size(35, 13)
            Me.LabelControl3.Text = "Alacak"
            '
            'LabelControl4
            '
            Me.LabelControl4.Location = New System.Drawing.Point(240, 35)
            Me.LabelControl4.Name = "LabelControl4"
            Me.LabelControl4.Size = New System.Drawing.Size(33, 13)
            Me.LabelControl4.Text = "Bakiye"
            '
            'txtmuhkod
            '
            Me.txtmuhkod.Location = New System.Drawing.Point(60, 6)
            Me.txtmuhkod.Name = "txtmuhkod"
            Me.txtmuhkod.Properties.ReadOnly = True
            Me.txtmuhkod.Size = New System.Drawing.Size(120, 20)
            Me.txtmuhkod.TabIndex = 0
            '
            'txtmuhadi
            '
            Me.txtmuhadi.Location = New System.Drawing.Point(186, 6)
            Me.txtmuhadi.Name = "txtmuhadi"
            Me.txtmuhadi.Properties.ReadOnly = True
            Me.txtmuhadi.Size = New System.Drawing.Size(290, 20)
            Me.txtmuhadi.TabIndex = 1
            '
            'txtborc
            '
            Me.txtborc.Location = New System.Drawing.Point(60, 32)
            Me.txtborc.Name = "txtborc"
            Me.txtborc.Properties.DisplayFormat.FormatString = "n2"
            Me.txtborc.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            Me.txtborc.Properties.ReadOnly = True
            Me.txtborc.Size = New System.Drawing.Size(160, 20)
            Me.txtborc.TabIndex = 2
            '
            'txtalacak
            '
            Me.txtalacak.Location = New System.Drawing.Point(60, 58)
            Me.txtalacak.Name = "txtalacak"
            Me.txtalacak.Properties.DisplayFormat.FormatString = "n2"
            Me.txtalacak.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            Me.txtalacak.Properties.ReadOnly = True
            Me.txtalacak.Size = New System.Drawing.Size(160, 20)
            Me.txtalacak.TabIndex = 3
            '
            'txtbakiye
            '
            Me.txtbakiye.Location = New System.Drawing.Point(286, 32)
            Me.txtbakiye.Name = "txtbakiye"
            Me.txtbakiye.Properties.DisplayFormat.FormatString = "n2"
            Me.txtbakiye.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            Me.txtbakiye.Properties.ReadOnly = True
            Me.txtbakiye.Size = New System.Drawing.Size(160, 20)
            Me.txtbakiye.TabIndex = 4
            '
            'userMuhasebeAlt
            '
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.Controls.Add(Me.txtbakiye)
            Me.Controls.Add(Me.txtalacak)
            Me.Controls.Add(Me.txtborc)
            Me.Controls.Add(Me.txtmuhadi)
            Me.Controls.Add(Me.txtmuhkod)
            Me.Controls.Add(Me.LabelControl4)
            Me.Controls.Add(Me.LabelControl3)
            Me.Controls.Add(Me.LabelControl2)
            Me.Controls.Add(Me.LabelControl1)
            Me.Name = "userMuhasebeAlt"
            Me.Size = New System.Drawing.Size(483, 101)
            Me.ResumeLayout(False)

        End Sub
        Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
        Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
        Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
        Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
        Public WithEvents txtmuhkod As DevExpress.XtraEditors.TextEdit
        Public WithEvents txtmuhadi As DevExpress.XtraEditors.TextEdit
        Public WithEvents txtborc As DevExpress.XtraEditors.TextEdit
        Public WithEvents txtalacak As DevExpress.XtraEditors.TextEdit
        Public WithEvents txtbakiye As DevExpress.XtraEditors.TextEdit
    End Class
End Namespace
