' Stand-in for the maker's common database library (terminal settings, the database connection,
' message texts, the log). Called members only; written from the callers in src.
Imports System.Data.OracleClient

Namespace clsCommDB

    ''' <summary>The terminal's settings file (初期設定), every value kept as text.</summary>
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
        Public Property XmlCSV_READ_Last As String = ""
        Public Property XmlCSV_WRITE_PATH As String = ""
        Public Property XmlCSV_WRITE_PATHLast As String = ""
        Public Property XmlCSV_WRITE_Last As String = ""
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

        Public Function pfc共通開始() As Boolean
            Throw New NotImplementedException()
        End Function

        Public Function pfcDBOpen() As Boolean
            Throw New NotImplementedException()
        End Function

        Public Sub pfcGetSysdate()
            Throw New NotImplementedException()
        End Sub

        Public Function FncGET_MSG(ByVal intNo1 As Integer, ByVal intNo2 As Integer) As Boolean
            Throw New NotImplementedException()
        End Function

        Public Sub psbログ出力(ByVal strText As String)
            Throw New NotImplementedException()
        End Sub

        Public Sub psb共通終了()
            Throw New NotImplementedException()
        End Sub
    End Class

End Namespace
