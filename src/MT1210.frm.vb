' Declares the state of a Windows Forms screen for one product-master record. It holds labels and
' text boxes for tax classes, prices, suppliers and product attributes, plus the settings and
' working values that the class's code reads and writes. A record is carried as 124 string
' properties in XmlData, and the C_ constants number the same fields 1 through 124 in the same
' order, so a field can be reached by property or by number. Screen items are described by the 項目
' structure. The processing mode, function-key codes, rounding modes and Oracle transaction are
' instance fields, so every instance method of one form shares a single copy.
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmMT1210
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The tax controls follow a numbered pattern: the first digit after 税分類 or 税率 picks one of
    ''' three groups (1, 2, 3), and the 売価 or 原価 suffix separates the selling side from the cost
    ''' side. Each group has two selling-side entries (_1, _2) and one cost-side entry (_1). Because
    ''' these are WithEvents fields, assigning a different control to one of them moves any
    ''' Handles-bound handlers to the new control.
    ''' </summary>
    Friend WithEvents lbl税分類名称3_売価 As System.Windows.Forms.Label
    Friend WithEvents lbl税分類3_原価 As System.Windows.Forms.Label
    Friend WithEvents lbl税分類3_売価 As System.Windows.Forms.Label
    Friend WithEvents lbl税率3_1_原価 As System.Windows.Forms.Label
    Friend WithEvents lbl税分類名称3_1_原価 As System.Windows.Forms.Label
    Friend WithEvents lbl税率3_2_売価 As System.Windows.Forms.Label
    Friend WithEvents lbl税分類名称3_2_売価 As System.Windows.Forms.Label
    Friend WithEvents lbl税率3_1_売価 As System.Windows.Forms.Label
    Friend WithEvents lbl税分類名称3_1_売価 As System.Windows.Forms.Label
    Friend WithEvents txt税分類3_1_原価 As System.Windows.Forms.TextBox
    Friend WithEvents txt税分類3_2_売価 As System.Windows.Forms.TextBox
    Friend WithEvents txt税分類3_1_売価 As System.Windows.Forms.TextBox
    Friend WithEvents lbl税率2_1_原価 As System.Windows.Forms.Label
    Friend WithEvents lbl税分類名称2_1_原価 As System.Windows.Forms.Label
    Friend WithEvents lbl税率2_2_売価 As System.Windows.Forms.Label
    Friend WithEvents lbl税分類名称2_2_売価 As System.Windows.Forms.Label
    Friend WithEvents lbl税率2_1_売価 As System.Windows.Forms.Label
    Friend WithEvents lbl税分類名称2_1_売価 As System.Windows.Forms.Label
    Friend WithEvents txt税分類2_1_原価 As System.Windows.Forms.TextBox
    Friend WithEvents txt税分類2_2_売価 As System.Windows.Forms.TextBox
    Friend WithEvents txt税分類2_1_売価 As System.Windows.Forms.TextBox
    Friend WithEvents lbl単位名 As System.Windows.Forms.Label
    Friend WithEvents lbl酒級名 As System.Windows.Forms.Label
    Friend WithEvents lbl単位 As System.Windows.Forms.Label
    Friend WithEvents lbl入り数 As System.Windows.Forms.Label
    Friend WithEvents lbl容量 As System.Windows.Forms.Label
    Friend WithEvents lbl度数 As System.Windows.Forms.Label
    Friend WithEvents lbl酒級 As System.Windows.Forms.Label
    Friend WithEvents lbl企画コード名1 As System.Windows.Forms.Label
    Friend WithEvents lbl企画コード名6 As System.Windows.Forms.Label
    Friend WithEvents lbl企画コード名5 As System.Windows.Forms.Label
    Friend WithEvents lbl企画コード名4 As System.Windows.Forms.Label
    Friend WithEvents lbl企画コード名3 As System.Windows.Forms.Label
    Friend WithEvents lbl企画コード名2 As System.Windows.Forms.Label
    ''' <summary>
    ''' txt付与ポイント and the 仕入単品CD boxes are NnsTextBox.NnsTextBox, not the standard TextBox, so code
    ''' written for one type cannot assume the other's members.
    ''' </summary>
    Friend WithEvents txt付与ポイント As NnsTextBox.NnsTextBox
    Friend WithEvents lbl付与ポイント As System.Windows.Forms.Label
    ''' <summary>
    ''' Controls ending in _0 repeat the names of unsuffixed controls such as lbl仕入単品CD, lbl仕入先名 and
    ''' lbl税込売単価. Code that updates one set must name the other set explicitly. PnlMulti_0 and
    ''' PnlMulti_1 are two separate panel fields.
    ''' </summary>
    Friend WithEvents PnlMulti_0 As System.Windows.Forms.Panel
    Friend WithEvents txt仕入単品CD3_0 As NnsTextBox.NnsTextBox
    Friend WithEvents txt仕入単品CD2_0 As NnsTextBox.NnsTextBox
    Friend WithEvents lbl税抜原単価_0 As System.Windows.Forms.Label
    Friend WithEvents lbl税込原単価_0 As System.Windows.Forms.Label
    Friend WithEvents lbl税抜売単価_0 As System.Windows.Forms.Label
    Friend WithEvents lbl税込売単価_0 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txt仕入単品CD1_0 As NnsTextBox.NnsTextBox
    Friend WithEvents lbl仕入単品CD_0 As System.Windows.Forms.Label
    Friend WithEvents lbl仕入先名_0 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents PnlMulti_1 As System.Windows.Forms.Panel
    Friend WithEvents lbl税率1_1_売価 As System.Windows.Forms.Label
    Friend WithEvents lbl税分類名称1_1_売価 As System.Windows.Forms.Label
    Friend WithEvents txt税分類1_1_原価 As System.Windows.Forms.TextBox
    Friend WithEvents txt税分類1_1_売価 As System.Windows.Forms.TextBox
    Friend WithEvents lbl税分類1_原価 As System.Windows.Forms.Label
    Friend WithEvents lbl税率1_売価 As System.Windows.Forms.Label
    Friend WithEvents lbl税分類名称1_売価 As System.Windows.Forms.Label
    Friend WithEvents lbl税分類1_売価 As System.Windows.Forms.Label
    Friend WithEvents lbl税抜売単価 As System.Windows.Forms.Label
    Friend WithEvents lbl税込売単価 As System.Windows.Forms.Label
    Friend WithEvents lbl特売価格 As System.Windows.Forms.Label
    Friend WithEvents lbl税率1_2_売価 As System.Windows.Forms.Label
    Friend WithEvents lbl税分類名称1_2_売価 As System.Windows.Forms.Label
    Friend WithEvents lbl税率1_1_原価 As System.Windows.Forms.Label
    Friend WithEvents txt税分類1_2_売価 As System.Windows.Forms.TextBox
    Friend WithEvents lbl税分類名称1_1_原価 As System.Windows.Forms.Label
    Friend WithEvents lbl税込原単価 As System.Windows.Forms.Label
    Friend WithEvents lbl税抜原単価 As System.Windows.Forms.Label
    Friend WithEvents lbl税分類名称1_原価 As System.Windows.Forms.Label
    Friend WithEvents lbl税率1_原価 As System.Windows.Forms.Label
    Friend WithEvents lbl仕入単品CD As System.Windows.Forms.Label
    Friend WithEvents lbl仕入先 As System.Windows.Forms.Label
    Friend WithEvents lbl仕入先名 As System.Windows.Forms.Label
    Friend WithEvents lbl季節名 As System.Windows.Forms.Label
    Friend WithEvents lblサイズ名 As System.Windows.Forms.Label
    Friend WithEvents lblカラー名 As System.Windows.Forms.Label
    Friend WithEvents lbl季節番号 As System.Windows.Forms.Label
    Friend WithEvents lblサイズ番号 As System.Windows.Forms.Label
    Friend WithEvents lblカラー番号 As System.Windows.Forms.Label
    Friend WithEvents lblサイズ As System.Windows.Forms.Label
    Friend WithEvents lblカラー As System.Windows.Forms.Label
    Friend WithEvents lbl品番 As System.Windows.Forms.Label

    '商品マスタ 処理区分
    Private mint処理区分 As Integer

    'Fキー定数
    Private Const フリー As Integer = 0
    ''' <summary>
    ''' These mode numbers differ from the F-key numbers in the region below. 新規 is 1 here but F新規
    ''' is 6, and 変更 is 2 against F変更 7. A mode value and an F-key constant therefore cannot be
    ''' compared with each other.
    ''' </summary>
    Private Const 新規 As Integer = 1
    Private Const 変更 As Integer = 2
    Private Const 削除 As Integer = 3
    Private Const 出力 As Integer = 4
    Private Const 印字 As Integer = 5
    Private Const 設定 As Integer = 6
    Private Const 店舗 As Integer = 7
    'Xmlデータ定義 開始
    ' @(f)
    '項目バッファ数の定義

    '項目データ型の定義
    Public Structure 項目
        ''' <summary>
        ''' The fourteen members follow the order given in the comment above XmlData: name, level,
        ''' tag, line, four positions, index, tab stop, Home, new-record value, then two memos. Only
        ''' the name, new-record value and memos are strings. Being a Structure, a 項目 is copied on
        ''' assignment, so changing a copy leaves the original unchanged.
        ''' </summary>
        Public mstrName As String
        Public mintLevel As Integer
        Public mintTag As Integer
        Public mintLine As Integer
        Public mintPos1 As Integer
        Public mintPos2 As Integer
        Public mintPos3 As Integer
        Public mintPos4 As Integer
        Public mintIndex As Integer
        Public mintTabStop As Integer
        Public mintHome As Integer
        Public mstrNewSet As String
        Public mstrMemo1 As String
        Public mstrMemo2 As String
    End Structure

    '画面定義Fileの内容 (項目ごとに "名称,レベル,タグ,行,位置1..4,インデックス,タブストップ,Home,新規値,メモ1,メモ2")
    Public Class XmlData
        ''' <summary>
        ''' Each property matches one C_ constant by position: the nth property declared corresponds
        ''' to the constant whose value is n. For example, Xml会社 pairs with C_会社 = 1, Xml仕入先1 with
        ''' C_仕入先1 = 29, and Xml付与ポイント with C_付与ポイント = 124. Every property is a String, including
        ''' prices, rates, counts and dates, so callers must convert values before arithmetic or
        ''' comparison.
        ''' </summary>
        Public Property Xml会社 As String
        Public Property Xml店舗 As String
        Public Property Xml商品 As String
        Public Property Xml登録日 As String
        Public Property Xml最終買上日 As String
        Public Property Xml削除日 As String
        Public Property Xmlサブ商品 As String
        Public Property Xml商品名 As String
        Public Property Xmlカナ As String
        Public Property Xml規格 As String
        Public Property Xmlクラス As String
        Public Property Xml部門 As String
        Public Property Xmlメーカー As String
        Public Property Xml定価 As String
        Public Property Xml移動平均原価 As String
        Public Property Xml税区分売上 As String
        Public Property Xml税区分仕入 As String
        Public Property Xml委託区分 As String
        Public Property Xmlセット物区分 As String
        Public Property Xmlミックスマッチ As String
        Public Property Xml棚番号 As String
        Public Property Xml酒級 As String
        Public Property Xml度数 As String
        Public Property Xml容量 As String
        Public Property Xml入り数 As String
        Public Property Xml単位 As String
        Public Property Xml担当者 As String
        Public Property Xmlレポート As String
        Public Property Xml仕入先1 As String
        Public Property Xml仕入先名1 As String
        Public Property Xml仕入単品CD1 As String
        Public Property Xml税込売単価1 As String
        Public Property Xml税抜売単価1 As String
        Public Property Xml税込原単価1 As String
        Public Property Xml税抜原単価1 As String
        Public Property Xml税込特売価 As String
        Public Property Xml税抜特売価 As String
        Public Property Xml税込特原価 As String
        Public Property Xml税抜特原価 As String
        Public Property Xml仕入先2 As String
        Public Property Xml仕入先名2 As String
        Public Property Xml仕入単品CD2 As String
        Public Property Xml税込売単価2 As String
        Public Property Xml税抜売単価2 As String
        Public Property Xml税込原単価2 As String
        Public Property Xml税抜原単価2 As String
        Public Property Xml仕入先3 As String
        Public Property Xml仕入先名3 As String
        Public Property Xml仕入単品CD3 As String
        Public Property Xml税込売単価3 As String
        Public Property Xml税抜売単価3 As String
        Public Property Xml税込原単価3 As String
        Public Property Xml税抜原単価3 As String
        Public Property Xml商品名発注 As String
        Public Property Xml部門名発注 As String
        Public Property Xml発注区分 As String
        Public Property Xml発注点 As String
        Public Property Xml発注単位数 As String
        Public Property Xml適正在庫 As String
        Public Property Xml発注停止日 As String
        Public Property Xml前回発注日 As String
        Public Property Xml商品名セット物 As String
        Public Property Xml部門名セット物 As String
        Public Property Xml数量計 As String
        Public Property Xml原価計 As String
        Public Property Xml売価計 As String
        Public Property Xml商品名その他 As String
        Public Property Xml部門名その他 As String
        Public Property Xml品番 As String
        Public Property Xmlカラー As String
        Public Property Xmlサイズ As String
        Public Property Xmlカラー番号 As String
        Public Property Xmlサイズ番号 As String
        Public Property Xml季節番号 As String
        Public Property Xml原価 As String
        Public Property Xmlプレス検品金額 As String
        Public Property Xml値引対象1 As String
        Public Property Xml値引対象2 As String
        Public Property Xmlポイント倍数 As String
        Public Property Xml企画コード1 As String
        Public Property Xml企画コード2 As String
        Public Property Xml企画コード3 As String
        Public Property Xml企画コード4 As String
        Public Property Xml企画コード5 As String
        Public Property Xml企画コード6 As String
        Public Property Xml顧客販売単価1 As String
        Public Property Xml顧客販売単価2 As String
        Public Property Xml顧客販売単価3 As String
        Public Property Xml品番区分1 As String
        Public Property Xml品番区分2 As String
        Public Property XmlOPEN1 As String
        Public Property Xml最初仕入 As String
        Public Property Xml最終仕入 As String
        Public Property Xml緊急登録 As String
        Public Property Xml在庫数 As String
        Public Property Xml決済日付 As String
        Public Property Xml免税区分 As String
        ''' <summary>
        ''' The tax fields come in three numbered sets. Each set holds a code, a name and a rate for
        ''' the selling price, then the same three for the cost price, making six properties per
        ''' set.
        ''' </summary>
        Public Property Xml税分類コード売単価1 As String
        Public Property Xml税分類名称売単価1 As String
        Public Property Xml税率売単価1 As String
        Public Property Xml税分類コード原単価1 As String
        Public Property Xml税分類名称原単価1 As String
        Public Property Xml税率原単価1 As String
        Public Property Xml税分類コード売単価2 As String
        Public Property Xml税分類名称売単価2 As String
        Public Property Xml税率売単価2 As String
        Public Property Xml税分類コード原単価2 As String
        Public Property Xml税分類名称原単価2 As String
        Public Property Xml税率原単価2 As String
        Public Property Xml税分類コード売単価3 As String
        Public Property Xml税分類名称売単価3 As String
        Public Property Xml税率売単価3 As String
        Public Property Xml税分類コード原単価3 As String
        Public Property Xml税分類名称原単価3 As String
        Public Property Xml税率原単価3 As String
        Public Property Xml最小発注数 As String
        Public Property Xml最大発注数 As String
        Public Property Xmlメモ As String
        Public Property Xmlメモ2 As String
        Public Property Xmlメモ3 As String
        Public Property Xml画像ファイル名 As String
        Public Property Xml発売日 As String
        Public Property Xml締切日 As String
        Public Property Xml付与ポイント As String
    End Class

    '項目表示設定フラグ

    '画面定義Fileの定義
    Private mstrXml画面定義_File As String


    ' @(e)
    'Xmlデータ定義 終了

    'Fキーパネルの表示切替
    Public Enum switch_Renamed
        ''' <summary>
        ''' OP_NEW is the enum's only member and has an explicit value, so converting it to Integer
        ''' gives 5, not 0.
        ''' </summary>
        OP_NEW = 5
    End Enum

    'VB6 の通貨型変換
    Private Function CCur(ByVal objValue As Object) As Decimal
        ' Lets VB6-style CCur calls inside this class compile and return Decimal by passing the
        ' value to CDec. Nothing converts to 0, CCur("12.5") gives 12.5D, and text that is not
        ' numeric throws InvalidCastException instead of returning a default.
        Return CDec(objValue)
    End Function

    ''' <summary>
    ''' None of these flags has an initializer, so each reads False until code in the class sets it.
    ''' </summary>
    Private mblnChk_Cancel As Boolean
    Private mblnERR_On As Boolean
    Private mblnFButton_On As Boolean
    Private mblnEnd As Boolean

    ''' <summary>
    ''' Each of these integers starts at 0 until assigned.
    ''' </summary>
    Private mintLastFieldOfMain As Integer
    Private mintLastFieldOfHatyu As Integer
    Private mintLastFieldOfSetmf As Integer
    Private mintLastFieldOfEtc As Integer

    Private mintLastFieldOfHukin As Integer
#Region "グローバル定数"
    'Fキー定数
    Public Const F終了 As Integer = 1
    ''' <summary>
    ''' Each F-key code is unique. Together they cover 1 to 23 except 15 and 16. Declaration order
    ''' is not numeric order: F店舗 (10) follows F店削除 (20), and F自動採番 (2) appears near the end. Find a
    ''' key by its name, not by its position in this list.
    ''' </summary>
    Public Const F中止 As Integer = 3
    Public Const F印刷 As Integer = 4
    Public Const Fフリー As Integer = 5
    Public Const F新規 As Integer = 6
    Public Const F変更 As Integer = 7
    Public Const F削除 As Integer = 8
    Public Const F出力 As Integer = 9
    Public Const F検索 As Integer = 11
    Public Const F実行 As Integer = 12
    Public Const F担当 As Integer = 13
    Public Const F設定 As Integer = 17
    Public Const F店ｺﾋﾟｰ As Integer = 19
    Public Const F店削除 As Integer = 20
    Public Const F店舗 As Integer = 10
    Public Const F商品前回 As Integer = 22
    Public Const F商品参照 As Integer = 23
    Public Const F明細変更 As Integer = 18
    Public Const F変更履歴 As Integer = 21
    Public Const F自動採番 As Integer = 2
    Public Const F空き番号 As Integer = 14
    'セット物一覧
    Private mintSetmfCount As Integer
    ''' <summary>
    ''' As Const values these two spacings, 22 and 50, are fixed at compile time and cannot change
    ''' while the program runs.
    ''' </summary>
    Private Const C_LineInterval As Integer = 22
    Private Const C_LineInterval2 As Integer = 50
#End Region

#Region "グローバル変数"

    'ﾃﾞｰﾀﾍﾞｰｽ関連
    Public gobjCommDB As clsCommDB.mclsCommDB
    'テーブル関連

    Public gdecTax As Decimal                           '消費税率
    ''' <summary>
    ''' An unassigned Integer is 0, and 0 is the value of C_切捨て among the rounding constants at the
    ''' end of this region.
    ''' </summary>
    Public gintHasuu As Integer                         '端数処理区分
    '---------------------------------------------------------------------------------------------
    'ini取得値(SYSTMより)
    Public gintIni会社 As Integer          '会社設定
    ''' <summary>
    ''' These settings have no initializers. Numeric fields read 0 and Booleans read False until the
    ''' settings are loaded into them.
    ''' </summary>
    Public gintIni店舗 As Integer          '自店設定
    Public gstrIni名称 As String           '名称
    Public gintIni端末 As Integer          '端末設定
    Public gstrIni端末名称 As String       '端末名称
    Public glngIni担当者 As Long           '担当者
    Public gintInt複数起動 As Integer       '複数起動設定
    Public gstrIniオラクル As String       'オラクル設定
    ''' <summary>
    ''' The CSV paths come in a read trio and a write trio, each with a path, a last path and an
    ''' Integer.
    ''' </summary>
    Public gstrIniCSV_READ_PATH As String
    Public gstrIniCSV_READ_PATHLast As String
    Public gintIniCSV_READ_Last As Integer
    Public gstrIniCSV_WRITE_PATH As String
    Public gstrIniCSV_WRITE_PATHLast As String
    Public gintIniCSV_WRITE_Last As Integer
    Public gstrIniEXCEL_PATH As String     '出力用EXCELﾃﾝﾌﾟﾚｰﾄ
    Public gstrIniPDF_PATH As String       'ＰＤＦﾌｧｲﾙ格納パス
    Public gstrIniLOG_PATH As String       'ログファイル格納パス
    Public gstrIniLOG As String            'ログ出力可否
    Public gintIni端末Level As Integer     '端末Level
    Public gintIni担当Level As Integer     '担当Level
    Public gintIniメンテMode As Integer    'メンテモード
    Public gblnIni実行chk As Boolean       '実行時チェック設定
    Public gintIniSuperPassWord As Integer '停止解除用ﾊﾟｽﾜｰﾄﾞ
    Public gintIniPrintNo As Integer       '印字制御用
    Public gintIni検索 As Integer          '検索タイプ
    Public gintIni処理店舗 As Integer      '処理店舗
    Public gintIniMATE As Integer           '値入チェック
    Public gintIniJanToMaker As Integer     'JAN からﾒｰｶｰ取得
    Public gblnMaker_write As Boolean       'ﾒｰｶｰﾏｽﾀ更新
    Public gblnIniReSetMF As Boolean        'ｾｯﾄ物マスタ再読込
    Public gblnIniReSYOHNMF As Boolean      '商品マスタ再読込
    Public gintInI商品変更履歴 As Integer
    Public gintSyohnTenpoLock As Integer   '商品マスタ店舗ロック
    Public gintEOSCDAutoSet As Integer     'EOSCD自動設定
    Public gintSiire_Back As Integer       '仕入先更新区分
    Public gintTenpoSet As Integer         '店舗更新区分
    Public gintHatDateFlag As Integer 'パラメータ発注停止日記録区分永続化
    Public gintTaxFree As Integer 'パラメータ旧免税分類区分
    Public gstrAPL_PATH As String '起動フルパス名
    Public gintSTART_Date As Integer 'システム日付
    Public gintSTART_Time As Integer 'システム時間
    '---------------------------------------------------------------------------------------------
    '---------------------------------------------------------------------------------------------
    Public gmudtOldSyohn As clsSYOHN.mclsSYOHN.Data    '変更時の商品情報(商品アクセスクラス)
    '-----------------------------------------------------------------------------------------
    Public gintOldSiire1 As Integer         '最終仕入れの直近 取引先
    ''' <summary>
    ''' Each of the three earlier suppliers is stored as an Integer supplier code paired with a Long
    ''' EOSCD. Pair 1 is the most recent, as the comments note, and all six fields start at 0.
    ''' </summary>
    Public glngOldEosCd1 As Long            '最終仕入れの直近 EOSCD
    Public gintOldSiire2 As Integer         '最終仕入れの直近よりさらに前 取引先
    Public glngOldEosCd2 As Long            '最終仕入れの直近よりさらに前 EOSCD
    Public gintOldSiire3 As Integer         '最終仕入れの直近よりさらにさらに前 取引先
    Public glngOldEosCd3 As Long            '最終仕入れの直近よりさらにさらに前 EOSCD
    '-----------------------------------------------------------------------------------------
    Public gdtb選択店舗 As DataTable                '商品基本選択時の、店舗情報(データ)
    ''' <summary>
    ''' gdtb選択店舗 is Nothing until a DataTable is assigned, so reading its rows before then throws
    ''' NullReferenceException.
    ''' </summary>
    Public gintTenpoCd As Integer                   '商品基本選択時の、店舗コード
    Public glngSyohnCd As Long                      '商品基本選択時の、商品コード
    ''' <summary>
    ''' The three EOSCD values are Long like glngOldEosCd1 to glngOldEosCd3, while the supplier
    ''' codes beside them are Integer.
    ''' </summary>
    Public glngEoscd1 As Long                       '発注一覧選択時の、EOSCD１
    Public glngEoscd2 As Long                       '発注一覧選択時の、EOSCD２
    Public glngEoscd3 As Long                       '発注一覧選択時の、EOSCD３
    '-----------------------------------------------------------------------------------------
    Public Const C_会社 As Integer = 1
    ''' <summary>
    ''' The field numbers run 1 to 124 with no gaps, so a loop from C_会社 to C_付与ポイント visits all 124.
    ''' Each supplier block keeps the same offsets: 仕入先 +0, 仕入先名 +1, 仕入単品CD +2, then four unit
    ''' prices +3 to +6. The blocks start at 29, 40 and 47, because the four special-price fields at
    ''' 36 to 39 sit between blocks 1 and 2. Block 2 cannot be found from block 1 by a fixed stride.
    ''' </summary>
    Public Const C_店舗 As Integer = 2
    Public Const C_商品 As Integer = 3
    Public Const C_登録日 As Integer = 4
    Public Const C_最終買上日 As Integer = 5
    Public Const C_削除日 As Integer = 6
    Public Const C_サブ商品 As Integer = 7
    Public Const C_商品名 As Integer = 8
    Public Const C_カナ As Integer = 9
    Public Const C_規格 As Integer = 10
    Public Const C_クラス As Integer = 11
    Public Const C_部門 As Integer = 12
    Public Const C_メーカー As Integer = 13
    Public Const C_定価 As Integer = 14
    Public Const C_移動平均原価 As Integer = 15
    Public Const C_税区分売上 As Integer = 16
    Public Const C_税区分仕入 As Integer = 17
    Public Const C_委託区分 As Integer = 18
    Public Const C_セット物区分 As Integer = 19
    Public Const C_ミックスマッチ As Integer = 20
    Public Const C_棚番号 As Integer = 21
    Public Const C_酒級 As Integer = 22
    Public Const C_度数 As Integer = 23
    Public Const C_容量 As Integer = 24
    Public Const C_入り数 As Integer = 25
    Public Const C_単位 As Integer = 26
    Public Const C_担当者 As Integer = 27
    Public Const C_レポート As Integer = 28
    Public Const C_仕入先1 As Integer = 29
    Public Const C_仕入先名1 As Integer = 30
    Public Const C_仕入単品CD1 As Integer = 31
    Public Const C_税込売単価1 As Integer = 32
    Public Const C_税抜売単価1 As Integer = 33
    Public Const C_税込原単価1 As Integer = 34
    Public Const C_税抜原単価1 As Integer = 35
    Public Const C_税込特売価 As Integer = 36
    Public Const C_税抜特売価 As Integer = 37
    Public Const C_税込特原価 As Integer = 38
    Public Const C_税抜特原価 As Integer = 39
    Public Const C_仕入先2 As Integer = 40
    Public Const C_仕入先名2 As Integer = 41
    Public Const C_仕入単品CD2 As Integer = 42
    Public Const C_税込売単価2 As Integer = 43
    Public Const C_税抜売単価2 As Integer = 44
    Public Const C_税込原単価2 As Integer = 45
    Public Const C_税抜原単価2 As Integer = 46
    Public Const C_仕入先3 As Integer = 47
    Public Const C_仕入先名3 As Integer = 48
    Public Const C_仕入単品CD3 As Integer = 49
    Public Const C_税込売単価3 As Integer = 50
    Public Const C_税抜売単価3 As Integer = 51
    Public Const C_税込原単価3 As Integer = 52
    Public Const C_税抜原単価3 As Integer = 53
    Public Const C_商品名発注 As Integer = 54
    Public Const C_部門名発注 As Integer = 55
    Public Const C_発注区分 As Integer = 56
    Public Const C_発注点 As Integer = 57
    Public Const C_発注単位数 As Integer = 58
    Public Const C_適正在庫 As Integer = 59
    Public Const C_発注停止日 As Integer = 60
    Public Const C_前回発注日 As Integer = 61
    Public Const C_商品名セット物 As Integer = 62
    Public Const C_部門名セット物 As Integer = 63
    Public Const C_数量計 As Integer = 64
    Public Const C_原価計 As Integer = 65
    Public Const C_売価計 As Integer = 66
    Public Const C_商品名その他 As Integer = 67
    Public Const C_部門名その他 As Integer = 68
    Public Const C_品番 As Integer = 69
    Public Const C_カラー As Integer = 70
    Public Const C_サイズ As Integer = 71
    Public Const C_カラー番号 As Integer = 72
    Public Const C_サイズ番号 As Integer = 73
    Public Const C_季節番号 As Integer = 74
    Public Const C_原価 As Integer = 75
    Public Const C_プレス検品金額 As Integer = 76
    Public Const C_値引対象1 As Integer = 77
    Public Const C_値引対象2 As Integer = 78
    Public Const C_ポイント倍数 As Integer = 79
    Public Const C_企画コード1 As Integer = 80
    Public Const C_企画コード2 As Integer = 81
    Public Const C_企画コード3 As Integer = 82
    Public Const C_企画コード4 As Integer = 83
    Public Const C_企画コード5 As Integer = 84
    Public Const C_企画コード6 As Integer = 85
    Public Const C_顧客販売単価1 As Integer = 86
    Public Const C_顧客販売単価2 As Integer = 87
    Public Const C_顧客販売単価3 As Integer = 88
    Public Const C_品番区分1 As Integer = 89
    Public Const C_品番区分2 As Integer = 90
    Public Const C_OPEN1 As Integer = 91
    Public Const C_最初仕入 As Integer = 92
    Public Const C_最終仕入 As Integer = 93
    Public Const C_緊急登録 As Integer = 94
    Public Const C_在庫数 As Integer = 95
    Public Const C_決済日付 As Integer = 96
    Public Const C_免税区分 As Integer = 97
    ''' <summary>
    ''' Unlike the supplier blocks, the tax sets are evenly spaced in steps of six. The
    ''' selling-price tax code for set n is 98 + 6 × (n − 1), and the cost-price tax code is 101 + 6
    ''' × (n − 1). For example, set 3 gives 98 + 12 = 110, which is C_税分類コード売単価3, and set 2 gives
    ''' 101 + 6 = 107, which is C_税分類コード原単価2.
    ''' </summary>
    Public Const C_税分類コード売単価1 As Integer = 98
    Public Const C_税分類名称売単価1 As Integer = 99
    Public Const C_税率売単価1 As Integer = 100
    Public Const C_税分類コード原単価1 As Integer = 101
    Public Const C_税分類名称原単価1 As Integer = 102
    Public Const C_税率原単価1 As Integer = 103
    Public Const C_税分類コード売単価2 As Integer = 104
    Public Const C_税分類名称売単価2 As Integer = 105
    Public Const C_税率売単価2 As Integer = 106
    Public Const C_税分類コード原単価2 As Integer = 107
    Public Const C_税分類名称原単価2 As Integer = 108
    Public Const C_税率原単価2 As Integer = 109
    Public Const C_税分類コード売単価3 As Integer = 110
    Public Const C_税分類名称売単価3 As Integer = 111
    Public Const C_税率売単価3 As Integer = 112
    Public Const C_税分類コード原単価3 As Integer = 113
    Public Const C_税分類名称原単価3 As Integer = 114
    Public Const C_税率原単価3 As Integer = 115
    ''' <summary>
    ''' C_最小発注 and C_最大発注 pair with Xml最小発注数 and Xml最大発注数 by position (116 and 117), even though the
    ''' names differ by the trailing 数.
    ''' </summary>
    Public Const C_最小発注 As Integer = 116
    Public Const C_最大発注 As Integer = 117
    Public Const C_メモ As Integer = 118
    Public Const C_メモ2 As Integer = 119
    Public Const C_メモ3 As Integer = 120
    Public Const C_画像ファイル名 As Integer = 121
    Public Const C_発売日 As Integer = 122
    Public Const C_締切日 As Integer = 123
    Public Const C_付与ポイント As Integer = 124
    ''' <summary>
    ''' The three rounding modes are 0, 1 and 2. An unset mode field holds 0 and so matches C_切捨て.
    ''' </summary>
    Public Const C_切捨て As Integer = 0
    Public Const C_四捨五入 As Integer = 1
    Public Const C_切り上げ As Integer = 2
#End Region

#Region "メンバー変数"
    'Oracleトランザクション
    Public gtrnOracle As System.Data.OracleClient.OracleTransaction
    '複写元
    Public gintTENPO As Integer
    ''' <summary>
    ''' The copy source is kept as a store code (Integer) and a JAN (Long), following the comment
    ''' above. Both are 0 until set.
    ''' </summary>
    Public glngJAN As Long

    Public gintDELDATE As Integer
    Public gintSetKubn As Integer
    ''' <summary>
    ''' The array is declared without bounds, so it is Nothing until it is dimensioned. Its size is
    ''' kept separately in gintTenpo_Max rather than taken from the array.
    ''' </summary>
    Public gudtTenpo() As TENPO
    Public gintTenpo_Max As Integer

    'ＪＡＮ登録時のマスタ値格納用
    Public gdecDkin_Old As Decimal
    ''' <summary>
    ''' gintSIIRE_Old is declared Decimal despite its prefix, so it holds fractional values and is
    ''' not converted to Integer on assignment.
    ''' </summary>
    Public gdecDkins_old As Decimal
    Public gintSIIRE_Old As Decimal
    '修正用（旧）
    'JAN桁数
    Public gintCD_AutoGet As Integer
    Public gintJAN_Head As Integer
    ''' <summary>
    ''' The store code, product code and product name are kept together as one set of saved values.
    ''' </summary>
    Public gintTenpo_Back As Integer
    Public glngSyohn_Back As Long
    Public gstrSyohn_Back_NM As String
    '関連セット物
    Public gblnSETMF As Boolean
    ''' <summary>
    ''' gblnSETMF is False until set, and gintSTENPO and gintSMODE are 0 until set.
    ''' </summary>
    Public gintSTENPO As Integer
    Public gintSMODE As Integer
    '旧と新
    Public gdecSDkin_Old As Decimal
    Public gdecSDkinS_Old As Decimal
    Public gdecSDkin_New As Decimal
    Public gdecSDkinS_New As Decimal
    Public gintSDeleteDate_Old As Integer
    Public gintSDeleteDate_New As Integer
    'セット物情報
    Public gdtbSetMF As DataTable

    '引数受け渡し変数
    '表示順
    '②MT1299↓
    '商品選択画面の予約：ｾｯﾄ物用JANを保持 2006.04.18
    Public glngSetJan() As Long

    'ｺﾋﾟｰ元商品の情報
    '②MT1299 ADD END 2006.04.18

    '参照禁止設定
    '①2019.12.19 TAX->TAX10 END
    '②2019.12.19 単一税区分登録チェック

    '②2020.04.21 複数税区分画面チェック機能
    Public gintFreeNumber As Integer
    ''' <summary>
    ''' The Integer number and the Boolean flag are separate fields. Setting one does not change the
    ''' other, so code that relies on both must set both.
    ''' </summary>
    Public gblnFreeNumber As Boolean
#End Region

End Class
