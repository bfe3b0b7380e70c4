Partial Class FrmMuhasebeFis
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMuhasebeFis))
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions4 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject13 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject14 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject15 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject16 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions5 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject17 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject18 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject19 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject20 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions6 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject21 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject22 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject23 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject24 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions7 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject25 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject26 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject27 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject28 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions8 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject29 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject30 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject31 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject32 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions9 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject33 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject34 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject35 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject36 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions10 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject37 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject38 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject39 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject40 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions11 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject41 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject42 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject43 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject44 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions12 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject45 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject46 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject47 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject48 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions13 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject49 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject50 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject51 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject52 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions14 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject53 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject54 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject55 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject56 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions15 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject57 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject58 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject59 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject60 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions16 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject61 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject62 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject63 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject64 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions17 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject65 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject66 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject67 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject68 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions18 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject69 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject70 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject71 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject72 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions19 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject73 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject74 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject75 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject76 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions20 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject77 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject78 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject79 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject80 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions21 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject81 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject82 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject83 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject84 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions22 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject85 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject86 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject87 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject88 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions23 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject89 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject90 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject91 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject92 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions24 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject93 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject94 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject95 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject96 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions25 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject97 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject98 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject99 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject100 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions26 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject101 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject102 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject103 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject104 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions27 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject105 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject106 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject107 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject108 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions28 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject109 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject110 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject111 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject112 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions29 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject113 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject114 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject115 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject116 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions30 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject117 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject118 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject119 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject120 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions31 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject121 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject122 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject123 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject124 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions32 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject125 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject126 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject127 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject128 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions33 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject129 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject130 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject131 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject132 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions34 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject133 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject134 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject135 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject136 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions35 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject137 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject138 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject139 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject140 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions36 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject141 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject142 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject143 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject144 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions37 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject145 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject146 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject147 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject148 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions38 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject149 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject150 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject151 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject152 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions39 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject153 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject154 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject155 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject156 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar2 = New DevExpress.XtraBars.Bar()
        Me.btnSatirEkle = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSatirSil = New DevExpress.XtraBars.BarButtonItem()
        Me.btnOtoGenislik = New DevExpress.XtraBars.BarButtonItem()
        Me.btnYukari = New DevExpress.XtraBars.BarButtonItem()
        Me.btnAsagi = New DevExpress.XtraBars.BarButtonItem()
        Me.btnKopyala = New DevExpress.XtraBars.BarButtonItem()
        Me.btnYapistir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDisardanAl = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDisaVer = New DevExpress.XtraBars.BarButtonItem()
        Me.btnKolonSecimi = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem9 = New DevExpress.XtraBars.BarButtonItem()
        Me.StandaloneBarDockControl1 = New DevExpress.XtraBars.StandaloneBarDockControl()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.btnKaydet = New DevExpress.XtraBars.BarButtonItem()
        Me.btnKaydetYeni = New DevExpress.XtraBars.BarButtonItem()
        Me.btnsil = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFisListesi = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem6 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem8 = New DevExpress.XtraBars.BarButtonItem()
        Me.BtnKapat = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem1 = New DevExpress.XtraBars.BarSubItem()
        Me.btnkayitbil = New DevExpress.XtraBars.BarButtonItem()
        Me.btnonceki = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.btnsonraki = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.btnyazdir = New DevExpress.XtraBars.BarButtonItem()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.tabFisBilgileri = New DevExpress.XtraTab.XtraTabPage()
        Me.lblKasaAdi = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.lblKasaKodu = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl6 = New DevExpress.XtraEditors.GroupControl()
        Me.txtmuhfisozkod3 = New DevExpress.XtraEditors.ButtonEdit()
        Me.lblozkod3 = New DevExpress.XtraEditors.LabelControl()
        Me.txtmuhfisozkod2 = New DevExpress.XtraEditors.ButtonEdit()
        Me.lblozkod1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtmuhfisozkod1 = New DevExpress.XtraEditors.ButtonEdit()
        Me.lblozkod2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtmuhfiskasakod = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtmuhfiskasaacik = New DevExpress.XtraEditors.TextEdit()
        Me.txtmuhfisyevno = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.txtmuhfisdurum = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtmuhfistar = New DevExpress.XtraEditors.DateEdit()
        Me.txtmuhfisbeltur = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtmuhfisno = New DevExpress.XtraEditors.ButtonEdit()
        Me.tabEkBilgiler = New DevExpress.XtraTab.XtraTabPage()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl()
        Me.txtmuhfisodeme = New DevExpress.XtraEditors.ButtonEdit()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl21 = New DevExpress.XtraEditors.LabelControl()
        Me.txtmuhfisisyeri = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtmuhfisaciklama = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtmuhfismasmer = New DevExpress.XtraEditors.ButtonEdit()
        Me.tabDuzenlemeBilgileri = New DevExpress.XtraTab.XtraTabPage()
        Me.txtmuhfisonaytar = New DevExpress.XtraEditors.DateEdit()
        Me.txtmuhfiskonttar = New DevExpress.XtraEditors.DateEdit()
        Me.txtmuhfishaztar = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl25 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl26 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl27 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl28 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl29 = New DevExpress.XtraEditors.LabelControl()
        Me.txtmuhfisonaynot = New DevExpress.XtraEditors.TextEdit()
        Me.txtmuhfiskontnot = New DevExpress.XtraEditors.TextEdit()
        Me.txtmuhfishaznot = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl30 = New DevExpress.XtraEditors.LabelControl()
        Me.txtmuhfisonaykod = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtmuhfiskontkod = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtmuhfishazkod = New DevExpress.XtraEditors.ButtonEdit()
        Me.tabDovizBilgileri = New DevExpress.XtraTab.XtraTabPage()
        Me.txtmuhfisdovkur = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtmuhfisdovtutar = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.txtmuhfisdovtur = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtmuhfisdovkod = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtmuhfisdovtar = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl31 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl36 = New DevExpress.XtraEditors.LabelControl()
        Me.tabBaglantiBilgileri = New DevExpress.XtraTab.XtraTabPage()
        Me.txtMuhFisTipi = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl38 = New DevExpress.XtraEditors.LabelControl()
        Me.txtMuhFisSevNo = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl24 = New DevExpress.XtraEditors.LabelControl()
        Me.txtmuhfisrefno = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl22 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl23 = New DevExpress.XtraEditors.LabelControl()
        Me.txtMuhfisModul = New DevExpress.XtraEditors.LookUpEdit()
        Me.chkbasildiflag = New DevExpress.XtraEditors.CheckEdit()
        Me.txtfisislemgun = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl41 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridViewMuhFisKalemleri = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secmuhkod = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secRakam = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secdovkod = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secdovtur = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secozelkod = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.GridColumn11 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secmasmer = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.GridColumn12 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn13 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn14 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn15 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secdovkur = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.GridColumn16 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn17 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn20 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secbeltur = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.GridColumn21 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secodeme = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.GridColumn22 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secaciklama = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.secaciklama1 = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.secaciklama2 = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.secaciklama3 = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.secvadetar = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.secevraktar = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.RepositoryItemTextEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.RepositoryItemTextEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.RepositoryItemTextEdit4 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.RepositoryItemTextEdit5 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.secBorc = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.GroupControl11 = New DevExpress.XtraEditors.GroupControl()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.txtborctop = New DevExpress.XtraEditors.TextEdit()
        Me.txtalacaktop = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl35 = New DevExpress.XtraEditors.LabelControl()
        Me.txtalacakfark = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl34 = New DevExpress.XtraEditors.LabelControl()
        Me.txtborcfark = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl33 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl32 = New DevExpress.XtraEditors.LabelControl()
        Me.UserMuhasebeAlt1 = New ObredexComponents.userMuhasebeAlt()
        Me.LabelControl42 = New DevExpress.XtraEditors.LabelControl()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.btnYeni = New DevExpress.XtraBars.BarButtonItem()
        Me.btnson = New DevExpress.XtraBars.BarButtonItem()
        Me.btnilk = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.RibbonPage2 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.tabFisBilgileri.SuspendLayout()
        CType(Me.GroupControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl6.SuspendLayout()
        CType(Me.txtmuhfisozkod3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtmuhfisozkod2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtmuhfisozkod1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtmuhfiskasakod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtmuhfiskasaacik.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtmuhfisyevno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtmuhfisdurum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtmuhfistar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtmuhfistar.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtmuhfisbeltur.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtmuhfisno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabEkBilgiler.SuspendLayout()
        CType(Me.txtmuhfisodeme.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtmuhfisisyeri.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtmuhfisaciklama.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtmuhfismasmer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabDuzenlemeBilgileri.SuspendLayout()
        CType(Me.txtmuhfisonaytar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtmuhfisonaytar.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtmuhfiskonttar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtmuhfiskonttar.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtmuhfishaztar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtmuhfishaztar.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtmuhfisonaynot.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtmuhfiskontnot.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtmuhfishaznot.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtmuhfisonaykod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtmuhfiskontkod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtmuhfishazkod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabDovizBilgileri.SuspendLayout()
        CType(Me.txtmuhfisdovkur.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtmuhfisdovtutar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtmuhfisdovtur.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtmuhfisdovkod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtmuhfisdovtar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtmuhfisdovtar.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabBaglantiBilgileri.SuspendLayout()
        CType(Me.txtMuhFisTipi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMuhFisSevNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtmuhfisrefno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMuhfisModul.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkbasildiflag.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtfisislemgun.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewMuhFisKalemleri, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secmuhkod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secRakam, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secdovkod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secdovtur, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secozelkod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secmasmer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secdovkur, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secbeltur, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secodeme, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secaciklama, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secaciklama1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secaciklama2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secaciklama3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secvadetar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secevraktar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secBorc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl11.SuspendLayout()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.txtborctop.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtalacaktop.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtalacakfark.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtborcfark.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar2})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.DockControls.Add(Me.StandaloneBarDockControl1)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnKaydet, Me.btnKaydetYeni, Me.btnsil, Me.btnFisListesi, Me.BarButtonItem6, Me.BarButtonItem8, Me.BtnKapat, Me.BarSubItem1, Me.btnonceki, Me.btnsonraki, Me.btnyazdir, Me.btnkayitbil, Me.btnSatirEkle, Me.btnSatirSil, Me.btnOtoGenislik, Me.btnKopyala, Me.btnYukari, Me.btnAsagi, Me.btnYapistir, Me.btnDisardanAl, Me.btnDisaVer, Me.btnKolonSecimi, Me.BarButtonItem9})
        Me.BarManager1.MaxItemId = 27
        '
        'Bar2
        '
        Me.Bar2.BarName = "Custom 3"
        Me.Bar2.DockCol = 0
        Me.Bar2.DockRow = 0
        Me.Bar2.DockStyle = DevExpress.XtraBars.BarDockStyle.Standalone
        Me.Bar2.FloatLocation = New System.Drawing.Point(117, 395)
        Me.Bar2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnSatirEkle), New DevExpress.XtraBars.LinkPersistInfo(Me.btnSatirSil), New DevExpress.XtraBars.LinkPersistInfo(Me.btnOtoGenislik, True), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnYukari, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.Standard), New DevExpress.XtraBars.LinkPersistInfo(Me.btnAsagi), New DevExpress.XtraBars.LinkPersistInfo(Me.btnKopyala, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btnYapistir), New DevExpress.XtraBars.LinkPersistInfo(Me.btnDisardanAl, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btnDisaVer), New DevExpress.XtraBars.LinkPersistInfo(Me.btnKolonSecimi, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem9)})
        Me.Bar2.OptionsBar.AllowQuickCustomization = False
        Me.Bar2.OptionsBar.DrawDragBorder = False
        Me.Bar2.OptionsBar.UseWholeRow = True
        Me.Bar2.StandaloneBarDockControl = Me.StandaloneBarDockControl1
        Me.Bar2.Text = "Custom 3"
        '
        'btnSatirEkle
        '
        Me.btnSatirEkle.Caption = "Satır Ekle"
        Me.btnSatirEkle.Id = 14
        Me.btnSatirEkle.ImageOptions.Image = CType(resources.GetObject("btnSatirEkle.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSatirEkle.ImageOptions.LargeImage = CType(resources.GetObject("btnSatirEkle.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnSatirEkle.Name = "btnSatirEkle"
        '
        'btnSatirSil
        '
        Me.btnSatirSil.Caption = "Satır Sil"
        Me.btnSatirSil.Id = 15
        Me.btnSatirSil.ImageOptions.Image = CType(resources.GetObject("btnSatirSil.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSatirSil.ImageOptions.LargeImage = CType(resources.GetObject("btnSatirSil.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnSatirSil.Name = "btnSatirSil"
        '
        'btnOtoGenislik
        '
        Me.btnOtoGenislik.Caption = "Otomatik Genişlik"
        Me.btnOtoGenislik.Id = 16
        Me.btnOtoGenislik.ImageOptions.Image = CType(resources.GetObject("btnOtoGenislik.ImageOptions.Image"), System.Drawing.Image)
        Me.btnOtoGenislik.ImageOptions.LargeImage = CType(resources.GetObject("btnOtoGenislik.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnOtoGenislik.Name = "btnOtoGenislik"
        '
        'btnYukari
        '
        Me.btnYukari.Caption = "Yukarı Taşı"
        Me.btnYukari.Id = 19
        Me.btnYukari.ImageOptions.Image = CType(resources.GetObject("btnYukari.ImageOptions.Image"), System.Drawing.Image)
        Me.btnYukari.ImageOptions.LargeImage = CType(resources.GetObject("btnYukari.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnYukari.Name = "btnYukari"
        '
        'btnAsagi
        '
        Me.btnAsagi.Caption = "Aşağı Taşı"
        Me.btnAsagi.Id = 20
        Me.btnAsagi.ImageOptions.Image = CType(resources.GetObject("btnAsagi.ImageOptions.Image"), System.Drawing.Image)
        Me.btnAsagi.ImageOptions.LargeImage = CType(resources.GetObject("btnAsagi.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnAsagi.Name = "btnAsagi"
        '
        'btnKopyala
        '
        Me.btnKopyala.Caption = "Satıra Kopyala"
        Me.btnKopyala.Id = 17
        Me.btnKopyala.ImageOptions.Image = CType(resources.GetObject("btnKopyala.ImageOptions.Image"), System.Drawing.Image)
        Me.btnKopyala.ImageOptions.LargeImage = CType(resources.GetObject("btnKopyala.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnKopyala.Name = "btnKopyala"
        '
        'btnYapistir
        '
        Me.btnYapistir.Caption = "Yapıştır"
        Me.btnYapistir.Id = 21
        Me.btnYapistir.ImageOptions.Image = CType(resources.GetObject("btnYapistir.ImageOptions.Image"), System.Drawing.Image)
        Me.btnYapistir.ImageOptions.LargeImage = CType(resources.GetObject("btnYapistir.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnYapistir.Name = "btnYapistir"
        '
        'btnDisardanAl
        '
        Me.btnDisardanAl.Caption = "Dışarıdan Al"
        Me.btnDisardanAl.Id = 22
        Me.btnDisardanAl.ImageOptions.Image = CType(resources.GetObject("btnDisardanAl.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDisardanAl.ImageOptions.LargeImage = CType(resources.GetObject("btnDisardanAl.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnDisardanAl.Name = "btnDisardanAl"
        '
        'btnDisaVer
        '
        Me.btnDisaVer.Caption = "Dışarı Ver"
        Me.btnDisaVer.Id = 23
        Me.btnDisaVer.ImageOptions.Image = CType(resources.GetObject("btnDisaVer.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDisaVer.ImageOptions.LargeImage = CType(resources.GetObject("btnDisaVer.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnDisaVer.Name = "btnDisaVer"
        '
        'btnKolonSecimi
        '
        Me.btnKolonSecimi.Caption = "Kolon Seçimi"
        Me.btnKolonSecimi.Id = 24
        Me.btnKolonSecimi.ImageOptions.Image = CType(resources.GetObject("btnKolonSecimi.ImageOptions.Image"), System.Drawing.Image)
        Me.btnKolonSecimi.ImageOptions.LargeImage = CType(resources.GetObject("btnKolonSecimi.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnKolonSecimi.Name = "btnKolonSecimi"
        '
        'BarButtonItem9
        '
        Me.BarButtonItem9.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.BarButtonItem9.Id = 26
        Me.BarButtonItem9.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.PageDown), System.Windows.Forms.Keys))
        Me.BarButtonItem9.Name = "BarButtonItem9"
        '
        'StandaloneBarDockControl1
        '
        Me.StandaloneBarDockControl1.AutoSize = True
        Me.StandaloneBarDockControl1.CausesValidation = False
        Me.StandaloneBarDockControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.StandaloneBarDockControl1.Location = New System.Drawing.Point(0, 22)
        Me.StandaloneBarDockControl1.Manager = Me.BarManager1
        Me.StandaloneBarDockControl1.Name = "StandaloneBarDockControl1"
        Me.StandaloneBarDockControl1.Size = New System.Drawing.Size(1516, 24)
        Me.StandaloneBarDockControl1.Text = "StandaloneBarDockControl1"
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(1516, 0)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 695)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(1516, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 695)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1516, 0)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 695)
        '
        'btnKaydet
        '
        Me.btnKaydet.Caption = "Kaydet"
        Me.btnKaydet.Id = 0
        Me.btnKaydet.ImageOptions.Image = CType(resources.GetObject("btnKaydet.ImageOptions.Image"), System.Drawing.Image)
        Me.btnKaydet.ImageOptions.LargeImage = CType(resources.GetObject("btnKaydet.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnKaydet.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F2)
        Me.btnKaydet.Name = "btnKaydet"
        '
        'btnKaydetYeni
        '
        Me.btnKaydetYeni.Caption = "Kaydet ve Yeni"
        Me.btnKaydetYeni.Id = 1
        Me.btnKaydetYeni.ImageOptions.Image = My.Resources.Resources.saveandnew_16x16
        Me.btnKaydetYeni.ImageOptions.LargeImage = My.Resources.Resources.saveandnew_32x32
        Me.btnKaydetYeni.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F2), System.Windows.Forms.Keys))
        Me.btnKaydetYeni.Name = "btnKaydetYeni"
        '
        'btnsil
        '
        Me.btnsil.Caption = "Sil"
        Me.btnsil.Enabled = False
        Me.btnsil.Id = 2
        Me.btnsil.ImageOptions.Image = CType(resources.GetObject("btnsil.ImageOptions.Image"), System.Drawing.Image)
        Me.btnsil.ImageOptions.LargeImage = CType(resources.GetObject("btnsil.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnsil.Name = "btnsil"
        '
        'btnFisListesi
        '
        Me.btnFisListesi.Caption = "Liste"
        Me.btnFisListesi.Id = 4
        Me.btnFisListesi.ImageOptions.Image = CType(resources.GetObject("btnFisListesi.ImageOptions.Image"), System.Drawing.Image)
        Me.btnFisListesi.ImageOptions.LargeImage = CType(resources.GetObject("btnFisListesi.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnFisListesi.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F7)
        Me.btnFisListesi.Name = "btnFisListesi"
        '
        'BarButtonItem6
        '
        Me.BarButtonItem6.Caption = "Kapat"
        Me.BarButtonItem6.Id = 5
        Me.BarButtonItem6.Name = "BarButtonItem6"
        '
        'BarButtonItem8
        '
        Me.BarButtonItem8.Caption = "Önceki"
        Me.BarButtonItem8.Id = 7
        Me.BarButtonItem8.Name = "BarButtonItem8"
        '
        'BtnKapat
        '
        Me.BtnKapat.Caption = "Kapat"
        Me.BtnKapat.Id = 8
        Me.BtnKapat.ImageOptions.Image = CType(resources.GetObject("BtnKapat.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnKapat.ImageOptions.LargeImage = CType(resources.GetObject("BtnKapat.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BtnKapat.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Escape)
        Me.BtnKapat.Name = "BtnKapat"
        '
        'BarSubItem1
        '
        Me.BarSubItem1.Caption = "Detay Bilgi"
        Me.BarSubItem1.Id = 9
        Me.BarSubItem1.ImageOptions.Image = My.Resources.Resources.contact_16x161
        Me.BarSubItem1.ImageOptions.LargeImage = My.Resources.Resources.contact_32x321
        Me.BarSubItem1.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F8)
        Me.BarSubItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnkayitbil)})
        Me.BarSubItem1.Name = "BarSubItem1"
        '
        'btnkayitbil
        '
        Me.btnkayitbil.Caption = "Kayıt Bilgisi"
        Me.btnkayitbil.Id = 13
        Me.btnkayitbil.ImageOptions.Image = My.Resources.Resources.editcontact_16x16
        Me.btnkayitbil.ImageOptions.LargeImage = My.Resources.Resources.editcontact_32x32
        Me.btnkayitbil.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F8)
        Me.btnkayitbil.Name = "btnkayitbil"
        '
        'btnonceki
        '
        Me.btnonceki.CaptionAlignment = DevExpress.XtraBars.BarItemCaptionAlignment.Right
        Me.btnonceki.Id = 10
        Me.btnonceki.ImageOptions.Image = CType(resources.GetObject("btnonceki.ImageOptions.Image"), System.Drawing.Image)
        Me.btnonceki.ImageOptions.LargeImage = CType(resources.GetObject("btnonceki.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnonceki.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F11)
        Me.btnonceki.Name = "btnonceki"
        '
        'btnsonraki
        '
        Me.btnsonraki.CaptionAlignment = DevExpress.XtraBars.BarItemCaptionAlignment.Left
        Me.btnsonraki.Id = 11
        Me.btnsonraki.ImageOptions.Image = CType(resources.GetObject("btnsonraki.ImageOptions.Image"), System.Drawing.Image)
        Me.btnsonraki.ImageOptions.LargeImage = CType(resources.GetObject("btnsonraki.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnsonraki.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F12)
        Me.btnsonraki.Name = "btnsonraki"
        '
        'btnyazdir
        '
        Me.btnyazdir.Caption = "Yazdır"
        Me.btnyazdir.Enabled = False
        Me.btnyazdir.Id = 12
        Me.btnyazdir.ImageOptions.Image = CType(resources.GetObject("btnyazdir.ImageOptions.Image"), System.Drawing.Image)
        Me.btnyazdir.ImageOptions.LargeImage = CType(resources.GetObject("btnyazdir.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnyazdir.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F4)
        Me.btnyazdir.Name = "btnyazdir"
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.XtraTabControl1.BorderStylePage = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.XtraTabControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.XtraTabControl1.Location = New System.Drawing.Point(0, 89)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.tabFisBilgileri
        Me.XtraTabControl1.Size = New System.Drawing.Size(1516, 159)
        Me.XtraTabControl1.TabIndex = 4
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabFisBilgileri, Me.tabEkBilgiler, Me.tabDuzenlemeBilgileri, Me.tabDovizBilgileri, Me.tabBaglantiBilgileri})
        '
        'tabFisBilgileri
        '
        Me.tabFisBilgileri.AutoScroll = True
        Me.tabFisBilgileri.Controls.Add(Me.lblKasaAdi)
        Me.tabFisBilgileri.Controls.Add(Me.LabelControl4)
        Me.tabFisBilgileri.Controls.Add(Me.lblKasaKodu)
        Me.tabFisBilgileri.Controls.Add(Me.GroupControl6)
        Me.tabFisBilgileri.Controls.Add(Me.txtmuhfiskasakod)
        Me.tabFisBilgileri.Controls.Add(Me.txtmuhfiskasaacik)
        Me.tabFisBilgileri.Controls.Add(Me.txtmuhfisyevno)
        Me.tabFisBilgileri.Controls.Add(Me.LabelControl3)
        Me.tabFisBilgileri.Controls.Add(Me.txtmuhfisdurum)
        Me.tabFisBilgileri.Controls.Add(Me.LabelControl2)
        Me.tabFisBilgileri.Controls.Add(Me.LabelControl1)
        Me.tabFisBilgileri.Controls.Add(Me.txtmuhfistar)
        Me.tabFisBilgileri.Controls.Add(Me.txtmuhfisbeltur)
        Me.tabFisBilgileri.Controls.Add(Me.txtmuhfisno)
        Me.tabFisBilgileri.ImageOptions.Image = My.Resources.Resources.information_16x16
        Me.tabFisBilgileri.Name = "tabFisBilgileri"
        Me.tabFisBilgileri.Size = New System.Drawing.Size(1514, 131)
        Me.tabFisBilgileri.Text = "Fiş Bilgileri"
        '
        'lblKasaAdi
        '
        Me.lblKasaAdi.Location = New System.Drawing.Point(225, 43)
        Me.lblKasaAdi.Name = "lblKasaAdi"
        Me.lblKasaAdi.Size = New System.Drawing.Size(41, 13)
        Me.lblKasaAdi.TabIndex = 0
        Me.lblKasaAdi.Text = "Kasa Adı"
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(16, 95)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(51, 13)
        Me.LabelControl4.TabIndex = 0
        Me.LabelControl4.Text = "Belge Türü"
        '
        'lblKasaKodu
        '
        Me.lblKasaKodu.Location = New System.Drawing.Point(225, 16)
        Me.lblKasaKodu.Name = "lblKasaKodu"
        Me.lblKasaKodu.Size = New System.Drawing.Size(50, 13)
        Me.lblKasaKodu.TabIndex = 0
        Me.lblKasaKodu.Text = "Kasa Kodu"
        '
        'GroupControl6
        '
        Me.GroupControl6.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl6.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl6.Controls.Add(Me.txtmuhfisozkod3)
        Me.GroupControl6.Controls.Add(Me.lblozkod3)
        Me.GroupControl6.Controls.Add(Me.txtmuhfisozkod2)
        Me.GroupControl6.Controls.Add(Me.lblozkod1)
        Me.GroupControl6.Controls.Add(Me.txtmuhfisozkod1)
        Me.GroupControl6.Controls.Add(Me.lblozkod2)
        Me.GroupControl6.Dock = System.Windows.Forms.DockStyle.Right
        Me.GroupControl6.Location = New System.Drawing.Point(1252, 0)
        Me.GroupControl6.Name = "GroupControl6"
        Me.GroupControl6.Size = New System.Drawing.Size(262, 131)
        Me.GroupControl6.TabIndex = 9
        Me.GroupControl6.Text = "Özel Kodlar"
        '
        'txtmuhfisozkod3
        '
        Me.txtmuhfisozkod3.EnterMoveNextControl = True
        Me.txtmuhfisozkod3.Location = New System.Drawing.Point(111, 87)
        Me.txtmuhfisozkod3.Name = "txtmuhfisozkod3"
        Me.txtmuhfisozkod3.Properties.AutoHeight = False
        Me.txtmuhfisozkod3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", 23, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter)), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtmuhfisozkod3.Properties.MaxLength = 10
        Me.txtmuhfisozkod3.Size = New System.Drawing.Size(140, 20)
        Me.txtmuhfisozkod3.TabIndex = 2
        Me.txtmuhfisozkod3.Tag = "8"
        '
        'lblozkod3
        '
        Me.lblozkod3.Location = New System.Drawing.Point(11, 90)
        Me.lblozkod3.Name = "lblozkod3"
        Me.lblozkod3.Size = New System.Drawing.Size(51, 13)
        Me.lblozkod3.TabIndex = 12
        Me.lblozkod3.Text = "Özel Kod 3"
        '
        'txtmuhfisozkod2
        '
        Me.txtmuhfisozkod2.EnterMoveNextControl = True
        Me.txtmuhfisozkod2.Location = New System.Drawing.Point(111, 61)
        Me.txtmuhfisozkod2.Name = "txtmuhfisozkod2"
        Me.txtmuhfisozkod2.Properties.AutoHeight = False
        Me.txtmuhfisozkod2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", 23, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter)), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtmuhfisozkod2.Properties.MaxLength = 10
        Me.txtmuhfisozkod2.Size = New System.Drawing.Size(140, 20)
        Me.txtmuhfisozkod2.TabIndex = 1
        Me.txtmuhfisozkod2.Tag = "7"
        '
        'lblozkod1
        '
        Me.lblozkod1.Location = New System.Drawing.Point(11, 38)
        Me.lblozkod1.Name = "lblozkod1"
        Me.lblozkod1.Size = New System.Drawing.Size(51, 13)
        Me.lblozkod1.TabIndex = 10
        Me.lblozkod1.Text = "Özel Kod 1"
        '
        'txtmuhfisozkod1
        '
        Me.txtmuhfisozkod1.EnterMoveNextControl = True
        Me.txtmuhfisozkod1.Location = New System.Drawing.Point(111, 35)
        Me.txtmuhfisozkod1.Name = "txtmuhfisozkod1"
        Me.txtmuhfisozkod1.Properties.AutoHeight = False
        Me.txtmuhfisozkod1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", 23, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter)), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtmuhfisozkod1.Properties.MaxLength = 10
        Me.txtmuhfisozkod1.Properties.Tag = "6"
        Me.txtmuhfisozkod1.Size = New System.Drawing.Size(140, 20)
        Me.txtmuhfisozkod1.TabIndex = 0
        Me.txtmuhfisozkod1.Tag = "6"
        '
        'lblozkod2
        '
        Me.lblozkod2.Location = New System.Drawing.Point(11, 64)
        Me.lblozkod2.Name = "lblozkod2"
        Me.lblozkod2.Size = New System.Drawing.Size(51, 13)
        Me.lblozkod2.TabIndex = 11
        Me.lblozkod2.Text = "Özel Kod 2"
        '
        'txtmuhfiskasakod
        '
        Me.txtmuhfiskasakod.EnterMoveNextControl = True
        Me.txtmuhfiskasakod.Location = New System.Drawing.Point(306, 14)
        Me.txtmuhfiskasakod.Name = "txtmuhfiskasakod"
        Me.txtmuhfiskasakod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", 25, True, True, False, EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter)), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtmuhfiskasakod.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.txtmuhfiskasakod.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.txtmuhfiskasakod.Properties.MaxLength = 40
        Me.txtmuhfiskasakod.Size = New System.Drawing.Size(287, 20)
        Me.txtmuhfiskasakod.TabIndex = 0
        '
        'txtmuhfiskasaacik
        '
        Me.txtmuhfiskasaacik.EditValue = ""
        Me.txtmuhfiskasaacik.EnterMoveNextControl = True
        Me.txtmuhfiskasaacik.Location = New System.Drawing.Point(306, 40)
        Me.txtmuhfiskasaacik.Name = "txtmuhfiskasaacik"
        Me.txtmuhfiskasaacik.Properties.AutoHeight = False
        Me.txtmuhfiskasaacik.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtmuhfiskasaacik.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.txtmuhfiskasaacik.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.txtmuhfiskasaacik.Properties.MaxLength = 80
        Me.txtmuhfiskasaacik.Size = New System.Drawing.Size(287, 20)
        Me.txtmuhfiskasaacik.TabIndex = 1
        '
        'txtmuhfisyevno
        '
        Me.txtmuhfisyevno.EnterMoveNextControl = True
        Me.txtmuhfisyevno.Location = New System.Drawing.Point(90, 66)
        Me.txtmuhfisyevno.Name = "txtmuhfisyevno"
        Me.txtmuhfisyevno.Properties.Appearance.Options.UseTextOptions = True
        Me.txtmuhfisyevno.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtmuhfisyevno.Properties.AutoHeight = False
        Me.txtmuhfisyevno.Properties.DisplayFormat.FormatString = "n0"
        Me.txtmuhfisyevno.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtmuhfisyevno.Properties.EditFormat.FormatString = "n0"
        Me.txtmuhfisyevno.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtmuhfisyevno.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtmuhfisyevno.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtmuhfisyevno.Properties.MaskSettings.Set("mask", "n0")
        Me.txtmuhfisyevno.Properties.MaxLength = 20
        Me.txtmuhfisyevno.Size = New System.Drawing.Size(119, 20)
        Me.txtmuhfisyevno.TabIndex = 2
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(16, 69)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(56, 13)
        Me.LabelControl3.TabIndex = 0
        Me.LabelControl3.Text = "Yevmiye No"
        '
        'txtmuhfisdurum
        '
        Me.txtmuhfisdurum.Location = New System.Drawing.Point(599, 14)
        Me.txtmuhfisdurum.Name = "txtmuhfisdurum"
        Me.txtmuhfisdurum.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.txtmuhfisdurum.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.txtmuhfisdurum.Properties.MaxLength = 20
        Me.txtmuhfisdurum.Size = New System.Drawing.Size(65, 20)
        Me.txtmuhfisdurum.TabIndex = 1
        Me.txtmuhfisdurum.Visible = False
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(16, 43)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(29, 13)
        Me.LabelControl2.TabIndex = 0
        Me.LabelControl2.Text = "Fiş No"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(16, 17)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(42, 13)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Fiş Tarihi"
        '
        'txtmuhfistar
        '
        Me.txtmuhfistar.EditValue = Nothing
        Me.txtmuhfistar.EnterMoveNextControl = True
        Me.txtmuhfistar.Location = New System.Drawing.Point(90, 14)
        Me.txtmuhfistar.MenuManager = Me.BarManager1
        Me.txtmuhfistar.Name = "txtmuhfistar"
        Me.txtmuhfistar.Properties.AutoHeight = False
        Me.txtmuhfistar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown, "", 25, True, True, False, EditorButtonImageOptions5, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject17, SerializableAppearanceObject18, SerializableAppearanceObject19, SerializableAppearanceObject20, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtmuhfistar.Properties.CalendarTimeEditing = DevExpress.Utils.DefaultBoolean.[False]
        Me.txtmuhfistar.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown)})
        Me.txtmuhfistar.Size = New System.Drawing.Size(119, 20)
        Me.txtmuhfistar.TabIndex = 0
        '
        'txtmuhfisbeltur
        '
        Me.txtmuhfisbeltur.EnterMoveNextControl = True
        Me.txtmuhfisbeltur.Location = New System.Drawing.Point(90, 92)
        Me.txtmuhfisbeltur.Name = "txtmuhfisbeltur"
        Me.txtmuhfisbeltur.Properties.AutoHeight = False
        Me.txtmuhfisbeltur.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", 25, True, True, False, EditorButtonImageOptions6, New DevExpress.Utils.KeyShortcut((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter)), SerializableAppearanceObject21, SerializableAppearanceObject22, SerializableAppearanceObject23, SerializableAppearanceObject24, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtmuhfisbeltur.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.txtmuhfisbeltur.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.txtmuhfisbeltur.Properties.MaxLength = 10
        Me.txtmuhfisbeltur.Size = New System.Drawing.Size(119, 20)
        Me.txtmuhfisbeltur.TabIndex = 3
        '
        'txtmuhfisno
        '
        Me.txtmuhfisno.Location = New System.Drawing.Point(90, 40)
        Me.txtmuhfisno.Name = "txtmuhfisno"
        Me.txtmuhfisno.Properties.AutoHeight = False
        EditorButtonImageOptions7.Image = My.Resources.Resources.apply_16x164
        Me.txtmuhfisno.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", 22, True, True, False, EditorButtonImageOptions7, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject25, SerializableAppearanceObject26, SerializableAppearanceObject27, SerializableAppearanceObject28, "Tüm Dolu Kalemlere Evrak No İşle", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtmuhfisno.Properties.MaxLength = 20
        Me.txtmuhfisno.Size = New System.Drawing.Size(119, 20)
        Me.txtmuhfisno.TabIndex = 1
        '
        'tabEkBilgiler
        '
        Me.tabEkBilgiler.AutoScroll = True
        Me.tabEkBilgiler.Controls.Add(Me.LabelControl8)
        Me.tabEkBilgiler.Controls.Add(Me.LabelControl20)
        Me.tabEkBilgiler.Controls.Add(Me.txtmuhfisodeme)
        Me.tabEkBilgiler.Controls.Add(Me.LabelControl12)
        Me.tabEkBilgiler.Controls.Add(Me.LabelControl21)
        Me.tabEkBilgiler.Controls.Add(Me.txtmuhfisisyeri)
        Me.tabEkBilgiler.Controls.Add(Me.txtmuhfisaciklama)
        Me.tabEkBilgiler.Controls.Add(Me.txtmuhfismasmer)
        Me.tabEkBilgiler.ImageOptions.Image = My.Resources.Resources.info_16x16
        Me.tabEkBilgiler.Name = "tabEkBilgiler"
        Me.tabEkBilgiler.Size = New System.Drawing.Size(1514, 131)
        Me.tabEkBilgiler.Text = "Diğer Bilgiler"
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(435, 69)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(58, 13)
        Me.LabelControl8.TabIndex = 0
        Me.LabelControl8.Text = "Ödeme Şekli"
        '
        'LabelControl20
        '
        Me.LabelControl20.Location = New System.Drawing.Point(435, 43)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Size = New System.Drawing.Size(72, 13)
        Me.LabelControl20.TabIndex = 0
        Me.LabelControl20.Text = "Masraf Merkezi"
        '
        'txtmuhfisodeme
        '
        Me.txtmuhfisodeme.EnterMoveNextControl = True
        Me.txtmuhfisodeme.Location = New System.Drawing.Point(524, 66)
        Me.txtmuhfisodeme.Name = "txtmuhfisodeme"
        Me.txtmuhfisodeme.Properties.AutoHeight = False
        Me.txtmuhfisodeme.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", 25, True, True, False, EditorButtonImageOptions8, New DevExpress.Utils.KeyShortcut((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter)), SerializableAppearanceObject29, SerializableAppearanceObject30, SerializableAppearanceObject31, SerializableAppearanceObject32, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtmuhfisodeme.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.txtmuhfisodeme.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.txtmuhfisodeme.Size = New System.Drawing.Size(114, 20)
        Me.txtmuhfisodeme.TabIndex = 3
        '
        'LabelControl12
        '
        Me.LabelControl12.Location = New System.Drawing.Point(19, 17)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(64, 13)
        Me.LabelControl12.TabIndex = 0
        Me.LabelControl12.Text = "Fiş Açıklaması"
        '
        'LabelControl21
        '
        Me.LabelControl21.Location = New System.Drawing.Point(435, 17)
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Size = New System.Drawing.Size(54, 13)
        Me.LabelControl21.TabIndex = 0
        Me.LabelControl21.Text = "İşyeri Kodu"
        '
        'txtmuhfisisyeri
        '
        Me.txtmuhfisisyeri.EnterMoveNextControl = True
        Me.txtmuhfisisyeri.Location = New System.Drawing.Point(524, 14)
        Me.txtmuhfisisyeri.Name = "txtmuhfisisyeri"
        Me.txtmuhfisisyeri.Properties.AutoHeight = False
        Me.txtmuhfisisyeri.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", 25, True, True, False, EditorButtonImageOptions9, New DevExpress.Utils.KeyShortcut((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter)), SerializableAppearanceObject33, SerializableAppearanceObject34, SerializableAppearanceObject35, SerializableAppearanceObject36, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtmuhfisisyeri.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.txtmuhfisisyeri.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.txtmuhfisisyeri.Properties.MaxLength = 20
        Me.txtmuhfisisyeri.Size = New System.Drawing.Size(114, 20)
        Me.txtmuhfisisyeri.TabIndex = 0
        '
        'txtmuhfisaciklama
        '
        Me.txtmuhfisaciklama.EditValue = ""
        Me.txtmuhfisaciklama.EnterMoveNextControl = True
        Me.txtmuhfisaciklama.Location = New System.Drawing.Point(100, 14)
        Me.txtmuhfisaciklama.Name = "txtmuhfisaciklama"
        Me.txtmuhfisaciklama.Properties.AutoHeight = False
        Me.txtmuhfisaciklama.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", 25, True, True, False, EditorButtonImageOptions10, New DevExpress.Utils.KeyShortcut((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter)), SerializableAppearanceObject37, SerializableAppearanceObject38, SerializableAppearanceObject39, SerializableAppearanceObject40, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Left, "", 25, True, True, False, EditorButtonImageOptions11, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject41, SerializableAppearanceObject42, SerializableAppearanceObject43, SerializableAppearanceObject44, "Tüm Dolu Kalemlere Açıklama İşle", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtmuhfisaciklama.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtmuhfisaciklama.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.txtmuhfisaciklama.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.txtmuhfisaciklama.Properties.MaxLength = 80
        Me.txtmuhfisaciklama.Size = New System.Drawing.Size(287, 20)
        Me.txtmuhfisaciklama.TabIndex = 0
        '
        'txtmuhfismasmer
        '
        Me.txtmuhfismasmer.EnterMoveNextControl = True
        Me.txtmuhfismasmer.Location = New System.Drawing.Point(524, 40)
        Me.txtmuhfismasmer.Name = "txtmuhfismasmer"
        Me.txtmuhfismasmer.Properties.AutoHeight = False
        Me.txtmuhfismasmer.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", 25, True, True, False, EditorButtonImageOptions12, New DevExpress.Utils.KeyShortcut((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter)), SerializableAppearanceObject45, SerializableAppearanceObject46, SerializableAppearanceObject47, SerializableAppearanceObject48, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtmuhfismasmer.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.txtmuhfismasmer.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.txtmuhfismasmer.Properties.MaxLength = 20
        Me.txtmuhfismasmer.Size = New System.Drawing.Size(114, 20)
        Me.txtmuhfismasmer.TabIndex = 1
        '
        'tabDuzenlemeBilgileri
        '
        Me.tabDuzenlemeBilgileri.Controls.Add(Me.txtmuhfisonaytar)
        Me.tabDuzenlemeBilgileri.Controls.Add(Me.txtmuhfiskonttar)
        Me.tabDuzenlemeBilgileri.Controls.Add(Me.txtmuhfishaztar)
        Me.tabDuzenlemeBilgileri.Controls.Add(Me.LabelControl25)
        Me.tabDuzenlemeBilgileri.Controls.Add(Me.LabelControl26)
        Me.tabDuzenlemeBilgileri.Controls.Add(Me.LabelControl27)
        Me.tabDuzenlemeBilgileri.Controls.Add(Me.LabelControl28)
        Me.tabDuzenlemeBilgileri.Controls.Add(Me.LabelControl29)
        Me.tabDuzenlemeBilgileri.Controls.Add(Me.txtmuhfisonaynot)
        Me.tabDuzenlemeBilgileri.Controls.Add(Me.txtmuhfiskontnot)
        Me.tabDuzenlemeBilgileri.Controls.Add(Me.txtmuhfishaznot)
        Me.tabDuzenlemeBilgileri.Controls.Add(Me.LabelControl30)
        Me.tabDuzenlemeBilgileri.Controls.Add(Me.txtmuhfisonaykod)
        Me.tabDuzenlemeBilgileri.Controls.Add(Me.txtmuhfiskontkod)
        Me.tabDuzenlemeBilgileri.Controls.Add(Me.txtmuhfishazkod)
        Me.tabDuzenlemeBilgileri.ImageOptions.Image = My.Resources.Resources.edittask_16x16
        Me.tabDuzenlemeBilgileri.Name = "tabDuzenlemeBilgileri"
        Me.tabDuzenlemeBilgileri.Size = New System.Drawing.Size(1514, 131)
        Me.tabDuzenlemeBilgileri.Text = "Düzenleme Bilgileri"
        '
        'txtmuhfisonaytar
        '
        Me.txtmuhfisonaytar.EditValue = Nothing
        Me.txtmuhfisonaytar.EnterMoveNextControl = True
        Me.txtmuhfisonaytar.Location = New System.Drawing.Point(207, 80)
        Me.txtmuhfisonaytar.Name = "txtmuhfisonaytar"
        Me.txtmuhfisonaytar.Properties.AutoHeight = False
        EditorButtonImageOptions13.Image = CType(resources.GetObject("EditorButtonImageOptions27.Image"), System.Drawing.Image)
        Me.txtmuhfisonaytar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", 26, True, True, False, EditorButtonImageOptions13, New DevExpress.Utils.KeyShortcut((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter)), SerializableAppearanceObject49, SerializableAppearanceObject50, SerializableAppearanceObject51, SerializableAppearanceObject52, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtmuhfisonaytar.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown)})
        Me.txtmuhfisonaytar.Properties.UseMaskAsDisplayFormat = True
        Me.txtmuhfisonaytar.Size = New System.Drawing.Size(132, 20)
        Me.txtmuhfisonaytar.TabIndex = 29
        '
        'txtmuhfiskonttar
        '
        Me.txtmuhfiskonttar.EditValue = Nothing
        Me.txtmuhfiskonttar.EnterMoveNextControl = True
        Me.txtmuhfiskonttar.Location = New System.Drawing.Point(207, 54)
        Me.txtmuhfiskonttar.Name = "txtmuhfiskonttar"
        Me.txtmuhfiskonttar.Properties.AutoHeight = False
        EditorButtonImageOptions14.Image = CType(resources.GetObject("EditorButtonImageOptions28.Image"), System.Drawing.Image)
        Me.txtmuhfiskonttar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", 26, True, True, False, EditorButtonImageOptions14, New DevExpress.Utils.KeyShortcut((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter)), SerializableAppearanceObject53, SerializableAppearanceObject54, SerializableAppearanceObject55, SerializableAppearanceObject56, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtmuhfiskonttar.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown)})
        Me.txtmuhfiskonttar.Properties.UseMaskAsDisplayFormat = True
        Me.txtmuhfiskonttar.Size = New System.Drawing.Size(132, 20)
        Me.txtmuhfiskonttar.TabIndex = 26
        '
        'txtmuhfishaztar
        '
        Me.txtmuhfishaztar.EditValue = Nothing
        Me.txtmuhfishaztar.EnterMoveNextControl = True
        Me.txtmuhfishaztar.Location = New System.Drawing.Point(207, 28)
        Me.txtmuhfishaztar.Name = "txtmuhfishaztar"
        Me.txtmuhfishaztar.Properties.AutoHeight = False
        EditorButtonImageOptions15.Image = CType(resources.GetObject("EditorButtonImageOptions29.Image"), System.Drawing.Image)
        Me.txtmuhfishaztar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", 26, True, True, False, EditorButtonImageOptions15, New DevExpress.Utils.KeyShortcut((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter)), SerializableAppearanceObject57, SerializableAppearanceObject58, SerializableAppearanceObject59, SerializableAppearanceObject60, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtmuhfishaztar.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown)})
        Me.txtmuhfishaztar.Properties.UseMaskAsDisplayFormat = True
        Me.txtmuhfishaztar.Size = New System.Drawing.Size(132, 20)
        Me.txtmuhfishaztar.TabIndex = 23
        '
        'LabelControl25
        '
        Me.LabelControl25.Location = New System.Drawing.Point(11, 83)
        Me.LabelControl25.Name = "LabelControl25"
        Me.LabelControl25.Size = New System.Drawing.Size(52, 13)
        Me.LabelControl25.TabIndex = 36
        Me.LabelControl25.Text = "Onaylayan"
        '
        'LabelControl26
        '
        Me.LabelControl26.Location = New System.Drawing.Point(11, 57)
        Me.LabelControl26.Name = "LabelControl26"
        Me.LabelControl26.Size = New System.Drawing.Size(61, 13)
        Me.LabelControl26.TabIndex = 35
        Me.LabelControl26.Text = "Kontrol Eden"
        '
        'LabelControl27
        '
        Me.LabelControl27.Location = New System.Drawing.Point(11, 31)
        Me.LabelControl27.Name = "LabelControl27"
        Me.LabelControl27.Size = New System.Drawing.Size(50, 13)
        Me.LabelControl27.TabIndex = 34
        Me.LabelControl27.Text = "Hazırlayan"
        '
        'LabelControl28
        '
        Me.LabelControl28.Location = New System.Drawing.Point(468, 9)
        Me.LabelControl28.Name = "LabelControl28"
        Me.LabelControl28.Size = New System.Drawing.Size(41, 13)
        Me.LabelControl28.TabIndex = 33
        Me.LabelControl28.Text = "Açıklama"
        '
        'LabelControl29
        '
        Me.LabelControl29.Location = New System.Drawing.Point(261, 9)
        Me.LabelControl29.Name = "LabelControl29"
        Me.LabelControl29.Size = New System.Drawing.Size(24, 13)
        Me.LabelControl29.TabIndex = 32
        Me.LabelControl29.Text = "Tarih"
        '
        'txtmuhfisonaynot
        '
        Me.txtmuhfisonaynot.EnterMoveNextControl = True
        Me.txtmuhfisonaynot.Location = New System.Drawing.Point(345, 80)
        Me.txtmuhfisonaynot.Name = "txtmuhfisonaynot"
        Me.txtmuhfisonaynot.Properties.AutoHeight = False
        Me.txtmuhfisonaynot.Properties.MaxLength = 80
        Me.txtmuhfisonaynot.Size = New System.Drawing.Size(287, 20)
        Me.txtmuhfisonaynot.TabIndex = 30
        '
        'txtmuhfiskontnot
        '
        Me.txtmuhfiskontnot.EnterMoveNextControl = True
        Me.txtmuhfiskontnot.Location = New System.Drawing.Point(345, 54)
        Me.txtmuhfiskontnot.Name = "txtmuhfiskontnot"
        Me.txtmuhfiskontnot.Properties.AutoHeight = False
        Me.txtmuhfiskontnot.Properties.MaxLength = 80
        Me.txtmuhfiskontnot.Size = New System.Drawing.Size(287, 20)
        Me.txtmuhfiskontnot.TabIndex = 27
        '
        'txtmuhfishaznot
        '
        Me.txtmuhfishaznot.EnterMoveNextControl = True
        Me.txtmuhfishaznot.Location = New System.Drawing.Point(345, 28)
        Me.txtmuhfishaznot.Name = "txtmuhfishaznot"
        Me.txtmuhfishaznot.Properties.AutoHeight = False
        Me.txtmuhfishaznot.Properties.MaxLength = 80
        Me.txtmuhfishaznot.Size = New System.Drawing.Size(287, 20)
        Me.txtmuhfishaznot.TabIndex = 24
        '
        'LabelControl30
        '
        Me.LabelControl30.Location = New System.Drawing.Point(135, 12)
        Me.LabelControl30.Name = "LabelControl30"
        Me.LabelControl30.Size = New System.Drawing.Size(18, 13)
        Me.LabelControl30.TabIndex = 31
        Me.LabelControl30.Text = "Kod"
        '
        'txtmuhfisonaykod
        '
        Me.txtmuhfisonaykod.EnterMoveNextControl = True
        Me.txtmuhfisonaykod.Location = New System.Drawing.Point(81, 80)
        Me.txtmuhfisonaykod.Name = "txtmuhfisonaykod"
        Me.txtmuhfisonaykod.Properties.AutoHeight = False
        Me.txtmuhfisonaykod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", 23, True, True, False, EditorButtonImageOptions16, New DevExpress.Utils.KeyShortcut((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter)), SerializableAppearanceObject61, SerializableAppearanceObject62, SerializableAppearanceObject63, SerializableAppearanceObject64, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtmuhfisonaykod.Properties.MaxLength = 40
        Me.txtmuhfisonaykod.Size = New System.Drawing.Size(120, 20)
        Me.txtmuhfisonaykod.TabIndex = 28
        '
        'txtmuhfiskontkod
        '
        Me.txtmuhfiskontkod.EnterMoveNextControl = True
        Me.txtmuhfiskontkod.Location = New System.Drawing.Point(81, 54)
        Me.txtmuhfiskontkod.Name = "txtmuhfiskontkod"
        Me.txtmuhfiskontkod.Properties.AutoHeight = False
        Me.txtmuhfiskontkod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", 23, True, True, False, EditorButtonImageOptions17, New DevExpress.Utils.KeyShortcut((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter)), SerializableAppearanceObject65, SerializableAppearanceObject66, SerializableAppearanceObject67, SerializableAppearanceObject68, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtmuhfiskontkod.Properties.MaxLength = 40
        Me.txtmuhfiskontkod.Size = New System.Drawing.Size(120, 20)
        Me.txtmuhfiskontkod.TabIndex = 25
        '
        'txtmuhfishazkod
        '
        Me.txtmuhfishazkod.EnterMoveNextControl = True
        Me.txtmuhfishazkod.Location = New System.Drawing.Point(81, 28)
        Me.txtmuhfishazkod.MenuManager = Me.BarManager1
        Me.txtmuhfishazkod.Name = "txtmuhfishazkod"
        Me.txtmuhfishazkod.Properties.AutoHeight = False
        Me.txtmuhfishazkod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", 23, True, True, False, EditorButtonImageOptions18, New DevExpress.Utils.KeyShortcut((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter)), SerializableAppearanceObject69, SerializableAppearanceObject70, SerializableAppearanceObject71, SerializableAppearanceObject72, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtmuhfishazkod.Properties.MaxLength = 40
        Me.txtmuhfishazkod.Size = New System.Drawing.Size(120, 20)
        Me.txtmuhfishazkod.TabIndex = 22
        '
        'tabDovizBilgileri
        '
        Me.tabDovizBilgileri.Controls.Add(Me.txtmuhfisdovkur)
        Me.tabDovizBilgileri.Controls.Add(Me.txtmuhfisdovtutar)
        Me.tabDovizBilgileri.Controls.Add(Me.LabelControl11)
        Me.tabDovizBilgileri.Controls.Add(Me.LabelControl13)
        Me.tabDovizBilgileri.Controls.Add(Me.txtmuhfisdovtur)
        Me.tabDovizBilgileri.Controls.Add(Me.txtmuhfisdovkod)
        Me.tabDovizBilgileri.Controls.Add(Me.txtmuhfisdovtar)
        Me.tabDovizBilgileri.Controls.Add(Me.LabelControl14)
        Me.tabDovizBilgileri.Controls.Add(Me.LabelControl31)
        Me.tabDovizBilgileri.Controls.Add(Me.LabelControl36)
        Me.tabDovizBilgileri.ImageOptions.Image = My.Resources.Resources.currency_16x16
        Me.tabDovizBilgileri.Name = "tabDovizBilgileri"
        Me.tabDovizBilgileri.Size = New System.Drawing.Size(1514, 131)
        Me.tabDovizBilgileri.Text = "Döviz Bilgileri"
        '
        'txtmuhfisdovkur
        '
        Me.txtmuhfisdovkur.EditValue = ""
        Me.txtmuhfisdovkur.EnterMoveNextControl = True
        Me.txtmuhfisdovkur.Location = New System.Drawing.Point(347, 14)
        Me.txtmuhfisdovkur.MenuManager = Me.BarManager1
        Me.txtmuhfisdovkur.Name = "txtmuhfisdovkur"
        Me.txtmuhfisdovkur.Properties.Appearance.Options.UseTextOptions = True
        Me.txtmuhfisdovkur.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtmuhfisdovkur.Properties.AutoHeight = False
        EditorButtonImageOptions20.Image = My.Resources.Resources.apply_16x16
        Me.txtmuhfisdovkur.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, True, False, EditorButtonImageOptions19, New DevExpress.Utils.KeyShortcut((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter)), SerializableAppearanceObject73, SerializableAppearanceObject74, SerializableAppearanceObject75, SerializableAppearanceObject76, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions20, New DevExpress.Utils.KeyShortcut(((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.Alt) Or System.Windows.Forms.Keys.Enter)), SerializableAppearanceObject77, SerializableAppearanceObject78, SerializableAppearanceObject79, SerializableAppearanceObject80, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtmuhfisdovkur.Properties.DisplayFormat.FormatString = "n5"
        Me.txtmuhfisdovkur.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtmuhfisdovkur.Properties.EditFormat.FormatString = "n5"
        Me.txtmuhfisdovkur.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtmuhfisdovkur.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtmuhfisdovkur.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.txtmuhfisdovkur.Properties.MaskSettings.Set("mask", "n5")
        Me.txtmuhfisdovkur.Properties.NullText = "0,00000"
        Me.txtmuhfisdovkur.Properties.UseMaskAsDisplayFormat = True
        Me.txtmuhfisdovkur.Size = New System.Drawing.Size(140, 20)
        Me.txtmuhfisdovkur.TabIndex = 17
        '
        'txtmuhfisdovtutar
        '
        Me.txtmuhfisdovtutar.EditValue = ""
        Me.txtmuhfisdovtutar.EnterMoveNextControl = True
        Me.txtmuhfisdovtutar.Location = New System.Drawing.Point(347, 38)
        Me.txtmuhfisdovtutar.Name = "txtmuhfisdovtutar"
        Me.txtmuhfisdovtutar.Properties.AutoHeight = False
        Me.txtmuhfisdovtutar.Properties.DisplayFormat.FormatString = "n4"
        Me.txtmuhfisdovtutar.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtmuhfisdovtutar.Properties.EditFormat.FormatString = "n4"
        Me.txtmuhfisdovtutar.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtmuhfisdovtutar.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtmuhfisdovtutar.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtmuhfisdovtutar.Properties.MaskSettings.Set("mask", "n5")
        Me.txtmuhfisdovtutar.Properties.NullText = "0,000"
        Me.txtmuhfisdovtutar.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtmuhfisdovtutar.Size = New System.Drawing.Size(140, 20)
        Me.txtmuhfisdovtutar.TabIndex = 18
        '
        'LabelControl11
        '
        Me.LabelControl11.Location = New System.Drawing.Point(269, 41)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(57, 13)
        Me.LabelControl11.TabIndex = 23
        Me.LabelControl11.Text = "Döviz Tutarı"
        '
        'LabelControl13
        '
        Me.LabelControl13.Location = New System.Drawing.Point(269, 17)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(51, 13)
        Me.LabelControl13.TabIndex = 22
        Me.LabelControl13.Text = "Döviz Kuru"
        '
        'txtmuhfisdovtur
        '
        Me.txtmuhfisdovtur.EnterMoveNextControl = True
        Me.txtmuhfisdovtur.Location = New System.Drawing.Point(92, 62)
        Me.txtmuhfisdovtur.Name = "txtmuhfisdovtur"
        Me.txtmuhfisdovtur.Properties.AutoHeight = False
        EditorButtonImageOptions22.Image = My.Resources.Resources.apply_16x162
        Me.txtmuhfisdovtur.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, True, False, EditorButtonImageOptions21, New DevExpress.Utils.KeyShortcut((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter)), SerializableAppearanceObject81, SerializableAppearanceObject82, SerializableAppearanceObject83, SerializableAppearanceObject84, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions22, New DevExpress.Utils.KeyShortcut(((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.Alt) Or System.Windows.Forms.Keys.Enter)), SerializableAppearanceObject85, SerializableAppearanceObject86, SerializableAppearanceObject87, SerializableAppearanceObject88, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtmuhfisdovtur.Size = New System.Drawing.Size(140, 24)
        Me.txtmuhfisdovtur.TabIndex = 16
        '
        'txtmuhfisdovkod
        '
        Me.txtmuhfisdovkod.EnterMoveNextControl = True
        Me.txtmuhfisdovkod.Location = New System.Drawing.Point(92, 38)
        Me.txtmuhfisdovkod.Name = "txtmuhfisdovkod"
        Me.txtmuhfisdovkod.Properties.AutoHeight = False
        EditorButtonImageOptions24.Image = My.Resources.Resources.apply_16x161
        Me.txtmuhfisdovkod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, True, False, EditorButtonImageOptions23, New DevExpress.Utils.KeyShortcut((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter)), SerializableAppearanceObject89, SerializableAppearanceObject90, SerializableAppearanceObject91, SerializableAppearanceObject92, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions24, New DevExpress.Utils.KeyShortcut(((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.Alt) Or System.Windows.Forms.Keys.Enter)), SerializableAppearanceObject93, SerializableAppearanceObject94, SerializableAppearanceObject95, SerializableAppearanceObject96, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtmuhfisdovkod.Size = New System.Drawing.Size(140, 20)
        Me.txtmuhfisdovkod.TabIndex = 15
        '
        'txtmuhfisdovtar
        '
        Me.txtmuhfisdovtar.EditValue = Nothing
        Me.txtmuhfisdovtar.EnterMoveNextControl = True
        Me.txtmuhfisdovtar.Location = New System.Drawing.Point(92, 14)
        Me.txtmuhfisdovtar.MenuManager = Me.BarManager1
        Me.txtmuhfisdovtar.Name = "txtmuhfisdovtar"
        Me.txtmuhfisdovtar.Properties.AutoHeight = False
        EditorButtonImageOptions25.Image = CType(resources.GetObject("EditorButtonImageOptions39.Image"), System.Drawing.Image)
        Me.txtmuhfisdovtar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", 23, True, True, False, EditorButtonImageOptions25, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject97, SerializableAppearanceObject98, SerializableAppearanceObject99, SerializableAppearanceObject100, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtmuhfisdovtar.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown)})
        Me.txtmuhfisdovtar.Size = New System.Drawing.Size(140, 20)
        Me.txtmuhfisdovtar.TabIndex = 14
        '
        'LabelControl14
        '
        Me.LabelControl14.Location = New System.Drawing.Point(11, 65)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(51, 13)
        Me.LabelControl14.TabIndex = 21
        Me.LabelControl14.Text = "Döviz Türü"
        '
        'LabelControl31
        '
        Me.LabelControl31.Location = New System.Drawing.Point(11, 41)
        Me.LabelControl31.Name = "LabelControl31"
        Me.LabelControl31.Size = New System.Drawing.Size(53, 13)
        Me.LabelControl31.TabIndex = 20
        Me.LabelControl31.Text = "Döviz Kodu"
        '
        'LabelControl36
        '
        Me.LabelControl36.Location = New System.Drawing.Point(11, 17)
        Me.LabelControl36.Name = "LabelControl36"
        Me.LabelControl36.Size = New System.Drawing.Size(55, 13)
        Me.LabelControl36.TabIndex = 19
        Me.LabelControl36.Text = "Döviz Tarihi"
        '
        'tabBaglantiBilgileri
        '
        Me.tabBaglantiBilgileri.Controls.Add(Me.txtMuhFisTipi)
        Me.tabBaglantiBilgileri.Controls.Add(Me.LabelControl38)
        Me.tabBaglantiBilgileri.Controls.Add(Me.txtMuhFisSevNo)
        Me.tabBaglantiBilgileri.Controls.Add(Me.LabelControl24)
        Me.tabBaglantiBilgileri.Controls.Add(Me.txtmuhfisrefno)
        Me.tabBaglantiBilgileri.Controls.Add(Me.LabelControl22)
        Me.tabBaglantiBilgileri.Controls.Add(Me.LabelControl23)
        Me.tabBaglantiBilgileri.Controls.Add(Me.txtMuhfisModul)
        Me.tabBaglantiBilgileri.Controls.Add(Me.chkbasildiflag)
        Me.tabBaglantiBilgileri.Controls.Add(Me.txtfisislemgun)
        Me.tabBaglantiBilgileri.Controls.Add(Me.LabelControl41)
        Me.tabBaglantiBilgileri.ImageOptions.Image = My.Resources.Resources.pageinfo_16x16
        Me.tabBaglantiBilgileri.Name = "tabBaglantiBilgileri"
        Me.tabBaglantiBilgileri.Size = New System.Drawing.Size(1514, 131)
        Me.tabBaglantiBilgileri.Text = "Bağlantı Bilgileri"
        '
        'txtMuhFisTipi
        '
        Me.txtMuhFisTipi.EnterMoveNextControl = True
        Me.txtMuhFisTipi.Location = New System.Drawing.Point(105, 96)
        Me.txtMuhFisTipi.Name = "txtMuhFisTipi"
        Me.txtMuhFisTipi.Properties.Appearance.Options.UseTextOptions = True
        Me.txtMuhFisTipi.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtMuhFisTipi.Properties.ReadOnly = True
        Me.txtMuhFisTipi.Size = New System.Drawing.Size(138, 20)
        Me.txtMuhFisTipi.TabIndex = 37
        '
        'LabelControl38
        '
        Me.LabelControl38.Location = New System.Drawing.Point(14, 99)
        Me.LabelControl38.Name = "LabelControl38"
        Me.LabelControl38.Size = New System.Drawing.Size(32, 13)
        Me.LabelControl38.TabIndex = 36
        Me.LabelControl38.Text = "Fiş Tipi"
        '
        'txtMuhFisSevNo
        '
        Me.txtMuhFisSevNo.Enabled = False
        Me.txtMuhFisSevNo.Location = New System.Drawing.Point(105, 70)
        Me.txtMuhFisSevNo.Name = "txtMuhFisSevNo"
        Me.txtMuhFisSevNo.Size = New System.Drawing.Size(138, 20)
        Me.txtMuhFisSevNo.TabIndex = 5
        '
        'LabelControl24
        '
        Me.LabelControl24.Location = New System.Drawing.Point(12, 73)
        Me.LabelControl24.Name = "LabelControl24"
        Me.LabelControl24.Size = New System.Drawing.Size(48, 13)
        Me.LabelControl24.TabIndex = 6
        Me.LabelControl24.Text = "Seviye No"
        '
        'txtmuhfisrefno
        '
        Me.txtmuhfisrefno.Enabled = False
        Me.txtmuhfisrefno.Location = New System.Drawing.Point(105, 18)
        Me.txtmuhfisrefno.MenuManager = Me.BarManager1
        Me.txtmuhfisrefno.Name = "txtmuhfisrefno"
        Me.txtmuhfisrefno.Size = New System.Drawing.Size(138, 20)
        Me.txtmuhfisrefno.TabIndex = 5
        '
        'LabelControl22
        '
        Me.LabelControl22.Location = New System.Drawing.Point(12, 21)
        Me.LabelControl22.Name = "LabelControl22"
        Me.LabelControl22.Size = New System.Drawing.Size(49, 13)
        Me.LabelControl22.TabIndex = 6
        Me.LabelControl22.Text = "Fiş Ref No"
        '
        'LabelControl23
        '
        Me.LabelControl23.Location = New System.Drawing.Point(12, 47)
        Me.LabelControl23.Name = "LabelControl23"
        Me.LabelControl23.Size = New System.Drawing.Size(35, 13)
        Me.LabelControl23.TabIndex = 9
        Me.LabelControl23.Text = "Kaynak"
        '
        'txtMuhfisModul
        '
        Me.txtMuhfisModul.Enabled = False
        Me.txtMuhfisModul.Location = New System.Drawing.Point(105, 44)
        Me.txtMuhfisModul.MenuManager = Me.BarManager1
        Me.txtMuhfisModul.Name = "txtMuhfisModul"
        Me.txtMuhfisModul.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown)})
        Me.txtMuhfisModul.Properties.NullText = ""
        Me.txtMuhfisModul.Size = New System.Drawing.Size(138, 20)
        Me.txtMuhfisModul.TabIndex = 8
        '
        'chkbasildiflag
        '
        Me.chkbasildiflag.Location = New System.Drawing.Point(267, 18)
        Me.chkbasildiflag.MenuManager = Me.BarManager1
        Me.chkbasildiflag.Name = "chkbasildiflag"
        Me.chkbasildiflag.Properties.Caption = "Basıldı"
        Me.chkbasildiflag.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.chkbasildiflag.Properties.ReadOnly = True
        Me.chkbasildiflag.Size = New System.Drawing.Size(139, 20)
        Me.chkbasildiflag.TabIndex = 6
        Me.chkbasildiflag.Visible = False
        '
        'txtfisislemgun
        '
        Me.txtfisislemgun.Location = New System.Drawing.Point(388, 44)
        Me.txtfisislemgun.Name = "txtfisislemgun"
        Me.txtfisislemgun.Properties.ReadOnly = True
        Me.txtfisislemgun.Size = New System.Drawing.Size(42, 20)
        Me.txtfisislemgun.TabIndex = 2
        Me.txtfisislemgun.Visible = False
        '
        'LabelControl41
        '
        Me.LabelControl41.Location = New System.Drawing.Point(269, 47)
        Me.LabelControl41.Name = "LabelControl41"
        Me.LabelControl41.Size = New System.Drawing.Size(89, 13)
        Me.LabelControl41.TabIndex = 0
        Me.LabelControl41.Text = "Geçmiş İşlem Günü"
        Me.LabelControl41.Visible = False
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.GridControl1)
        Me.GroupControl1.Controls.Add(Me.StandaloneBarDockControl1)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl1.GroupStyle = DevExpress.Utils.GroupStyle.Light
        Me.GroupControl1.Location = New System.Drawing.Point(0, 248)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(1516, 318)
        Me.GroupControl1.TabIndex = 9
        Me.GroupControl1.Text = "Hareketler"
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.Location = New System.Drawing.Point(0, 46)
        Me.GridControl1.MainView = Me.GridViewMuhFisKalemleri
        Me.GridControl1.MenuManager = Me.BarManager1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.secmuhkod, Me.secaciklama, Me.secaciklama1, Me.secaciklama2, Me.secaciklama3, Me.secdovkod, Me.secdovtur, Me.secdovkur, Me.secmasmer, Me.secbeltur, Me.secodeme, Me.secvadetar, Me.secevraktar, Me.secozelkod, Me.RepositoryItemTextEdit1, Me.RepositoryItemTextEdit2, Me.RepositoryItemTextEdit3, Me.RepositoryItemTextEdit4, Me.RepositoryItemTextEdit5, Me.secBorc, Me.secRakam})
        Me.GridControl1.Size = New System.Drawing.Size(1516, 272)
        Me.GridControl1.TabIndex = 0
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewMuhFisKalemleri})
        '
        'GridViewMuhFisKalemleri
        '
        Me.GridViewMuhFisKalemleri.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2, Me.GridColumn3, Me.GridColumn4, Me.GridColumn5, Me.GridColumn6, Me.GridColumn7, Me.GridColumn8, Me.GridColumn9, Me.GridColumn10, Me.GridColumn11, Me.GridColumn12, Me.GridColumn13, Me.GridColumn14, Me.GridColumn15, Me.GridColumn16, Me.GridColumn17, Me.GridColumn20, Me.GridColumn21, Me.GridColumn22})
        Me.GridViewMuhFisKalemleri.GridControl = Me.GridControl1
        Me.GridViewMuhFisKalemleri.Name = "GridViewMuhFisKalemleri"
        '
        'GridColumn1
        '
        Me.GridColumn1.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.GridColumn1.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn1.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn1.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn1.Caption = "Hesap Kodu"
        Me.GridColumn1.ColumnEdit = Me.secmuhkod
        Me.GridColumn1.FieldName = "MUHHARMUHKOD"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.OptionsFilter.AllowAutoFilter = False
        Me.GridColumn1.OptionsFilter.AllowFilter = False
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        Me.GridColumn1.Width = 101
        '
        'secmuhkod
        '
        Me.secmuhkod.AutoHeight = False
        Me.secmuhkod.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, True, False, EditorButtonImageOptions26, New DevExpress.Utils.KeyShortcut((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter)), SerializableAppearanceObject101, SerializableAppearanceObject102, SerializableAppearanceObject103, SerializableAppearanceObject104, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.secmuhkod.Name = "secmuhkod"
        Me.secmuhkod.ValidateOnEnterKey = True
        '
        'GridColumn2
        '
        Me.GridColumn2.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.GridColumn2.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn2.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn2.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn2.Caption = "Açıklama"
        Me.GridColumn2.ColumnEdit = Me.RepositoryItemTextEdit1
        Me.GridColumn2.FieldName = "MUHHARACIKLAMA"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.OptionsFilter.AllowAutoFilter = False
        Me.GridColumn2.OptionsFilter.AllowFilter = False
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 1
        Me.GridColumn2.Width = 194
        '
        'RepositoryItemTextEdit1
        '
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        '
        'GridColumn3
        '
        Me.GridColumn3.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.GridColumn3.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn3.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn3.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn3.Caption = "Borç"
        Me.GridColumn3.ColumnEdit = Me.secRakam
        Me.GridColumn3.DisplayFormat.FormatString = "n2"
        Me.GridColumn3.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn3.FieldName = "MUHHARBORC"
        Me.GridColumn3.GroupFormat.FormatString = "n2"
        Me.GridColumn3.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.OptionsFilter.AllowAutoFilter = False
        Me.GridColumn3.OptionsFilter.AllowFilter = False
        Me.GridColumn3.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "MUHHARBORC", "{0:n2}")})
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 2
        Me.GridColumn3.Width = 92
        '
        'secRakam
        '
        Me.secRakam.AutoHeight = False
        Me.secRakam.DisplayFormat.FormatString = "n2"
        Me.secRakam.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.secRakam.EditFormat.FormatString = "n2"
        Me.secRakam.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.secRakam.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.secRakam.MaskSettings.Set("mask", "n2")
        Me.secRakam.Name = "secRakam"
        '
        'GridColumn4
        '
        Me.GridColumn4.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.GridColumn4.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn4.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn4.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn4.Caption = "Alacak"
        Me.GridColumn4.ColumnEdit = Me.secRakam
        Me.GridColumn4.DisplayFormat.FormatString = "n2"
        Me.GridColumn4.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn4.FieldName = "MUHHARALACAK"
        Me.GridColumn4.GroupFormat.FormatString = "n2"
        Me.GridColumn4.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.OptionsFilter.AllowAutoFilter = False
        Me.GridColumn4.OptionsFilter.AllowFilter = False
        Me.GridColumn4.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "MUHHARALACAK", "{0:n2}")})
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 3
        Me.GridColumn4.Width = 93
        '
        'GridColumn5
        '
        Me.GridColumn5.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.GridColumn5.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn5.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn5.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn5.Caption = "Döviz Kodu"
        Me.GridColumn5.ColumnEdit = Me.secdovkod
        Me.GridColumn5.FieldName = "MUHHARDOVKOD"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.OptionsFilter.AllowAutoFilter = False
        Me.GridColumn5.OptionsFilter.AllowFilter = False
        '
        'secdovkod
        '
        Me.secdovkod.AutoHeight = False
        Me.secdovkod.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, True, False, EditorButtonImageOptions27, New DevExpress.Utils.KeyShortcut((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter)), SerializableAppearanceObject105, SerializableAppearanceObject106, SerializableAppearanceObject107, SerializableAppearanceObject108, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.secdovkod.Name = "secdovkod"
        '
        'GridColumn6
        '
        Me.GridColumn6.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.GridColumn6.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn6.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn6.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn6.Caption = "Döviz Türü"
        Me.GridColumn6.ColumnEdit = Me.secdovtur
        Me.GridColumn6.FieldName = "MUHHARDOVTUR"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.OptionsFilter.AllowAutoFilter = False
        Me.GridColumn6.OptionsFilter.AllowFilter = False
        Me.GridColumn6.Width = 69
        '
        'secdovtur
        '
        Me.secdovtur.AutoHeight = False
        Me.secdovtur.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, True, False, EditorButtonImageOptions28, New DevExpress.Utils.KeyShortcut((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter)), SerializableAppearanceObject109, SerializableAppearanceObject110, SerializableAppearanceObject111, SerializableAppearanceObject112, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.secdovtur.Name = "secdovtur"
        '
        'GridColumn7
        '
        Me.GridColumn7.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.GridColumn7.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn7.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn7.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn7.Caption = "Döviz Tutarı"
        Me.GridColumn7.DisplayFormat.FormatString = "n2"
        Me.GridColumn7.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn7.FieldName = "MUHHARDOVTUTAR"
        Me.GridColumn7.GroupFormat.FormatString = "n2"
        Me.GridColumn7.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.OptionsFilter.AllowAutoFilter = False
        Me.GridColumn7.OptionsFilter.AllowFilter = False
        Me.GridColumn7.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "MUHHARDOVTUTAR", "{0:n2}")})
        '
        'GridColumn8
        '
        Me.GridColumn8.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.GridColumn8.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn8.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn8.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn8.Caption = "Miktar"
        Me.GridColumn8.DisplayFormat.FormatString = "n3"
        Me.GridColumn8.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn8.FieldName = "MUHHARMIKTUT"
        Me.GridColumn8.GroupFormat.FormatString = "n3"
        Me.GridColumn8.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.OptionsFilter.AllowAutoFilter = False
        Me.GridColumn8.OptionsFilter.AllowFilter = False
        Me.GridColumn8.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "MUHHARMIKTUT", "{0:n3}")})
        '
        'GridColumn9
        '
        Me.GridColumn9.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.GridColumn9.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn9.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn9.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn9.Caption = "Evrak No"
        Me.GridColumn9.FieldName = "MUHHAREVRAKNO"
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.OptionsFilter.AllowAutoFilter = False
        Me.GridColumn9.OptionsFilter.AllowFilter = False
        Me.GridColumn9.Visible = True
        Me.GridColumn9.VisibleIndex = 4
        Me.GridColumn9.Width = 118
        '
        'GridColumn10
        '
        Me.GridColumn10.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.GridColumn10.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn10.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn10.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn10.Caption = "Özel Kod"
        Me.GridColumn10.ColumnEdit = Me.secozelkod
        Me.GridColumn10.FieldName = "MUHHAROZELKOD"
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.OptionsFilter.AllowAutoFilter = False
        Me.GridColumn10.OptionsFilter.AllowFilter = False
        Me.GridColumn10.Visible = True
        Me.GridColumn10.VisibleIndex = 5
        Me.GridColumn10.Width = 121
        '
        'secozelkod
        '
        Me.secozelkod.AutoHeight = False
        Me.secozelkod.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, True, False, EditorButtonImageOptions29, New DevExpress.Utils.KeyShortcut((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter)), SerializableAppearanceObject113, SerializableAppearanceObject114, SerializableAppearanceObject115, SerializableAppearanceObject116, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.secozelkod.Name = "secozelkod"
        '
        'GridColumn11
        '
        Me.GridColumn11.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.GridColumn11.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn11.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn11.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn11.Caption = "Masraf Merkezi"
        Me.GridColumn11.ColumnEdit = Me.secmasmer
        Me.GridColumn11.FieldName = "MUHHARMASMER"
        Me.GridColumn11.Name = "GridColumn11"
        Me.GridColumn11.OptionsFilter.AllowAutoFilter = False
        Me.GridColumn11.OptionsFilter.AllowFilter = False
        Me.GridColumn11.Visible = True
        Me.GridColumn11.VisibleIndex = 6
        Me.GridColumn11.Width = 96
        '
        'secmasmer
        '
        Me.secmasmer.AutoHeight = False
        Me.secmasmer.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, True, False, EditorButtonImageOptions30, New DevExpress.Utils.KeyShortcut((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter)), SerializableAppearanceObject117, SerializableAppearanceObject118, SerializableAppearanceObject119, SerializableAppearanceObject120, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.secmasmer.Name = "secmasmer"
        '
        'GridColumn12
        '
        Me.GridColumn12.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.GridColumn12.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn12.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn12.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn12.Caption = "Açıklama 1"
        Me.GridColumn12.FieldName = "MUHHARACIKLAMA1"
        Me.GridColumn12.Name = "GridColumn12"
        Me.GridColumn12.OptionsFilter.AllowAutoFilter = False
        Me.GridColumn12.OptionsFilter.AllowFilter = False
        Me.GridColumn12.Visible = True
        Me.GridColumn12.VisibleIndex = 7
        '
        'GridColumn13
        '
        Me.GridColumn13.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.GridColumn13.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn13.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn13.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn13.Caption = "Açıklama 2"
        Me.GridColumn13.FieldName = "MUHHARACIKLAMA2"
        Me.GridColumn13.Name = "GridColumn13"
        Me.GridColumn13.OptionsFilter.AllowAutoFilter = False
        Me.GridColumn13.OptionsFilter.AllowFilter = False
        Me.GridColumn13.Visible = True
        Me.GridColumn13.VisibleIndex = 8
        '
        'GridColumn14
        '
        Me.GridColumn14.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.GridColumn14.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn14.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn14.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn14.Caption = "Açıklama 3"
        Me.GridColumn14.FieldName = "MUHHARACIKLAMA3"
        Me.GridColumn14.Name = "GridColumn14"
        Me.GridColumn14.OptionsFilter.AllowAutoFilter = False
        Me.GridColumn14.OptionsFilter.AllowFilter = False
        Me.GridColumn14.Visible = True
        Me.GridColumn14.VisibleIndex = 9
        '
        'GridColumn15
        '
        Me.GridColumn15.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.GridColumn15.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn15.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn15.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn15.Caption = "Döviz Kuru"
        Me.GridColumn15.ColumnEdit = Me.secdovkur
        Me.GridColumn15.DisplayFormat.FormatString = "n5"
        Me.GridColumn15.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn15.FieldName = "MUHHARDOVKUR"
        Me.GridColumn15.GroupFormat.FormatString = "n5"
        Me.GridColumn15.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn15.Name = "GridColumn15"
        Me.GridColumn15.OptionsFilter.AllowAutoFilter = False
        Me.GridColumn15.OptionsFilter.AllowFilter = False
        '
        'secdovkur
        '
        Me.secdovkur.AutoHeight = False
        Me.secdovkur.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, True, False, EditorButtonImageOptions31, New DevExpress.Utils.KeyShortcut((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter)), SerializableAppearanceObject121, SerializableAppearanceObject122, SerializableAppearanceObject123, SerializableAppearanceObject124, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.secdovkur.Name = "secdovkur"
        '
        'GridColumn16
        '
        Me.GridColumn16.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.GridColumn16.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn16.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn16.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn16.Caption = "Evrak Tarihi"
        Me.GridColumn16.DisplayFormat.FormatString = "d"
        Me.GridColumn16.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn16.FieldName = "MUHHAREVRAKTAR"
        Me.GridColumn16.Name = "GridColumn16"
        Me.GridColumn16.OptionsFilter.AllowAutoFilter = False
        Me.GridColumn16.OptionsFilter.AllowFilter = False
        Me.GridColumn16.Visible = True
        Me.GridColumn16.VisibleIndex = 10
        Me.GridColumn16.Width = 83
        '
        'GridColumn17
        '
        Me.GridColumn17.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.GridColumn17.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn17.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn17.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn17.Caption = "Vade Tarihi"
        Me.GridColumn17.DisplayFormat.FormatString = "d"
        Me.GridColumn17.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn17.FieldName = "MUHHARVADESİ"
        Me.GridColumn17.Name = "GridColumn17"
        Me.GridColumn17.OptionsFilter.AllowAutoFilter = False
        Me.GridColumn17.OptionsFilter.AllowFilter = False
        Me.GridColumn17.Visible = True
        Me.GridColumn17.VisibleIndex = 11
        Me.GridColumn17.Width = 84
        '
        'GridColumn20
        '
        Me.GridColumn20.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.GridColumn20.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn20.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn20.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn20.Caption = "Belge Türü"
        Me.GridColumn20.ColumnEdit = Me.secbeltur
        Me.GridColumn20.FieldName = "MUHHARBELTUR"
        Me.GridColumn20.Name = "GridColumn20"
        Me.GridColumn20.OptionsFilter.AllowAutoFilter = False
        Me.GridColumn20.OptionsFilter.AllowFilter = False
        Me.GridColumn20.Visible = True
        Me.GridColumn20.VisibleIndex = 12
        Me.GridColumn20.Width = 84
        '
        'secbeltur
        '
        Me.secbeltur.AutoHeight = False
        Me.secbeltur.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, True, False, EditorButtonImageOptions32, New DevExpress.Utils.KeyShortcut((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter)), SerializableAppearanceObject125, SerializableAppearanceObject126, SerializableAppearanceObject127, SerializableAppearanceObject128, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.secbeltur.Name = "secbeltur"
        '
        'GridColumn21
        '
        Me.GridColumn21.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.GridColumn21.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn21.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn21.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn21.Caption = "Ödeme Şekli"
        Me.GridColumn21.ColumnEdit = Me.secodeme
        Me.GridColumn21.FieldName = "MUHHAREKCHAR1"
        Me.GridColumn21.Name = "GridColumn21"
        Me.GridColumn21.OptionsColumn.ShowInCustomizationForm = False
        Me.GridColumn21.OptionsFilter.AllowAutoFilter = False
        Me.GridColumn21.OptionsFilter.AllowFilter = False
        Me.GridColumn21.Width = 89
        '
        'secodeme
        '
        Me.secodeme.AutoHeight = False
        Me.secodeme.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, True, False, EditorButtonImageOptions33, New DevExpress.Utils.KeyShortcut((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter)), SerializableAppearanceObject129, SerializableAppearanceObject130, SerializableAppearanceObject131, SerializableAppearanceObject132, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.secodeme.Name = "secodeme"
        '
        'GridColumn22
        '
        Me.GridColumn22.Caption = "giriscikis"
        Me.GridColumn22.FieldName = "MUHHARBAFLAG"
        Me.GridColumn22.Name = "GridColumn22"
        Me.GridColumn22.OptionsColumn.ShowInCustomizationForm = False
        '
        'secaciklama
        '
        Me.secaciklama.AutoHeight = False
        Me.secaciklama.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, True, False, EditorButtonImageOptions34, New DevExpress.Utils.KeyShortcut((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter)), SerializableAppearanceObject133, SerializableAppearanceObject134, SerializableAppearanceObject135, SerializableAppearanceObject136, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.secaciklama.Name = "secaciklama"
        '
        'secaciklama1
        '
        Me.secaciklama1.AutoHeight = False
        Me.secaciklama1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, True, False, EditorButtonImageOptions35, New DevExpress.Utils.KeyShortcut((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter)), SerializableAppearanceObject137, SerializableAppearanceObject138, SerializableAppearanceObject139, SerializableAppearanceObject140, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.secaciklama1.Name = "secaciklama1"
        '
        'secaciklama2
        '
        Me.secaciklama2.AutoHeight = False
        Me.secaciklama2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, True, False, EditorButtonImageOptions36, New DevExpress.Utils.KeyShortcut((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter)), SerializableAppearanceObject141, SerializableAppearanceObject142, SerializableAppearanceObject143, SerializableAppearanceObject144, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.secaciklama2.Name = "secaciklama2"
        '
        'secaciklama3
        '
        Me.secaciklama3.AutoHeight = False
        Me.secaciklama3.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, True, False, EditorButtonImageOptions37, New DevExpress.Utils.KeyShortcut((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter)), SerializableAppearanceObject145, SerializableAppearanceObject146, SerializableAppearanceObject147, SerializableAppearanceObject148, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.secaciklama3.Name = "secaciklama3"
        '
        'secvadetar
        '
        Me.secvadetar.AutoHeight = False
        Me.secvadetar.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Close, "", -1, True, True, False, EditorButtonImageOptions38, New DevExpress.Utils.KeyShortcut((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter)), SerializableAppearanceObject149, SerializableAppearanceObject150, SerializableAppearanceObject151, SerializableAppearanceObject152, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.secvadetar.Name = "secvadetar"
        '
        'secevraktar
        '
        Me.secevraktar.AutoHeight = False
        Me.secevraktar.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Close, "", -1, True, True, False, EditorButtonImageOptions39, New DevExpress.Utils.KeyShortcut((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter)), SerializableAppearanceObject153, SerializableAppearanceObject154, SerializableAppearanceObject155, SerializableAppearanceObject156, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.secevraktar.Name = "secevraktar"
        '
        'RepositoryItemTextEdit2
        '
        Me.RepositoryItemTextEdit2.AutoHeight = False
        Me.RepositoryItemTextEdit2.Name = "RepositoryItemTextEdit2"
        '
        'RepositoryItemTextEdit3
        '
        Me.RepositoryItemTextEdit3.AutoHeight = False
        Me.RepositoryItemTextEdit3.Name = "RepositoryItemTextEdit3"
        '
        'RepositoryItemTextEdit4
        '
        Me.RepositoryItemTextEdit4.AutoHeight = False
        Me.RepositoryItemTextEdit4.Name = "RepositoryItemTextEdit4"
        '
        'RepositoryItemTextEdit5
        '
        Me.RepositoryItemTextEdit5.AutoHeight = False
        Me.RepositoryItemTextEdit5.Name = "RepositoryItemTextEdit5"
        '
        'secBorc
        '
        Me.secBorc.AutoHeight = False
        Me.secBorc.DisplayFormat.FormatString = "n2"
        Me.secBorc.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.secBorc.Name = "secBorc"
        '
        'GroupControl11
        '
        Me.GroupControl11.Controls.Add(Me.GroupControl2)
        Me.GroupControl11.Controls.Add(Me.UserMuhasebeAlt1)
        Me.GroupControl11.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupControl11.Location = New System.Drawing.Point(0, 566)
        Me.GroupControl11.Name = "GroupControl11"
        Me.GroupControl11.ShowCaption = False
        Me.GroupControl11.Size = New System.Drawing.Size(1516, 105)
        Me.GroupControl11.TabIndex = 14
        Me.GroupControl11.Text = "GroupControl11"
        '
        'GroupControl2
        '
        Me.GroupControl2.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl2.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl2.CaptionLocation = DevExpress.Utils.Locations.Left
        Me.GroupControl2.Controls.Add(Me.txtborctop)
        Me.GroupControl2.Controls.Add(Me.txtalacaktop)
        Me.GroupControl2.Controls.Add(Me.LabelControl35)
        Me.GroupControl2.Controls.Add(Me.txtalacakfark)
        Me.GroupControl2.Controls.Add(Me.LabelControl34)
        Me.GroupControl2.Controls.Add(Me.txtborcfark)
        Me.GroupControl2.Controls.Add(Me.LabelControl33)
        Me.GroupControl2.Controls.Add(Me.LabelControl32)
        Me.GroupControl2.Dock = System.Windows.Forms.DockStyle.Right
        Me.GroupControl2.GroupStyle = DevExpress.Utils.GroupStyle.Light
        Me.GroupControl2.Location = New System.Drawing.Point(1107, 2)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(407, 101)
        Me.GroupControl2.TabIndex = 26
        Me.GroupControl2.Text = "Toplamlar"
        '
        'txtborctop
        '
        Me.txtborctop.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtborctop.EnterMoveNextControl = True
        Me.txtborctop.Location = New System.Drawing.Point(105, 28)
        Me.txtborctop.Name = "txtborctop"
        Me.txtborctop.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtborctop.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.txtborctop.Properties.Appearance.Options.UseBackColor = True
        Me.txtborctop.Properties.Appearance.Options.UseFont = True
        Me.txtborctop.Properties.Appearance.Options.UseTextOptions = True
        Me.txtborctop.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtborctop.Properties.DisplayFormat.FormatString = "n2"
        Me.txtborctop.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtborctop.Properties.EditFormat.FormatString = "n2"
        Me.txtborctop.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtborctop.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtborctop.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtborctop.Properties.MaskSettings.Set("mask", "n2")
        Me.txtborctop.Properties.NullText = "0,00"
        Me.txtborctop.Properties.ReadOnly = True
        Me.txtborctop.Size = New System.Drawing.Size(144, 26)
        Me.txtborctop.TabIndex = 0
        '
        'txtalacaktop
        '
        Me.txtalacaktop.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtalacaktop.EnterMoveNextControl = True
        Me.txtalacaktop.Location = New System.Drawing.Point(255, 28)
        Me.txtalacaktop.MenuManager = Me.BarManager1
        Me.txtalacaktop.Name = "txtalacaktop"
        Me.txtalacaktop.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtalacaktop.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.txtalacaktop.Properties.Appearance.Options.UseBackColor = True
        Me.txtalacaktop.Properties.Appearance.Options.UseFont = True
        Me.txtalacaktop.Properties.Appearance.Options.UseTextOptions = True
        Me.txtalacaktop.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtalacaktop.Properties.DisplayFormat.FormatString = "n2"
        Me.txtalacaktop.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtalacaktop.Properties.EditFormat.FormatString = "n2"
        Me.txtalacaktop.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtalacaktop.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtalacaktop.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtalacaktop.Properties.MaskSettings.Set("mask", "n2")
        Me.txtalacaktop.Properties.NullText = "0,00"
        Me.txtalacaktop.Properties.ReadOnly = True
        Me.txtalacaktop.Size = New System.Drawing.Size(144, 26)
        Me.txtalacaktop.TabIndex = 0
        '
        'LabelControl35
        '
        Me.LabelControl35.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl35.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.LabelControl35.Appearance.Options.UseFont = True
        Me.LabelControl35.Location = New System.Drawing.Point(302, 6)
        Me.LabelControl35.Name = "LabelControl35"
        Me.LabelControl35.Size = New System.Drawing.Size(48, 20)
        Me.LabelControl35.TabIndex = 0
        Me.LabelControl35.Text = "Alacak"
        '
        'txtalacakfark
        '
        Me.txtalacakfark.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtalacakfark.EnterMoveNextControl = True
        Me.txtalacakfark.Location = New System.Drawing.Point(255, 58)
        Me.txtalacakfark.Name = "txtalacakfark"
        Me.txtalacakfark.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtalacakfark.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.txtalacakfark.Properties.Appearance.Options.UseBackColor = True
        Me.txtalacakfark.Properties.Appearance.Options.UseFont = True
        Me.txtalacakfark.Properties.Appearance.Options.UseTextOptions = True
        Me.txtalacakfark.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtalacakfark.Properties.DisplayFormat.FormatString = "n2"
        Me.txtalacakfark.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtalacakfark.Properties.EditFormat.FormatString = "n2"
        Me.txtalacakfark.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtalacakfark.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtalacakfark.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtalacakfark.Properties.MaskSettings.Set("mask", "n2")
        Me.txtalacakfark.Properties.NullText = "0,00"
        Me.txtalacakfark.Properties.ReadOnly = True
        Me.txtalacakfark.Size = New System.Drawing.Size(144, 26)
        Me.txtalacakfark.TabIndex = 0
        '
        'LabelControl34
        '
        Me.LabelControl34.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl34.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.LabelControl34.Appearance.Options.UseFont = True
        Me.LabelControl34.Location = New System.Drawing.Point(160, 6)
        Me.LabelControl34.Name = "LabelControl34"
        Me.LabelControl34.Size = New System.Drawing.Size(33, 20)
        Me.LabelControl34.TabIndex = 0
        Me.LabelControl34.Text = "Borç"
        '
        'txtborcfark
        '
        Me.txtborcfark.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtborcfark.EnterMoveNextControl = True
        Me.txtborcfark.Location = New System.Drawing.Point(105, 58)
        Me.txtborcfark.Name = "txtborcfark"
        Me.txtborcfark.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtborcfark.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.txtborcfark.Properties.Appearance.Options.UseBackColor = True
        Me.txtborcfark.Properties.Appearance.Options.UseFont = True
        Me.txtborcfark.Properties.Appearance.Options.UseTextOptions = True
        Me.txtborcfark.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtborcfark.Properties.DisplayFormat.FormatString = "n2"
        Me.txtborcfark.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtborcfark.Properties.EditFormat.FormatString = "n2"
        Me.txtborcfark.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtborcfark.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtborcfark.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtborcfark.Properties.MaskSettings.Set("mask", "n2")
        Me.txtborcfark.Properties.NullText = "0,00"
        Me.txtborcfark.Properties.ReadOnly = True
        Me.txtborcfark.Size = New System.Drawing.Size(144, 26)
        Me.txtborcfark.TabIndex = 0
        '
        'LabelControl33
        '
        Me.LabelControl33.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl33.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.LabelControl33.Appearance.Options.UseFont = True
        Me.LabelControl33.Location = New System.Drawing.Point(37, 61)
        Me.LabelControl33.Name = "LabelControl33"
        Me.LabelControl33.Size = New System.Drawing.Size(54, 20)
        Me.LabelControl33.TabIndex = 0
        Me.LabelControl33.Text = "TL Fark"
        '
        'LabelControl32
        '
        Me.LabelControl32.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl32.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.LabelControl32.Appearance.Options.UseFont = True
        Me.LabelControl32.Location = New System.Drawing.Point(37, 31)
        Me.LabelControl32.Name = "LabelControl32"
        Me.LabelControl32.Size = New System.Drawing.Size(18, 20)
        Me.LabelControl32.TabIndex = 0
        Me.LabelControl32.Text = "TL"
        '
        'UserMuhasebeAlt1
        '
        Me.UserMuhasebeAlt1.Dock = System.Windows.Forms.DockStyle.Left
        Me.UserMuhasebeAlt1.Location = New System.Drawing.Point(2, 2)
        Me.UserMuhasebeAlt1.Name = "UserMuhasebeAlt1"
        Me.UserMuhasebeAlt1.Size = New System.Drawing.Size(483, 101)
        Me.UserMuhasebeAlt1.TabIndex = 1
        '
        'LabelControl42
        '
        Me.LabelControl42.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl42.Appearance.Font = New System.Drawing.Font("Calibri", 8.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl42.Appearance.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.LabelControl42.Appearance.Options.UseFont = True
        Me.LabelControl42.Appearance.Options.UseForeColor = True
        Me.LabelControl42.Location = New System.Drawing.Point(1306, 4)
        Me.LabelControl42.Name = "LabelControl42"
        Me.LabelControl42.Size = New System.Drawing.Size(137, 14)
        Me.LabelControl42.TabIndex = 3
        Me.LabelControl42.Text = "Kaynak Fiş Muhasebe Değil"
        '
        'RibbonControl1
        '
        Me.RibbonControl1.AllowMinimizeRibbon = False
        Me.RibbonControl1.ApplicationButtonText = "Dosya"
        Me.RibbonControl1.Cursor = System.Windows.Forms.Cursors.Default
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.btnYeni, Me.btnson, Me.btnilk})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 41
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.OptionsPageCategories.ShowCaptions = False
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonControlStyle.Office2019
        Me.RibbonControl1.ShowDisplayOptionsMenuButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowPageHeadersInFormCaption = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowPageHeadersMode = DevExpress.XtraBars.Ribbon.ShowPageHeadersMode.ShowOnMultiplePages
        Me.RibbonControl1.ShowQatLocationSelector = False
        Me.RibbonControl1.ShowToolbarCustomizeItem = False
        Me.RibbonControl1.Size = New System.Drawing.Size(1516, 89)
        Me.RibbonControl1.StatusBar = Me.RibbonStatusBar1
        Me.RibbonControl1.Toolbar.ShowCustomizeItem = False
        '
        'btnYeni
        '
        Me.btnYeni.Caption = "Yeni"
        Me.btnYeni.Id = 38
        Me.btnYeni.ImageOptions.Image = My.Resources.Resources.additem_16x161
        Me.btnYeni.ImageOptions.LargeImage = My.Resources.Resources.additem_32x321
        Me.btnYeni.Name = "btnYeni"
        '
        'btnson
        '
        Me.btnson.Id = 39
        Me.btnson.ImageOptions.Image = My.Resources.Resources.last_16x16
        Me.btnson.ImageOptions.LargeImage = My.Resources.Resources.last_32x32
        Me.btnson.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F12), System.Windows.Forms.Keys))
        Me.btnson.Name = "btnson"
        '
        'btnilk
        '
        Me.btnilk.Id = 40
        Me.btnilk.ImageOptions.Image = My.Resources.Resources.first_16x16
        Me.btnilk.ImageOptions.LargeImage = My.Resources.Resources.first_32x32
        Me.btnilk.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F11), System.Windows.Forms.Keys))
        Me.btnilk.Name = "btnilk"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "RibbonPage1"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnKaydet)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnKaydetYeni)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnYeni, True)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnsil, True)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnyazdir, True)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnFisListesi, True)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarSubItem1, True)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnilk, True)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnonceki)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnsonraki)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnson)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BtnKapat, True)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.Text = "RibbonPageGroup1"
        '
        'RibbonStatusBar1
        '
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 671)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(1516, 24)
        '
        'RibbonPage2
        '
        Me.RibbonPage2.Name = "RibbonPage2"
        Me.RibbonPage2.Text = "RibbonPage2"
        '
        'Bar1
        '
        Me.Bar1.BarName = "Tools"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnKaydet, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnKaydetYeni, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnsil, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnyazdir, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnFisListesi, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarSubItem1, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnonceki, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnsonraki, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BtnKapat, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar1.OptionsBar.AllowQuickCustomization = False
        Me.Bar1.OptionsBar.DrawDragBorder = False
        Me.Bar1.OptionsBar.UseWholeRow = True
        Me.Bar1.Text = "Tools"
        Me.Bar1.Visible = False
        '
        'FrmMuhasebeFis
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1516, 695)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.GroupControl11)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.IconOptions.Icon = CType(resources.GetObject("FrmMuhasebeFis.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "FrmMuhasebeFis"
        Me.Ribbon = Me.RibbonControl1
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.StatusBar = Me.RibbonStatusBar1
        Me.Text = "Muhasebe Fişi"
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.tabFisBilgileri.ResumeLayout(False)
        Me.tabFisBilgileri.PerformLayout()
        CType(Me.GroupControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl6.ResumeLayout(False)
        Me.GroupControl6.PerformLayout()
        CType(Me.txtmuhfisozkod3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtmuhfisozkod2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtmuhfisozkod1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtmuhfiskasakod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtmuhfiskasaacik.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtmuhfisyevno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtmuhfisdurum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtmuhfistar.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtmuhfistar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtmuhfisbeltur.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtmuhfisno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabEkBilgiler.ResumeLayout(False)
        Me.tabEkBilgiler.PerformLayout()
        CType(Me.txtmuhfisodeme.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtmuhfisisyeri.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtmuhfisaciklama.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtmuhfismasmer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabDuzenlemeBilgileri.ResumeLayout(False)
        Me.tabDuzenlemeBilgileri.PerformLayout()
        CType(Me.txtmuhfisonaytar.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtmuhfisonaytar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtmuhfiskonttar.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtmuhfiskonttar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtmuhfishaztar.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtmuhfishaztar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtmuhfisonaynot.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtmuhfiskontnot.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtmuhfishaznot.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtmuhfisonaykod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtmuhfiskontkod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtmuhfishazkod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabDovizBilgileri.ResumeLayout(False)
        Me.tabDovizBilgileri.PerformLayout()
        CType(Me.txtmuhfisdovkur.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtmuhfisdovtutar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtmuhfisdovtur.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtmuhfisdovkod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtmuhfisdovtar.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtmuhfisdovtar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabBaglantiBilgileri.ResumeLayout(False)
        Me.tabBaglantiBilgileri.PerformLayout()
        CType(Me.txtMuhFisTipi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMuhFisSevNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtmuhfisrefno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMuhfisModul.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkbasildiflag.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtfisislemgun.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewMuhFisKalemleri, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secmuhkod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secRakam, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secdovkod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secdovtur, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secozelkod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secmasmer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secdovkur, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secbeltur, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secodeme, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secaciklama, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secaciklama1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secaciklama2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secaciklama3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secvadetar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secevraktar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secBorc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl11.ResumeLayout(False)
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.GroupControl2.PerformLayout()
        CType(Me.txtborctop.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtalacaktop.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtalacakfark.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtborcfark.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents btnKaydet As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnKaydetYeni As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tabFisBilgileri As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tabEkBilgiler As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents btnsil As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFisListesi As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItem1 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnonceki As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents btnsonraki As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents BtnKapat As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewMuhFisKalemleri As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents tabBaglantiBilgileri As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents BarButtonItem6 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem8 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnyazdir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtmuhfisodeme As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtmuhfisyevno As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtmuhfistar As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtmuhfisbeltur As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents lblKasaAdi As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblKasaKodu As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtmuhfiskasakod As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents txtmuhfiskasaacik As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtmuhfisaciklama As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn8 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn9 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn10 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn11 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn12 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn13 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn14 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn15 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn16 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn17 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn20 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn21 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents secmuhkod As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents secaciklama As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents secdovkod As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents secdovtur As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents secozelkod As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents secmasmer As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents secaciklama1 As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents secaciklama2 As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents secaciklama3 As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents secdovkur As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents secevraktar As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents secvadetar As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents secbeltur As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents secodeme As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents txtmuhfisdurum As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GridColumn22 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnkayitbil As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GroupControl11 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents txtalacaktop As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl35 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl34 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl33 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl32 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtborcfark As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtborctop As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtalacakfark As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtfisislemgun As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl41 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Bar2 As DevExpress.XtraBars.Bar
    Friend WithEvents btnSatirEkle As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSatirSil As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnOtoGenislik As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents StandaloneBarDockControl1 As DevExpress.XtraBars.StandaloneBarDockControl
    Friend WithEvents btnKopyala As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents chkbasildiflag As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl42 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents Timer1 As Timer
    Friend WithEvents txtmuhfisno As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents UserMuhasebeAlt1 As ObredexComponents.userMuhasebeAlt
    Friend WithEvents secBorc As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents RepositoryItemTextEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents RepositoryItemTextEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents RepositoryItemTextEdit4 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents RepositoryItemTextEdit5 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents secRakam As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents LabelControl22 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtmuhfisrefno As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtMuhfisModul As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LabelControl23 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtMuhFisSevNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl24 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonStatusBar1 As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents RibbonPage2 As DevExpress.XtraBars.Ribbon.RibbonPage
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
