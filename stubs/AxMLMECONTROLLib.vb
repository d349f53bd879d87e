' Stand-in for the label printer's ActiveX control (a device: writes each print job to a text file).
' Called members only; written from the callers in src.
Namespace AxMLMECONTROLLib

    Public Class AxMLmeControl
        Inherits Control
    End Class

End Namespace
