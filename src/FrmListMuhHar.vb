Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraPivotGrid
Imports ObredexCommon.Obredex.Editors
Imports ObredexCommon.Obredex.Views
Imports ObredexCariForms.ObredexCariForms
Imports ObredexCommon
Imports ObredexCommon.Obredex.Islemler

Public Class FrmListMuhHar
    Public Class IResult
        Public Property FisRefNo As Integer
    End Class
    Public Result As New List(Of IResult)
    Dim FormDialog As Boolean = False
    Dim con As New ObredexCommon.Obredex.Convert
    Dim Msg As New ObredexCommon.Obredex.Editors.Messages
    Dim Yetki As New ObredexCommon.Obredex.Yetki.Controls(KulInfo.KULYETKIKOD, Command)

    Sub New(ByVal _FormDialog As Boolean)
        InitializeComponent()

        FormDialog = _FormDialog

    End Sub
    Private Sub FrmListMuhHar_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            Dim SaveRestore As New ObredexCommon.Obredex.Editors.SaveRestore(LayoutPath, KulKod)
            SaveRestore.EventObject(GridViewMuhFisKalemListesi, Me.Name)


            Dim grid As New ObredexCommon.Obredex.Views.Grid(GridViewMuhFisKalemListesi)
            grid.ListeAyar(50, True)


            ' Liste catches its own errors, so this handler reports only layout and grid setup
            ' failures.
            Liste()

        Catch ex As Exception
            Msg.Hata(ex)
        End Try


    End Sub


    Sub Liste()
        Try
            ' Type 1 puts MUHHARTUTAR into BORC and type 2 into ALACAK; any other type gives 0 in
            ' both. Example: amount 100 with type 2 gives ALACAK 100, BORC 0. NOLOCK lets the list
            ' show rows from uncommitted transactions.
            Command.CommandText = "SELECT *,
case WHEN MUHHARBATIPI=1 THEN MUHHARTUTAR ELSE 0 END AS BORC,
case WHEN MUHHARBATIPI=2 THEN MUHHARTUTAR ELSE 0 END AS ALACAK
FROM " & SirketName & "..MUHHAR WITH(NOLOCK) ORDER BY MUHHARSIRANO"
            ObredexCommon.Obredex.Data.DataFill.View(Command, GridControl1)

        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnYeniMuhasebeFis_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnYeniMuhasebeFis.ItemClick

    End Sub


End Class
