' Stand-in for the maker's common database library (terminal settings, the database connection,
' message texts, the log). Called members only; written from the callers in src.
Imports System.Data.OracleClient
Imports System.IO
Imports System.Xml
Imports System.Xml.Serialization

Namespace clsCommDB

    ''' <summary>The terminal's settings file (INI/初期設定.xml, root element 初期設定), every value kept as text.</summary>
    <XmlRoot("初期設定")>
    Public Class Xml初期設定Data
        Public Property Xml会社 As String = "1"
        Public Property Xml店舗 As String = "1"
        Public Property Xml名称 As String = ""
        Public Property Xml端末 As String = "1"
        Public Property Xml端末名称 As String = ""
        Public Property Xml担当者 As String = "0"
        Public Property Xml複数起動 As String = "0"
        Public Property Xmlオラクル As String = ""
        Public Property XmlCSV_READ_PATH As String = ""
        Public Property XmlCSV_READ_PATHLast As String = ""
        Public Property XmlCSV_READ_Last As String = "0"
        Public Property XmlCSV_WRITE_PATH As String = ""
        Public Property XmlCSV_WRITE_PATHLast As String = ""
        Public Property XmlCSV_WRITE_Last As String = "0"
        Public Property XmlEXCEL_PATH As String = ""
        Public Property XmlPDF_PATH As String = ""
        Public Property XmlLOG_PATH As String = ""
        Public Property XmlLOG As String = "0"
        Public Property Xml端末Level As String = "0"
        Public Property Xml担当Level As String = "0"
        Public Property XmlメンテMode As String = "0"
        Public Property Xml実行チェック As String = "False"
        Public Property XmlSuperPassWord As String = "0"
        Public Property XmlPrintNo As String = "0"
        Public Property Xml検索 As String = "0"
        Public Property Xml処理店舗 As String = "0"
        Public Property XmlMATE As String = "0"
        Public Property Xml最終仕入Set As String = "0"
    End Class

    Public Class mclsCommDB
        ''' <summary>The settings file, relative to the program folder.</summary>
        Private Const C_設定File As String = "INI/初期設定.xml"

        Public mcnnMate As New OracleConnection
        Public Xml初期設定 As New Xml初期設定Data
        Public gintSYS_TYPE As Integer
        Public mstrSYSTEM_DIR As String = ""
        Public mstrPATH As String = ""
        Public mstrPGMID As String = ""
        Public mbln起動終了No_Log As Boolean
        Public mintSYSDATE As Integer
        Public mintSYSDATE_Time As Integer
        Public mstrMsg_1 As String = ""
        Public mstrMsg_2 As String = ""

        ''' <summary>Reads the settings file and opens the database it names. False: the program cannot start.</summary>
        Public Function pfc共通開始() As Boolean
            Try
                Dim serializer As New XmlSerializer(GetType(Xml初期設定Data))
                Using stmFile As New FileStream(Fnc設定File(), FileMode.Open, FileAccess.Read)
                    Xml初期設定 = CType(serializer.Deserialize(stmFile), Xml初期設定Data)
                End Using
                If pfcDBOpen() = False Then Return False
            Catch ex As Exception
                Return False
            End Try
            If mbln起動終了No_Log = False Then psbログ出力("開始")
            Return True
        End Function

        ''' <summary>Opens the database named by Xmlオラクル (relative to the program folder). True when it is open.</summary>
        Public Function pfcDBOpen() As Boolean
            Try
                If mcnnMate.State <> ConnectionState.Open Then
                    Dim strDB As String = Xml初期設定.Xmlオラクル.Trim()
                    If strDB <> "" Then mcnnMate.ConnectionString = FncFullPath(strDB)
                    If mcnnMate.ConnectionString = "" Then Return False
                    mcnnMate.Open()
                End If
                Return mcnnMate.State = ConnectionState.Open
            Catch ex As Exception
                Return False
            End Try
        End Function

        ''' <summary>Today as yyyyMMdd and the time as HHmmss.</summary>
        Public Sub pfcGetSysdate()
            Dim datNow As Date = Now
            mintSYSDATE = datNow.Year * 10000 + datNow.Month * 100 + datNow.Day
            mintSYSDATE_Time = datNow.Hour * 10000 + datNow.Minute * 100 + datNow.Second
        End Sub

        ''' <summary>mstrMsg_1/mstrMsg_2 = texts of messages intNo1/intNo2 (0 gives ""). True when every text asked for was found.</summary>
        Public Function FncGET_MSG(ByVal intNo1 As Integer, ByVal intNo2 As Integer) As Boolean
            Dim blnFound As Boolean = True
            mstrMsg_1 = ""
            mstrMsg_2 = ""
            If intNo1 <> 0 Then blnFound = FncMSG_Text(intNo1, mstrMsg_1)
            If intNo2 <> 0 Then blnFound = FncMSG_Text(intNo2, mstrMsg_2) And blnFound
            Return blnFound
        End Function

        ''' <summary>Appends one line (date time, program, staff, text) to the day's log file in XmlLOG_PATH when XmlLOG is "1".</summary>
        Public Sub psbログ出力(ByVal strText As String)
            Try
                If Xml初期設定.XmlLOG.Trim() <> "1" Then Exit Sub
                Dim strDir As String = FncFullPath(Xml初期設定.XmlLOG_PATH.Trim())
                Directory.CreateDirectory(strDir)
                Dim strFile As String = Path.Combine(strDir, mstrPGMID & "_" & Format(Now, "yyyyMMdd") & ".log")
                Dim strLine As String = Format(Now, "yyyy/MM/dd HH:mm:ss") & "," & mstrPGMID & ",担当者:" &
                                        Xml初期設定.Xml担当者 & "," & strText & vbCrLf
                File.AppendAllText(strFile, strLine, New Text.UTF8Encoding(False))
            Catch ex As Exception
                ' The log never stops the program.
            End Try
        End Sub

        ''' <summary>Writes the settings back to their file, logs the end and closes the database.</summary>
        Public Sub psb共通終了()
            Try
                Dim serializer As New XmlSerializer(GetType(Xml初期設定Data))
                Dim xnsNone As New XmlSerializerNamespaces()
                xnsNone.Add("", "")
                Dim xwsFile As New XmlWriterSettings With {.Indent = True, .Encoding = New Text.UTF8Encoding(False)}
                Using xwrFile As XmlWriter = XmlWriter.Create(Fnc設定File(), xwsFile)
                    serializer.Serialize(xwrFile, Xml初期設定, xnsNone)
                End Using
            Catch ex As Exception
                ' A settings file that cannot be written keeps its old values.
            End Try
            If mbln起動終了No_Log = False Then psbログ出力("終了")
            mcnnMate.Close()
        End Sub

        ''' <summary>The program folder: mstrPATH, else the folder of the running program.</summary>
        Private Function Fnc実行Dir() As String
            If mstrPATH <> "" Then Return mstrPATH
            Return AppDomain.CurrentDomain.BaseDirectory
        End Function

        Private Function Fnc設定File() As String
            Return Path.Combine(Fnc実行Dir(), C_設定File)
        End Function

        ''' <summary>A path from the settings; a relative one is taken from the program folder.</summary>
        Private Function FncFullPath(ByVal strPath As String) As String
            If Path.IsPathRooted(strPath) Then Return strPath
            Return Path.GetFullPath(Path.Combine(Fnc実行Dir(), strPath))
        End Function

        ''' <summary>The text of message intNo from table MSG (inside the pending transaction, if any).</summary>
        Private Function FncMSG_Text(ByVal intNo As Integer, ByRef strText As String) As Boolean
            Try
                Dim dtb As DataTable = mcnnMate.Query("SELECT TEXT FROM MSG WHERE NO = ?", intNo)
                If dtb.Rows.Count = 0 OrElse IsDBNull(dtb.Rows(0)(0)) Then Return False
                strText = CStr(dtb.Rows(0)(0))
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function
    End Class

End Namespace
