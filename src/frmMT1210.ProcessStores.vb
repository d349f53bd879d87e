' Builds the gudtTenpo list of stores to process. The current store comes first, followed by every
' other store ticked in the store selection. For each added store, the product and order-product
' lookups run for the JAN code, and their results are kept with that store.
Imports MT1210.clsSYSTM
Imports MT1210.frmMT1210
Imports MT1210.cls共通処理
Imports MT1210.clsCommDB

Partial Public Class frmMT1210
    Inherits System.Windows.Forms.Form

    Private Sub sub処理店舗取得()

        Dim lngCnt As Integer
        Dim lngIdx As Integer

        ' Slot 0 stays unused, and the current store always takes slot 1.
        ReDim gudtTenpo(1)

        gudtTenpo(1).intT_CD = gintTENPO
        If mint処理区分 = 1 Then
            gudtTenpo(1).bln商品Get = False
        Else
            gudtTenpo(1).bln商品Get = True
        End If


        gintTenpo_Max = 1
        ' Other stores fill from slot 2. With none selected, gintTenpo_Max stays 1.
        lngIdx = 2

        With gobj店舗選択
            If .mintTenpo_Max <> 0 Then
                For lngCnt = 0 To .mintTenpo_Max - 1
                    ' Skipping the current store stops it being listed twice.
                    If .mudtTENPO_SET(lngCnt).intCd <> gintTENPO Then
                        If .mudtTENPO_SET(lngCnt).blnTSEL = True Then
                            ReDim Preserve gudtTenpo(lngIdx)

                            gudtTenpo(lngIdx).intT_CD = .mudtTENPO_SET(lngCnt).intCd

                            With gobjSyohn
                                ' The shared lookup object is cleared and rekeyed for each store.
                                .sub商品_Clear_All()
                                .mudtSYOHN(0).mintKAISYA = gintIni会社
                                .mudtSYOHN(0).mintTENPO = gudtTenpo(lngIdx).intT_CD     '20120424 変更 分割送信確定before以前に分割送信を確定しても前に表示している商品を表示  Add
                                .mudtSYOHN(0).mlngCD = glngJAN

                                gudtTenpo(lngIdx).bln商品Get = .fnc商品_get
                            End With
                            With gobjSyohn_h
                                .sub発注商品_Clear_All()
                                .mudtSYOHN_H(0).mintKAISYA = gintIni会社
                                .mudtSYOHN_H(0).mintTENPO = gudtTenpo(lngIdx).intT_CD   '20120424 変更 分割送信確定before以前に分割送信を確定しても前に表示している商品を表示  Add
                                .mudtSYOHN_H(0).mlngCD = glngJAN

                                gudtTenpo(lngIdx).bln発注get = .fnc発注商品_get

                            End With


                            ' For example, two selected stores fill slots 2 and 3, which leaves
                            ' gintTenpo_Max at 3.
                            gintTenpo_Max = lngIdx
                            lngIdx = lngIdx + 1
                        End If
                    End If
                Next
            End If
        End With

    End Sub

End Class
