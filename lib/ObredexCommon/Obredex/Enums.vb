' Values are fixed: stored data (MUHFIS.MUHFISKAYNAK, SIRKETLOG) holds them.
Namespace ObredexCommon.Obredex.Enums

    ''' <summary>The module a record comes from (MUHFIS.MUHFISKAYNAK, SIRKETLOG.SIRLOGMODUL).</summary>
    Public Enum Moduller
        Muhasebe = 1
        MuhasebeModul = 2
        Banka = 3
        Kasa = 4
        Fatura = 5
        Cari = 6
    End Enum

    ''' <summary>Subject of a log row (SIRKETLOG.SIRLOGKONU).</summary>
    Public Enum Modul
        Muhasebe = 1
    End Enum

    ''' <summary>Kind of record a log row is about (SIRKETLOG.SIRLOGKYTTIPI).</summary>
    Public Enum KayitTip
        Fis = 1
    End Enum

    ''' <summary>Print design groups.</summary>
    Public NotInheritable Class Design
        Public Enum Moduller
            Muhasebe = 1
        End Enum
    End Class

    Public NotInheritable Class Eta
        ''' <summary>Side of an accounting line (MUHHAR.MUHHARBATIPI).</summary>
        Public Enum Gcflag
            Borc = 1
            Alacak = 2
        End Enum
    End Class

End Namespace
