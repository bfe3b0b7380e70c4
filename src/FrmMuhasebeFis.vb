' Declares the controls of a DevExpress ribbon form (labels, button editors and a group control)
' and two fields typed from MdlFisTip, as one part of a partial class.
Imports System.ComponentModel
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports System.Data.SqlClient
Imports ObredexCommon.Obredex.Editors
Imports ObredexCommon.Obredex.Data.Eta.Models

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmMuhasebeFis
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    ''' <summary>
    ''' Holds non-visual components for the form and stays Nothing until something assigns it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handler methods attach to these controls with Handles clauses.
    ''' </summary>
    Friend WithEvents lblozkod1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtmuhfisozkod1 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents lblozkod2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl20 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl21 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtmuhfisisyeri As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents txtmuhfismasmer As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl

    ''' <summary>
    ''' Dim at class level makes these private fields of the form.
    ''' </summary>
    Dim TipGenel As MdlFisTip.MuhasebeGenel
    Dim TipFis As MdlFisTip.Muhasebe

End Class
