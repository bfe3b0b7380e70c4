Namespace ObredexCariForms

    ''' <summary>
    ''' Current-account voucher (CARFIS, lines CARHAR), opened from the accounting voucher it produced.
    ''' </summary>
    Public Class FrmCarFis
        Inherits ObredexForms.FrmEntegreFis

        Sub New()
            MyBase.New("Cari Fiş", "Cari Kodu :", "CARFIS", "CARHAR", "CARFIS", "CARHAR")
        End Sub

    End Class

End Namespace
