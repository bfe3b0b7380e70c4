<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmListMuhFis
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmListMuhFis))
        Me.GridViewFisKalemListesi = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn11 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.GridControl2 = New DevExpress.XtraGrid.GridControl()
        Me.GridViewFisListesi = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn15 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn16 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn17 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn18 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn19 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn20 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn21 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn22 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secmodul = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secKullanici = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.GridColumn12 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn13 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn14 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar2 = New DevExpress.XtraBars.Bar()
        Me.BarSubItem1 = New DevExpress.XtraBars.BarSubItem()
        Me.btnYeniMuhasebeFisi = New DevExpress.XtraBars.BarButtonItem()
        Me.btnYeniMuhasebeKarti = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem2 = New DevExpress.XtraBars.BarSubItem()
        Me.btnMuhasebeFisiDuzenle = New DevExpress.XtraBars.BarButtonItem()
        Me.btnEntegreFisDuzenle = New DevExpress.XtraBars.BarButtonItem()
        Me.btnYenile = New DevExpress.XtraBars.BarButtonItem()
        Me.btnYazdir = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem3 = New DevExpress.XtraBars.BarSubItem()
        Me.btnFisListesiniDisaVer = New DevExpress.XtraBars.BarButtonItem()
        Me.btnKalemListesiniDisaVer = New DevExpress.XtraBars.BarButtonItem()
        Me.btnKapat = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        CType(Me.GridViewFisKalemListesi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl1.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.Panel1.SuspendLayout()
        CType(Me.SplitContainerControl1.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.Panel2.SuspendLayout()
        Me.SplitContainerControl1.SuspendLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewFisListesi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secmodul, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secKullanici, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridViewFisKalemListesi
        '
        Me.GridViewFisKalemListesi.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GridViewFisKalemListesi.Appearance.HeaderPanel.ForeColor = DevExpress.LookAndFeel.DXSkinColors.ForeColors.Critical
        Me.GridViewFisKalemListesi.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridViewFisKalemListesi.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridViewFisKalemListesi.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridViewFisKalemListesi.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridViewFisKalemListesi.ColumnPanelRowHeight = 35
        Me.GridViewFisKalemListesi.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn3, Me.GridColumn4, Me.GridColumn5, Me.GridColumn6, Me.GridColumn7, Me.GridColumn8, Me.GridColumn9, Me.GridColumn11, Me.GridColumn1})
        Me.GridViewFisKalemListesi.GridControl = Me.GridControl1
        Me.GridViewFisKalemListesi.IndicatorWidth = 40
        Me.GridViewFisKalemListesi.Name = "GridViewFisKalemListesi"
        Me.GridViewFisKalemListesi.OptionsBehavior.Editable = False
        Me.GridViewFisKalemListesi.OptionsFind.ShowFindButton = False
        Me.GridViewFisKalemListesi.OptionsView.ColumnAutoWidth = False
        Me.GridViewFisKalemListesi.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridViewFisKalemListesi.OptionsView.ShowAutoFilterRow = True
        Me.GridViewFisKalemListesi.OptionsView.ShowFooter = True
        Me.GridViewFisKalemListesi.OptionsView.ShowGroupPanel = False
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
        Me.GridColumn1.VisibleIndex = 8
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.Location = New System.Drawing.Point(0, 24)
        Me.GridControl1.MainView = Me.GridViewFisKalemListesi
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(1247, 324)
        Me.GridControl1.TabIndex = 0
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewFisKalemListesi})
        '
        'GroupControl2
        '
        Me.GroupControl2.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl2.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl2.Controls.Add(Me.GridControl1)
        Me.GroupControl2.CustomHeaderButtonsLocation = DevExpress.Utils.GroupElementLocation.AfterText
        Me.GroupControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl2.GroupStyle = DevExpress.Utils.GroupStyle.Title
        Me.GroupControl2.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(1247, 348)
        Me.GroupControl2.TabIndex = 1
        Me.GroupControl2.Text = "Hareket Listesi"
        '
        'SplitContainerControl1
        '
        Me.SplitContainerControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl1.Horizontal = False
        Me.SplitContainerControl1.Location = New System.Drawing.Point(0, 33)
        Me.SplitContainerControl1.Name = "SplitContainerControl1"
        '
        'SplitContainerControl1.Panel1
        '
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.GroupControl1)
        Me.SplitContainerControl1.Panel1.Text = "Panel1"
        '
        'SplitContainerControl1.Panel2
        '
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.GroupControl2)
        Me.SplitContainerControl1.Panel2.Text = "Panel2"
        Me.SplitContainerControl1.Size = New System.Drawing.Size(1247, 690)
        Me.SplitContainerControl1.SplitterPosition = 330
        Me.SplitContainerControl1.TabIndex = 2
        '
        'GroupControl1
        '
        Me.GroupControl1.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl1.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl1.Controls.Add(Me.GridControl2)
        Me.GroupControl1.CustomHeaderButtonsLocation = DevExpress.Utils.GroupElementLocation.AfterText
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl1.GroupStyle = DevExpress.Utils.GroupStyle.Title
        Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(1247, 330)
        Me.GroupControl1.TabIndex = 2
        Me.GroupControl1.Text = "Fiş Listesi"
        '
        'GridControl2
        '
        Me.GridControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl2.Location = New System.Drawing.Point(0, 24)
        Me.GridControl2.MainView = Me.GridViewFisListesi
        Me.GridControl2.Name = "GridControl2"
        Me.GridControl2.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.secmodul, Me.secKullanici})
        Me.GridControl2.Size = New System.Drawing.Size(1247, 306)
        Me.GridControl2.TabIndex = 0
        Me.GridControl2.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewFisListesi})
        '
        'GridViewFisListesi
        '
        Me.GridViewFisListesi.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GridViewFisListesi.Appearance.HeaderPanel.ForeColor = DevExpress.LookAndFeel.DXSkinColors.ForeColors.Critical
        Me.GridViewFisListesi.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridViewFisListesi.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridViewFisListesi.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridViewFisListesi.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridViewFisListesi.ColumnPanelRowHeight = 35
        Me.GridViewFisListesi.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn15, Me.GridColumn16, Me.GridColumn17, Me.GridColumn18, Me.GridColumn19, Me.GridColumn20, Me.GridColumn21, Me.GridColumn22, Me.GridColumn2, Me.GridColumn10, Me.GridColumn12, Me.GridColumn13, Me.GridColumn14})
        Me.GridViewFisListesi.GridControl = Me.GridControl2
        Me.GridViewFisListesi.IndicatorWidth = 40
        Me.GridViewFisListesi.Name = "GridViewFisListesi"
        Me.GridViewFisListesi.OptionsBehavior.Editable = False
        Me.GridViewFisListesi.OptionsFind.FindNullPrompt = ""
        Me.GridViewFisListesi.OptionsFind.ShowFindButton = False
        Me.GridViewFisListesi.OptionsView.ColumnAutoWidth = False
        Me.GridViewFisListesi.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridViewFisListesi.OptionsView.ShowAutoFilterRow = True
        Me.GridViewFisListesi.OptionsView.ShowFooter = True
        Me.GridViewFisListesi.OptionsView.ShowGroupPanel = False
        '
        'GridColumn15
        '
        Me.GridColumn15.Caption = "Fiş Tarihi"
        Me.GridColumn15.FieldName = "MUHFISTAR"
        Me.GridColumn15.Name = "GridColumn15"
        Me.GridColumn15.Visible = True
        Me.GridColumn15.VisibleIndex = 0
        '
        'GridColumn16
        '
        Me.GridColumn16.Caption = "Fiş No"
        Me.GridColumn16.FieldName = "MUHFISNO"
        Me.GridColumn16.Name = "GridColumn16"
        Me.GridColumn16.Visible = True
        Me.GridColumn16.VisibleIndex = 2
        '
        'GridColumn17
        '
        Me.GridColumn17.Caption = "Fiş Cinsi"
        Me.GridColumn17.FieldName = "MUHFISCINSI"
        Me.GridColumn17.Name = "GridColumn17"
        Me.GridColumn17.Visible = True
        Me.GridColumn17.VisibleIndex = 4
        Me.GridColumn17.Width = 81
        '
        'GridColumn18
        '
        Me.GridColumn18.Caption = "Yevmiye No"
        Me.GridColumn18.FieldName = "MUHFISYEVNO"
        Me.GridColumn18.Name = "GridColumn18"
        Me.GridColumn18.Visible = True
        Me.GridColumn18.VisibleIndex = 5
        '
        'GridColumn19
        '
        Me.GridColumn19.Caption = "Fiş Ref.No"
        Me.GridColumn19.FieldName = "MUHFISREFNO"
        Me.GridColumn19.Name = "GridColumn19"
        Me.GridColumn19.Visible = True
        Me.GridColumn19.VisibleIndex = 1
        '
        'GridColumn20
        '
        Me.GridColumn20.Caption = "Borç Toplamı (TL)"
        Me.GridColumn20.DisplayFormat.FormatString = "n2"
        Me.GridColumn20.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn20.FieldName = "MUHFISBORCTOP"
        Me.GridColumn20.Name = "GridColumn20"
        Me.GridColumn20.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "MUHFISBORCTOP", "{0:n2}")})
        Me.GridColumn20.Visible = True
        Me.GridColumn20.VisibleIndex = 6
        Me.GridColumn20.Width = 98
        '
        'GridColumn21
        '
        Me.GridColumn21.Caption = "Alacak Toplamı (TL)"
        Me.GridColumn21.DisplayFormat.FormatString = "n2"
        Me.GridColumn21.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn21.FieldName = "MUHFISALACAKTOP"
        Me.GridColumn21.Name = "GridColumn21"
        Me.GridColumn21.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "MUHFISALACAKTOP", "{0:n2}")})
        Me.GridColumn21.Visible = True
        Me.GridColumn21.VisibleIndex = 7
        Me.GridColumn21.Width = 96
        '
        'GridColumn22
        '
        Me.GridColumn22.Caption = "Hazırlayan"
        Me.GridColumn22.FieldName = "MUHFISHAZKOD"
        Me.GridColumn22.Name = "GridColumn22"
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Kaynak"
        Me.GridColumn2.ColumnEdit = Me.secmodul
        Me.GridColumn2.FieldName = "MUHFISKAYNAK"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 3
        '
        'secmodul
        '
        Me.secmodul.AutoHeight = False
        Me.secmodul.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.secmodul.Name = "secmodul"
        Me.secmodul.NullText = ""
        '
        'GridColumn10
        '
        Me.GridColumn10.Caption = "Ekleyen"
        Me.GridColumn10.ColumnEdit = Me.secKullanici
        Me.GridColumn10.FieldName = "EKLEYEN"
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.Visible = True
        Me.GridColumn10.VisibleIndex = 8
        '
        'secKullanici
        '
        Me.secKullanici.AutoHeight = False
        Me.secKullanici.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.secKullanici.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("KULKOD", "Kullanıcı Kodu"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("KULADI", "Kullanıcı Adı")})
        Me.secKullanici.Name = "secKullanici"
        Me.secKullanici.NullText = ""
        '
        'GridColumn12
        '
        Me.GridColumn12.Caption = "Ekleme Tarihi"
        Me.GridColumn12.FieldName = "EKLEMETARIHI"
        Me.GridColumn12.Name = "GridColumn12"
        Me.GridColumn12.Visible = True
        Me.GridColumn12.VisibleIndex = 9
        '
        'GridColumn13
        '
        Me.GridColumn13.Caption = "Güncelleyen"
        Me.GridColumn13.ColumnEdit = Me.secKullanici
        Me.GridColumn13.FieldName = "GUNCELLEYEN"
        Me.GridColumn13.Name = "GridColumn13"
        Me.GridColumn13.Visible = True
        Me.GridColumn13.VisibleIndex = 10
        '
        'GridColumn14
        '
        Me.GridColumn14.Caption = "Güncelleme Tarihi"
        Me.GridColumn14.FieldName = "GUNCELLEMETARIHI"
        Me.GridColumn14.Name = "GridColumn14"
        Me.GridColumn14.Visible = True
        Me.GridColumn14.VisibleIndex = 11
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar2})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnYenile, Me.BarSubItem1, Me.BarSubItem2, Me.btnYazdir, Me.btnKapat, Me.BarSubItem3, Me.btnYeniMuhasebeFisi, Me.btnYeniMuhasebeKarti, Me.btnMuhasebeFisiDuzenle, Me.btnEntegreFisDuzenle, Me.btnFisListesiniDisaVer, Me.btnKalemListesiniDisaVer})
        Me.BarManager1.MainMenu = Me.Bar2
        Me.BarManager1.MaxItemId = 13
        '
        'Bar2
        '
        Me.Bar2.BarName = "Main menu"
        Me.Bar2.DockCol = 0
        Me.Bar2.DockRow = 0
        Me.Bar2.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarSubItem1, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarSubItem2, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnYenile, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnYazdir, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarSubItem3, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnKapat, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar2.OptionsBar.AllowQuickCustomization = False
        Me.Bar2.OptionsBar.DrawBorder = False
        Me.Bar2.OptionsBar.DrawDragBorder = False
        Me.Bar2.OptionsBar.MultiLine = True
        Me.Bar2.OptionsBar.UseWholeRow = True
        Me.Bar2.Text = "Main menu"
        '
        'BarSubItem1
        '
        Me.BarSubItem1.AllowDrawArrow = DevExpress.Utils.DefaultBoolean.[True]
        Me.BarSubItem1.Caption = "Yeni"
        Me.BarSubItem1.Id = 1
        Me.BarSubItem1.ImageOptions.Image = My.Resources.Resources.additem_16x16
        Me.BarSubItem1.ImageOptions.LargeImage = My.Resources.Resources.additem_32x32
        Me.BarSubItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnYeniMuhasebeFisi, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnYeniMuhasebeKarti, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.BarSubItem1.Name = "BarSubItem1"
        '
        'btnYeniMuhasebeFisi
        '
        Me.btnYeniMuhasebeFisi.Caption = "Yeni Muhasebe Fişi"
        Me.btnYeniMuhasebeFisi.Id = 7
        Me.btnYeniMuhasebeFisi.ImageOptions.Image = My.Resources.Resources.additem_16x16
        Me.btnYeniMuhasebeFisi.Name = "btnYeniMuhasebeFisi"
        '
        'btnYeniMuhasebeKarti
        '
        Me.btnYeniMuhasebeKarti.Caption = "Yeni Muhasebe Kartı"
        Me.btnYeniMuhasebeKarti.Id = 8
        Me.btnYeniMuhasebeKarti.ImageOptions.Image = My.Resources.Resources.additem_16x16
        Me.btnYeniMuhasebeKarti.Name = "btnYeniMuhasebeKarti"
        '
        'BarSubItem2
        '
        Me.BarSubItem2.AllowDrawArrow = DevExpress.Utils.DefaultBoolean.[True]
        Me.BarSubItem2.Caption = "Düzenle"
        Me.BarSubItem2.Id = 2
        Me.BarSubItem2.ImageOptions.Image = My.Resources.Resources.edit_16x16
        Me.BarSubItem2.ImageOptions.LargeImage = My.Resources.Resources.edit_32x32
        Me.BarSubItem2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMuhasebeFisiDuzenle), New DevExpress.XtraBars.LinkPersistInfo(Me.btnEntegreFisDuzenle)})
        Me.BarSubItem2.Name = "BarSubItem2"
        '
        'btnMuhasebeFisiDuzenle
        '
        Me.btnMuhasebeFisiDuzenle.Caption = "Muhasebe Fişi Düzenle"
        Me.btnMuhasebeFisiDuzenle.Id = 9
        Me.btnMuhasebeFisiDuzenle.ImageOptions.Image = My.Resources.Resources.edit_16x16
        Me.btnMuhasebeFisiDuzenle.Name = "btnMuhasebeFisiDuzenle"
        '
        'btnEntegreFisDuzenle
        '
        Me.btnEntegreFisDuzenle.Caption = "Entegre Fiş Düzenle"
        Me.btnEntegreFisDuzenle.Id = 10
        Me.btnEntegreFisDuzenle.ImageOptions.Image = My.Resources.Resources.edit_16x16
        Me.btnEntegreFisDuzenle.Name = "btnEntegreFisDuzenle"
        '
        'btnYenile
        '
        Me.btnYenile.Caption = "Yenile"
        Me.btnYenile.Id = 0
        Me.btnYenile.ImageOptions.Image = My.Resources.Resources.refreshallpivottable_16x16
        Me.btnYenile.ImageOptions.LargeImage = My.Resources.Resources.refreshallpivottable_32x32
        Me.btnYenile.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F5)
        Me.btnYenile.Name = "btnYenile"
        '
        'btnYazdir
        '
        Me.btnYazdir.Caption = "Yazdır"
        Me.btnYazdir.Id = 3
        Me.btnYazdir.ImageOptions.Image = My.Resources.Resources.print_16x16
        Me.btnYazdir.ImageOptions.LargeImage = My.Resources.Resources.print_32x32
        Me.btnYazdir.Name = "btnYazdir"
        '
        'BarSubItem3
        '
        Me.BarSubItem3.AllowDrawArrow = DevExpress.Utils.DefaultBoolean.[True]
        Me.BarSubItem3.Caption = "Dışa Ver"
        Me.BarSubItem3.Id = 6
        Me.BarSubItem3.ImageOptions.Image = My.Resources.Resources.exportfile_16x161
        Me.BarSubItem3.ImageOptions.LargeImage = My.Resources.Resources.exportfile_32x321
        Me.BarSubItem3.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnFisListesiniDisaVer), New DevExpress.XtraBars.LinkPersistInfo(Me.btnKalemListesiniDisaVer)})
        Me.BarSubItem3.Name = "BarSubItem3"
        '
        'btnFisListesiniDisaVer
        '
        Me.btnFisListesiniDisaVer.Caption = "Fiş Listesini Dışa Ver"
        Me.btnFisListesiniDisaVer.Id = 11
        Me.btnFisListesiniDisaVer.ImageOptions.Image = My.Resources.Resources.exportfile_16x16
        Me.btnFisListesiniDisaVer.Name = "btnFisListesiniDisaVer"
        '
        'btnKalemListesiniDisaVer
        '
        Me.btnKalemListesiniDisaVer.Caption = "Kalem Listesini Dışa Ver"
        Me.btnKalemListesiniDisaVer.Id = 12
        Me.btnKalemListesiniDisaVer.ImageOptions.Image = My.Resources.Resources.exportfile_16x16
        Me.btnKalemListesiniDisaVer.Name = "btnKalemListesiniDisaVer"
        '
        'btnKapat
        '
        Me.btnKapat.Caption = "Kapat"
        Me.btnKapat.Id = 5
        Me.btnKapat.ImageOptions.Image = My.Resources.Resources.close_16x16
        Me.btnKapat.ImageOptions.LargeImage = My.Resources.Resources.close_32x32
        Me.btnKapat.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Escape)
        Me.btnKapat.Name = "btnKapat"
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(1247, 33)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 723)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(1247, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 33)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 690)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1247, 33)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 690)
        '
        'FrmListMuhFis
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1247, 723)
        Me.Controls.Add(Me.SplitContainerControl1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.IconOptions.Image = CType(resources.GetObject("FrmListMuhFis.IconOptions.Image"), System.Drawing.Image)
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Name = "FrmListMuhFis"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Muhasebe Fiş Listesi"
        CType(Me.GridViewFisKalemListesi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        CType(Me.SplitContainerControl1.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.Panel1.ResumeLayout(False)
        CType(Me.SplitContainerControl1.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.ResumeLayout(False)
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewFisListesi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secmodul, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secKullanici, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents GridViewFisKalemListesi As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SplitContainerControl1 As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewFisListesi As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn15 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn16 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn17 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn18 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn19 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn20 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn21 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn22 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn8 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn9 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn11 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar2 As DevExpress.XtraBars.Bar
    Friend WithEvents BarSubItem1 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarSubItem2 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnYenile As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnYazdir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnKapat As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarSubItem3 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnYeniMuhasebeFisi As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnYeniMuhasebeKarti As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMuhasebeFisiDuzenle As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnEntegreFisDuzenle As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFisListesiniDisaVer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnKalemListesiniDisaVer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents secmodul As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents GridColumn10 As DevExpress.XtraGrid.Columns.GridColumn
    Public WithEvents secKullanici As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents GridColumn12 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn13 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn14 As DevExpress.XtraGrid.Columns.GridColumn
End Class
