' Copies chosen fields of the sStBar_Profil_Typ array into the standard-bar globals, converting
' numeric fields with Val, so blank or non-numeric text becomes zero.
Option Strict Off
Option Explicit On
Imports System.Math
Imports VB = Microsoft.VisualBasic

Partial Module mdl_basic_ini

    Public Sub Set_StandardProps()
        ' Only this description field keeps its raw text; every other field is parsed with Val.
        sStdBar_Descr = sStBar_Profil_Typ(1)
        dStdBar_BasicPrice = Val(sStBar_Profil_Typ(4))
        iStdBar_PriceUnitPointerSYSALIO = Val(sStBar_Profil_Typ(5))
        dStdBar_kgm = Val(sStBar_Profil_Typ(6))
        dStdBar_LLmin = Val(sStBar_Profil_Typ(8))
        dStdBar_CutAdd = Val(sStBar_Profil_Typ(9))
        dStdBar_EndAdd = Val(sStBar_Profil_Typ(10))

        dStdBar_Length = Val(sStBar_Profil_Typ(18))
    End Sub


End Module
