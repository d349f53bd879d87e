' Reads this form's screen-definition XML as Shift_JIS text, deserializes it into mXml画面定義, builds
' the item data from it and applies that to the screen, and shows a stored message if any step
' fails.
Imports System.IO
Imports GrapeCity.Win.MultiRow
Imports System.Xml.Serialization
Imports System.Text

Partial Public Class frmMT1210
    Inherits System.Windows.Forms.Form

#Region "プロパティー"

#End Region


#Region "定数宣言（メッセージ区分）"
#End Region

    ''' <summary>
    ''' 「Xml画面定義のデータ」を読み込む
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub subXml_画面定義_Read()

        With gobjCommDB
            '実行フォルダーにファイルが無い場合
            If .gintSYS_TYPE = 1 Then
                ' With gintSYS_TYPE 1 the system directory copy is preferred, and the application
                ' path is used only when it is absent.
                mstrXml画面定義_File = .mstrSYSTEM_DIR & mstr画面定義_File
                If System.IO.File.Exists(mstrXml画面定義_File) = False Then
                    mstrXml画面定義_File = gstrAPL_PATH & mstr画面定義_File
                End If
            Else
                mstrXml画面定義_File = gstrAPL_PATH & mstr画面定義_File
            End If
        End With

        Dim textReader As New StreamReader(mstrXml画面定義_File, Shift_JIS)

        Try
            mXml画面定義 = CType(serializer.Deserialize(textReader), XmlData)
            ' Closed before the screen is built, so the file is not held meanwhile.
            textReader.Close()

            ' Xmlから項目データセットを設定
            Call subXml_to_項目Data()

            Call sub画面項目セット処理()

        Catch ex As System.Exception
            textReader.Close()
            ' The message is shown only when FncGET_MSG finds it and returns True.
            If gobjCommDB.FncGET_MSG(90, 90) Then
                MsgBox(gobjCommDB.mstrMsg_1)
            End If
            Exit Sub
        End Try

    End Sub

End Class
