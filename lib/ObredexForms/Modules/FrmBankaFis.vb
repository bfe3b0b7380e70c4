Namespace ObredexBankaForms

    ''' <summary>
    ''' Bank voucher (BANKAFIS, lines BANKAHAR), opened from the accounting voucher it produced.
    ''' </summary>
    Public Class FrmBankaFis
        Inherits ObredexForms.FrmEntegreFis

        Sub New()
            MyBase.New("Banka Fişi", "Banka Kodu :", "BANKAFIS", "BANKAHAR", "BNKFIS", "BNKHAR")
        End Sub

    End Class

End Namespace
