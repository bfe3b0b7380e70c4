Namespace ObredexKasaForms

    ''' <summary>
    ''' Cash voucher (KASAFIS, lines KASAHAR), opened from the accounting voucher it produced.
    ''' </summary>
    Public Class FrmKasaFis
        Inherits ObredexForms.FrmEntegreFis

        Sub New()
            MyBase.New("Kasa Fişi", "Kasa Kodu :", "KASAFIS", "KASAHAR", "KASFIS", "KASHAR")
        End Sub

    End Class

End Namespace
