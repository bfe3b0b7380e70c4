Namespace ObredexCommon.Obredex.Data.Eta.Models

    ''' <summary>A voucher type's settings (master MUHFISTIP).</summary>
    Public Class MdlFisTip

        ''' <summary>
        ''' Filled by ManageFisTip from MUHFISTIP's MUHFTNO, MUHFTTIP and MUHFTKAYONC columns.
        ''' </summary>
        Public Class MuhasebeGenel
            Public Property MUHGENFTNO As Integer
            ''' <summary>The kind: 1 Mahsup, 2 Tahsil, 3 Tediye ...</summary>
            Public Property MUHGENFTTIP As Integer
            ''' <summary>Record priority, copied into the vouchers of this type.</summary>
            Public Property MUHGENFTKAYONC As Integer
        End Class

        ''' <summary>
        ''' The voucher type's number and code; ManageFisTip trims the code before storing it here.
        ''' </summary>
        Public Class Muhasebe
            Public Property MUHFTNO As Integer
            Public Property MUHFTKOD As String
        End Class

    End Class

    ''' <summary>
    ''' An accounting voucher as it is stored: MUHFIS is the header (table MUHFIS) with its lines
    ''' in MUHHARLIST, MUHHAR a line (table MUHHAR). Property names are the column names.
    ''' Unset values are the stored "no value": "", 0 and 01.01.1900.
    ''' </summary>
    Public Class ModelMuhasebeGrup

        ''' <summary>
        ''' ManageMuhasebe writes one column for each non-generic property under the same name, so
        ''' every property here must match a MUHFIS column. Adding a property adds a column to the
        ''' INSERT. MUHHARLIST is skipped because it is generic.
        ''' </summary>
        Public Class MUHFIS
            ''' <summary>
            ''' 0 means a new voucher, which takes MAX(MUHFISREFNO)+1. Any other value deletes that
            ''' voucher's header and lines first and keeps its log row.
            ''' </summary>
            Public Property MUHFISREFNO As Integer
            ''' <summary>
            ''' Dates are value types, so they never reach the INSERT as NULL; an unset date is
            ''' written as 01.01.1900.
            ''' </summary>
            Public Property MUHFISTAR As Date = Convert.BosTarih
            ''' <summary>
            ''' Empty or blank takes the next numeric number within the same MUHFISCINSI. For
            ''' example, existing "9", "10" and "A1" give "11".
            ''' </summary>
            Public Property MUHFISNO As String = ""
            ''' <summary>Journal number; text as typed, empty is stored as 0.</summary>
            Public Property MUHFISYEVNO As String = ""
            ''' <summary>
            ''' BelgeTur reads this column for a saved voucher; when it is blank, it falls back to
            ''' the voucher type's MUHFTBELTUR.
            ''' </summary>
            Public Property MUHFISBELTUR As String = ""
            Public Property MUHFISOZELKOD1 As String = ""
            Public Property MUHFISOZELKOD2 As String = ""
            Public Property MUHFISOZELKOD3 As String = ""
            Public Property MUHFISDOVTAR As Date = Convert.BosTarih
            Public Property MUHFISDOVKOD As String = ""
            Public Property MUHFISDOVKUR As Decimal
            Public Property MUHFISDOVTUR As String = ""
            Public Property MUHFISHAZKOD As String = ""
            Public Property MUHFISHAZTAR As Date = Convert.BosTarih
            Public Property MUHFISHAZNOT As String = ""
            Public Property MUHFISKONTKOD As String = ""
            Public Property MUHFISKONTTAR As Date = Convert.BosTarih
            Public Property MUHFISKONTNOT As String = ""
            Public Property MUHFISONAYKOD As String = ""
            Public Property MUHFISONAYTAR As Date = Convert.BosTarih
            Public Property MUHFISONAYNOT As String = ""
            Public Property MUHFISSAAT As String = ""
            ''' <summary>
            ''' Scopes the document numbering: SiradakiEvrakNo only looks at vouchers of the same
            ''' MUHFISCINSI.
            ''' </summary>
            Public Property MUHFISCINSI As Integer
            ''' <summary>
            ''' Holds a Moduller value, whose numbers are fixed because stored rows keep them.
            ''' </summary>
            Public Property MUHFISKAYNAK As Integer
            Public Property MUHFISSEVNO As Integer
            Public Property MUHFISMASMER As String = ""
            Public Property MUHFISISYKOD As String = ""
            Public Property MUHFISKAYITONC As Integer
            ''' <summary>
            ''' On save, each line is given the header's reference number, date, document number and
            ''' journal number. Their amounts are also summed into MUHFISBORCTOP and
            ''' MUHFISALACAKTOP, which are written as extra columns and are not properties.
            ''' </summary>
            Public Property MUHHARLIST As New List(Of MUHHAR)
        End Class

        ''' <summary>
        ''' Mapped to MUHHAR columns in the same way as the header; it has no generic property, so
        ''' every property is written.
        ''' </summary>
        Public Class MUHHAR
            ''' <summary>
            ''' Overwritten with the header's MUHFISREFNO on save, so any value set here is lost.
            ''' </summary>
            Public Property MUHHARREFNO As Integer
            Public Property MUHHARSIRANO As Integer
            Public Property MUHHARMUHKOD As String = ""
            ''' <summary>
            ''' Replaced by the header's MUHFISTAR on save, as are MUHHARNO and MUHHARYEVNO.
            ''' </summary>
            Public Property MUHHARTAR As Date = Convert.BosTarih
            ''' <summary>
            ''' 1 is Borc and 2 is Alacak; any other value is written but counts toward neither
            ''' total. For example, lines of 100 (1), 100 (2) and 50 (0) give totals of 100 and 100.
            ''' </summary>
            Public Property MUHHARBATIPI As Integer
            Public Property MUHHARTUTAR As Decimal
            Public Property MUHHARACIKLAMA As String = ""
            Public Property MUHHARACIKLAMA1 As String = ""
            Public Property MUHHARACIKLAMA2 As String = ""
            Public Property MUHHARACIKLAMA3 As String = ""
            Public Property MUHHAREVRAKNO As String = ""
            Public Property MUHHAREVRAKTAR As Date = Convert.BosTarih
            ''' <summary>
            ''' The name, with its dotted capital İ, goes into the INSERT exactly as written, so the
            ''' column must be spelled the same.
            ''' </summary>
            Public Property MUHHARVADESİ As Date = Convert.BosTarih
            Public Property MUHHAROZELKOD As String = ""
            Public Property MUHHARMASMER As String = ""
            Public Property MUHHARBELTUR As String = ""
            Public Property MUHHARCINSI As Integer
            Public Property MUHHARDOVKOD As String = ""
            Public Property MUHHARDOVKUR As Decimal
            Public Property MUHHARDOVTUR As String = ""
            Public Property MUHHARDOVTUTAR As Decimal
            Public Property MUHHAREKCHAR1 As String = ""
            Public Property MUHHAREKCHAR2 As String = ""
            Public Property MUHHAREKDATE1 As Date = Convert.BosTarih
            Public Property MUHHAREKDATE2 As Date = Convert.BosTarih
            Public Property MUHHAREKDOVTUT1 As Decimal
            Public Property MUHHAREKDOVTUT2 As Decimal
            Public Property MUHHAREKINT1 As Integer
            Public Property MUHHAREKINT2 As Integer
            Public Property MUHHAREKMIK1 As Decimal
            Public Property MUHHAREKMIK2 As Decimal
            Public Property MUHHAREKORAN1 As Decimal
            Public Property MUHHAREKORAN2 As Decimal
            Public Property MUHHAREKTUT1 As Decimal
            Public Property MUHHAREKTUT2 As Decimal
            Public Property MUHHARKAYNAK As Integer
            Public Property MUHHARMATATEFLAG As Integer
            Public Property MUHHARMIKTUT As Decimal
            Public Property MUHHARNO As String = ""
            Public Property MUHHAROZELFLAG As Integer
            Public Property MUHHARVADEORAN As Decimal
            Public Property MUHHARVADETUTAR As Decimal
            Public Property MUHHARYEVNO As Integer
            Public Property MUHHARKAYITONC As Integer
            Public Property MUHHARTFRSFLAG As Integer
        End Class

    End Class

End Namespace
