<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmListMuhHar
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

    'NOT: Aşağıdaki yordam Windows Form Tasarımcısı için gereklidir.
    'Windows Form Tasarımcısı kullanılarak değiştirilebilir.  
    'Kod düzenleyicide değiştirmeyin.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmListMuhHar))
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar2 = New DevExpress.XtraBars.Bar()
        Me.BarSubItem1 = New DevExpress.XtraBars.BarSubItem()
        Me.btnYeniMuhasebeFis = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSeciliHesabaYeniFis = New DevExpress.XtraBars.BarButtonItem()
        Me.btnYeniMuhasebeKarti = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDuzenle = New DevExpress.XtraBars.BarButtonItem()
        Me.btnYenile = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDisaVer = New DevExpress.XtraBars.BarButtonItem()
        Me.btnKapat = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridViewMuhFisKalemListesi = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn11 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn12 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn13 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn14 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn15 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn17 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn18 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn19 = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewMuhFisKalemListesi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar2})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnYeniMuhasebeFis, Me.btnDuzenle, Me.BarSubItem1, Me.btnSeciliHesabaYeniFis, Me.btnYeniMuhasebeKarti, Me.btnYenile, Me.btnDisaVer, Me.btnKapat})
        Me.BarManager1.MainMenu = Me.Bar2
        Me.BarManager1.MaxItemId = 8
        '
        'Bar2
        '
        Me.Bar2.BarName = "Main menu"
        Me.Bar2.DockCol = 0
        Me.Bar2.DockRow = 0
        Me.Bar2.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarSubItem1, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnDuzenle, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnYenile, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnDisaVer, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnKapat, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar2.OptionsBar.AllowQuickCustomization = False
        Me.Bar2.OptionsBar.DrawBorder = False
        Me.Bar2.OptionsBar.DrawDragBorder = False
        Me.Bar2.OptionsBar.RotateWhenVertical = False
        Me.Bar2.Text = "Main menu"
        '
        'BarSubItem1
        '
        Me.BarSubItem1.AllowDrawArrow = DevExpress.Utils.DefaultBoolean.[True]
        Me.BarSubItem1.Caption = "Yeni"
        Me.BarSubItem1.Id = 2
        Me.BarSubItem1.ImageOptions.Image = Global.EvteVo.My.Resources.Resources.additem_16x162
        Me.BarSubItem1.ImageOptions.LargeImage = Global.EvteVo.My.Resources.Resources.additem_32x322
        Me.BarSubItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnYeniMuhasebeFis, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.btnSeciliHesabaYeniFis), New DevExpress.XtraBars.LinkPersistInfo(Me.btnYeniMuhasebeKarti)})
        Me.BarSubItem1.Name = "BarSubItem1"
        '
        'btnYeniMuhasebeFis
        '
        Me.btnYeniMuhasebeFis.Caption = "Yeni Muhasebe Fişi"
        Me.btnYeniMuhasebeFis.Id = 0
        Me.btnYeniMuhasebeFis.ImageOptions.Image = CType(resources.GetObject("btnYeniMuhasebeFis.ImageOptions.Image"), System.Drawing.Image)
        Me.btnYeniMuhasebeFis.Name = "btnYeniMuhasebeFis"
        '
        'btnSeciliHesabaYeniFis
        '
        Me.btnSeciliHesabaYeniFis.Caption = "Seçili Hesaba Yeni Fiş"
        Me.btnSeciliHesabaYeniFis.Id = 3
        Me.btnSeciliHesabaYeniFis.ImageOptions.Image = Global.EvteVo.My.Resources.Resources.additem_16x163
        Me.btnSeciliHesabaYeniFis.ImageOptions.LargeImage = Global.EvteVo.My.Resources.Resources.additem_32x323
        Me.btnSeciliHesabaYeniFis.Name = "btnSeciliHesabaYeniFis"
        '
        'btnYeniMuhasebeKarti
        '
        Me.btnYeniMuhasebeKarti.Caption = "Yeni Muhasebe Kartı"
        Me.btnYeniMuhasebeKarti.Id = 4
        Me.btnYeniMuhasebeKarti.ImageOptions.Image = Global.EvteVo.My.Resources.Resources.additem_16x16
        Me.btnYeniMuhasebeKarti.Name = "btnYeniMuhasebeKarti"
        '
        'btnDuzenle
        '
        Me.btnDuzenle.Caption = "Düzenle"
        Me.btnDuzenle.Id = 1
        Me.btnDuzenle.ImageOptions.Image = Global.EvteVo.My.Resources.Resources.edit_16x16
        Me.btnDuzenle.Name = "btnDuzenle"
        '
        'btnYenile
        '
        Me.btnYenile.Caption = "Yenile"
        Me.btnYenile.Id = 5
        Me.btnYenile.ImageOptions.Image = Global.EvteVo.My.Resources.Resources.refreshallpivottable_16x16
        Me.btnYenile.Name = "btnYenile"
        '
        'btnDisaVer
        '
        Me.btnDisaVer.Caption = "Dışa Ver"
        Me.btnDisaVer.Id = 6
        Me.btnDisaVer.ImageOptions.Image = Global.EvteVo.My.Resources.Resources.exportfile_16x16
        Me.btnDisaVer.Name = "btnDisaVer"
        '
        'btnKapat
        '
        Me.btnKapat.Caption = "Kapat"
        Me.btnKapat.Id = 7
        Me.btnKapat.ImageOptions.Image = Global.EvteVo.My.Resources.Resources.close_16x162
        Me.btnKapat.ImageOptions.LargeImage = Global.EvteVo.My.Resources.Resources.close_32x321
        Me.btnKapat.Name = "btnKapat"
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(1153, 24)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 561)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(1153, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 24)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 537)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1153, 24)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 537)
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.Location = New System.Drawing.Point(0, 24)
        Me.GridControl1.MainView = Me.GridViewMuhFisKalemListesi
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(1153, 537)
        Me.GridControl1.TabIndex = 4
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewMuhFisKalemListesi})
        '
        'GridViewMuhFisKalemListesi
        '
        Me.GridViewMuhFisKalemListesi.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GridViewMuhFisKalemListesi.Appearance.HeaderPanel.ForeColor = DevExpress.LookAndFeel.DXSkinColors.ForeColors.Critical
        Me.GridViewMuhFisKalemListesi.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridViewMuhFisKalemListesi.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridViewMuhFisKalemListesi.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridViewMuhFisKalemListesi.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridViewMuhFisKalemListesi.ColumnPanelRowHeight = 35
        Me.GridViewMuhFisKalemListesi.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn3, Me.GridColumn4, Me.GridColumn17, Me.GridColumn5, Me.GridColumn6, Me.GridColumn7, Me.GridColumn19, Me.GridColumn18, Me.GridColumn8, Me.GridColumn9, Me.GridColumn11, Me.GridColumn1, Me.GridColumn14, Me.GridColumn15, Me.GridColumn2, Me.GridColumn10, Me.GridColumn12, Me.GridColumn13})
        Me.GridViewMuhFisKalemListesi.GridControl = Me.GridControl1
        Me.GridViewMuhFisKalemListesi.IndicatorWidth = 40
        Me.GridViewMuhFisKalemListesi.Name = "GridViewMuhFisKalemListesi"
        Me.GridViewMuhFisKalemListesi.OptionsBehavior.Editable = False
        Me.GridViewMuhFisKalemListesi.OptionsFind.ShowFindButton = False
        Me.GridViewMuhFisKalemListesi.OptionsView.ColumnAutoWidth = False
        Me.GridViewMuhFisKalemListesi.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridViewMuhFisKalemListesi.OptionsView.ShowAutoFilterRow = True
        Me.GridViewMuhFisKalemListesi.OptionsView.ShowFooter = True
        Me.GridViewMuhFisKalemListesi.OptionsView.ShowGroupPanel = False
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Sıra No"
        Me.GridColumn3.FieldName = "MUHHARSIRANO"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 0
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Hesap Kodu"
        Me.GridColumn4.FieldName = "MUHHARMUHKOD"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 1
        Me.GridColumn4.Width = 183
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "Açıklama"
        Me.GridColumn5.FieldName = "MUHHARACIKLAMA"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 2
        Me.GridColumn5.Width = 148
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "Alacak"
        Me.GridColumn6.DisplayFormat.FormatString = "n2"
        Me.GridColumn6.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn6.FieldName = "ALACAK"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "ALACAK", "{0:n2}")})
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 4
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "Borç"
        Me.GridColumn7.DisplayFormat.FormatString = "n2"
        Me.GridColumn7.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn7.FieldName = "BORC"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "BORC", "{0:n2}")})
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 3
        '
        'GridColumn8
        '
        Me.GridColumn8.Caption = "Evrak No"
        Me.GridColumn8.FieldName = "MUHHAREVRAKNO"
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 6
        Me.GridColumn8.Width = 81
        '
        'GridColumn9
        '
        Me.GridColumn9.Caption = "Evrak Tarihi"
        Me.GridColumn9.FieldName = "MUHHAREVRAKTAR"
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.Visible = True
        Me.GridColumn9.VisibleIndex = 5
        Me.GridColumn9.Width = 86
        '
        'GridColumn11
        '
        Me.GridColumn11.Caption = "Yevmiye No"
        Me.GridColumn11.FieldName = "MUHHARYEVNO"
        Me.GridColumn11.Name = "GridColumn11"
        Me.GridColumn11.Visible = True
        Me.GridColumn11.VisibleIndex = 7
        Me.GridColumn11.Width = 90
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Açıklama 1"
        Me.GridColumn1.FieldName = "MUHHARACIKLAMA1"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 9
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Ekleyen"
        Me.GridColumn2.FieldName = "EKLEYEN"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 10
        '
        'GridColumn10
        '
        Me.GridColumn10.Caption = "Ekleme Tarihi"
        Me.GridColumn10.DisplayFormat.FormatString = "G"
        Me.GridColumn10.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn10.FieldName = "EKLEMETARIHI"
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.Visible = True
        Me.GridColumn10.VisibleIndex = 11
        '
        'GridColumn12
        '
        Me.GridColumn12.Caption = "Güncelleyen"
        Me.GridColumn12.FieldName = "GUNCELLEYEN"
        Me.GridColumn12.Name = "GridColumn12"
        Me.GridColumn12.Visible = True
        Me.GridColumn12.VisibleIndex = 12
        '
        'GridColumn13
        '
        Me.GridColumn13.Caption = "Güncelleme Tarihi"
        Me.GridColumn13.DisplayFormat.FormatString = "G"
        Me.GridColumn13.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn13.FieldName = "GUNCELLEMETARIHI"
        Me.GridColumn13.Name = "GridColumn13"
        Me.GridColumn13.Visible = True
        Me.GridColumn13.VisibleIndex = 13
        '
        'GridColumn14
        '
        Me.GridColumn14.Caption = "Açıklama 2"
        Me.GridColumn14.FieldName = "MUHHARACIKLAMA2"
        Me.GridColumn14.Name = "GridColumn14"
        Me.GridColumn14.Visible = True
        Me.GridColumn14.VisibleIndex = 14
        '
        'GridColumn15
        '
        Me.GridColumn15.Caption = "Açıklama 3"
        Me.GridColumn15.FieldName = "MUHHARACIKLAMA3"
        Me.GridColumn15.Name = "GridColumn15"
        Me.GridColumn15.Visible = True
        Me.GridColumn15.VisibleIndex = 15
        '
        'GridColumn17
        '
        Me.GridColumn17.Caption = "Muhasebe Kodu"
        Me.GridColumn17.FieldName = "MUHHARMUHKOD"
        Me.GridColumn17.Name = "GridColumn17"
        Me.GridColumn17.Visible = True
        Me.GridColumn17.VisibleIndex = 2
        '
        'GridColumn18
        '
        Me.GridColumn18.Caption = "Döviz Türü"
        Me.GridColumn18.FieldName = "MUHHARDOVTUR"
        Me.GridColumn18.Name = "GridColumn18"
        Me.GridColumn18.Visible = True
        Me.GridColumn18.VisibleIndex = 7
        '
        'GridColumn19
        '
        Me.GridColumn19.Caption = "Döviz Kodu"
        Me.GridColumn19.FieldName = "MUHHARDOVKOD"
        Me.GridColumn19.Name = "GridColumn19"
        Me.GridColumn19.Visible = True
        Me.GridColumn19.VisibleIndex = 6
        '
        'FrmListMuhHar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1153, 561)
        Me.Controls.Add(Me.GridControl1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "FrmListMuhHar"
        Me.Text = "FrmListMuhasebeHar"
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewMuhFisKalemListesi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar2 As DevExpress.XtraBars.Bar
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents btnYeniMuhasebeFis As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnDuzenle As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItem1 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnSeciliHesabaYeniFis As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnYeniMuhasebeKarti As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnYenile As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnDisaVer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnKapat As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewMuhFisKalemListesi As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn8 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn9 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn11 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn17 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn14 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn15 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn10 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn12 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn13 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn19 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn18 As DevExpress.XtraGrid.Columns.GridColumn
End Class
