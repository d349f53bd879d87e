' Stand-in for the label printer's ActiveX type library (enums).
' Called members only; written from the callers in src.
Namespace MLMECONTROLLib

    ''' <summary>The printer's command language.</summary>
    Public Enum Protocols
        mlSATO = 1
    End Enum

    ''' <summary>When the cutter cuts.</summary>
    Public Enum OutCuts
        mlByAuto = 0
    End Enum

End Namespace
