' Sets up the product master maintenance form: field initializers create the lookup objects, the
' colour pairs and the mode captions, and the constructors let a caller pass in a database access
' object and a caller name. On load, the form either creates its own database object or, if one
' was passed in, gives it the program ID and logs startup. It then runs the start routine, fills
' the header panel and the function-key panel, and copies the key enable flags into Fkey. Last, it
' applies mode 0, reads the screen definition with layout suspended, and switches to the
' configured maintenance mode when that value is below 3.
Imports System.Xml.Serialization
Imports GrapeCity.Win.MultiRow
Imports NnsTextBox.NnsTextBox
Imports MLMECONTROLLib
Imports clsTENPO
Imports clsBUMON
Imports clsCLASS
Imports clsSNAME
Imports clsMAKER
Imports clsSIIRE
Imports clsEOSCD
Imports clsSETMF
Imports clsSYOHN
Imports clsSYOHN_H
Imports clsSSYOHN
Imports clsTANTO
Imports clsMIXMT
Imports clsTAXMF
Imports clsSYOHNPR
Imports ClsLASTSIIRE
Imports cls共通処理
Imports Frm店舗選択
Imports clsSYSTM

Imports System.Threading.Thread
Imports System.Math
Imports GrapeCity.Win.MultiRow.CellFilter
Imports GrapeCity.Win.MultiRow.InputMan
Imports MT1299


Partial Public Class frmMT1210

    Inherits System.Windows.Forms.Form
    Private WithEvents txt税込特原価 As NnsTextBox.NnsTextBox
    Private WithEvents txt季節番号 As NnsTextBox.NnsTextBox
    Private WithEvents txtサイズ番号 As NnsTextBox.NnsTextBox
    Private WithEvents txtカラー番号 As NnsTextBox.NnsTextBox
    Private WithEvents txtサイズ As NnsTextBox.NnsTextBox
    Private WithEvents txtカラー As NnsTextBox.NnsTextBox
    Private WithEvents txt品番 As NnsTextBox.NnsTextBox


#Region " 変数/定数宣言 "

    ''' <summary>
    ''' Upper bound for the item arrays below. Instance field initializers run in declaration order,
    ''' so this is set before mudt項目Data, mbln有効 and cntTextBox are sized. Each array therefore has
    ''' C_付与ポイント + 1 elements, indexed 0 to C_付与ポイント. Changing this field later does not resize
    ''' them.
    ''' </summary>
    Private mintMax_項目 As Integer = C_付与ポイント

    Private Const C_タイトル As String = "商品マスター メンテナンス"

    Private mudt項目Data(mintMax_項目) As 項目
    Private mbln有効(mintMax_項目) As Boolean

#End Region

#Region " 共通設定宣言 "

    ''' <summary>
    ''' Path of the screen definition, plus a Shift_JIS encoding and an XmlSerializer bound to the
    ''' XmlData type.
    ''' </summary>
    Private mstr画面定義_File As String = "/INI/MT1210_商品マスタメンテ.xml"
    Private Shift_JIS As System.Text.Encoding = System.Text.Encoding.GetEncoding("Shift_JIS")
    Private mXml画面定義 As New XmlData
    Private serializer As New XmlSerializer(GetType(XmlData))

    Private cntTextBox(mintMax_項目) As TextBox

    ''' <summary>
    ''' Fkey and Fkey_Back hold indices 0 to 24; the load loop writes indices 1 to 24, one per function key.
    ''' </summary>
    Private Fkey(24) As Boolean
    ''' <summary>
    ''' The load handler fills only Fkey; it does not write Fkey_Back.
    ''' </summary>
    Private Fkey_Back(24) As Boolean

    ''' <summary>
    ''' Starts as a fresh Control and is pointed at txt店舗 during load.
    ''' </summary>
    Private mconCONTROL As New Control
    Private mlbl処理区分 As New Label
    Private mblnReturn As Boolean = False
    ''' <summary>
    ''' Set True only when Load finds that a constructor has already supplied a database object.
    ''' </summary>
    Private mblnCalledFromMenu As Boolean = False

    Public gstrName As String = "STORE_SUITE"
    Public gstrVER As String = "Ver " & Me.ProductVersion
    Public gstrPGMID As String = "MT1210"
    Public gobjTenpo As New clsTENPO.mclsTENPO
    Public gobjBumon As New clsBUMON.mclsBUMON
    Public gobjClass As New clsCLASS.mclsCLASS
    Public gobjSName As New clsSNAME.mclsSNAME
    Public gobjMaker As New clsMAKER.mclsMAKER
    Public gobjSiire As New clsSIIRE.mclsSIIRE
    Public gobjEoscd As New clsEOSCD.mclsEOSCD
    Public gobjSetmf As New clsSETMF.mclsSETMF
    Public gobjSyohn As New clsSYOHN.mclsSYOHN
    Public gobjSyohn_h As New clsSYOHN_H.mclsSYOHN_H
    Public gobjSSyohn As New clsSSYOHN.mclsSSYOHN
    Public gobjTanto As New clsTANTO.mclsTANTO
    Public gobjMixmt As New clsMIXMT.mclsMIXMT
    Public gobjTaxmf As New clsTAXMF.mclsTAXMF
    Public gobjSYOHNPR As New clsSYOHNPR.mclsSYOHNPR
    Public gobjLastSiire As New ClsLASTSIIRE.mclsLastSiire
    Public gobjPassWord As New cls共通.mFrmPassWord
    Public gobjJAN管理 As New cls共通.mClsＪＡＮ管理
    Public gobj店舗選択 As New Frm店舗選択.mFrm店舗選択
    Public gobjSystem As New clsSYSTM.mclsSYSTM
    Public gobjTax As New cls共通.mclsTAX
    Public gblnUseLabel As Boolean = False
    Public gcolFフリー As Color = Color.Black
    ''' <summary>
    ''' Each mode has a foreground (gcolF…) and background (gcolB…) colour. Load reuses these pairs
    ''' for the function keys; for example, F6 新規 gets background (190,255,190) and text
    ''' (40,255,40).
    ''' </summary>
    Public gcolF新規 As Color = Color.FromArgb(40, 255, 40)
    Public gcolF変更 As Color = Color.FromArgb(255, 130, 0)
    Public gcolF削除 As Color = Color.FromArgb(255, 0, 130)
    Public gcolF印字 As Color = Color.FromArgb(0, 130, 255)
    Public gcolBフリー As Color = Color.FromArgb(235, 235, 235)
    Public gcolB新規 As Color = Color.FromArgb(190, 255, 190)
    Public gcolB変更 As Color = Color.FromArgb(255, 255, 190)
    Public gcolB削除 As Color = Color.FromArgb(255, 190, 255)
    Public gcolB印字 As Color = Color.FromArgb(190, 255, 255)
    Public gcolName As Color = Color.FromArgb(192, 192, 255)
    Public gstrフリー処理 As String = ""
    Public gstr新規処理 As String = "[ 新規処理 ]"
    Public gstr変更処理 As String = "[ 変更処理 ]"
    Public gstr削除処理 As String = "[ 削除処理 ]"
    Public gstr印字処理 As String = "[ 出力処理 ]"
    ''' <summary>
    ''' Initial values; the load path does not change them.
    ''' </summary>
    Public gintInTenpo As Integer = -1
    Public glngInJan As Long = 0
    Private mstrCalled As String = ""
    Public gintDispSort_03 As Integer = 0
    Public gintDispSort_07 As Integer = 0
    Public gintDispSort_06 As Integer = 0
    Public gintDispSort_05 As Integer = 0
    Public gintDispSort_08 As Integer = 0
    Public gintDispSort_09 As Integer = 0
    Public gintDispSort_14 As Integer = 0
    Public gintDispSort_22 As Integer = 0
    Public gintDispSort_23 As Integer = 0
    Public gintDispSort_1308 As Integer = 0
    Public gintDispSort_1306 As Integer = 0
    Public gintDispSort_1303 As Integer = 0
    Public gintDispSort_10 As Integer = 0
    Public gintDispSort_04 As Integer = 0
    Public gblnIsDispGenkaPres As Boolean = True
    Public gintCheck差額 As Integer = 0
    Public gblnCheckTaxPrice As Boolean = False
    Public gintSSTabセット物 As Integer = 0
    Public gintSSTab発注 As Integer = 0
    Public gintMultiTax As Integer = 0

#End Region

    ''' <summary>
    ''' Every other constructor chains here through Me.New(), so InitializeComponent runs once
    ''' before any argument is stored.
    ''' </summary>
    Public Sub New()
        '************************************************************************************
        'Procedure  :  New
        'Content    :  コンストラクタ
        'Argument   :  
        '************************************************************************************
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        '
        InitializeComponent()
        '
        ' InitializeComponent() 呼び出しの後で初期化コードを追加します。
        '
    End Sub

    Public Sub New(ByVal strArg As String)
        '************************************************************************************
        'Procedure  :  New
        'Content    :  コンストラクタ
        'Argument   :  
        '************************************************************************************
        Me.New()
    End Sub

    ''' <summary>
    ''' Because gobjCommDB is then set, Load takes the branch that logs startup and marks the form
    ''' as called from the menu.
    ''' </summary>
    Public Sub New(ByVal objCommDB As clsCommDB.mclsCommDB)
        '************************************************************************************
        'Procedure  :  New
        'Content    :  コンストラクタ （オーバーロード）
        'Argument   :  objCommDB --- データベースアクセスオブジェクト
        '************************************************************************************
        Me.New()
        gobjCommDB = objCommDB      '呼び出し元操作オブジェクト
    End Sub

    ''' <summary>
    ''' Same as the overload above, but it also keeps the caller's form name in mstrCalled.
    ''' </summary>
    Public Sub New(ByVal objCommDB As clsCommDB.mclsCommDB, ByVal strArg As String)
        '************************************************************************************
        'Procedure  :  New
        'Content    :  コンストラクタ （オーバーロード）
        'Argument   :  objCommDB --- データベースアクセスオブジェクト
        '           :  strArg --- 起動元フォーム名
        '************************************************************************************
        Me.New()
        '
        mstrCalled = strArg         '呼び出し元フォーム名
        gobjCommDB = objCommDB      '呼び出し元操作オブジェクト
    End Sub

    Private Sub frmMT1210_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '************************************************************************************
        'Procedure  :  frmMT1210_Load
        'Content    :  フォームロード
        'Argument   :  
        '************************************************************************************
        If gobjCommDB Is Nothing Then
            ' No object was supplied, so a new one is created. No program ID is set and no startup
            ' log is written, and mblnCalledFromMenu stays False.
            gobjCommDB = New clsCommDB.mclsCommDB
        Else
            ' The program ID is assigned before the log call, so the object already carries MT1210
            ' when it writes the 起動 entry.
            gobjCommDB.mstrPGMID = gstrPGMID    'プログラムＩＤ
            gobjCommDB.psbログ出力("起動")
            mblnCalledFromMenu = True
        End If

        'ログ出力メソッドにログの終了を設定
        mblnERR_On = True
        'タブの描画モ－ドを設定
        Tab商品.DrawMode = TabDrawMode.OwnerDrawFixed
        ' With OwnerDrawFixed, the tab control leaves the painting of each tab to the DrawItem
        ' event, so TabCon_Draw has to be attached for the tab captions to appear.
        AddHandler Tab商品.DrawItem, AddressOf TabCon_Draw

        '初期処理
        If fncStartMain() = False Then
            End
        End If

        '### 2006.07.07 追加 ###  状態使用用のラベルを非表示にする###
        chkUseLabel.Visible = False
        '------------------------------------------------------------------

        '上部項目の設定
        Call CntHP.mcntHP_Init()
        ' Both panels are initialised before any slot is assigned. Each panel is displayed only
        ' after its slots are set: mcntHP_Disp for the header and cntsubFP_Disp for the keys.
        Call CntFP.mcntFP_Init()

        '
        CntHP.mcntHP_NAME(0) = C_タイトル
        CntHP.mcntHP_NAME(1) = gstrName
        CntHP.mcntHP_NAME(2) = gstrVER
        CntHP.mcntHP_NAME(3) = "店舗番号:"
        ' Format with "####0" prints the number without padding but always shows at least one
        ' digit: 7 gives "7", 0 gives "0", 12345 gives "12345".
        CntHP.mcntHP_NAME(4) = Format(gintIni店舗, "####0")
        CntHP.mcntHP_NAME(5) = "端末番号:"
        CntHP.mcntHP_NAME(6) = Format(gintIni端末, "####0")
        CntHP.mcntHP_NAME(7) = "担当者:"
        CntHP.mcntHP_NAME(8) = Format(glngIni担当者, "####0")
        Call CntHP.mcntHP_Disp()

        ' Slot 0 is enabled here, but the copy loop starts at 1, so this flag never reaches Fkey.
        CntFP.mcntFPintF_FUNC(0) = True
        CntFP.mcntFPintF_FUNC(1) = True

        '
        CntFP.mcntFPstrL_NAME(1) = "F" & 1
        CntFP.mcntFPstrB_NAME(1) = "終了"
        CntFP.mcntFPcolBColor(1) = Color.LightCoral
        CntFP.mcntFPcolFColor(1) = Color.Black

        CntFP.mcntFPintF_FUNC(3) = False

        '
        CntFP.mcntFPstrL_NAME(3) = "F" & 3
        CntFP.mcntFPstrB_NAME(3) = "中止"
        CntFP.mcntFPcolBColor(3) = Color.LightPink
        CntFP.mcntFPcolFColor(3) = Color.Red

        CntFP.mcntFPintF_FUNC(4) = False

        '
        CntFP.mcntFPstrL_NAME(4) = "F" & 4
        CntFP.mcntFPstrB_NAME(4) = "印刷"
        CntFP.mcntFPcolBColor(4) = gcolB印字
        CntFP.mcntFPcolFColor(4) = gcolF印字
        '
        CntFP.mcntFPintF_FUNC(5) = True

        '
        CntFP.mcntFPstrL_NAME(5) = "F" & 5
        CntFP.mcntFPstrB_NAME(5) = "フリー"
        CntFP.mcntFPcolBColor(5) = gcolBフリー
        CntFP.mcntFPcolFColor(5) = gcolFフリー

        '
        CntFP.mcntFPintF_FUNC(6) = True

        '
        CntFP.mcntFPstrL_NAME(6) = "F" & 6
        CntFP.mcntFPstrB_NAME(6) = "新規"
        CntFP.mcntFPcolBColor(6) = gcolB新規
        CntFP.mcntFPcolFColor(6) = gcolF新規

        '
        CntFP.mcntFPintF_FUNC(7) = True

        '
        CntFP.mcntFPstrL_NAME(7) = "F" & 7
        CntFP.mcntFPstrB_NAME(7) = "変更"
        CntFP.mcntFPcolBColor(7) = gcolB変更
        CntFP.mcntFPcolFColor(7) = gcolF変更

        '
        CntFP.mcntFPintF_FUNC(8) = True

        '
        CntFP.mcntFPstrL_NAME(8) = "F" & 8
        CntFP.mcntFPstrB_NAME(8) = "削除"
        CntFP.mcntFPcolBColor(8) = gcolB削除
        CntFP.mcntFPcolFColor(8) = gcolF削除
        '
        CntFP.mcntFPintF_FUNC(9) = True

        '
        CntFP.mcntFPstrL_NAME(9) = "F" & 9
        CntFP.mcntFPstrB_NAME(9) = "出力"
        CntFP.mcntFPcolBColor(9) = gcolB印字
        CntFP.mcntFPcolFColor(9) = gcolF印字
        '

        CntFP.mcntFPintF_FUNC(11) = False

        '
        CntFP.mcntFPstrL_NAME(11) = "F" & 11
        CntFP.mcntFPstrB_NAME(11) = "検索"
        CntFP.mcntFPcolBColor(11) = System.Drawing.Color.LightGray
        CntFP.mcntFPcolFColor(11) = System.Drawing.Color.Black

        '
        CntFP.mcntFPintF_FUNC(12) = True

        '
        CntFP.mcntFPstrL_NAME(12) = "F" & 12
        CntFP.mcntFPstrB_NAME(12) = "実行"
        CntFP.mcntFPcolBColor(12) = System.Drawing.Color.WhiteSmoke
        CntFP.mcntFPcolFColor(12) = System.Drawing.Color.DarkGreen

        CntFP.mcntFPintF_FUNC(13) = True
        ' Slots 13 to 24 form a second bank whose caption is the slot number minus 12. For
        ' example, slot 13 shows F1, slot 17 shows F5 and slot 23 shows F11.
        CntFP.mcntFPstrL_NAME(13) = "F" & 1
        CntFP.mcntFPstrB_NAME(13) = "担当者"
        CntFP.mcntFPcolBColor(13) = System.Drawing.Color.LightGray
        CntFP.mcntFPcolFColor(13) = System.Drawing.Color.Black


        CntFP.mcntFPintF_FUNC(17) = False

        '
        CntFP.mcntFPstrL_NAME(17) = "F" & 5
        CntFP.mcntFPstrB_NAME(17) = "設定"
        CntFP.mcntFPcolBColor(17) = System.Drawing.Color.LightGray
        CntFP.mcntFPcolFColor(17) = System.Drawing.Color.Black

        '新規追加 2004/07/14
        CntFP.mcntFPintF_FUNC(19) = False

        '
        CntFP.mcntFPstrL_NAME(19) = "F" & 7
        CntFP.mcntFPstrB_NAME(19) = "店コピー"
        CntFP.mcntFPcolBColor(19) = gcolB変更
        CntFP.mcntFPcolFColor(19) = gcolF変更
        '
        '新規追加 2004/07/21
        CntFP.mcntFPintF_FUNC(20) = False

        '
        CntFP.mcntFPstrL_NAME(20) = "F" & 8
        CntFP.mcntFPstrB_NAME(20) = "店削除"
        CntFP.mcntFPcolBColor(20) = gcolB削除
        CntFP.mcntFPcolFColor(20) = gcolF削除
        '


        CntFP.mcntFPintF_FUNC(10) = True
        ' Slots are assigned out of numeric order (10, 22, 23, 18, 21, 2, 14). The order does not
        ' matter because the panel is displayed only once, after the loop.
        CntFP.mcntFPstrL_NAME(10) = "F" & 10
        CntFP.mcntFPstrB_NAME(10) = "ｺﾋﾟ店舗"
        CntFP.mcntFPcolBColor(10) = gcolB変更
        CntFP.mcntFPcolFColor(10) = gcolF変更

        '
        CntFP.mcntFPintF_FUNC(22) = False
        CntFP.mcntFPstrL_NAME(22) = "F" & 10
        CntFP.mcntFPstrB_NAME(22) = "商前回"
        CntFP.mcntFPcolBColor(22) = System.Drawing.Color.LightGray
        CntFP.mcntFPcolFColor(22) = System.Drawing.Color.Black

        CntFP.mcntFPintF_FUNC(23) = False
        CntFP.mcntFPstrL_NAME(23) = "F" & 11
        CntFP.mcntFPstrB_NAME(23) = "商参照"
        CntFP.mcntFPcolBColor(23) = gcolB印字
        CntFP.mcntFPcolFColor(23) = gcolF印字

        CntFP.mcntFPintF_FUNC(18) = False
        CntFP.mcntFPstrL_NAME(18) = "F" & 6
        CntFP.mcntFPstrB_NAME(18) = "明細変更"
        CntFP.mcntFPcolBColor(18) = gcolB新規
        CntFP.mcntFPcolFColor(18) = gcolF新規


        '
        CntFP.mcntFPintF_FUNC(21) = True
        CntFP.mcntFPstrL_NAME(21) = "F" & 9
        CntFP.mcntFPstrB_NAME(21) = "変更履歴"
        CntFP.mcntFPcolBColor(21) = gcolB印字
        CntFP.mcntFPcolFColor(21) = gcolF印字
        '

        '
        CntFP.mcntFPintF_FUNC(2) = False
        CntFP.mcntFPstrL_NAME(2) = "F" & 2
        CntFP.mcntFPstrB_NAME(2) = "自動採番"
        CntFP.mcntFPcolBColor(2) = System.Drawing.Color.White
        CntFP.mcntFPcolFColor(2) = System.Drawing.Color.DarkViolet


        CntFP.mcntFPintF_FUNC(14) = False
        CntFP.mcntFPstrL_NAME(14) = "F" & 2
        CntFP.mcntFPstrB_NAME(14) = "空き番号"
        CntFP.mcntFPcolBColor(14) = System.Drawing.Color.White
        CntFP.mcntFPcolFColor(14) = System.Drawing.Color.DarkViolet

        ' Copies each slot's enable flag into Fkey. Slots 15, 16 and 24 are not assigned in this
        ' method, so Fkey receives whatever mcntFP_Init left in them.
        For intcnt As Integer = 1 To 24

            Fkey(intcnt) = CntFP.mcntFPintF_FUNC(intcnt)

        Next
        Call CntFP.cntsubFP_Disp(1)

        '非表示項目をセット
        mconCONTROL = txt店舗
        ' mconCONTROL is pointed at txt店舗 and mode 0 is applied before the tab control is disabled
        ' and the definition is read. This gives a known starting state even when the configured
        ' mode is 3 or more.
        mint処理区分 = 0
        Call sub処理区分画面設定()

        Tab商品.Enabled = False

        ' Layout is suspended while the definition is read, so the controls are laid out once at
        ' ResumeLayout rather than after each change.
        Me.SuspendLayout()
        subXml_画面定義_Read()
        Me.ResumeLayout()

        ' Applies the configured mode as a second pass. For example, gintIniメンテMode = 2 sets
        ' mint処理区分 to 2 and reapplies the screen settings, while a value of 3 or more leaves the
        ' form in mode 0. Negative values also pass this test.
        If gintIniメンテMode < 3 Then
            mint処理区分 = gintIniメンテMode
            Call sub処理区分画面設定()
        End If

    End Sub

End Class
