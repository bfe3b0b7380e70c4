Partial Class FrmMuhasebeFis
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    Friend WithEvents btnYukari As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnAsagi As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnYapistir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnDisardanAl As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnDisaVer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnKolonSecimi As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem9 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnYeni As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnson As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnilk As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents txtMuhFisTipi As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl38 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents tabDuzenlemeBilgileri As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents txtmuhfisonaytar As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtmuhfiskonttar As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtmuhfishaztar As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl25 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl26 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl27 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl28 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl29 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtmuhfisonaynot As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtmuhfiskontnot As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtmuhfishaznot As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl30 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtmuhfisonaykod As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents txtmuhfiskontkod As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents txtmuhfishazkod As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents tabDovizBilgileri As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents txtmuhfisdovkur As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents txtmuhfisdovtutar As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtmuhfisdovtur As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents txtmuhfisdovkod As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents txtmuhfisdovtar As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl31 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl36 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl6 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents txtmuhfisozkod3 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents lblozkod3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtmuhfisozkod2 As DevExpress.XtraEditors.ButtonEdit

End Class
