' Stand-in for the label printer's ActiveX control (a device: writes each print job to a text file).
' Called members only; written from the callers in src.
' A plain Control (AxHost cannot create its handle under Mono). Each Output writes one UTF-8 text
' file to the folder named by the environment variable MT1210_LABEL_OUT, else <program>/Label/out:
' the printer, the layout and the settings, the copy count, every field as name=value, and the
' layout rendered with its {FIELD} marks replaced.
Imports System.ComponentModel
Imports System.IO
Imports System.Text
Imports MLMECONTROLLib

Namespace AxMLMECONTROLLib

    Public Class AxMLmeControl
        Inherits Control
        Implements ISupportInitialize

        Public Property OcxState As AxHost.State
        Public Property LayoutFile As String = ""
        Public Property Protocol As Protocols
        Public Property Setting As String = ""
        Public Property MultiCut As Integer
        Public Property OutCut As OutCuts
        Public Property Offset As String = ""

        ' The data channel filled by clsLabelTag.typeSATO.SetItemData.
        Friend Copies As Integer
        Private mlstFields As New List(Of KeyValuePair(Of String, String))
        ' The output folder while the port is open; Nothing when closed.
        Private mstrOutDir As String

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        ''' <summary>0 when the setting names a driver ("DRV:…") and the output folder is writable, else 1.</summary>
        Public Function OpenPort(ByVal intPort As Integer) As Integer
            Dim strDir As String = Environment.GetEnvironmentVariable("MT1210_LABEL_OUT")
            Dim strTest As String

            If Not (Setting & "").StartsWith("DRV:") Then Return 1
            If String.IsNullOrEmpty(strDir) Then strDir = Path.Combine(Application.StartupPath, "Label", "out")
            Try
                Directory.CreateDirectory(strDir)
                strTest = Path.Combine(strDir, "port" & intPort.ToString() & ".tmp")
                File.WriteAllText(strTest, "")
                File.Delete(strTest)
            Catch ex As Exception
                Return 1
            End Try
            mstrOutDir = strDir
            Return 0
        End Function

        ''' <summary>Prints the fields set since the last ClearFields: one file per job; 0 copies writes nothing.</summary>
        Public Function Output() As Integer
            Dim sb As New StringBuilder
            Dim strLayout As String = FncLayoutPath()
            Dim strFile As String
            Dim intNo As Integer = 1

            If mstrOutDir Is Nothing Then Return 1
            If Copies <= 0 Then Return 0
            sb.AppendLine("printer=" & Mid(Setting, 5))
            sb.AppendLine("layout=" & strLayout)
            sb.AppendLine("protocol=" & Protocol.ToString())
            sb.AppendLine("multicut=" & MultiCut.ToString())
            sb.AppendLine("outcut=" & OutCut.ToString())
            sb.AppendLine("offset=" & Offset)
            sb.AppendLine("copies=" & Copies.ToString())
            For Each kv As KeyValuePair(Of String, String) In mlstFields
                sb.AppendLine(kv.Key & "=" & kv.Value)
            Next
            sb.AppendLine("--- label ---")
            For Each strLine As String In File.ReadAllLines(strLayout, Encoding.UTF8)
                If strLine.StartsWith("#") Then Continue For
                For Each kv As KeyValuePair(Of String, String) In mlstFields
                    strLine = strLine.Replace("{" & kv.Key & "}", kv.Value)
                Next
                sb.AppendLine(strLine)
            Next
            strFile = Path.Combine(mstrOutDir, "label_" & Now.ToString("yyyyMMdd_HHmmss_fff") & ".txt")
            Do While File.Exists(strFile)
                intNo += 1
                strFile = Path.Combine(mstrOutDir, "label_" & Now.ToString("yyyyMMdd_HHmmss_fff") & "_" & intNo.ToString() & ".txt")
            Loop
            File.WriteAllText(strFile, sb.ToString(), New UTF8Encoding(False))
            Return 0
        End Function

        Public Sub ClosePort()
            mstrOutDir = Nothing
        End Sub

        ''' <summary>LayoutFile with Windows separators turned into this system's.</summary>
        Friend Function FncLayoutPath() As String
            Return (LayoutFile & "").Replace("\"c, Path.DirectorySeparatorChar)
        End Function

        Friend Sub ClearFields()
            mlstFields.Clear()
            Copies = 0
        End Sub

        Friend Sub SetField(ByVal strName As String, ByVal objValue As Object)
            mlstFields.Add(New KeyValuePair(Of String, String)(strName, Convert.ToString(objValue, Globalization.CultureInfo.InvariantCulture)))
        End Sub

    End Class

End Namespace
