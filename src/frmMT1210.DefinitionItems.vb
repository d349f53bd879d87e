' Builds the product-detail screen's item definitions from comma-separated definition strings held
' in mXml画面定義. One routine first sets mintHome on element 0 of mudt項目Data. It then walks the items
' in a fixed order. For each item it splits that item's string on commas and passes the array,
' with the item's number, to sub各項目定義変換処理, which does all the conversion. Items up to 品番区分2 are
' converted whatever their string holds; from OPEN1 onward an item is converted only when its
' string is non-empty. The single working array is overwritten by every Split, so nothing carries
' from one item to the next.
Option Explicit On

'商品詳細メンテナンス
Partial Public Class frmMT1210
    Inherits Form

    ''' <summary>
    ''' Every definition string is read from mXml画面定義, so that object must already hold its values
    ''' when this runs. Apart from the direct mintHome assignment on element 0, this routine only
    ''' splits strings and delegates the rest.
    ''' </summary>
    Private Sub subXml_to_項目Data()

        ' Reused for every item. Each Split assigns a whole new array, so a short definition never
        ' keeps trailing fields left by the previous item.
        Dim strWork() As String       '項目名称配列

        '商品マスタ項目

        'ADD 2015/10/26 Start -------------------------------
        mudt項目Data(0).mintHome = 14
        'ADD 2015/10/26 End ---------------------------------

        'XMLに基づき商品項目定義 会社
        strWork = Split(mXml画面定義.Xml会社, ",")
        ' Split never returns Nothing. An empty or missing definition still gives a one-element
        ' array holding an empty string, so the unguarded calls in this first group always reach
        ' the conversion routine, even for a blank setting. The second argument is the item
        ' number: 会社 is 1 and the literals rise by one per item.
        sub各項目定義変換処理(strWork, 1)

        'XMLに基づき商品項目定義 店舗
        strWork = Split(mXml画面定義.Xml店舗, ",")
        ' Example: a definition "a,b,c" becomes a three-element array indexed 0 to 2. "a,,c" keeps
        ' an empty middle element, so each field stays at the same position in the array.
        sub各項目定義変換処理(strWork, 2)

        'XMLに基づき商品項目定義 商品
        strWork = Split(mXml画面定義.Xml商品, ",")
        sub各項目定義変換処理(strWork, 3)

        'XMLに基づき商品マスタ項目定義 登録日
        strWork = Split(mXml画面定義.Xml登録日, ",")
        sub各項目定義変換処理(strWork, 4)

        'XMLに基づき商品マスタ項目定義 最終買上日
        strWork = Split(mXml画面定義.Xml最終買上日, ",")
        sub各項目定義変換処理(strWork, 5)

        'XMLに基づき商品マスタ項目定義 削除日
        strWork = Split(mXml画面定義.Xml削除日, ",")
        sub各項目定義変換処理(strWork, 6)

        'XMLに基づき商品マスタ項目定義 サブ商品
        strWork = Split(mXml画面定義.Xmlサブ商品, ",")
        sub各項目定義変換処理(strWork, 7)

        'XMLに基づき商品マスタ項目定義 商品名
        strWork = Split(mXml画面定義.Xml商品名, ",")
        sub各項目定義変換処理(strWork, 8)

        'XMLに基づき商品マスタ項目定義 カナ
        strWork = Split(mXml画面定義.Xmlカナ, ",")
        sub各項目定義変換処理(strWork, 9)

        'XMLに基づき商品マスタ項目定義 規格
        strWork = Split(mXml画面定義.Xml規格, ",")
        sub各項目定義変換処理(strWork, 10)

        'XMLに基づき商品マスタ項目定義 クラス
        strWork = Split(mXml画面定義.Xmlクラス, ",")
        sub各項目定義変換処理(strWork, 11)

        'XMLに基づき商品マスタ項目定義 部門
        strWork = Split(mXml画面定義.Xml部門, ",")
        sub各項目定義変換処理(strWork, 12)

        'XMLに基づき商品マスタ項目定義 メーカー
        strWork = Split(mXml画面定義.Xmlメーカー, ",")
        sub各項目定義変換処理(strWork, 13)

        'XMLに基づき商品マスタ項目定義 定価
        strWork = Split(mXml画面定義.Xml定価, ",")
        ' The literal numbering stops at 14 here. The next item uses a constant, and the literals
        ' resume at 16 after it.
        sub各項目定義変換処理(strWork, 14)

        'XMLに基づき商品マスタ項目定義 移動平均原価
        strWork = Split(mXml画面定義.Xml移動平均原価, ",")
        ' From here on, items are numbered mostly by named constants rather than literals. A call
        ' behaves the same either way, but a literal number will not follow if the constants are
        ' renumbered.
        sub各項目定義変換処理(strWork, C_移動平均原価)

        'XMLに基づき商品マスタ項目定義 税区分売上
        strWork = Split(mXml画面定義.Xml税区分売上, ",")
        sub各項目定義変換処理(strWork, 16)

        'XMLに基づき商品マスタ項目定義 税区分仕入
        strWork = Split(mXml画面定義.Xml税区分仕入, ",")
        sub各項目定義変換処理(strWork, 17)

        'XMLに基づき商品マスタ項目定義 委託区分
        strWork = Split(mXml画面定義.Xml委託区分, ",")
        sub各項目定義変換処理(strWork, 18)

        'XMLに基づき商品マスタ項目定義 セット物区分
        strWork = Split(mXml画面定義.Xmlセット物区分, ",")
        sub各項目定義変換処理(strWork, 19)

        'XMLに基づき商品マスタ項目定義 ミックスマッチ
        strWork = Split(mXml画面定義.Xmlミックスマッチ, ",")
        sub各項目定義変換処理(strWork, 20)

        'XMLに基づき商品マスタ項目定義 棚番号
        strWork = Split(mXml画面定義.Xml棚番号, ",")
        sub各項目定義変換処理(strWork, 21)

        'XMLに基づき商品マスタ項目定義 酒級
        strWork = Split(mXml画面定義.Xml酒級, ",")
        sub各項目定義変換処理(strWork, 22)

        'XMLに基づき商品マスタ項目定義 度数
        strWork = Split(mXml画面定義.Xml度数, ",")
        sub各項目定義変換処理(strWork, 23)

        'XMLに基づき商品マスタ項目定義 容量
        strWork = Split(mXml画面定義.Xml容量, ",")
        ' From 容量 onward every item is numbered by a constant, except the one supplier-3 price
        ' below.
        sub各項目定義変換処理(strWork, C_容量)

        'XMLに基づき商品マスタ項目定義 入り数
        strWork = Split(mXml画面定義.Xml入り数, ",")
        sub各項目定義変換処理(strWork, C_入り数)

        'XMLに基づき商品マスタ項目定義 単位
        strWork = Split(mXml画面定義.Xml単位, ",")
        sub各項目定義変換処理(strWork, C_単位)

        'XMLに基づき商品マスタ項目定義 担当者
        strWork = Split(mXml画面定義.Xml担当者, ",")
        sub各項目定義変換処理(strWork, C_担当者)

        'XMLに基づき商品マスタ項目定義 レポート
        strWork = Split(mXml画面定義.Xmlレポート, ",")
        sub各項目定義変換処理(strWork, C_レポート)

        'XMLに基づき商品マスタ項目定義 仕入先1
        strWork = Split(mXml画面定義.Xml仕入先1, ",")
        ' Supplier 1 is described by seven items: code, name, per-supplier item code and four unit
        ' prices, with and without tax, for sale and cost. Four special-price items follow that
        ' only this supplier has. Suppliers 2 and 3 repeat the seven-item pattern without them.
        sub各項目定義変換処理(strWork, C_仕入先1)

        'XMLに基づき商品マスタ項目定義 仕入先名1
        strWork = Split(mXml画面定義.Xml仕入先名1, ",")
        sub各項目定義変換処理(strWork, C_仕入先名1)

        'XMLに基づき商品マスタ項目定義 仕入単品CD1
        strWork = Split(mXml画面定義.Xml仕入単品CD1, ",")
        sub各項目定義変換処理(strWork, C_仕入単品CD1)

        'XMLに基づき商品マスタ項目定義 税込売単価1
        strWork = Split(mXml画面定義.Xml税込売単価1, ",")
        sub各項目定義変換処理(strWork, C_税込売単価1)

        'XMLに基づき商品マスタ項目定義 税抜売単価1
        strWork = Split(mXml画面定義.Xml税抜売単価1, ",")
        sub各項目定義変換処理(strWork, C_税抜売単価1)

        'XMLに基づき商品マスタ項目定義 税込原単価1
        strWork = Split(mXml画面定義.Xml税込原単価1, ",")
        sub各項目定義変換処理(strWork, C_税込原単価1)

        'XMLに基づき商品マスタ項目定義 税抜原単価1
        strWork = Split(mXml画面定義.Xml税抜原単価1, ",")
        sub各項目定義変換処理(strWork, C_税抜原単価1)

        'XMLに基づき商品マスタ項目定義 税込特売価
        strWork = Split(mXml画面定義.Xml税込特売価, ",")
        sub各項目定義変換処理(strWork, C_税込特売価)

        'XMLに基づき商品マスタ項目定義 税抜特売価
        strWork = Split(mXml画面定義.Xml税抜特売価, ",")
        sub各項目定義変換処理(strWork, C_税抜特売価)

        'XMLに基づき商品マスタ項目定義 税込特原価
        strWork = Split(mXml画面定義.Xml税込特原価, ",")
        sub各項目定義変換処理(strWork, C_税込特原価)

        'XMLに基づき商品マスタ項目定義 税抜特原価
        strWork = Split(mXml画面定義.Xml税抜特原価, ",")
        sub各項目定義変換処理(strWork, C_税抜特原価)

        'XMLに基づき商品マスタ項目定義 仕入先2
        strWork = Split(mXml画面定義.Xml仕入先2, ",")
        ' Supplier 2 mirrors supplier 1's first seven items in the same order.
        sub各項目定義変換処理(strWork, C_仕入先2)

        'XMLに基づき商品マスタ項目定義 仕入先名2
        strWork = Split(mXml画面定義.Xml仕入先名2, ",")
        sub各項目定義変換処理(strWork, C_仕入先名2)

        'XMLに基づき商品マスタ項目定義 仕入単品CD2
        strWork = Split(mXml画面定義.Xml仕入単品CD2, ",")
        sub各項目定義変換処理(strWork, C_仕入単品CD2)

        'XMLに基づき商品マスタ項目定義 税込売単価2
        strWork = Split(mXml画面定義.Xml税込売単価2, ",")
        sub各項目定義変換処理(strWork, C_税込売単価2)

        'XMLに基づき商品マスタ項目定義 税抜売単価2
        strWork = Split(mXml画面定義.Xml税抜売単価2, ",")
        sub各項目定義変換処理(strWork, C_税抜売単価2)

        'XMLに基づき商品マスタ項目定義 税込原単価2
        strWork = Split(mXml画面定義.Xml税込原単価2, ",")
        sub各項目定義変換処理(strWork, C_税込原単価2)

        'XMLに基づき商品マスタ項目定義 税抜原単価2
        strWork = Split(mXml画面定義.Xml税抜原単価2, ",")
        sub各項目定義変換処理(strWork, C_税抜原単価2)

        'XMLに基づき商品マスタ項目定義 仕入先3
        strWork = Split(mXml画面定義.Xml仕入先3, ",")
        ' Supplier 3 again uses the same seven-item order.
        sub各項目定義変換処理(strWork, C_仕入先3)

        'XMLに基づき商品マスタ項目定義 仕入先名3
        strWork = Split(mXml画面定義.Xml仕入先名3, ",")
        sub各項目定義変換処理(strWork, C_仕入先名3)

        'XMLに基づき商品マスタ項目定義 仕入単品CD3
        strWork = Split(mXml画面定義.Xml仕入単品CD3, ",")
        sub各項目定義変換処理(strWork, C_仕入単品CD3)

        'XMLに基づき商品マスタ項目定義 税込売単価3
        strWork = Split(mXml画面定義.Xml税込売単価3, ",")
        ' The supplier-3 tax-inclusive sale price is numbered with the literal 50, while the other
        ' supplier-3 items use constants. Renumbering those constants leaves this call's number
        ' unchanged.
        sub各項目定義変換処理(strWork, 50)

        'XMLに基づき商品マスタ項目定義 税抜売単価3
        strWork = Split(mXml画面定義.Xml税抜売単価3, ",")
        sub各項目定義変換処理(strWork, C_税抜売単価3)

        'XMLに基づき商品マスタ項目定義 税込原単価3
        strWork = Split(mXml画面定義.Xml税込原単価3, ",")
        sub各項目定義変換処理(strWork, C_税込原単価3)

        'XMLに基づき商品マスタ項目定義 税抜原単価3
        strWork = Split(mXml画面定義.Xml税抜原単価3, ",")
        sub各項目定義変換処理(strWork, C_税抜原単価3)

        'XMLに基づき商品マスタ項目定義 商品名発注
        strWork = Split(mXml画面定義.Xml商品名発注, ",")
        ' Ordering-related items follow: the item and department names used there, order class,
        ' reorder point, order unit quantity, proper stock, and the order-stop and previous-order
        ' dates.
        sub各項目定義変換処理(strWork, C_商品名発注)

        'XMLに基づき商品マスタ項目定義 部門名発注
        strWork = Split(mXml画面定義.Xml部門名発注, ",")
        sub各項目定義変換処理(strWork, C_部門名発注)

        'XMLに基づき商品マスタ項目定義 発注区分
        strWork = Split(mXml画面定義.Xml発注区分, ",")
        sub各項目定義変換処理(strWork, C_発注区分)

        'XMLに基づき商品マスタ項目定義 発注点
        strWork = Split(mXml画面定義.Xml発注点, ",")
        sub各項目定義変換処理(strWork, C_発注点)

        'XMLに基づき商品マスタ項目定義 発注単位数
        strWork = Split(mXml画面定義.Xml発注単位数, ",")
        sub各項目定義変換処理(strWork, C_発注単位数)

        'XMLに基づき商品マスタ項目定義 適正在庫
        strWork = Split(mXml画面定義.Xml適正在庫, ",")
        sub各項目定義変換処理(strWork, C_適正在庫)

        'XMLに基づき商品マスタ項目定義 発注停止日
        strWork = Split(mXml画面定義.Xml発注停止日, ",")
        sub各項目定義変換処理(strWork, C_発注停止日)

        'XMLに基づき商品マスタ項目定義 前回発注日
        strWork = Split(mXml画面定義.Xml前回発注日, ",")
        sub各項目定義変換処理(strWork, C_前回発注日)

        'XMLに基づき商品マスタ項目定義 商品名セット物
        strWork = Split(mXml画面定義.Xml商品名セット物, ",")
        ' Set-item names come next, then three totals (quantity, cost, selling price).
        sub各項目定義変換処理(strWork, C_商品名セット物)

        'XMLに基づき商品マスタ項目定義 部門名セット物
        strWork = Split(mXml画面定義.Xml部門名セット物, ",")
        sub各項目定義変換処理(strWork, C_部門名セット物)

        'XMLに基づき商品マスタ項目定義 数量計
        strWork = Split(mXml画面定義.Xml数量計, ",")
        sub各項目定義変換処理(strWork, C_数量計)

        'XMLに基づき商品マスタ項目定義 原価計
        strWork = Split(mXml画面定義.Xml原価計, ",")
        sub各項目定義変換処理(strWork, C_原価計)

        'XMLに基づき商品マスタ項目定義 売価計
        strWork = Split(mXml画面定義.Xml売価計, ",")
        sub各項目定義変換処理(strWork, C_売価計)

        'XMLに基づき商品マスタ項目定義 商品名その他
        strWork = Split(mXml画面定義.Xml商品名その他, ",")
        sub各項目定義変換処理(strWork, C_商品名その他)

        'XMLに基づき商品マスタ項目定義 部門名その他
        strWork = Split(mXml画面定義.Xml部門名その他, ",")
        sub各項目定義変換処理(strWork, C_部門名その他)

        'XMLに基づき商品マスタ項目定義 'ADD 2013/10/23
        strWork = Split(mXml画面定義.Xml品番, ",")
        ' The six items from 品番 to 季節番号 are converted unconditionally like everything above, so a
        ' blank setting for any of them still produces a call with a one-element empty array.
        sub各項目定義変換処理(strWork, C_品番)

        'XMLに基づき商品マスタ項目定義 'ADD 2013/10/23
        strWork = Split(mXml画面定義.Xmlカラー, ",")
        sub各項目定義変換処理(strWork, C_カラー)

        'XMLに基づき商品マスタ項目定義 'ADD 2013/10/23
        strWork = Split(mXml画面定義.Xmlサイズ, ",")
        sub各項目定義変換処理(strWork, C_サイズ)

        'XMLに基づき商品マスタ項目定義 'ADD 2013/10/23
        strWork = Split(mXml画面定義.Xmlカラー番号, ",")
        sub各項目定義変換処理(strWork, C_カラー番号)

        'XMLに基づき商品マスタ項目定義 'ADD 2013/10/23
        strWork = Split(mXml画面定義.Xmlサイズ番号, ",")
        sub各項目定義変換処理(strWork, C_サイズ番号)

        'XMLに基づき商品マスタ項目定義 'ADD 2013/10/23
        strWork = Split(mXml画面定義.Xml季節番号, ",")
        sub各項目定義変換処理(strWork, C_季節番号)

        'XMLに基づき商品マスタ項目定義 'ADD 2014/10/17
        strWork = Split(mXml画面定義.Xml原価, ",")
        sub各項目定義変換処理(strWork, C_原価)

        'XMLに基づき商品マスタ項目定義 'ADD 2015/08/18
        strWork = Split(mXml画面定義.Xmlプレス検品金額, ",")
        sub各項目定義変換処理(strWork, C_プレス検品金額)

        'XMLに基づき商品マスタ項目定義 'ADD 2015/09/09 Start -------------------------------
        strWork = Split(mXml画面定義.Xml値引対象1, ",")
        ' The two discount-target items are handled as a pair, each with its own setting and
        ' constant.
        sub各項目定義変換処理(strWork, C_値引対象1)

        strWork = Split(mXml画面定義.Xml値引対象2, ",")
        sub各項目定義変換処理(strWork, C_値引対象2)
        'ADD 2015/09/09 End ---------------------------------

        'XMLに基づき商品マスタ項目定義 'ADD 2015/10/01 Start -------------------------------
        strWork = Split(mXml画面定義.Xmlポイント倍数, ",")
        sub各項目定義変換処理(strWork, C_ポイント倍数)
        'ADD 2015/10/01 End ---------------------------------

        'XMLに基づき商品マスタ項目定義 'ADD 2015/12/09 Start -------------------------------
        strWork = Split(mXml画面定義.Xml企画コード1, ",")
        ' Planning codes 1 to 6, customer selling prices 1 to 3 and 品番区分 1 and 2 are the last
        ' eleven items converted without a guard.
        sub各項目定義変換処理(strWork, C_企画コード1)

        strWork = Split(mXml画面定義.Xml企画コード2, ",")
        sub各項目定義変換処理(strWork, C_企画コード2)

        strWork = Split(mXml画面定義.Xml企画コード3, ",")
        sub各項目定義変換処理(strWork, C_企画コード3)

        strWork = Split(mXml画面定義.Xml企画コード4, ",")
        sub各項目定義変換処理(strWork, C_企画コード4)

        strWork = Split(mXml画面定義.Xml企画コード5, ",")
        sub各項目定義変換処理(strWork, C_企画コード5)

        strWork = Split(mXml画面定義.Xml企画コード6, ",")
        sub各項目定義変換処理(strWork, C_企画コード6)

        strWork = Split(mXml画面定義.Xml顧客販売単価1, ",")
        sub各項目定義変換処理(strWork, C_顧客販売単価1)

        strWork = Split(mXml画面定義.Xml顧客販売単価2, ",")
        sub各項目定義変換処理(strWork, C_顧客販売単価2)

        strWork = Split(mXml画面定義.Xml顧客販売単価3, ",")
        sub各項目定義変換処理(strWork, C_顧客販売単価3)

        strWork = Split(mXml画面定義.Xml品番区分1, ",")
        sub各項目定義変換処理(strWork, C_品番区分1)

        strWork = Split(mXml画面定義.Xml品番区分2, ",")
        sub各項目定義変換処理(strWork, C_品番区分2)

        ' In Visual Basic, comparing a String to Nothing with = is true both for Nothing and for
        ' an empty string. So this test skips the item in either case, and only a non-empty
        ' definition reaches Split. The empty Then branch is the skip path, and a skipped item
        ' gets no call at all. The same test guards every item below.
        If mXml画面定義.XmlOPEN1 = Nothing Then
            'あれば取得してセット
        Else
            'XMLに基づき商品マスタ項目定義 'ADD 2016/02/24
            strWork = Split(mXml画面定義.XmlOPEN1, ",")
            ' A non-empty definition with no commas still reaches the routine, as a one-element
            ' array.
            sub各項目定義変換処理(strWork, C_OPEN1)
        End If

        ' First and last purchase are guarded separately, so either may be present without the
        ' other.
        If mXml画面定義.Xml最初仕入 = Nothing Then
            'あれば取得してセット
        Else
            'XMLに基づき商品マスタ項目定義 'ADD 2017/02/09
            strWork = Split(mXml画面定義.Xml最初仕入, ",")
            sub各項目定義変換処理(strWork, C_最初仕入)
        End If
        If mXml画面定義.Xml最終仕入 = Nothing Then
            'あれば取得してセット
        Else

            'XMLに基づき商品マスタ項目定義 'ADD 2019/09/05
            strWork = Split(mXml画面定義.Xml最終仕入, ",")
            sub各項目定義変換処理(strWork, C_最終仕入)
        End If

        ' Emergency registration follows the same skip-if-blank rule.
        If mXml画面定義.Xml緊急登録 = Nothing Then
            'あれば取得してセット
        Else
            'XMLに基づき商品マスタ項目定義 'ADD 2019/09/05
            strWork = Split(mXml画面定義.Xml緊急登録, ",")
            sub各項目定義変換処理(strWork, C_緊急登録)
        End If
        'ADD 2019/10/02 Start -------------------------------
        If mXml画面定義.Xml在庫数 = Nothing Then
            'あれば取得してセット
        Else
            'XMLに基づき商品マスタ項目定義 'ADD 2019/10/02
            strWork = Split(mXml画面定義.Xml在庫数, ",")
            ' Stock quantity follows the same skip-if-blank rule.
            sub各項目定義変換処理(strWork, C_在庫数)
        End If
        'ADD 2019/10/02 End ----------------------------
        'ADD 2018/05/14
        If mXml画面定義.Xml決済日付 = Nothing Then
            'あれば取得してセット
        Else
            'XMLに基づき商品マスタ項目定義
            strWork = Split(mXml画面定義.Xml決済日付, ",")
            ' Settlement date and tax-exempt class are each converted only when their setting is
            ' non-empty.
            sub各項目定義変換処理(strWork, C_決済日付)
        End If
        'ADD_End 2018/05/14

        'ADD 2018/05/
        If mXml画面定義.Xml免税区分 = Nothing Then
            'あれば取得してセット
        Else
            'XMLに基づき商品マスタ項目定義
            strWork = Split(mXml画面定義.Xml免税区分, ",")
            sub各項目定義変換処理(strWork, C_免税区分)
        End If
        'ADD_End 2018/05/14


        If mXml画面定義.Xml税分類コード売単価1 = Nothing Then
            'あれば取得してセット
        Else
            'XMLに基づき商品マスタ項目定義
            strWork = Split(mXml画面定義.Xml税分類コード売単価1, ",")
            ' Eighteen tax-classification items follow. For each of suppliers 1 to 3 there are a
            ' classification code, a classification name and a tax rate, first for the sale price
            ' and then for the cost price. Each is guarded on its own, so a settings source may
            ' supply any subset of them.
            sub各項目定義変換処理(strWork, C_税分類コード売単価1)
        End If

        If mXml画面定義.Xml税分類名称売単価1 = Nothing Then
            'あれば取得してセット
        Else
            'XMLに基づき商品マスタ項目定義
            strWork = Split(mXml画面定義.Xml税分類名称売単価1, ",")
            sub各項目定義変換処理(strWork, C_税分類名称売単価1)
        End If

        If mXml画面定義.Xml税率売単価1 = Nothing Then
            'あれば取得してセット
        Else
            'XMLに基づき商品マスタ項目定義
            strWork = Split(mXml画面定義.Xml税率売単価1, ",")
            sub各項目定義変換処理(strWork, C_税率売単価1)
        End If

        If mXml画面定義.Xml税分類コード原単価1 = Nothing Then
            'あれば取得してセット
        Else
            'XMLに基づき商品マスタ項目定義
            strWork = Split(mXml画面定義.Xml税分類コード原単価1, ",")
            sub各項目定義変換処理(strWork, C_税分類コード原単価1)
        End If

        If mXml画面定義.Xml税分類名称原単価1 = Nothing Then
            'あれば取得してセット
        Else
            'XMLに基づき商品マスタ項目定義
            strWork = Split(mXml画面定義.Xml税分類名称原単価1, ",")
            sub各項目定義変換処理(strWork, C_税分類名称原単価1)
        End If

        If mXml画面定義.Xml税率原単価1 = Nothing Then
            'あれば取得してセット
        Else
            'XMLに基づき商品マスタ項目定義
            strWork = Split(mXml画面定義.Xml税率原単価1, ",")
            sub各項目定義変換処理(strWork, C_税率原単価1)
        End If
        If mXml画面定義.Xml税分類コード売単価2 = Nothing Then
            'あれば取得してセット
        Else
            'XMLに基づき商品マスタ項目定義
            strWork = Split(mXml画面定義.Xml税分類コード売単価2, ",")
            sub各項目定義変換処理(strWork, C_税分類コード売単価2)
        End If

        If mXml画面定義.Xml税分類名称売単価2 = Nothing Then
            'あれば取得してセット
        Else
            'XMLに基づき商品マスタ項目定義
            strWork = Split(mXml画面定義.Xml税分類名称売単価2, ",")
            sub各項目定義変換処理(strWork, C_税分類名称売単価2)
        End If

        If mXml画面定義.Xml税率売単価2 = Nothing Then
            'あれば取得してセット
        Else
            'XMLに基づき商品マスタ項目定義
            strWork = Split(mXml画面定義.Xml税率売単価2, ",")
            sub各項目定義変換処理(strWork, C_税率売単価2)
        End If

        If mXml画面定義.Xml税分類コード原単価2 = Nothing Then
            'あれば取得してセット
        Else
            'XMLに基づき商品マスタ項目定義
            strWork = Split(mXml画面定義.Xml税分類コード原単価2, ",")
            sub各項目定義変換処理(strWork, C_税分類コード原単価2)
        End If

        If mXml画面定義.Xml税分類名称原単価2 = Nothing Then
            'あれば取得してセット
        Else
            'XMLに基づき商品マスタ項目定義
            strWork = Split(mXml画面定義.Xml税分類名称原単価2, ",")
            sub各項目定義変換処理(strWork, C_税分類名称原単価2)
        End If

        If mXml画面定義.Xml税率原単価2 = Nothing Then
            'あれば取得してセット
        Else
            'XMLに基づき商品マスタ項目定義
            strWork = Split(mXml画面定義.Xml税率原単価2, ",")
            ' Supplier 2's cost-price tax items end here; supplier 3's six items follow in the
            ' same order.
            sub各項目定義変換処理(strWork, C_税率原単価2)
        End If


        If mXml画面定義.Xml税分類コード売単価3 = Nothing Then
            'あれば取得してセット
        Else
            'XMLに基づき商品マスタ項目定義
            strWork = Split(mXml画面定義.Xml税分類コード売単価3, ",")
            sub各項目定義変換処理(strWork, C_税分類コード売単価3)
        End If

        If mXml画面定義.Xml税分類名称売単価3 = Nothing Then
            'あれば取得してセット
        Else
            'XMLに基づき商品マスタ項目定義
            strWork = Split(mXml画面定義.Xml税分類名称売単価3, ",")
            sub各項目定義変換処理(strWork, C_税分類名称売単価3)
        End If

        If mXml画面定義.Xml税率売単価3 = Nothing Then
            'あれば取得してセット
        Else
            'XMLに基づき商品マスタ項目定義
            strWork = Split(mXml画面定義.Xml税率売単価3, ",")
            sub各項目定義変換処理(strWork, C_税率売単価3)
        End If

        If mXml画面定義.Xml税分類コード原単価3 = Nothing Then
            'あれば取得してセット
        Else
            'XMLに基づき商品マスタ項目定義
            strWork = Split(mXml画面定義.Xml税分類コード原単価3, ",")
            sub各項目定義変換処理(strWork, C_税分類コード原単価3)
        End If

        If mXml画面定義.Xml税分類名称原単価3 = Nothing Then
            'あれば取得してセット
        Else
            'XMLに基づき商品マスタ項目定義
            strWork = Split(mXml画面定義.Xml税分類名称原単価3, ",")
            sub各項目定義変換処理(strWork, C_税分類名称原単価3)
        End If

        If mXml画面定義.Xml税率原単価3 = Nothing Then
            'あれば取得してセット
        Else
            'XMLに基づき商品マスタ項目定義
            strWork = Split(mXml画面定義.Xml税率原単価3, ",")
            sub各項目定義変換処理(strWork, C_税率原単価3)
        End If
        'ADD_END 2018/04/02

        'ADD 2017/03/02
        If mXml画面定義.Xml最小発注数 = Nothing Then
            'あれば取得してセット
        Else
            'XMLに基づき商品マスタ項目定義
            strWork = Split(mXml画面定義.Xml最小発注数, ",")
            ' Minimum and maximum order quantities are read from Xml最小発注数 and Xml最大発注数 but
            ' numbered with C_最小発注 and C_最大発注. Search for both spellings when changing either.
            sub各項目定義変換処理(strWork, C_最小発注)
        End If
        'ADD_End 2017/03/02

        'ADD 2017/03/02
        If mXml画面定義.Xml最大発注数 = Nothing Then
            'あれば取得してセット
        Else
            'XMLに基づき商品マスタ項目定義
            strWork = Split(mXml画面定義.Xml最大発注数, ",")
            sub各項目定義変換処理(strWork, C_最大発注)
        End If
        'ADD_End 2017/03/02

        If mXml画面定義.Xmlメモ = Nothing Then
            'あれば取得してセット
        Else
            '追加 2018/03/02
            'XMLに基づき商品マスタ項目定義
            strWork = Split(mXml画面定義.Xmlメモ, ",")
            ' The three memo items are guarded one by one, so a later memo can be converted while
            ' an earlier one is skipped.
            sub各項目定義変換処理(strWork, C_メモ)
        End If

        If mXml画面定義.Xmlメモ2 = Nothing Then
            'あれば取得してセット
        Else
            '追加 2018/03/02
            'XMLに基づき商品マスタ項目定義
            strWork = Split(mXml画面定義.Xmlメモ2, ",")
            sub各項目定義変換処理(strWork, C_メモ2)
        End If

        If mXml画面定義.Xmlメモ3 = Nothing Then
            'あれば取得してセット
        Else
            'XMLに基づき商品マスタ項目定義
            strWork = Split(mXml画面定義.Xmlメモ3, ",")
            sub各項目定義変換処理(strWork, C_メモ3)
        End If
        'ADD 2018.06.27 画像表示機能追加
        If mXml画面定義.Xml画像ファイル名 = Nothing Then
            'あれば取得してセット
        Else
            'XMLに基づき商品マスタ項目定義
            strWork = Split(mXml画面定義.Xml画像ファイル名, ",")
            ' Image file name uses the same skip-if-blank rule as the other guarded items.
            sub各項目定義変換処理(strWork, C_画像ファイル名)
        End If
        'ADD 2018.06.27 End
        'ADD 2020/11/08 Start  --------------------------------------------------

        If mXml画面定義.Xml発売日 = Nothing Then
            'あれば取得してセット
        Else
            'XMLに基づき商品マスタ項目定義
            strWork = Split(mXml画面定義.Xml発売日, ",")
            ' Release date and deadline are independent guarded items.
            sub各項目定義変換処理(strWork, C_発売日)
        End If

        If mXml画面定義.Xml締切日 = Nothing Then
            'あれば取得してセット
        Else
            'XMLに基づき商品マスタ項目定義
            strWork = Split(mXml画面定義.Xml締切日, ",")
            sub各項目定義変換処理(strWork, C_締切日)
        End If

        'ADD 2020/11/08 End    --------------------------------------------------

        'ADD 2022/03/12 Start  --------------------------------------------------
        If mXml画面定義.Xml付与ポイント = Nothing Then
            'あれば取得してセット
        Else
            'XMLに基づき商品マスタ項目定義
            strWork = Split(mXml画面定義.Xml付与ポイント, ",")
            ' This is the last item. The method returns right after it with no further step, so
            ' any item added below must repeat the split-and-convert pattern, guarded if its
            ' setting can be blank.
            sub各項目定義変換処理(strWork, C_付与ポイント)
        End If
        'ADD 2022/03/12 End ----------------------------------------------


    End Sub

End Class
