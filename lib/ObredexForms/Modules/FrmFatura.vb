Namespace ObredexFaturaForms

    ''' <summary>
    ''' Invoice (FATURA, lines FATURAHAR), opened from the accounting voucher it produced.
    ''' </summary>
    Public Class FrmFatura
        Inherits ObredexForms.FrmEntegreFis

        Sub New()
            MyBase.New("Fatura", "Cari Kodu :", "FATURA", "FATURAHAR", "FATFIS", "FATHAR")
        End Sub

    End Class

End Namespace
