' Stand-in for the maker's label tag library for the SATO label printer.
' Called members only; written from the callers in src.
' typeSATO hands one label's fields and its copy count to the printer control
' (AxMLMECONTROLLib.AxMLmeControl, itself a stand-in that writes each job to a file).
Imports System.IO

Namespace clsLabelTag

    ''' <summary>Only imported (frmMT1210.NameLookups.vb); nothing of it is used.</summary>
    Public Class clsSato
    End Class

    Public Class typeSATO

        ''' <summary>One label: product, department, supplier, maker, prices and the copy count.</summary>
        Public Structure Item
            Public lngJAN As Long
            Public intBUMON As Integer
            Public intSIIRE As Integer
            Public intMAKER As Integer
            Public strNM As String
            Public strBUMON_NM As String
            Public strSIIRE_NM As String
            Public strMAKER_NM As String
            Public decTEIKA As Decimal
            Public decUKINS As Decimal
            Public decUKIN As Decimal
            Public decDKINS As Decimal
            Public decDKIN As Decimal
            Public intMAISUU As Integer
            Public strHINBAN As String
            Public strCOLOR_NM As String
            Public strSIZE_NM As String
            Public strKIKAKU As String
            Public intHATEN As Integer
            Public decHALOT As Decimal
        End Structure

        Private mctlMLme As AxMLMECONTROLLib.AxMLmeControl

        Public Sub New(ByVal ctlMLme As AxMLMECONTROLLib.AxMLmeControl)
            mctlMLme = ctlMLme
        End Sub

        ''' <summary>Puts every field and the copy count into the control. 0 = OK, 2 = the layout file cannot be read.</summary>
        Public Function SetItemData(ByVal udtItem As Item) As Integer
            If Not File.Exists(mctlMLme.FncLayoutPath()) Then Return 2
            With mctlMLme
                .ClearFields()
                .SetField("JAN", udtItem.lngJAN)
                .SetField("BUMON", udtItem.intBUMON)
                .SetField("BUMON_NM", udtItem.strBUMON_NM)
                .SetField("SIIRE", udtItem.intSIIRE)
                .SetField("SIIRE_NM", udtItem.strSIIRE_NM)
                .SetField("MAKER", udtItem.intMAKER)
                .SetField("MAKER_NM", udtItem.strMAKER_NM)
                .SetField("NM", udtItem.strNM)
                .SetField("TEIKA", udtItem.decTEIKA)
                .SetField("UKINS", udtItem.decUKINS)
                .SetField("UKIN", udtItem.decUKIN)
                .SetField("DKINS", udtItem.decDKINS)
                .SetField("DKIN", udtItem.decDKIN)
                .SetField("HINBAN", udtItem.strHINBAN)
                .SetField("COLOR_NM", udtItem.strCOLOR_NM)
                .SetField("SIZE_NM", udtItem.strSIZE_NM)
                .SetField("KIKAKU", udtItem.strKIKAKU)
                .SetField("HATEN", udtItem.intHATEN)
                .SetField("HALOT", udtItem.decHALOT)
                .Copies = udtItem.intMAISUU
            End With
            Return 0
        End Function

    End Class

End Namespace
