' Declares two integer enumerations for this module: one with ten consecutive codes from 1 to 10,
' and one with three codes.
Partial Module Mdls_Amval


    Public Enum Zen_Noe_Prv

        Users = 1
        Bimar = 2
        Peyvand = 3
        KomakKol = 4
        Komak = 5
        Daro = 6
        Dializ = 7
        Anbar = 8
        Anbar_Dializ = 9
        Anbar_Dializ_K = 10

    End Enum

    Public Enum zen_Noe_Havale

        _In = 1
        _Out = -1
        _Masraf = 2

    End Enum



End Module
