Imports DevExpress.XtraEditors

Namespace ObredexCommon.Obredex.Editors

    ''' <summary>
    ''' The application's dialogs. The Boolean of Mesaj and Sor says whether the text is a warning
    ''' (a problem or a risk, e.g. unsaved changes) rather than plain information or a question.
    ''' </summary>
    Public Class Messages

        Public ReadOnly Property AskSave As String = "Kaydetmek İstediğinizden Emin misiniz ..."
        Public ReadOnly Property AskAdd As String = "Kaydedilmemiş Değişiklikler Kaybolacak." & vbNewLine & "Devam Etmek İstiyor musunuz ..."
        Public ReadOnly Property AskNew As String = "Kaydedilmemiş Değişiklikler Kaybolacak." & vbNewLine & "Yeni Kayıt Açmak İstiyor musunuz ..."
        Public ReadOnly Property AskCloseSave As String = "Kaydedilmemiş Değişiklikler Var." & vbNewLine & "Kaydetmeden Kapatmak İstiyor musunuz ..."
        Public ReadOnly Property Saved As String = "Kayıt Başarıyla Tamamlandı ..."

        Public Sub Hata(ex As Exception)
            XtraMessageBox.Show(ex.Message, "Hata", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Sub

        Public Sub Mesaj(metin As String, uyari As Boolean)
            If uyari Then
                XtraMessageBox.Show(metin, "Uyarı", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Else
                XtraMessageBox.Show(metin, "Bilgi", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End Sub

        ''' <summary>Asks with OK and Cancel; anything but OK counts as Cancel.</summary>
        Public Function Sor(metin As String, uyari As Boolean) As DialogResult
            Dim cevap As DialogResult = XtraMessageBox.Show(metin, If(uyari, "Uyarı", "Onay"), MessageBoxButtons.OKCancel,
                                                           If(uyari, MessageBoxIcon.Warning, MessageBoxIcon.Question))
            Return If(cevap = DialogResult.OK, DialogResult.OK, DialogResult.Cancel)
        End Function

    End Class

End Namespace
