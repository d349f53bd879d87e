Option Strict Off
Option Explicit On

Partial Public Class frmMT1210
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Lays out every configurable item of the screen from mudt項目Data and records which items are
	''' in use. For each item number from 1 to mintMax_項目, the case first hides the item's controls
	''' and clears its flags. Only if the item's level passes the permission check does it show the
	''' controls, apply caption, position, tab order and tag, and raise the flags again. Because
	''' each pass starts from hidden, a field whose level was lowered or set to 0 since the last
	''' call ends up hidden as well.
	''' </summary>
	Private Sub sub画面項目セット処理()

		' lngWork is the counter for all three loops in this method. In the item loop it is also
		' the Select Case value and the index into mudt項目Data and mbln有効. So both arrays need an
		' element at every item number that has a case and lies within mintMax_項目. If an item
		' number is past either upper bound, an IndexOutOfRangeException is raised partway through
		' the loop. The items handled before it stay laid out, and the gobjSetmf loop at the end
		' does not run.
		Dim lngWork As Integer
		Dim lngCnt As Integer
		Dim lngWorkIndex As Integer = 999

		lngCnt = 0
		lngWork = 0

		' The mintLastFieldOf values hold the highest tab index among the visible items of each
		' group. They restart at 0 on every call, so a group with no visible item ends at 0. No
		' case in this method raises mintLastFieldOfHukin, so here it always ends at 0.
		mintLastFieldOfMain = 0
		mintLastFieldOfHatyu = 0
		mintLastFieldOfSetmf = 0
		mintLastFieldOfEtc = 0
		mintLastFieldOfHukin = 0

		' UBound is read once, when the For starts, so the range is fixed before the first element
		' is cleared. gobjSyohn.mbln有効 must already be allocated, because UBound on an array that
		' is Nothing throws. With UBound 0 the range is 0 to -1, so nothing is cleared and every
		' gobjSyohn flag keeps its value from the previous call.
		With gobjSyohn
			' Clears gobjSyohn's flags first, so any index that no case below raises stays False.
			' An example is a column whose item is hidden by its level. The loop stops at UBound -
			' 1, so the top element is not touched: with UBound 150, indexes 0 to 149 are cleared
			' and 150 keeps its previous value.
			For lngWork = 0 To UBound(.mbln有効) - 1
				.mbln有効(lngWork) = False
			Next
		End With

		'商品マスタで使用するかしないか調べる
		For lngWork = 0 To UBound(mbln有効) - 1
			' Clears this screen's own flags the same way. These are indexed directly by item
			' number (lngWork), not by a gobjSyohn column. Item numbers with no case below, such
			' as 116 to 123, keep the False set here. The top index is again left as it was.
			mbln有効(lngWork) = False
		Next

		' gobjSetmf.mbln有効 must reach index 10, because the loop after the item loop writes
		' indexes 2 to 10. With a smaller array that loop throws only after every item has been
		' laid out, so the screen looks finished while the method fails.
		With gobjSetmf
			' These four gobjSetmf flags are raised before any item is looked at, so they do not
			' depend on item settings or permission levels. The loop after the item loop raises 2
			' to 10 as well.
			.mbln有効(4) = True
			.mbln有効(5) = True
			.mbln有効(6) = True
			.mbln有効(8) = True
		End With

		'画面表示に関する設定
		For lngWork = 1 To mintMax_項目


			' The rule shared by every case: an item with mintLevel 0 or below is always hidden.
			' Otherwise it is shown when its level is at least the terminal level or at least the
			' operator level, so passing either one is enough. Example: level 3 with terminal
			' level 5 and operator level 2 is shown because 3 >= 2; level 3 with levels 5 and 4 is
			' hidden. Item numbers without a case do nothing. The gobjSyohn index each case writes
			' is fixed in that case and is not lngWork, so renumbering an item means changing
			' both. Cases run in ascending item order, so where several cases write the same flag,
			' the last one to run decides its final value.
			Select Case lngWork
				' If mintMax_項目 is 0 or negative, the item loop never runs. Every control keeps
				' the visibility it already had, the flags stay as the clearing loops left them,
				' and every mintLastFieldOf value stays 0. Item numbers above 124 have no case, so
				' raising mintMax_項目 past 124 only adds passes that change nothing.
				Case 1
					' Item 1 has no controls here, and both of its flags stay False whatever its
					' configured level.
					gobjSyohn.mbln有効(lngWork) = False
					mbln有効(lngWork) = False
				' Items 2 and 3 are the only cases that index gobjSyohn by lngWork itself, so
				' their columns are 2 and 3. Every other case that writes gobjSyohn uses a literal
				' number or a named constant. Renumbering item 2 or 3 therefore also moves the
				' gobjSyohn column it reports.
				Case 2 '店舗
					' The three controls are hidden before the level test. A pass that fails the
					' test leaves them hidden even if an earlier call showed them. The caption
					' text, position and tab settings from that earlier call stay on the hidden
					' controls until a later pass overwrites them.
					lbl店舗.Visible = False
					txt店舗.Visible = False
					lbl店舗名.Visible = False
					' The flags are cleared here and raised only at the end of the passing branch.
					' After this case, gobjSyohn column 2 and mbln有効(2) are True exactly when the
					' three store controls were made visible.
					gobjSyohn.mbln有効(lngWork) = False
					mbln有効(lngWork) = False
					' Both comparisons use the same item level, so raising the terminal or
					' operator level can only hide fields, never show more.
					If (mudt項目Data(lngWork).mintLevel > 0) Then
						' Visual Basic's Or on Booleans evaluates both comparisons every time.
						' Since neither comparison has side effects, the result is the same as a
						' short-circuit test. Equality passes: a level of 5 against a terminal
						' level of 5 shows the item even when the operator level is 9.
						If (mudt項目Data(lngWork).mintLevel >= gintIni端末Level Or mudt項目Data(lngWork).mintLevel >= gintIni担当Level) Then
							gobjSyohn.mbln有効(lngWork) = False
							mbln有効(lngWork) = False

							' Each control is shown before it is positioned. mintLine and the
							' mintPos values are applied directly as Top and Left, which Windows
							' Forms takes as pixels relative to the control's parent.
							lbl店舗.Visible = True
							txt店舗.Visible = True
							lbl店舗名.Visible = True
							' The caption is used untrimmed here, so any padding in mstrName shows
							' on screen. The cases that call Trim drop it.
							lbl店舗.Text = mudt項目Data(lngWork).mstrName
							lbl店舗.Top = mudt項目Data(lngWork).mintLine
							txt店舗.Top = mudt項目Data(lngWork).mintLine
							lbl店舗名.Top = mudt項目Data(lngWork).mintLine
							lbl店舗.Left = mudt項目Data(lngWork).mintPos1
							txt店舗.Left = mudt項目Data(lngWork).mintPos2
							lbl店舗名.Left = mudt項目Data(lngWork).mintPos3

							' TabIndex comes straight from settings. Windows Forms accepts
							' duplicate values and orders equal ones by z-order, so two items
							' given the same mintIndex tab in designer stacking order.
							txt店舗.TabIndex = mudt項目Data(lngWork).mintIndex
							' With Option Strict Off the Integer mintTabStop converts implicitly
							' to Boolean: 0 gives False and any other value gives True.
							txt店舗.TabStop = mudt項目Data(lngWork).mintTabStop
							' Tag receives the Integer mintTag boxed as an Object, so code reading
							' Tag back has to convert it from Integer, not from String.
							txt店舗.Tag = mudt項目Data(lngWork).mintTag

							' Both flags are raised only after every property has been set. A
							' later read of gobjSyohn.mbln有効(2) therefore gives True only for a
							' store field that is visible and positioned from mudt項目Data.
							gobjSyohn.mbln有効(lngWork) = True
							mbln有効(lngWork) = True

							' Keeps a running maximum. With visible main-group items at tab
							' indexes 12, 5 and 30, mintLastFieldOfMain ends at 30 regardless of
							' the order they are met in. A hidden item never raises it.
							If (mudt項目Data(lngWork).mintIndex > mintLastFieldOfMain) Then
								mintLastFieldOfMain = mudt項目Data(lngWork).mintIndex
							End If

						End If
					End If
				' Item 3 follows the same three-column pattern as item 2. The caption goes at
				' mintPos1, the input box at mintPos2 and lbl商品コメント at mintPos3, all on mintLine.
				' Its gobjSyohn column, 3, comes from lngWork.
				Case 3 '商品
					lbl商品.Visible = False
					txt商品.Visible = False
					lbl商品コメント.Visible = False

					gobjSyohn.mbln有効(lngWork) = False
					mbln有効(lngWork) = False
					' A mintLevel of exactly 0 fails this outer test before the terminal and
					' operator levels are compared. Level 0 therefore hides item 3 even when both
					' of those levels are 0 or negative, which the inner comparison alone would
					' have passed.
					If (mudt項目Data(lngWork).mintLevel > 0) Then
						If (mudt項目Data(lngWork).mintLevel >= gintIni端末Level Or mudt項目Data(lngWork).mintLevel >= gintIni担当Level) Then
							gobjSyohn.mbln有効(lngWork) = False
							mbln有効(lngWork) = False

							lbl商品.Visible = True
							txt商品.Visible = True
							lbl商品コメント.Visible = True

							lbl商品.Text = mudt項目Data(lngWork).mstrName
							lbl商品.Top = mudt項目Data(lngWork).mintLine
							txt商品.Top = mudt項目Data(lngWork).mintLine
							lbl商品コメント.Top = mudt項目Data(lngWork).mintLine
							lbl商品.Left = mudt項目Data(lngWork).mintPos1
							txt商品.Left = mudt項目Data(lngWork).mintPos2
							lbl商品コメント.Left = mudt項目Data(lngWork).mintPos3
							' The box's tab position comes from mintIndex. With item 2 at 4 and
							' item 3 at 5, pressing Tab moves from the store box to the product
							' box when both are visible. Invisible controls are skipped when
							' tabbing, so a hidden item 2 makes the product box the first of the
							' pair.
							txt商品.TabIndex = mudt項目Data(lngWork).mintIndex
							txt商品.TabStop = mudt項目Data(lngWork).mintTabStop
							txt商品.Tag = mudt項目Data(lngWork).mintTag

							gobjSyohn.mbln有効(lngWork) = True
							mbln有効(lngWork) = True

							' Items 2 and 3 both feed mintLastFieldOfMain. With item 2 at tab
							' index 4 and item 3 at 7, the maximum is 7 after this case. It stays
							' 7 unless a later main-group item that is visible has a higher
							' mintIndex.
							If (mudt項目Data(lngWork).mintIndex > mintLastFieldOfMain) Then
								mintLastFieldOfMain = mudt項目Data(lngWork).mintIndex
							End If

						End If
					End If
				' Items 4, 5 and 6 raise no mintLastFieldOf value, so their tab index never marks
				' the end of a group. Item 4 also leaves gobjSyohn untouched and changes only this
				' screen's flag.
				Case 4 '登録日
					lbl登録日.Visible = False
					txt登録日.Visible = False
					' Only mbln有効(4) tracks this item. gobjSyohn column 4 is left to item 7, which
					' writes it later in the same pass. Showing or hiding the registration date
					' therefore never changes that column.
					mbln有効(lngWork) = False
					If (mudt項目Data(lngWork).mintLevel > 0) Then
						If (mudt項目Data(lngWork).mintLevel >= gintIni端末Level Or mudt項目Data(lngWork).mintLevel >= gintIni担当Level) Then
							lbl登録日.Visible = True
							txt登録日.Visible = True
							' Trim strips padding from the configured name. mstrName must not be
							' Nothing here, because calling Trim on Nothing throws a
							' NullReferenceException. The untrimmed assignments in other cases
							' would just leave the caption empty.
							lbl登録日.Text = mudt項目Data(lngWork).mstrName.Trim
							' This caption sits 22 pixels above its box, stacked rather than on
							' the same line. With mintLine 200 the caption goes to 178 and the box
							' to 200. Items 5, 6, 29, 30, 31 and 95 use the same offset.
							lbl登録日.Top = mudt項目Data(lngWork).mintLine - 22
							txt登録日.Top = mudt項目Data(lngWork).mintLine
							lbl登録日.Left = mudt項目Data(lngWork).mintPos1
							' lblCopyTenpo follows this item's caption column. Its visibility and
							' Top are not changed here, only its Left.
							lblCopyTenpo.Left = mudt項目Data(lngWork).mintPos1
							txt登録日.Left = mudt項目Data(lngWork).mintPos2

							txt登録日.TabIndex = mudt項目Data(lngWork).mintIndex
							txt登録日.TabStop = mudt項目Data(lngWork).mintTabStop
							txt登録日.Tag = mudt項目Data(lngWork).mintTag
							mbln有効(lngWork) = True
						End If
					End If
					''ADD 2007.06.20
					''UPDATE 最終買上日を有効化
				Case 5 '最終買上日
					' Item 5 is tracked in gobjSyohn column 54, a literal not tied to its item
					' number, and in mbln有効(5). gobjSetmf.mbln有効(5), raised before the loop,
					' belongs to a separate object's array and is not touched by this case.
					lbl最終買上日.Visible = False
					txt最終買上日.Visible = False
					gobjSyohn.mbln有効(54) = False
					mbln有効(lngWork) = False
					If (mudt項目Data(lngWork).mintLevel > 0) Then
						If (mudt項目Data(lngWork).mintLevel >= gintIni端末Level Or mudt項目Data(lngWork).mintLevel >= gintIni担当Level) Then
							lbl最終買上日.Visible = True
							txt最終買上日.Visible = True
							lbl最終買上日.Text = mudt項目Data(lngWork).mstrName.Trim
							lbl最終買上日.Top = mudt項目Data(lngWork).mintLine - 22
							txt最終買上日.Top = mudt項目Data(lngWork).mintLine
							''ADD  2007/11/06
							lbl最終買上日.Left = mudt項目Data(lngWork).mintPos1
							''ADD END 2007/11/06
							txt最終買上日.Left = mudt項目Data(lngWork).mintPos2

							' TabIndex, TabStop and Tag are applied only on a pass. When item 5 is
							' hidden, the box keeps the values from the last call that showed it.
							' Windows Forms skips invisible controls when tabbing, so those values
							' do not affect focus while it stays hidden.
							txt最終買上日.TabIndex = mudt項目Data(lngWork).mintIndex
							txt最終買上日.TabStop = mudt項目Data(lngWork).mintTabStop
							txt最終買上日.Tag = mudt項目Data(lngWork).mintTag
							gobjSyohn.mbln有効(54) = True
							mbln有効(lngWork) = True
						End If
					End If
					''ADD End 2007.06.18
				Case 6 '削除日
					' Like item 4, item 6 writes no gobjSyohn column. Only mbln有効(6) reports
					' whether it is shown, so anything keyed on gobjSyohn sees no trace of this
					' item.
					lbl削除日.Visible = False
					txt削除日.Visible = False
					mbln有効(lngWork) = False
					If (mudt項目Data(lngWork).mintLevel > 0) Then
						If (mudt項目Data(lngWork).mintLevel >= gintIni端末Level Or mudt項目Data(lngWork).mintLevel >= gintIni担当Level) Then
							lbl削除日.Visible = True
							txt削除日.Visible = True
							lbl削除日.Text = mudt項目Data(lngWork).mstrName.Trim
							lbl削除日.Top = mudt項目Data(lngWork).mintLine - 22
							txt削除日.Top = mudt項目Data(lngWork).mintLine
							lbl削除日.Left = mudt項目Data(lngWork).mintPos1
							txt削除日.Left = mudt項目Data(lngWork).mintPos2
							txt削除日.TabIndex = mudt項目Data(lngWork).mintIndex
							txt削除日.TabStop = mudt項目Data(lngWork).mintTabStop
							txt削除日.Tag = mudt項目Data(lngWork).mintTag
							mbln有効(lngWork) = True
						End If
					End If
				Case 7 'サブ商品
					lblサブ商品CD.Visible = False
					' mblnChk_Cancel is set to True for items 7 to 11 every time their case runs,
					' whether or not the item ends up visible. Nothing in this method sets it back
					' to False.
					mblnChk_Cancel = True
					txtサブ商品.Visible = False
					' Item 7 reports through gobjSyohn column 4, not 7. The gobjSetmf.mbln有効(4)
					' raised before the loop is a separate array on gobjSetmf and is not affected
					' here.
					gobjSyohn.mbln有効(4) = False
					mbln有効(lngWork) = False
					If (mudt項目Data(lngWork).mintLevel > 0) Then
						If (mudt項目Data(lngWork).mintLevel >= gintIni端末Level Or mudt項目Data(lngWork).mintLevel >= gintIni担当Level) Then
							lblサブ商品CD.Visible = True
							txtサブ商品.Visible = True
							lblサブ商品CD.Text = mudt項目Data(lngWork).mstrName ''ADD 2009.03.04
							lblサブ商品CD.Top = mudt項目Data(lngWork).mintLine
							txtサブ商品.Top = mudt項目Data(lngWork).mintLine
							lblサブ商品CD.Left = mudt項目Data(lngWork).mintPos1
							txtサブ商品.Left = mudt項目Data(lngWork).mintPos2
							' The sub-product box takes its tab position and tag from item 7's
							' settings only on a pass. Its caption text comes untrimmed from
							' mstrName, as for items 2 and 3.
							txtサブ商品.TabIndex = mudt項目Data(lngWork).mintIndex
							txtサブ商品.TabStop = mudt項目Data(lngWork).mintTabStop
							txtサブ商品.Tag = mudt項目Data(lngWork).mintTag
							gobjSyohn.mbln有効(4) = True
							mbln有効(lngWork) = True

							If (mudt項目Data(lngWork).mintIndex > mintLastFieldOfMain) Then
								mintLastFieldOfMain = mudt項目Data(lngWork).mintIndex
							End If
						End If
					End If
				Case 8 '商品名
					lbl商品名.Visible = False
					mblnChk_Cancel = True
					txt商品名.Visible = False
					' Item 8 reports through gobjSyohn column 5, again three below its item
					' number.
					gobjSyohn.mbln有効(5) = False
					mbln有効(lngWork) = False
					If (mudt項目Data(lngWork).mintLevel > 0) Then
						If (mudt項目Data(lngWork).mintLevel >= gintIni端末Level Or mudt項目Data(lngWork).mintLevel >= gintIni担当Level) Then
							lbl商品名.Visible = True
							txt商品名.Visible = True
							lbl商品名.Text = mudt項目Data(lngWork).mstrName ''ADD 2009.03.04
							lbl商品名.Top = mudt項目Data(lngWork).mintLine
							txt商品名.Top = mudt項目Data(lngWork).mintLine
							lbl商品名.Left = mudt項目Data(lngWork).mintPos1
							txt商品名.Left = mudt項目Data(lngWork).mintPos2
							txt商品名.TabIndex = mudt項目Data(lngWork).mintIndex
							txt商品名.TabStop = mudt項目Data(lngWork).mintTabStop
							txt商品名.Tag = mudt項目Data(lngWork).mintTag
							gobjSyohn.mbln有効(5) = True
							mbln有効(lngWork) = True

							If (mudt項目Data(lngWork).mintIndex > mintLastFieldOfMain) Then
								mintLastFieldOfMain = mudt項目Data(lngWork).mintIndex
							End If
							' lblRecipt is only positioned when item 8 is visible. It is placed
							' relative to item 8: 12 pixels above its line and 315 pixels right of
							' its caption column. With mintLine 100 and mintPos1 20 it goes to Top
							' 88, Left 335.
							lblRecipt.Visible = True
							lblRecipt.Top = mudt項目Data(lngWork).mintLine - 12
							lblRecipt.Left = mudt項目Data(lngWork).mintPos1 + 315
						End If
					End If
				Case 9 'カナ
					lblカナ.Visible = False
					mblnChk_Cancel = True
					txtカナ.Visible = False
					' Items 7, 8, 9 and 10 write gobjSyohn columns 4, 5, 6 and 7: the item number
					' minus 3. Item 11 breaks the pattern with column 10, and items 12 and 13 fill
					' columns 8 and 9.
					gobjSyohn.mbln有効(6) = False
					mbln有効(lngWork) = False
					If (mudt項目Data(lngWork).mintLevel > 0) Then
						If (mudt項目Data(lngWork).mintLevel >= gintIni端末Level Or mudt項目Data(lngWork).mintLevel >= gintIni担当Level) Then
							lblカナ.Visible = True
							txtカナ.Visible = True
							lblカナ.Text = mudt項目Data(lngWork).mstrName ''ADD 2007.10.12
							lblカナ.Top = mudt項目Data(lngWork).mintLine
							txtカナ.Top = mudt項目Data(lngWork).mintLine
							lblカナ.Left = mudt項目Data(lngWork).mintPos1
							txtカナ.Left = mudt項目Data(lngWork).mintPos2
							txtカナ.TabIndex = mudt項目Data(lngWork).mintIndex
							txtカナ.TabStop = mudt項目Data(lngWork).mintTabStop
							txtカナ.Tag = mudt項目Data(lngWork).mintTag
							gobjSyohn.mbln有効(6) = True
							mbln有効(lngWork) = True

							If (mudt項目Data(lngWork).mintIndex > mintLastFieldOfMain) Then
								mintLastFieldOfMain = mudt項目Data(lngWork).mintIndex
							End If
						End If
					End If
				Case 10 '規格
					lbl規格.Visible = False
					mblnChk_Cancel = True
					txt規格.Visible = False
					' Item 10 writes column 7, the last of the minus-3 run. Column 7 is written by
					' no other case, so this item alone decides it.
					gobjSyohn.mbln有効(7) = False
					mbln有効(lngWork) = False
					If (mudt項目Data(lngWork).mintLevel > 0) Then
						If (mudt項目Data(lngWork).mintLevel >= gintIni端末Level Or mudt項目Data(lngWork).mintLevel >= gintIni担当Level) Then
							lbl規格.Visible = True
							txt規格.Visible = True
							lbl規格.Text = mudt項目Data(lngWork).mstrName ''ADD 2007.10.12
							lbl規格.Top = mudt項目Data(lngWork).mintLine
							txt規格.Top = mudt項目Data(lngWork).mintLine
							lbl規格.Left = mudt項目Data(lngWork).mintPos1
							txt規格.Left = mudt項目Data(lngWork).mintPos2
							txt規格.TabIndex = mudt項目Data(lngWork).mintIndex
							txt規格.TabStop = mudt項目Data(lngWork).mintTabStop
							txt規格.Tag = mudt項目Data(lngWork).mintTag
							gobjSyohn.mbln有効(7) = True
							mbln有効(lngWork) = True

							If (mudt項目Data(lngWork).mintIndex > mintLastFieldOfMain) Then
								mintLastFieldOfMain = mudt項目Data(lngWork).mintIndex
							End If
						End If
					End If
				Case 11 'クラス
					lblクラス.Visible = False
					mblnChk_Cancel = True
					txtクラス.Visible = False
					' lblクラス名 is the third-column label for the class. It is hidden and shown
					' together with the caption and box and placed at mintPos3 on the same line.
					lblクラス名.Visible = False
					' Item 11 writes gobjSyohn column 10, not 8, so the class flag sits after the
					' department and maker columns that items 12 and 13 use.
					gobjSyohn.mbln有効(10) = False
					mbln有効(lngWork) = False
					If (mudt項目Data(lngWork).mintLevel > 0) Then
						If (mudt項目Data(lngWork).mintLevel >= gintIni端末Level Or mudt項目Data(lngWork).mintLevel >= gintIni担当Level) Then
							lblクラス.Visible = True
							txtクラス.Visible = True
							lblクラス名.Visible = True
							lblクラス.Text = mudt項目Data(lngWork).mstrName
							lblクラス.Top = mudt項目Data(lngWork).mintLine
							txtクラス.Top = mudt項目Data(lngWork).mintLine
							lblクラス名.Top = mudt項目Data(lngWork).mintLine
							lblクラス.Left = mudt項目Data(lngWork).mintPos1
							txtクラス.Left = mudt項目Data(lngWork).mintPos2
							lblクラス名.Left = mudt項目Data(lngWork).mintPos3
							txtクラス.TabIndex = mudt項目Data(lngWork).mintIndex
							txtクラス.TabStop = mudt項目Data(lngWork).mintTabStop
							txtクラス.Tag = mudt項目Data(lngWork).mintTag
							gobjSyohn.mbln有効(10) = True
							mbln有効(lngWork) = True

							If (mudt項目Data(lngWork).mintIndex > mintLastFieldOfMain) Then
								mintLastFieldOfMain = mudt項目Data(lngWork).mintIndex
							End If
						End If
					End If
				Case 12 '部門
					lbl部門.Visible = False
					txt部門.Visible = False
					lbl部門名.Visible = False
					' Item 12 writes column 8 and item 13 writes column 9. No other case writes
					' either column, so each keeps its own result for the call.
					gobjSyohn.mbln有効(8) = False
					mbln有効(lngWork) = False
					If (mudt項目Data(lngWork).mintLevel > 0) Then
						If (mudt項目Data(lngWork).mintLevel >= gintIni端末Level Or mudt項目Data(lngWork).mintLevel >= gintIni担当Level) Then
							lbl部門.Visible = True
							txt部門.Visible = True
							lbl部門名.Visible = True
							lbl部門.Text = mudt項目Data(lngWork).mstrName
							lbl部門.Top = mudt項目Data(lngWork).mintLine
							txt部門.Top = mudt項目Data(lngWork).mintLine
							lbl部門名.Top = mudt項目Data(lngWork).mintLine
							lbl部門.Left = mudt項目Data(lngWork).mintPos1
							txt部門.Left = mudt項目Data(lngWork).mintPos2
							lbl部門名.Left = mudt項目Data(lngWork).mintPos3
							txt部門.TabIndex = mudt項目Data(lngWork).mintIndex
							txt部門.TabStop = mudt項目Data(lngWork).mintTabStop
							txt部門.Tag = mudt項目Data(lngWork).mintTag
							gobjSyohn.mbln有効(8) = True
							mbln有効(lngWork) = True

							If (mudt項目Data(lngWork).mintIndex > mintLastFieldOfMain) Then
								mintLastFieldOfMain = mudt項目Data(lngWork).mintIndex
							End If
						End If
					End If
				Case 13 'メーカー
					lblメーカー.Visible = False
					txtメーカー.Visible = False
					' The third-column control here is a TextBox, txtメーカー名, not a label. It is
					' hidden, shown and positioned with the others, and it also receives a tab
					' position derived from item 13's index.
					txtメーカー名.Visible = False
					gobjSyohn.mbln有効(9) = False
					mbln有効(lngWork) = False
					If (mudt項目Data(lngWork).mintLevel > 0) Then
						If (mudt項目Data(lngWork).mintLevel >= gintIni端末Level Or mudt項目Data(lngWork).mintLevel >= gintIni担当Level) Then
							lblメーカー.Visible = True
							txtメーカー.Visible = True
							txtメーカー名.Visible = True
							lblメーカー.Text = mudt項目Data(lngWork).mstrName
							lblメーカー.Top = mudt項目Data(lngWork).mintLine
							txtメーカー.Top = mudt項目Data(lngWork).mintLine
							txtメーカー名.Top = mudt項目Data(lngWork).mintLine
							lblメーカー.Left = mudt項目Data(lngWork).mintPos1
							txtメーカー.Left = mudt項目Data(lngWork).mintPos2
							txtメーカー名.Left = mudt項目Data(lngWork).mintPos3
							txtメーカー.TabIndex = mudt項目Data(lngWork).mintIndex
							' txtメーカー名 takes the tab position right after txtメーカー, e.g. 40 and 41.
							' Another item configured with mintIndex 41 shares that position and
							' is ordered by z-order. mintLastFieldOfMain still records only
							' mintIndex, not the + 1.
							txtメーカー名.TabIndex = mudt項目Data(lngWork).mintIndex + 1
							' Only txtメーカー takes TabStop and Tag from settings. txtメーカー名 keeps
							' whatever TabStop and Tag it already had, so whether Tab stops on it
							' depends on its own current TabStop value.
							txtメーカー.TabStop = mudt項目Data(lngWork).mintTabStop
							txtメーカー.Tag = mudt項目Data(lngWork).mintTag
							gobjSyohn.mbln有効(9) = True
							mbln有効(lngWork) = True

							If (mudt項目Data(lngWork).mintIndex > mintLastFieldOfMain) Then
								mintLastFieldOfMain = mudt項目Data(lngWork).mintIndex
							End If
						End If
					End If
				Case 14 '定価
					lbl定価.Visible = False
					txt定価.Visible = False
					' Item 14 writes gobjSyohn column 30 and has only a caption and one box, so
					' mintPos3 is not read.
					gobjSyohn.mbln有効(30) = False
					mbln有効(lngWork) = False
					If (mudt項目Data(lngWork).mintLevel > 0) Then
						If (mudt項目Data(lngWork).mintLevel >= gintIni端末Level Or mudt項目Data(lngWork).mintLevel >= gintIni担当Level) Then
							lbl定価.Visible = True
							txt定価.Visible = True
							lbl定価.Text = mudt項目Data(lngWork).mstrName
							lbl定価.Top = mudt項目Data(lngWork).mintLine
							txt定価.Top = mudt項目Data(lngWork).mintLine
							lbl定価.Left = mudt項目Data(lngWork).mintPos1
							txt定価.Left = mudt項目Data(lngWork).mintPos2
							txt定価.TabIndex = mudt項目Data(lngWork).mintIndex
							txt定価.TabStop = mudt項目Data(lngWork).mintTabStop
							txt定価.Tag = mudt項目Data(lngWork).mintTag
							gobjSyohn.mbln有効(30) = True
							mbln有効(lngWork) = True

							If (mudt項目Data(lngWork).mintIndex > mintLastFieldOfMain) Then
								mintLastFieldOfMain = mudt項目Data(lngWork).mintIndex
							End If
						End If
					End If
				Case 15 '移動平均原価
					lbl移動平均原価.Visible = False
					txt移動平均原価.Visible = False
					' Item 15 uses the named column C_移動平均原価 instead of a literal. Changing that
					' constant changes which gobjSyohn flag this item controls without touching
					' this case.
					gobjSyohn.mbln有効(C_移動平均原価) = False
					mbln有効(lngWork) = False
					If (mudt項目Data(lngWork).mintLevel > 0) Then
						If (mudt項目Data(lngWork).mintLevel >= gintIni端末Level Or mudt項目Data(lngWork).mintLevel >= gintIni担当Level) Then
							lbl移動平均原価.Visible = True
							txt移動平均原価.Visible = True
							lbl移動平均原価.Text = mudt項目Data(lngWork).mstrName ''ADD 2009.03.04
							lbl移動平均原価.Top = mudt項目Data(lngWork).mintLine
							txt移動平均原価.Top = mudt項目Data(lngWork).mintLine
							lbl移動平均原価.Left = mudt項目Data(lngWork).mintPos1
							txt移動平均原価.Left = mudt項目Data(lngWork).mintPos2
							txt移動平均原価.TabIndex = mudt項目Data(lngWork).mintIndex
							txt移動平均原価.TabStop = mudt項目Data(lngWork).mintTabStop
							txt移動平均原価.Tag = mudt項目Data(lngWork).mintTag
							gobjSyohn.mbln有効(C_移動平均原価) = True
							mbln有効(lngWork) = True

							If (mudt項目Data(lngWork).mintIndex > mintLastFieldOfMain) Then
								mintLastFieldOfMain = mudt項目Data(lngWork).mintIndex
							End If
						End If
					End If
				Case 16 '税区分売上
					lbl税区分売上.Visible = False
					txt税区分売上.Visible = False
					lbl税区分売上コメント.Visible = False
					' Items 16 to 19 write gobjSyohn columns 15 to 18, one below their item
					' number. Each also has a comment label placed at mintPos3 on the same line.
					gobjSyohn.mbln有効(15) = False
					mbln有効(lngWork) = False
					If (mudt項目Data(lngWork).mintLevel > 0) Then
						If (mudt項目Data(lngWork).mintLevel >= gintIni端末Level Or mudt項目Data(lngWork).mintLevel >= gintIni担当Level) Then
							lbl税区分売上.Visible = True
							txt税区分売上.Visible = True
							lbl税区分売上コメント.Visible = True
							lbl税区分売上.Text = mudt項目Data(lngWork).mstrName
							lbl税区分売上.Top = mudt項目Data(lngWork).mintLine
							txt税区分売上.Top = mudt項目Data(lngWork).mintLine
							lbl税区分売上コメント.Top = mudt項目Data(lngWork).mintLine
							lbl税区分売上.Left = mudt項目Data(lngWork).mintPos1
							txt税区分売上.Left = mudt項目Data(lngWork).mintPos2
							lbl税区分売上コメント.Left = mudt項目Data(lngWork).mintPos3
							txt税区分売上.TabIndex = mudt項目Data(lngWork).mintIndex
							txt税区分売上.TabStop = mudt項目Data(lngWork).mintTabStop
							txt税区分売上.Tag = mudt項目Data(lngWork).mintTag
							gobjSyohn.mbln有効(15) = True
							mbln有効(lngWork) = True

							If (mudt項目Data(lngWork).mintIndex > mintLastFieldOfMain) Then
								mintLastFieldOfMain = mudt項目Data(lngWork).mintIndex
							End If
						End If
					End If
				Case 17 '税区分仕入
					lbl税区分仕入.Visible = False
					txt税区分仕入.Visible = False
					lbl税区分仕入コメント.Visible = False
					gobjSyohn.mbln有効(16) = False
					mbln有効(lngWork) = False
					If (mudt項目Data(lngWork).mintLevel > 0) Then
						If (mudt項目Data(lngWork).mintLevel >= gintIni端末Level Or mudt項目Data(lngWork).mintLevel >= gintIni担当Level) Then
							lbl税区分仕入.Visible = True
							txt税区分仕入.Visible = True
							lbl税区分仕入コメント.Visible = True
							lbl税区分仕入.Text = mudt項目Data(lngWork).mstrName
							lbl税区分仕入.Top = mudt項目Data(lngWork).mintLine
							txt税区分仕入.Top = mudt項目Data(lngWork).mintLine
							lbl税区分仕入コメント.Top = mudt項目Data(lngWork).mintLine
							lbl税区分仕入.Left = mudt項目Data(lngWork).mintPos1
							txt税区分仕入.Left = mudt項目Data(lngWork).mintPos2
							lbl税区分仕入コメント.Left = mudt項目Data(lngWork).mintPos3
							txt税区分仕入.TabIndex = mudt項目Data(lngWork).mintIndex
							txt税区分仕入.TabStop = mudt項目Data(lngWork).mintTabStop
							txt税区分仕入.Tag = mudt項目Data(lngWork).mintTag
							gobjSyohn.mbln有効(16) = True
							mbln有効(lngWork) = True
							If (mudt項目Data(lngWork).mintIndex > mintLastFieldOfMain) Then
								mintLastFieldOfMain = mudt項目Data(lngWork).mintIndex
							End If
						End If
					End If
				Case 18 '委託区分
					lbl委託区分.Visible = False
					txt委託区分.Visible = False
					lbl委託区分コメント.Visible = False
					gobjSyohn.mbln有効(17) = False
					mbln有効(lngWork) = False
					If (mudt項目Data(lngWork).mintLevel > 0) Then
						If (mudt項目Data(lngWork).mintLevel >= gintIni端末Level Or mudt項目Data(lngWork).mintLevel >= gintIni担当Level) Then
							lbl委託区分.Visible = True
							txt委託区分.Visible = True
							lbl委託区分コメント.Visible = True
							lbl委託区分.Text = mudt項目Data(lngWork).mstrName
							lbl委託区分.Top = mudt項目Data(lngWork).mintLine
							txt委託区分.Top = mudt項目Data(lngWork).mintLine
							lbl委託区分コメント.Top = mudt項目Data(lngWork).mintLine
							lbl委託区分.Left = mudt項目Data(lngWork).mintPos1
							txt委託区分.Left = mudt項目Data(lngWork).mintPos2
							lbl委託区分コメント.Left = mudt項目Data(lngWork).mintPos3
							txt委託区分.TabIndex = mudt項目Data(lngWork).mintIndex
							txt委託区分.TabStop = mudt項目Data(lngWork).mintTabStop
							txt委託区分.Tag = mudt項目Data(lngWork).mintTag
							gobjSyohn.mbln有効(17) = True
							mbln有効(lngWork) = True

							If (mudt項目Data(lngWork).mintIndex > mintLastFieldOfMain) Then
								mintLastFieldOfMain = mudt項目Data(lngWork).mintIndex
							End If
						End If
					End If
				Case 19 'セット物区分
					lblセット物区分.Visible = False
					txtセット物区分.Visible = False
					lblセット物区分コメント.Visible = False
					gobjSyohn.mbln有効(18) = False
					mbln有効(lngWork) = False
					If (mudt項目Data(lngWork).mintLevel > 0) Then
						If (mudt項目Data(lngWork).mintLevel >= gintIni端末Level Or mudt項目Data(lngWork).mintLevel >= gintIni担当Level) Then
							lblセット物区分.Visible = True
							txtセット物区分.Visible = True
							lblセット物区分コメント.Visible = True
							lblセット物区分.Text = mudt項目Data(lngWork).mstrName
							lblセット物区分.Top = mudt項目Data(lngWork).mintLine
							txtセット物区分.Top = mudt項目Data(lngWork).mintLine
							lblセット物区分コメント.Top = mudt項目Data(lngWork).mintLine
							lblセット物区分.Left = mudt項目Data(lngWork).mintPos1
							txtセット物区分.Left = mudt項目Data(lngWork).mintPos2
							lblセット物区分コメント.Left = mudt項目Data(lngWork).mintPos3
							txtセット物区分.TabIndex = mudt項目Data(lngWork).mintIndex
							txtセット物区分.TabStop = mudt項目Data(lngWork).mintTabStop
							txtセット物区分.Tag = mudt項目Data(lngWork).mintTag
							gobjSyohn.mbln有効(18) = True
							mbln有効(lngWork) = True
							If (mudt項目Data(lngWork).mintIndex > mintLastFieldOfMain) Then
								mintLastFieldOfMain = mudt項目Data(lngWork).mintIndex
							End If
						End If
					End If
				Case 20 'ミックスマッチ
					lblミックスマッチ.Visible = False
					txtミックスマッチ.Visible = False
					lblミックスマッチ名.Visible = False
					' Item 78 clears and rewrites column 20 later in the same pass. So a visible
					' item 20 with a hidden item 78 ends with gobjSyohn.mbln有効(20) False, while
					' mbln有効(20) still reports item 20 as shown.
					gobjSyohn.mbln有効(20) = False
					mbln有効(lngWork) = False
					If (mudt項目Data(lngWork).mintLevel > 0) Then
						If (mudt項目Data(lngWork).mintLevel >= gintIni端末Level Or mudt項目Data(lngWork).mintLevel >= gintIni担当Level) Then
							lblミックスマッチ.Visible = True
							txtミックスマッチ.Visible = True
							' Me is only an explicit qualifier here. It refers to the same
							' lblミックスマッチ名 that the hide step above set invisible.
							Me.lblミックスマッチ名.Visible = True
							lblミックスマッチ.Text = mudt項目Data(lngWork).mstrName
							lblミックスマッチ.Top = mudt項目Data(lngWork).mintLine
							txtミックスマッチ.Top = mudt項目Data(lngWork).mintLine
							lblミックスマッチ名.Top = mudt項目Data(lngWork).mintLine
							lblミックスマッチ.Left = mudt項目Data(lngWork).mintPos1
							txtミックスマッチ.Left = mudt項目Data(lngWork).mintPos2
							lblミックスマッチ名.Left = mudt項目Data(lngWork).mintPos3

							txtミックスマッチ.TabIndex = mudt項目Data(lngWork).mintIndex
							txtミックスマッチ.TabStop = mudt項目Data(lngWork).mintTabStop
							txtミックスマッチ.Tag = mudt項目Data(lngWork).mintTag

							gobjSyohn.mbln有効(20) = True
							mbln有効(lngWork) = True

							If (mudt項目Data(lngWork).mintIndex > mintLastFieldOfMain) Then
								mintLastFieldOfMain = mudt項目Data(lngWork).mintIndex
							End If

						End If
					End If
				Case 21 '棚番号
					lbl棚番号.Visible = False
					txt棚番号.Visible = False
					' Column 21 is written again by item 79. A visible item 21 with a hidden item
					' 79 ends with the column False; a hidden item 21 with a visible item 79 ends
					' True.
					gobjSyohn.mbln有効(21) = False
					mbln有効(lngWork) = False
					If (mudt項目Data(lngWork).mintLevel > 0) Then
						If (mudt項目Data(lngWork).mintLevel >= gintIni端末Level Or mudt項目Data(lngWork).mintLevel >= gintIni担当Level) Then
							lbl棚番号.Visible = True
							txt棚番号.Visible = True
							lbl棚番号.Text = mudt項目Data(lngWork).mstrName
							lbl棚番号.Top = mudt項目Data(lngWork).mintLine
							txt棚番号.Top = mudt項目Data(lngWork).mintLine
							lbl棚番号.Left = mudt項目Data(lngWork).mintPos1
							txt棚番号.Left = mudt項目Data(lngWork).mintPos2
							txt棚番号.TabIndex = mudt項目Data(lngWork).mintIndex
							txt棚番号.TabStop = mudt項目Data(lngWork).mintTabStop
							txt棚番号.Tag = mudt項目Data(lngWork).mintTag
							gobjSyohn.mbln有効(21) = True
							mbln有効(lngWork) = True

							If (mudt項目Data(lngWork).mintIndex > mintLastFieldOfMain) Then
								mintLastFieldOfMain = mudt項目Data(lngWork).mintIndex
							End If
						End If
					End If
				Case 22 '酒級
					lbl酒級.Visible = False
					txt酒級.Visible = False
					lbl酒級名.Visible = False
					' Items 22 to 26 write gobjSyohn columns 25 to 29, three above their item
					' number. Item 27 then takes column 24, which sits just below that run.
					gobjSyohn.mbln有効(25) = False
					mbln有効(lngWork) = False
					If (mudt項目Data(lngWork).mintLevel > 0) Then
						If (mudt項目Data(lngWork).mintLevel >= gintIni端末Level Or mudt項目Data(lngWork).mintLevel >= gintIni担当Level) Then
							lbl酒級.Visible = True
							txt酒級.Visible = True
							lbl酒級名.Visible = True
							lbl酒級.Text = mudt項目Data(lngWork).mstrName
							lbl酒級.Top = mudt項目Data(lngWork).mintLine
							txt酒級.Top = mudt項目Data(lngWork).mintLine
							lbl酒級名.Top = mudt項目Data(lngWork).mintLine
							lbl酒級.Left = mudt項目Data(lngWork).mintPos1
							txt酒級.Left = mudt項目Data(lngWork).mintPos2
							lbl酒級名.Left = mudt項目Data(lngWork).mintPos3
							txt酒級.TabIndex = mudt項目Data(lngWork).mintIndex
							txt酒級.TabStop = mudt項目Data(lngWork).mintTabStop
							txt酒級.Tag = mudt項目Data(lngWork).mintTag
							gobjSyohn.mbln有効(25) = True
							mbln有効(lngWork) = True
							If (mudt項目Data(lngWork).mintIndex > mintLastFieldOfMain) Then
								mintLastFieldOfMain = mudt項目Data(lngWork).mintIndex
							End If
						End If
					End If

				Case 23 '度数
					lbl度数.Visible = False
					txt度数.Visible = False
					gobjSyohn.mbln有効(26) = False
					mbln有効(lngWork) = False
					If (mudt項目Data(lngWork).mintLevel > 0) Then
						If (mudt項目Data(lngWork).mintLevel >= gintIni端末Level Or mudt項目Data(lngWork).mintLevel >= gintIni担当Level) Then
							lbl度数.Visible = True
							txt度数.Visible = True
							lbl度数.Text = mudt項目Data(lngWork).mstrName
							lbl度数.Top = mudt項目Data(lngWork).mintLine
							txt度数.Top = mudt項目Data(lngWork).mintLine
							lbl度数.Left = mudt項目Data(lngWork).mintPos1
							txt度数.Left = mudt項目Data(lngWork).mintPos2
							txt度数.TabIndex = mudt項目Data(lngWork).mintIndex
							txt度数.TabStop = mudt項目Data(lngWork).mintTabStop
							txt度数.Tag = mudt項目Data(lngWork).mintTag
							gobjSyohn.mbln有効(26) = True
							mbln有効(lngWork) = True
							If (mudt項目Data(lngWork).mintIndex > mintLastFieldOfMain) Then
								mintLastFieldOfMain = mudt項目Data(lngWork).mintIndex
							End If
						End If
					End If

				Case 24 '容量
					lbl容量.Visible = False
					txt容量.Visible = False
					gobjSyohn.mbln有効(27) = False
					mbln有効(lngWork) = False
					If (mudt項目Data(lngWork).mintLevel > 0) Then
						If (mudt項目Data(lngWork).mintLevel >= gintIni端末Level Or mudt項目Data(lngWork).mintLevel >= gintIni担当Level) Then
							lbl容量.Visible = True
							txt容量.Visible = True
							lbl容量.Text = mudt項目Data(lngWork).mstrName
							lbl容量.Top = mudt項目Data(lngWork).mintLine
							txt容量.Top = mudt項目Data(lngWork).mintLine
							lbl容量.Left = mudt項目Data(lngWork).mintPos1
							txt容量.Left = mudt項目Data(lngWork).mintPos2
							txt容量.TabIndex = mudt項目Data(lngWork).mintIndex
							txt容量.TabStop = mudt項目Data(lngWork).mintTabStop
							txt容量.Tag = mudt項目Data(lngWork).mintTag
							gobjSyohn.mbln有効(27) = True
							mbln有効(lngWork) = True
							If (mudt項目Data(lngWork).mintIndex > mintLastFieldOfMain) Then
								mintLastFieldOfMain = mudt項目Data(lngWork).mintIndex
							End If
						End If
					End If

				Case 25 '入り数
					lbl入り数.Visible = False
					txt入り数.Visible = False
					gobjSyohn.mbln有効(28) = False
					mbln有効(lngWork) = False
					If (mudt項目Data(lngWork).mintLevel > 0) Then
						If (mudt項目Data(lngWork).mintLevel >= gintIni端末Level Or mudt項目Data(lngWork).mintLevel >= gintIni担当Level) Then
							lbl入り数.Visible = True
							txt入り数.Visible = True
							lbl入り数.Text = mudt項目Data(lngWork).mstrName
							lbl入り数.Top = mudt項目Data(lngWork).mintLine
							txt入り数.Top = mudt項目Data(lngWork).mintLine
							lbl入り数.Left = mudt項目Data(lngWork).mintPos1
							txt入り数.Left = mudt項目Data(lngWork).mintPos2
							txt入り数.TabIndex = mudt項目Data(lngWork).mintIndex
							txt入り数.TabStop = mudt項目Data(lngWork).mintTabStop
							txt入り数.Tag = mudt項目Data(lngWork).mintTag
							gobjSyohn.mbln有効(28) = True
							mbln有効(lngWork) = True
							If (mudt項目Data(lngWork).mintIndex > mintLastFieldOfMain) Then
								mintLastFieldOfMain = mudt項目Data(lngWork).mintIndex
							End If
						End If
					End If

				Case 26 '単位
					lbl単位.Visible = False
					txt単位.Visible = False
					lbl単位名.Visible = False
					gobjSyohn.mbln有効(29) = False
					mbln有効(lngWork) = False
					If (mudt項目Data(lngWork).mintLevel > 0) Then
						If (mudt項目Data(lngWork).mintLevel >= gintIni端末Level Or mudt項目Data(lngWork).mintLevel >= gintIni担当Level) Then
							lbl単位.Visible = True
							txt単位.Visible = True
							lbl単位名.Visible = True
							lbl単位.Text = mudt項目Data(lngWork).mstrName
							lbl単位.Top = mudt項目Data(lngWork).mintLine
							txt単位.Top = mudt項目Data(lngWork).mintLine
							lbl単位名.Top = mudt項目Data(lngWork).mintLine
							lbl単位.Left = mudt項目Data(lngWork).mintPos1
							txt単位.Left = mudt項目Data(lngWork).mintPos2
							lbl単位名.Left = mudt項目Data(lngWork).mintPos3
							txt単位.TabIndex = mudt項目Data(lngWork).mintIndex
							txt単位.TabStop = mudt項目Data(lngWork).mintTabStop
							txt単位.Tag = mudt項目Data(lngWork).mintTag
							gobjSyohn.mbln有効(29) = True
							mbln有効(lngWork) = True
							If (mudt項目Data(lngWork).mintIndex > mintLastFieldOfMain) Then
								mintLastFieldOfMain = mudt項目Data(lngWork).mintIndex
							End If
						End If
					End If
				Case 27 '担当者
					lbl担当者.Visible = False
					txt担当者.Visible = False
					lbl担当者名.Visible = False
					' Item 27 writes gobjSyohn column 24 and shows lbl担当者名 in the third column
					' beside its box.
					gobjSyohn.mbln有効(24) = False
					mbln有効(lngWork) = False
					If (mudt項目Data(lngWork).mintLevel > 0) Then
						If (mudt項目Data(lngWork).mintLevel >= gintIni端末Level Or mudt項目Data(lngWork).mintLevel >= gintIni担当Level) Then
							lbl担当者.Visible = True
							txt担当者.Visible = True
							lbl担当者名.Visible = True
							lbl担当者.Text = mudt項目Data(lngWork).mstrName
							lbl担当者.Top = mudt項目Data(lngWork).mintLine
							txt担当者.Top = mudt項目Data(lngWork).mintLine
							lbl担当者名.Top = mudt項目Data(lngWork).mintLine
							lbl担当者.Left = mudt項目Data(lngWork).mintPos1
							txt担当者.Left = mudt項目Data(lngWork).mintPos2
							lbl担当者名.Left = mudt項目Data(lngWork).mintPos3
							txt担当者.TabIndex = mudt項目Data(lngWork).mintIndex
							txt担当者.TabStop = mudt項目Data(lngWork).mintTabStop
							txt担当者.Tag = mudt項目Data(lngWork).mintTag
							gobjSyohn.mbln有効(24) = True
							mbln有効(lngWork) = True
							If (mudt項目Data(lngWork).mintIndex > mintLastFieldOfMain) Then
								mintLastFieldOfMain = mudt項目Data(lngWork).mintIndex
							End If
						End If
					End If

				Case 28 'レポート
					lblレポート.Visible = False
					txtレポート.Visible = False
					' Item 28 writes gobjSyohn column 11, which no other case writes. It has only
					' a caption and one box on a shared line.
					gobjSyohn.mbln有効(11) = False
					mbln有効(lngWork) = False
					If (mudt項目Data(lngWork).mintLevel > 0) Then
						If (mudt項目Data(lngWork).mintLevel >= gintIni端末Level Or mudt項目Data(lngWork).mintLevel >= gintIni担当Level) Then
							lblレポート.Visible = True
							txtレポート.Visible = True
							lblレポート.Text = mudt項目Data(lngWork).mstrName
							lblレポート.Top = mudt項目Data(lngWork).mintLine
							txtレポート.Top = mudt項目Data(lngWork).mintLine
							lblレポート.Left = mudt項目Data(lngWork).mintPos1
							txtレポート.Left = mudt項目Data(lngWork).mintPos2
							txtレポート.TabIndex = mudt項目Data(lngWork).mintIndex
							txtレポート.TabStop = mudt項目Data(lngWork).mintTabStop
							txtレポート.Tag = mudt項目Data(lngWork).mintTag
							gobjSyohn.mbln有効(11) = True
							mbln有効(lngWork) = True
							If (mudt項目Data(lngWork).mintIndex > mintLastFieldOfMain) Then
								mintLastFieldOfMain = mudt項目Data(lngWork).mintIndex
							End If
						End If
					End If
				Case 29 '仕入先1
					lbl仕入先.Visible = False
					txt仕入先1.Visible = False
					' The first supplier uses the named column C_仕入先1. The second and third
					' suppliers, items 40 and 47, use literal columns 41 and 46.
					gobjSyohn.mbln有効(C_仕入先1) = False
					mbln有効(lngWork) = False
					If (mudt項目Data(lngWork).mintLevel > 0) Then
						If (mudt項目Data(lngWork).mintLevel >= gintIni端末Level Or mudt項目Data(lngWork).mintLevel >= gintIni担当Level) Then
							lbl仕入先.Visible = True
							txt仕入先1.Visible = True
							''ADD 2007.06.20
							lbl仕入先.Text = mudt項目Data(lngWork).mstrName.Trim
							lbl仕入先.Top = mudt項目Data(lngWork).mintLine - 22
							txt仕入先1.Top = mudt項目Data(lngWork).mintLine
							lbl仕入先.Left = mudt項目Data(lngWork).mintPos1
							txt仕入先1.Left = mudt項目Data(lngWork).mintPos2

							' The _0 companion gets the same tab index, tab stop and tag as the
							' main box, but its visibility is not changed here. With equal
							' TabIndex values the two are ordered by z-order. Items 31 to 53
							' handle their _0 companions the same way.
							txt仕入先1_0.TabIndex = mudt項目Data(lngWork).mintIndex ''ADD 2010.03.03
							txt仕入先1_0.TabStop = mudt項目Data(lngWork).mintTabStop ''ADD 2010.03.03
							txt仕入先1_0.Tag = mudt項目Data(lngWork).mintTag ''ADD 2010.03.03

							txt仕入先1.TabIndex = mudt項目Data(lngWork).mintIndex
							txt仕入先1.TabStop = mudt項目Data(lngWork).mintTabStop
							txt仕入先1.Tag = mudt項目Data(lngWork).mintTag
							gobjSyohn.mbln有効(C_仕入先1) = True
							mbln有効(lngWork) = True


							If (mudt項目Data(lngWork).mintIndex > mintLastFieldOfMain) Then
								mintLastFieldOfMain = mudt項目Data(lngWork).mintIndex
							End If

						End If
					End If

				' Items 30, 41 and 48 change only this screen's flag and write no gobjSyohn
				' column.
				Case 30 '仕入先名1
					'ADD 2007.06.20
					'UPDATE 仕入先１のコメントを有効化
					lbl仕入先名.Visible = False
					' Item 30 uses the same stacked layout as item 29. With both set to mintLine
					' 120, both captions go to Top 98 and both boxes to 120, side by side when
					' their mintPos values differ.
					txt仕入先名1.Visible = False
					mbln有効(lngWork) = False
					If (mudt項目Data(lngWork).mintLevel > 0) Then
						If (mudt項目Data(lngWork).mintLevel >= gintIni端末Level Or mudt項目Data(lngWork).mintLevel >= gintIni担当Level) Then
							lbl仕入先名.Visible = True
							txt仕入先名1.Visible = True
							lbl仕入先名.Text = mudt項目Data(lngWork).mstrName.Trim
							lbl仕入先名.Top = mudt項目Data(lngWork).mintLine - 22

							txt仕入先名1.Top = mudt項目Data(lngWork).mintLine
							lbl仕入先名.Left = mudt項目Data(lngWork).mintPos1
							txt仕入先名1.Left = mudt項目Data(lngWork).mintPos2
							txt仕入先名1.TabIndex = mudt項目Data(lngWork).mintIndex
							txt仕入先名1.TabStop = mudt項目Data(lngWork).mintTabStop
							txt仕入先名1.Tag = mudt項目Data(lngWork).mintTag
							mbln有効(lngWork) = True

							If (mudt項目Data(lngWork).mintIndex > mintLastFieldOfMain) Then
								mintLastFieldOfMain = mudt項目Data(lngWork).mintIndex
							End If

						End If
					End If
				' gobjEoscd.mbln有効(5) is also written by items 42 and 49, which run later and each
				' clear it first. Its final value therefore follows the highest of these item
				' numbers within mintMax_項目.
				Case 31 '仕入単品CD1
					lbl仕入単品CD.Visible = False
					txt仕入単品CD1.Visible = False
					' Items 31, 42 and 49 share gobjEoscd.mbln有効(5), and each clears it before
					' testing its own level. A hidden item 49 therefore ends with the flag False
					' even when items 31 and 42 are both visible.
					gobjEoscd.mbln有効(5) = False
					mbln有効(lngWork) = False
					If (mudt項目Data(lngWork).mintLevel > 0) Then
						If (mudt項目Data(lngWork).mintLevel >= gintIni端末Level Or mudt項目Data(lngWork).mintLevel >= gintIni担当Level) Then
							lbl仕入単品CD.Visible = True
							txt仕入単品CD1.Visible = True
							lbl仕入単品CD.Text = mudt項目Data(lngWork).mstrName.Trim
							lbl仕入単品CD.Top = mudt項目Data(lngWork).mintLine - 22

							txt仕入単品CD1.Top = mudt項目Data(lngWork).mintLine
							lbl仕入単品CD.Left = mudt項目Data(lngWork).mintPos1
							txt仕入単品CD1.Left = mudt項目Data(lngWork).mintPos2
							txt仕入単品CD1.TabIndex = mudt項目Data(lngWork).mintIndex
							txt仕入単品CD1.TabStop = mudt項目Data(lngWork).mintTabStop
							txt仕入単品CD1.Tag = mudt項目Data(lngWork).mintTag

							txt仕入単品CD1_0.TabIndex = mudt項目Data(lngWork).mintIndex ''ADD 2010.03.03
							txt仕入単品CD1_0.TabStop = mudt項目Data(lngWork).mintTabStop ''ADD 2010.03.03
							txt仕入単品CD1_0.Tag = mudt項目Data(lngWork).mintTag ''ADD 2010.03.03


							gobjEoscd.mbln有効(5) = True
							mbln有効(lngWork) = True

							If (mudt項目Data(lngWork).mintIndex > mintLastFieldOfMain) Then
								mintLastFieldOfMain = mudt項目Data(lngWork).mintIndex
							End If

						End If
					End If
				' Price rows use a taller layout: caption at mintLine, first box 50 pixels below,
				' second box 72 below (50 plus one 22-pixel box height). With mintLine 300 they
				' land at 300, 350 and 372. Both boxes share column mintPos2.
				Case 32 '税込売単価1
					lbl税込売単価.Visible = False
					txt税込売単価1.Visible = False
					txt税込売単価1_2.Visible = False
					gobjSyohn.mbln有効(C_税込売単価1) = False
					mbln有効(lngWork) = False
					If (mudt項目Data(lngWork).mintLevel > 0) Then
						If (mudt項目Data(lngWork).mintLevel >= gintIni端末Level Or mudt項目Data(lngWork).mintLevel >= gintIni担当Level) Then
							lbl税込売単価.Visible = True
							txt税込売単価1.Visible = True
							txt税込売単価1_2.Visible = True
							lbl税込売単価.Text = mudt項目Data(lngWork).mstrName.Trim
							lbl税込売単価.Top = mudt項目Data(lngWork).mintLine
							txt税込売単価1.Top = mudt項目Data(lngWork).mintLine + 50
							txt税込売単価1_2.Top = mudt項目Data(lngWork).mintLine + 50 + 22
							lbl税込売単価.Left = mudt項目Data(lngWork).mintPos1
							txt税込売単価1.Left = mudt項目Data(lngWork).mintPos2
							txt税込売単価1_2.Left = mudt項目Data(lngWork).mintPos2
							' Only the first box takes tab order and tag from settings.
							' txt税込売単価1_2 keeps whatever tab settings it had from the designer.
							txt税込売単価1.TabIndex = mudt項目Data(lngWork).mintIndex
							txt税込売単価1.TabStop = mudt項目Data(lngWork).mintTabStop
							txt税込売単価1.Tag = mudt項目Data(lngWork).mintTag
							gobjSyohn.mbln有効(C_税込売単価1) = True

							' The _0 companion shares tab index, tab stop and tag with txt税込売単価1,
							' not with txt税込売単価1_2. Within this item, only those two boxes carry
							' settings-driven tab values.
							txt税込売単価1_0.TabIndex = mudt項目Data(lngWork).mintIndex
							txt税込売単価1_0.TabStop = mudt項目Data(lngWork).mintTabStop
							txt税込売単価1_0.Tag = mudt項目Data(lngWork).mintTag

							mbln有効(lngWork) = True
							If (mudt項目Data(lngWork).mintIndex > mintLastFieldOfMain) Then
								mintLastFieldOfMain = mudt項目Data(lngWork).mintIndex
							End If
						End If
					End If
				Case 33 '税抜売単価1
					' Item 33 uses the same caption-above, two-box layout as item 32. With
					' mintLine 300 and mintPos2 180, both boxes sit at Left 180, at Top 350 and
					' 372.
					lbl税抜売単価.Visible = False
					txt税抜売単価1.Visible = False
					txt税抜売単価1_2.Visible = False
					gobjSyohn.mbln有効(C_税抜売単価1) = False
					mbln有効(lngWork) = False
					If (mudt項目Data(lngWork).mintLevel > 0) Then
						If (mudt項目Data(lngWork).mintLevel >= gintIni端末Level Or mudt項目Data(lngWork).mintLevel >= gintIni担当Level) Then
							lbl税抜売単価.Visible = True
							txt税抜売単価1.Visible = True
							txt税抜売単価1_2.Visible = True
							lbl税抜売単価.Text = mudt項目Data(lngWork).mstrName.Trim
							lbl税抜売単価.Top = mudt項目Data(lngWork).mintLine
							txt税抜売単価1.Top = mudt項目Data(lngWork).mintLine + 50
							txt税抜売単価1_2.Top = mudt項目Data(lngWork).mintLine + 50 + 22
							lbl税抜売単価.Left = mudt項目Data(lngWork).mintPos1
							txt税抜売単価1.Left = mudt項目Data(lngWork).mintPos2
							txt税抜売単価1_2.Left = mudt項目Data(lngWork).mintPos2
							' As with item 32, txt税抜売単価1_2 is shown and positioned but keeps its
							' designer tab settings. Only the first box and its _0 companion
							' follow mintIndex.
							txt税抜売単価1.TabIndex = mudt項目Data(lngWork).mintIndex
							txt税抜売単価1.TabStop = mudt項目Data(lngWork).mintTabStop
							txt税抜売単価1.Tag = mudt項目Data(lngWork).mintTag

							txt税抜売単価1_0.TabIndex = mudt項目Data(lngWork).mintIndex
							txt税抜売単価1_0.TabStop = mudt項目Data(lngWork).mintTabStop
							txt税抜売単価1_0.Tag = mudt項目Data(lngWork).mintTag


							gobjSyohn.mbln有効(C_税抜売単価1) = True
							mbln有効(lngWork) = True
							If (mudt項目Data(lngWork).mintIndex > mintLastFieldOfMain) Then
								mintLastFieldOfMain = mudt項目Data(lngWork).mintIndex
							End If
						End If
					End If
				Case 34 '税込原単価1
					' Items 34 and 35 are the cost counterparts of items 32 and 33, with one box
					' instead of two. With mintLine 300, the caption stays at 300 and the box goes
					' to 350.
					lbl税込原単価.Visible = False
					txt税込原単価1.Visible = False
					gobjSyohn.mbln有効(C_税込原単価1) = False
					mbln有効(lngWork) = False
					If (mudt項目Data(lngWork).mintLevel > 0) Then
						If (mudt項目Data(lngWork).mintLevel >= gintIni端末Level Or mudt項目Data(lngWork).mintLevel >= gintIni担当Level) Then
							lbl税込原単価.Visible = True
							txt税込原単価1.Visible = True
							lbl税込原単価.Text = mudt項目Data(lngWork).mstrName.Trim
							lbl税込原単価.Top = mudt項目Data(lngWork).mintLine
							' The cost rows have a single box, placed 50 pixels below the caption.
							txt税込原単価1.Top = mudt項目Data(lngWork).mintLine + 50
							lbl税込原単価.Left = mudt項目Data(lngWork).mintPos1
							txt税込原単価1.Left = mudt項目Data(lngWork).mintPos2
							txt税込原単価1.TabIndex = mudt項目Data(lngWork).mintIndex
							txt税込原単価1.TabStop = mudt項目Data(lngWork).mintTabStop
							txt税込原単価1.Tag = mudt項目Data(lngWork).mintTag

							txt税込原単価1_0.TabIndex = mudt項目Data(lngWork).mintIndex
							txt税込原単価1_0.TabStop = mudt項目Data(lngWork).mintTabStop
							txt税込原単価1_0.Tag = mudt項目Data(lngWork).mintTag


							gobjSyohn.mbln有効(C_税込原単価1) = True
							mbln有効(lngWork) = True
							If (mudt項目Data(lngWork).mintIndex > mintLastFieldOfMain) Then
								mintLastFieldOfMain = mudt項目Data(lngWork).mintIndex
							End If
						End If
					End If
				Case 35 '税抜原単価1
					lbl税抜原単価.Visible = False
					txt税抜原単価1.Visible = False
					gobjSyohn.mbln有効(C_税抜原単価1) = False
					mbln有効(lngWork) = False
					If (mudt項目Data(lngWork).mintLevel > 0) Then
						If (mudt項目Data(lngWork).mintLevel >= gintIni端末Level Or mudt項目Data(lngWork).mintLevel >= gintIni担当Level) Then
							lbl税抜原単価.Visible = True
							txt税抜原単価1.Visible = True
							lbl税抜原単価.Text = mudt項目Data(lngWork).mstrName.Trim
							lbl税抜原単価.Top = mudt項目Data(lngWork).mintLine
							txt税抜原単価1.Top = mudt項目Data(lngWork).mintLine + 50
							lbl税抜原単価.Left = mudt項目Data(lngWork).mintPos1
							txt税抜原単価1.Left = mudt項目Data(lngWork).mintPos2
							txt税抜原単価1.TabIndex = mudt項目Data(lngWork).mintIndex
							txt税抜原単価1.TabStop = mudt項目Data(lngWork).mintTabStop
							txt税抜原単価1.Tag = mudt項目Data(lngWork).mintTag

							txt税抜原単価1_0.TabIndex = mudt項目Data(lngWork).mintIndex
							txt税抜原単価1_0.TabStop = mudt項目Data(lngWork).mintTabStop
							txt税抜原単価1_0.Tag = mudt項目Data(lngWork).mintTag

							gobjSyohn.mbln有効(C_税抜原単価1) = True
							mbln有効(lngWork) = True
							If (mudt項目Data(lngWork).mintIndex > mintLastFieldOfMain) Then
								mintLastFieldOfMain = mudt項目Data(lngWork).mintIndex
							End If
						End If
					End If
				Case 36 '税込特売価
					lbl特売価格.Visible = False
					txt税込特売価.Visible = False
					' Items 36 to 39 write gobjSyohn columns 37 to 40 in order. Their boxes sit on
					' mintLine itself, not offset below a caption as in items 32 to 35.
					gobjSyohn.mbln有効(37) = False
					mbln有効(lngWork) = False
					If (mudt項目Data(lngWork).mintLevel > 0) Then
						If (mudt項目Data(lngWork).mintLevel >= gintIni端末Level Or mudt項目Data(lngWork).mintLevel >= gintIni担当Level) Then
							' The special-price caption shares mintLine with its box, placed side
							' by side at mintPos1 and mintPos2. Its text is trimmed, so mstrName
							' must not be Nothing.
							lbl特売価格.Text = mudt項目Data(lngWork).mstrName.Trim
							lbl特売価格.Top = mudt項目Data(lngWork).mintLine
							txt税込特売価.Top = mudt項目Data(lngWork).mintLine
							lbl特売価格.Left = mudt項目Data(lngWork).mintPos1
							txt税込特売価.Left = mudt項目Data(lngWork).mintPos2
							txt税込特売価.TabIndex = mudt項目Data(lngWork).mintIndex
							txt税込特売価.TabStop = mudt項目Data(lngWork).mintTabStop
							txt税込特売価.Tag = mudt項目Data(lngWork).mintTag

							txt税込特売価_0.TabIndex = mudt項目Data(lngWork).mintIndex
							txt税込特売価_0.TabStop = mudt項目Data(lngWork).mintTabStop
							txt税込特売価_0.Tag = mudt項目Data(lngWork).mintTag

							gobjSyohn.mbln有効(37) = True
							mbln有効(lngWork) = True
							If (mudt項目Data(lngWork).mintIndex > mintLastFieldOfMain) Then
								mintLastFieldOfMain = mudt項目Data(lngWork).mintIndex
							End If
						End If
					End If
				Case 37 '税抜特売価
					txt税抜特売価.Visible = False
					' Item 37 has no caption of its own in this method. Only its box is
					' positioned, at mintPos2 on mintLine, so mintPos1 and mintPos3 are not read.
					gobjSyohn.mbln有効(38) = False
					mbln有効(lngWork) = False
					If (mudt項目Data(lngWork).mintLevel > 0) Then
						If (mudt項目Data(lngWork).mintLevel >= gintIni端末Level Or mudt項目Data(lngWork).mintLevel >= gintIni担当Level) Then
							txt税抜特売価.Top = mudt項目Data(lngWork).mintLine
							txt税抜特売価.Left = mudt項目Data(lngWork).mintPos2
							txt税抜特売価.TabIndex = mudt項目Data(lngWork).mintIndex
							txt税抜特売価.TabStop = mudt項目Data(lngWork).mintTabStop
							txt税抜特売価.Tag = mudt項目Data(lngWork).mintTag

							txt税抜特売価_0.TabIndex = mudt項目Data(lngWork).mintIndex
							txt税抜特売価_0.TabStop = mudt項目Data(lngWork).mintTabStop
							txt税抜特売価_0.Tag = mudt項目Data(lngWork).mintTag

							gobjSyohn.mbln有効(38) = True
							mbln有効(lngWork) = True
							If (mudt項目Data(lngWork).mintIndex > mintLastFieldOfMain) Then
								mintLastFieldOfMain = mudt項目Data(lngWork).mintIndex
							End If
						End If
					End If
				Case 38 '税込特原価
					txt税込特原価.Visible = False
					gobjSyohn.mbln有効(39) = False
					mbln有効(lngWork) = False
					If (mudt項目Data(lngWork).mintLevel > 0) Then
						If (mudt項目Data(lngWork).mintLevel >= gintIni端末Level Or mudt項目Data(lngWork).mintLevel >= gintIni担当Level) Then
							txt税込特原価.Top = mudt項目Data(lngWork).mintLine
							txt税込特原価.Left = mudt項目Data(lngWork).mintPos2
							' The _0 companion below gets the same tab index as the main box, so
							' the two sit at the same place in the tab order, ordered between
							' themselves by z-order.
							txt税込特原価.TabIndex = mudt項目Data(lngWork).mintIndex
							txt税込特原価.TabStop = mudt項目Data(lngWork).mintTabStop
							txt税込特原価.Tag = mudt項目Data(lngWork).mintTag

							txt税込特原価_0.TabIndex = mudt項目Data(lngWork).mintIndex
							txt税込特原価_0.TabStop = mudt項目Data(lngWork).mintTabStop
							txt税込特原価_0.Tag = mudt項目Data(lngWork).mintTag

							gobjSyohn.mbln有効(39) = True
							mbln有効(lngWork) = True
							If (mudt項目Data(lngWork).mintIndex > mintLastFieldOfMain) Then
								mintLastFieldOfMain = mudt項目Data(lngWork).mintIndex
							End If
						End If
					End If
				Case 39 '税抜特原価
					txt税抜特原価.Visible = False
					gobjSyohn.mbln有効(40) = False
					mbln有効(lngWork) = False
					If (mudt項目Data(lngWork).mintLevel > 0) Then
						If (mudt項目Data(lngWork).mintLevel >= gintIni端末Level Or mudt項目Data(lngWork).mintLevel >= gintIni担当Level) Then
							txt税抜特原価.Top = mudt項目Data(lngWork).mintLine
							txt税抜特原価.Left = mudt項目Data(lngWork).mintPos2
							txt税抜特原価.TabIndex = mudt項目Data(lngWork).mintIndex
							txt税抜特原価.TabStop = mudt項目Data(lngWork).mintTabStop
							txt税抜特原価.Tag = mudt項目Data(lngWork).mintTag

							txt税抜特原価_0.TabIndex = mudt項目Data(lngWork).mintIndex
							txt税抜特原価_0.TabStop = mudt項目Data(lngWork).mintTabStop
							txt税抜特原価_0.Tag = mudt項目Data(lngWork).mintTag

							gobjSyohn.mbln有効(40) = True
							mbln有効(lngWork) = True
							If (mudt項目Data(lngWork).mintIndex > mintLastFieldOfMain) Then
								mintLastFieldOfMain = mudt項目Data(lngWork).mintIndex
							End If
						End If
					End If
				' Items 40 to 53 set no Top or Left, so their boxes stay where the designer placed
				' them. Only visibility, tab order, tag and flags come from settings, and no
				' caption is touched.
				Case 40 '仕入先2
					txt仕入先2.Visible = False
					' Item 40 writes literal gobjSyohn column 41. Item 41, the name beside it,
					' writes no gobjSyohn column at all.
					gobjSyohn.mbln有効(41) = False
					mbln有効(lngWork) = False
					If (mudt項目Data(lngWork).mintLevel > 0) Then
						If (mudt項目Data(lngWork).mintLevel >= gintIni端末Level Or mudt項目Data(lngWork).mintLevel >= gintIni担当Level) Then
							txt仕入先2.Visible = True
							txt仕入先2.TabIndex = mudt項目Data(lngWork).mintIndex
							txt仕入先2.TabStop = mudt項目Data(lngWork).mintTabStop
							txt仕入先2.Tag = mudt項目Data(lngWork).mintTag

							txt仕入先2_0.TabIndex = mudt項目Data(lngWork).mintIndex
							txt仕入先2_0.TabStop = mudt項目Data(lngWork).mintTabStop
							txt仕入先2_0.Tag = mudt項目Data(lngWork).mintTag

							gobjSyohn.mbln有効(41) = True
							mbln有効(lngWork) = True
							If (mudt項目Data(lngWork).mintIndex > mintLastFieldOfMain) Then
								mintLastFieldOfMain = mudt項目Data(lngWork).mintIndex
							End If
						End If
					End If
				Case 41 '仕入先名2
					txt仕入先名2.Visible = False
					mbln有効(lngWork) = False
					If (mudt項目Data(lngWork).mintLevel > 0) Then
						If (mudt項目Data(lngWork).mintLevel >= gintIni端末Level Or mudt項目Data(lngWork).mintLevel >= gintIni担当Level) Then
							txt仕入先名2.Visible = True
							' The tab index comes from item 41's settings while the position stays
							' the designer's. Moving the box in the designer therefore does not
							' change its place in the tab order; only mintIndex does.
							txt仕入先名2.TabIndex = mudt項目Data(lngWork).mintIndex
							txt仕入先名2.TabStop = mudt項目Data(lngWork).mintTabStop
							txt仕入先名2.Tag = mudt項目Data(lngWork).mintTag

							mbln有効(lngWork) = True
							If (mudt項目Data(lngWork).mintIndex > mintLastFieldOfMain) Then
								mintLastFieldOfMain = mudt項目Data(lngWork).mintIndex
							End If
						End If
					End If
				' Clears and may re-raise the gobjEoscd flag shared with items 31 and 49; see the
				' note at item 31.
				Case 42 '仕入単品CD2
					txt仕入単品CD2.Visible = False
					gobjEoscd.mbln有効(5) = False
					mbln有効(lngWork) = False
					If (mudt項目Data(lngWork).mintLevel > 0) Then
						If (mudt項目Data(lngWork).mintLevel >= gintIni端末Level Or mudt項目Data(lngWork).mintLevel >= gintIni担当Level) Then
							txt仕入単品CD2.Visible = True
							txt仕入単品CD2.TabIndex = mudt項目Data(lngWork).mintIndex
							txt仕入単品CD2.TabStop = mudt項目Data(lngWork).mintTabStop
							txt仕入単品CD2.Tag = mudt項目Data(lngWork).mintTag

							txt仕入単品CD2_0.TabIndex = mudt項目Data(lngWork).mintIndex
							txt仕入単品CD2_0.TabStop = mudt項目Data(lngWork).mintTabStop
							txt仕入単品CD2_0.Tag = mudt項目Data(lngWork).mintTag

							gobjEoscd.mbln有効(5) = True
							mbln有効(lngWork) = True
							If (mudt項目Data(lngWork).mintIndex > mintLastFieldOfMain) Then
								mintLastFieldOfMain = mudt項目Data(lngWork).mintIndex
							End If
						End If
					End If
				Case 43 '税込売単価2
					txt税込売単価2.Visible = False
					' Unlike items 32 and 33, items 43 and 44 have a single box plus its _0
					' companion, with no second _2 box to show.
					gobjSyohn.mbln有効(C_税込売単価2) = False
					mbln有効(lngWork) = False
					If (mudt項目Data(lngWork).mintLevel > 0) Then
						If (mudt項目Data(lngWork).mintLevel >= gintIni端末Level Or mudt項目Data(lngWork).mintLevel >= gintIni担当Level) Then
							txt税込売単価2.Visible = True
							txt税込売単価2.TabIndex = mudt項目Data(lngWork).mintIndex
							txt税込売単価2.TabStop = mudt項目Data(lngWork).mintTabStop
							txt税込売単価2.Tag = mudt項目Data(lngWork).mintTag
							txt税込売単価2_0.TabIndex = mudt項目Data(lngWork).mintIndex
							txt税込売単価2_0.TabStop = mudt項目Data(lngWork).mintTabStop
							txt税込売単価2_0.Tag = mudt項目Data(lngWork).mintTag
							gobjSyohn.mbln有効(C_税込売単価2) = True
							mbln有効(lngWork) = True
							If (mudt項目Data(lngWork).mintIndex > mintLastFieldOfMain) Then
								mintLastFieldOfMain = mudt項目Data(lngWork).mintIndex
							End If
						End If
					End If
				Case 44 '税抜売単価2
					txt税抜売単価2.Visible = False
					gobjSyohn.mbln有効(C_税抜売単価2) = False
					mbln有効(lngWork) = False
					If (mudt項目Data(lngWork).mintLevel > 0) Then
						If (mudt項目Data(lngWork).mintLevel >= gintIni端末Level Or mudt項目Data(lngWork).mintLevel >= gintIni担当Level) Then
							txt税抜売単価2.Visible = True
							txt税抜売単価2.TabIndex = mudt項目Data(lngWork).mintIndex
							txt税抜売単価2.TabStop = mudt項目Data(lngWork).mintTabStop
							txt税抜売単価2.Tag = mudt項目Data(lngWork).mintTag
							txt税抜売単価2_0.TabIndex = mudt項目Data(lngWork).mintIndex
							txt税抜売単価2_0.TabStop = mudt項目Data(lngWork).mintTabStop
							txt税抜売単価2_0.Tag = mudt項目Data(lngWork).mintTag
							gobjSyohn.mbln有効(C_税抜売単価2) = True
							mbln有効(lngWork) = True
							If (mudt項目Data(lngWork).mintIndex > mintLastFieldOfMain) Then
								mintLastFieldOfMain = mudt項目Data(lngWork).mintIndex
							End If
						End If
					End If
				Case 45 '税込原単価2
					txt税込原単価2.Visible = False
					gobjSyohn.mbln有効(C_税込原単価2) = False
					mbln有効(lngWork) = False
					If (mudt項目Data(lngWork).mintLevel > 0) Then
						If (mudt項目Data(lngWork).mintLevel >= gintIni端末Level Or mudt項目Data(lngWork).mintLevel >= gintIni担当Level) Then
							txt税込原単価2.Visible = True
							txt税込原単価2.TabIndex = mudt項目Data(lngWork).mintIndex
							txt税込原単価2.TabStop = mudt項目Data(lngWork).mintTabStop
							txt税込原単価2.Tag = mudt項目Data(lngWork).mintTag
							txt税込原単価2_0.TabIndex = mudt項目Data(lngWork).mintIndex
							txt税込原単価2_0.TabStop = mudt項目Data(lngWork).mintTabStop
							txt税込原単価2_0.Tag = mudt項目Data(lngWork).mintTag
							gobjSyohn.mbln有効(C_税込原単価2) = True
							mbln有効(lngWork) = True
							If (mudt項目Data(lngWork).mintIndex > mintLastFieldOfMain) Then
								mintLastFieldOfMain = mudt項目Data(lngWork).mintIndex
							End If
						End If
					End If
				Case 46 '税抜原単価2
					txt税抜原単価2.Visible = False
					gobjSyohn.mbln有効(C_税抜原単価2) = False
					mbln有効(lngWork) = False
					If (mudt項目Data(lngWork).mintLevel > 0) Then
						If (mudt項目Data(lngWork).mintLevel >= gintIni端末Level Or mudt項目Data(lngWork).mintLevel >= gintIni担当Level) Then
							txt税抜原単価2.Visible = True
							txt税抜原単価2.TabIndex = mudt項目Data(lngWork).mintIndex
							txt税抜原単価2.TabStop = mudt項目Data(lngWork).mintTabStop
							txt税抜原単価2.Tag = mudt項目Data(lngWork).mintTag
							txt税抜原単価2_0.TabIndex = mudt項目Data(lngWork).mintIndex
							txt税抜原単価2_0.TabStop = mudt項目Data(lngWork).mintTabStop
							txt税抜原単価2_0.Tag = mudt項目Data(lngWork).mintTag
							gobjSyohn.mbln有効(C_税抜原単価2) = True
							mbln有効(lngWork) = True
							If (mudt項目Data(lngWork).mintIndex > mintLastFieldOfMain) Then
								mintLastFieldOfMain = mudt項目Data(lngWork).mintIndex
							End If
						End If
					End If
				Case 47 '仕入先3
					txt仕入先3.Visible = False
					' Item 47 writes literal column 46, which no other case writes, so the third
					' supplier decides it alone.
					gobjSyohn.mbln有効(46) = False
					mbln有効(lngWork) = False
					If (mudt項目Data(lngWork).mintLevel > 0) Then
						If (mudt項目Data(lngWork).mintLevel >= gintIni端末Level Or mudt項目Data(lngWork).mintLevel >= gintIni担当Level) Then
							txt仕入先3.Visible = True
							txt仕入先3.TabIndex = mudt項目Data(lngWork).mintIndex
							txt仕入先3.TabStop = mudt項目Data(lngWork).mintTabStop
							txt仕入先3.Tag = mudt項目Data(lngWork).mintTag
							txt仕入先3_0.TabIndex = mudt項目Data(lngWork).mintIndex
							txt仕入先3_0.TabStop = mudt項目Data(lngWork).mintTabStop
							txt仕入先3_0.Tag = mudt項目Data(lngWork).mintTag
							gobjSyohn.mbln有効(46) = True
							mbln有効(lngWork) = True
							If (mudt項目Data(lngWork).mintIndex > mintLastFieldOfMain) Then
								mintLastFieldOfMain = mudt項目Data(lngWork).mintIndex
							End If
						End If
					End If
				Case 48 '仕入先名3
					txt仕入先名3.Visible = False
					mbln有効(lngWork) = False
					If (mudt項目Data(lngWork).mintLevel > 0) Then
						If (mudt項目Data(lngWork).mintLevel >= gintIni端末Level Or mudt項目Data(lngWork).mintLevel >= gintIni担当Level) Then
							txt仕入先名3.Visible = True
							txt仕入先名3.TabIndex = mudt項目Data(lngWork).mintIndex
							txt仕入先名3.TabStop = mudt項目Data(lngWork).mintTabStop
							txt仕入先名3.Tag = mudt項目Data(lngWork).mintTag
							mbln有効(lngWork) = True
							If (mudt項目Data(lngWork).mintIndex > mintLastFieldOfMain) Then
								mintLastFieldOfMain = mudt項目Data(lngWork).mintIndex
							End If
						End If
					End If
				Case 49 '仕入単品CD3
					txt仕入単品CD3.Visible = False
					' Item 49 is the last of the three writers of gobjEoscd.mbln有効(5) when
					' mintMax_項目 reaches 49. The visibility of the third supply code alone then
					' decides that flag.
					gobjEoscd.mbln有効(5) = False
					mbln有効(lngWork) = False
					If (mudt項目Data(lngWork).mintLevel > 0) Then
						If (mudt項目Data(lngWork).mintLevel >= gintIni端末Level Or mudt項目Data(lngWork).mintLevel >= gintIni担当Level) Then
							txt仕入単品CD3.Visible = True
							txt仕入単品CD3.TabIndex = mudt項目Data(lngWork).mintIndex
							txt仕入単品CD3.TabStop = mudt項目Data(lngWork).mintTabStop
							txt仕入単品CD3.Tag = mudt項目Data(lngWork).mintTag
							txt仕入単品CD3_0.TabIndex = mudt項目Data(lngWork).mintIndex
							txt仕入単品CD3_0.TabStop = mudt項目Data(lngWork).mintTabStop
							txt仕入単品CD3_0.Tag = mudt項目Data(lngWork).mintTag
							gobjEoscd.mbln有効(5) = True
							mbln有効(lngWork) = True
							If (mudt項目Data(lngWork).mintIndex > mintLastFieldOfMain) Then
								mintLastFieldOfMain = mudt項目Data(lngWork).mintIndex
							End If
						End If
					End If
				Case 50 '税込売単価3
					txt税込売単価3.Visible = False
					' Item 50 writes literal column 50, which no other case writes. Items 51 to 53
					' use named columns instead.
					gobjSyohn.mbln有効(50) = False
					mbln有効(lngWork) = False
					If (mudt項目Data(lngWork).mintLevel > 0) Then
						If (mudt項目Data(lngWork).mintLevel >= gintIni端末Level Or mudt項目Data(lngWork).mintLevel >= gintIni担当Level) Then
							txt税込売単価3.Visible = True
							txt税込売単価3.TabIndex = mudt項目Data(lngWork).mintIndex
							txt税込売単価3.TabStop = mudt項目Data(lngWork).mintTabStop
							txt税込売単価3.Tag = mudt項目Data(lngWork).mintTag
							txt税込売単価3_0.TabIndex = mudt項目Data(lngWork).mintIndex
							txt税込売単価3_0.TabStop = mudt項目Data(lngWork).mintTabStop
							txt税込売単価3_0.Tag = mudt項目Data(lngWork).mintTag
							gobjSyohn.mbln有効(50) = True
							mbln有効(lngWork) = True
							If (mudt項目Data(lngWork).mintIndex > mintLastFieldOfMain) Then
								mintLastFieldOfMain = mudt項目Data(lngWork).mintIndex
							End If
						End If
					End If
				' Item 86 writes the same gobjSyohn column later and clears it first, so when item
				' 86 is within mintMax_項目 its result is the one that remains.
				Case 51 '税抜売単価3
					txt税抜売単価3.Visible = False
					gobjSyohn.mbln有効(C_税抜売単価3) = False
					mbln有効(lngWork) = False
					If (mudt項目Data(lngWork).mintLevel > 0) Then
						If (mudt項目Data(lngWork).mintLevel >= gintIni端末Level Or mudt項目Data(lngWork).mintLevel >= gintIni担当Level) Then
							txt税抜売単価3.Visible = True
							txt税抜売単価3.TabIndex = mudt項目Data(lngWork).mintIndex
							txt税抜売単価3.TabStop = mudt項目Data(lngWork).mintTabStop
							txt税抜売単価3.Tag = mudt項目Data(lngWork).mintTag
							txt税抜売単価3_0.TabIndex = mudt項目Data(lngWork).mintIndex
							txt税抜売単価3_0.TabStop = mudt項目Data(lngWork).mintTabStop
							txt税抜売単価3_0.Tag = mudt項目Data(lngWork).mintTag
							gobjSyohn.mbln有効(C_税抜売単価3) = True
							mbln有効(lngWork) = True
							If (mudt項目Data(lngWork).mintIndex > mintLastFieldOfMain) Then
								mintLastFieldOfMain = mudt項目Data(lngWork).mintIndex
							End If
						End If
					End If
				' The same applies with item 87 for this column.
				Case 52 '税込原単価3
					txt税込原単価3.Visible = False
					gobjSyohn.mbln有効(C_税込原単価3) = False
					mbln有効(lngWork) = False
					If (mudt項目Data(lngWork).mintLevel > 0) Then
						If (mudt項目Data(lngWork).mintLevel >= gintIni端末Level Or mudt項目Data(lngWork).mintLevel >= gintIni担当Level) Then
							txt税込原単価3.Visible = True
							txt税込原単価3.TabIndex = mudt項目Data(lngWork).mintIndex
							txt税込原単価3.TabStop = mudt項目Data(lngWork).mintTabStop
							txt税込原単価3.Tag = mudt項目Data(lngWork).mintTag
							txt税込原単価3_0.TabIndex = mudt項目Data(lngWork).mintIndex
							txt税込原単価3_0.TabStop = mudt項目Data(lngWork).mintTabStop
							txt税込原単価3_0.Tag = mudt項目Data(lngWork).mintTag
							gobjSyohn.mbln有効(C_税込原単価3) = True
							mbln有効(lngWork) = True
							If (mudt項目Data(lngWork).mintIndex > mintLastFieldOfMain) Then
								mintLastFieldOfMain = mudt項目Data(lngWork).mintIndex
							End If
						End If
					End If
				' The same applies with item 88 for this column.
				Case 53 '税抜原単価3
					txt税抜原単価3.Visible = False
					gobjSyohn.mbln有効(C_税抜原単価3) = False
					mbln有効(lngWork) = False
					If (mudt項目Data(lngWork).mintLevel > 0) Then
						If (mudt項目Data(lngWork).mintLevel >= gintIni端末Level Or mudt項目Data(lngWork).mintLevel >= gintIni担当Level) Then
							txt税抜原単価3.Visible = True
							txt税抜原単価3.TabIndex = mudt項目Data(lngWork).mintIndex
							txt税抜原単価3.TabStop = mudt項目Data(lngWork).mintTabStop
							txt税抜原単価3.Tag = mudt項目Data(lngWork).mintTag
							txt税抜原単価3_0.TabIndex = mudt項目Data(lngWork).mintIndex
							txt税抜原単価3_0.TabStop = mudt項目Data(lngWork).mintTabStop
							txt税抜原単価3_0.Tag = mudt項目Data(lngWork).mintTag
							gobjSyohn.mbln有効(C_税抜原単価3) = True
							mbln有効(lngWork) = True
							If (mudt項目Data(lngWork).mintIndex > mintLastFieldOfMain) Then
								mintLastFieldOfMain = mudt項目Data(lngWork).mintIndex
							End If
						End If
					End If
				' Items 54 to 61 feed mintLastFieldOfHatyu rather than the main group. Items 54
				' and 55 change only this screen's flag.
				Case 54 '商品名発注
					lbl商品名発注.Visible = False
					txt商品名発注.Visible = False
					mbln有効(lngWork) = False
					If (mudt項目Data(lngWork).mintLevel > 0) Then
						If (mudt項目Data(lngWork).mintLevel >= gintIni端末Level Or mudt項目Data(lngWork).mintLevel >= gintIni担当Level) Then
							lbl商品名発注.Visible = True
							txt商品名発注.Visible = True
							lbl商品名発注.Text = mudt項目Data(lngWork).mstrName
							lbl商品名発注.Top = mudt項目Data(lngWork).mintLine
							txt商品名発注.Top = mudt項目Data(lngWork).mintLine
							lbl商品名発注.Left = mudt項目Data(lngWork).mintPos1
							txt商品名発注.Left = mudt項目Data(lngWork).mintPos2
							txt商品名発注.TabIndex = mudt項目Data(lngWork).mintIndex
							txt商品名発注.TabStop = mudt項目Data(lngWork).mintTabStop
							txt商品名発注.Tag = mudt項目Data(lngWork).mintTag
							mbln有効(lngWork) = True
							' mintLastFieldOfHatyu starts at 0 on each call. With items 54 to 61
							' all hidden it ends at 0; with visible items at tab indexes 3 and 9
							' it ends at 9.
							If (mudt項目Data(lngWork).mintIndex > mintLastFieldOfHatyu) Then
								mintLastFieldOfHatyu = mudt項目Data(lngWork).mintIndex
							End If
						End If
					End If
				Case 55 '部門名発注
					lbl部門名発注.Visible = False
					txt部門名発注.Visible = False
					mbln有効(lngWork) = False
					If (mudt項目Data(lngWork).mintLevel > 0) Then
						If (mudt項目Data(lngWork).mintLevel >= gintIni端末Level Or mudt項目Data(lngWork).mintLevel >= gintIni担当Level) Then
							lbl部門名発注.Visible = True
							txt部門名発注.Visible = True
							lbl部門名発注.Text = mudt項目Data(lngWork).mstrName
							lbl部門名発注.Top = mudt項目Data(lngWork).mintLine
							txt部門名発注.Top = mudt項目Data(lngWork).mintLine
							lbl部門名発注.Left = mudt項目Data(lngWork).mintPos1
							txt部門名発注.Left = mudt項目Data(lngWork).mintPos2
							txt部門名発注.TabIndex = mudt項目Data(lngWork).mintIndex
							txt部門名発注.TabStop = mudt項目Data(lngWork).mintTabStop
							txt部門名発注.Tag = mudt項目Data(lngWork).mintTag
							mbln有効(lngWork) = True
							If (mudt項目Data(lngWork).mintIndex > mintLastFieldOfHatyu) Then
								mintLastFieldOfHatyu = mudt項目Data(lngWork).mintIndex
							End If
						End If
					End If
				Case 56 '発注区分
					lbl発注区分.Visible = False
					txt発注区分.Visible = False
					lbl発注区分コメント.Visible = False

					' The gobjSyohn_h flags 4 to 9 used by items 56 to 61 are not reset by the
					' clearing loops at the top. Each of these cases clears its own flag before
					' the permission check, which is what keeps a hidden item's flag False.
					gobjSyohn_h.mbln有効(4) = False
					mbln有効(lngWork) = False
					If (mudt項目Data(lngWork).mintLevel > 0) Then
						If (mudt項目Data(lngWork).mintLevel >= gintIni端末Level Or mudt項目Data(lngWork).mintLevel >= gintIni担当Level) Then
							lbl発注区分.Visible = True
							txt発注区分.Visible = True
							lbl発注区分コメント.Visible = True
							lbl発注区分.Text = mudt項目Data(lngWork).mstrName
							lbl発注区分.Top = mudt項目Data(lngWork).mintLine
							txt発注区分.Top = mudt項目Data(lngWork).mintLine
							lbl発注区分コメント.Top = mudt項目Data(lngWork).mintLine
							lbl発注区分.Left = mudt項目Data(lngWork).mintPos1
							txt発注区分.Left = mudt項目Data(lngWork).mintPos2
							lbl発注区分コメント.Left = mudt項目Data(lngWork).mintPos3

							' Only txt発注区分 takes tab settings. The comment label beside it is a
							' label, which does not take focus, so it needs none.
							txt発注区分.TabIndex = mudt項目Data(lngWork).mintIndex
							txt発注区分.TabStop = mudt項目Data(lngWork).mintTabStop
							txt発注区分.Tag = mudt項目Data(lngWork).mintTag

							gobjSyohn_h.mbln有効(4) = True
							mbln有効(lngWork) = True

							If (mudt項目Data(lngWork).mintIndex > mintLastFieldOfHatyu) Then
								mintLastFieldOfHatyu = mudt項目Data(lngWork).mintIndex
							End If

						End If
					End If
				Case 57 '発注点
					lbl発注点.Visible = False
					txt発注点.Visible = False
					' Items 56 to 61 write gobjSyohn_h columns 4 to 9: the item number minus 52.
					' Item 57 maps to column 5.
					gobjSyohn_h.mbln有効(5) = False
					mbln有効(lngWork) = False
					If (mudt項目Data(lngWork).mintLevel > 0) Then
						If (mudt項目Data(lngWork).mintLevel >= gintIni端末Level Or mudt項目Data(lngWork).mintLevel >= gintIni担当Level) Then
							lbl発注点.Visible = True
							txt発注点.Visible = True
							lbl発注点.Text = mudt項目Data(lngWork).mstrName
							lbl発注点.Top = mudt項目Data(lngWork).mintLine
							txt発注点.Top = mudt項目Data(lngWork).mintLine
							lbl発注点.Left = mudt項目Data(lngWork).mintPos1
							txt発注点.Left = mudt項目Data(lngWork).mintPos2
							txt発注点.TabIndex = mudt項目Data(lngWork).mintIndex
							txt発注点.TabStop = mudt項目Data(lngWork).mintTabStop
							txt発注点.Tag = mudt項目Data(lngWork).mintTag
							gobjSyohn_h.mbln有効(5) = True
							mbln有効(lngWork) = True
							If (mudt項目Data(lngWork).mintIndex > mintLastFieldOfHatyu) Then
								mintLastFieldOfHatyu = mudt項目Data(lngWork).mintIndex
							End If
						End If
					End If
				Case 58 '発注単位数
					lbl発注単位数.Visible = False
					txt発注単位数.Visible = False
					gobjSyohn_h.mbln有効(6) = False
					mbln有効(lngWork) = False
					If (mudt項目Data(lngWork).mintLevel > 0) Then
						If (mudt項目Data(lngWork).mintLevel >= gintIni端末Level Or mudt項目Data(lngWork).mintLevel >= gintIni担当Level) Then
							lbl発注単位数.Visible = True
							txt発注単位数.Visible = True
							lbl発注単位数.Text = mudt項目Data(lngWork).mstrName
							lbl発注単位数.Top = mudt項目Data(lngWork).mintLine
							txt発注単位数.Top = mudt項目Data(lngWork).mintLine
							lbl発注単位数.Left = mudt項目Data(lngWork).mintPos1
							txt発注単位数.Left = mudt項目Data(lngWork).mintPos2
							txt発注単位数.TabIndex = mudt項目Data(lngWork).mintIndex
							txt発注単位数.TabStop = mudt項目Data(lngWork).mintTabStop
							txt発注単位数.Tag = mudt項目Data(lngWork).mintTag
							gobjSyohn_h.mbln有効(6) = True
							mbln有効(lngWork) = True
							If (mudt項目Data(lngWork).mintIndex > mintLastFieldOfHatyu) Then
								mintLastFieldOfHatyu = mudt項目Data(lngWork).mintIndex
							End If
						End If
					End If
				Case 59 '適正在庫
					lbl適正在庫.Visible = False
					txt適正在庫.Visible = False
					gobjSyohn_h.mbln有効(7) = False
					mbln有効(lngWork) = False
					If (mudt項目Data(lngWork).mintLevel > 0) Then
						If (mudt項目Data(lngWork).mintLevel >= gintIni端末Level Or mudt項目Data(lngWork).mintLevel >= gintIni担当Level) Then
							lbl適正在庫.Visible = True
							txt適正在庫.Visible = True
							lbl適正在庫.Text = mudt項目Data(lngWork).mstrName
							lbl適正在庫.Top = mudt項目Data(lngWork).mintLine
							txt適正在庫.Top = mudt項目Data(lngWork).mintLine
							lbl適正在庫.Left = mudt項目Data(lngWork).mintPos1
							txt適正在庫.Left = mudt項目Data(lngWork).mintPos2
							txt適正在庫.TabIndex = mudt項目Data(lngWork).mintIndex
							txt適正在庫.TabStop = mudt項目Data(lngWork).mintTabStop
							txt適正在庫.Tag = mudt項目Data(lngWork).mintTag
							gobjSyohn_h.mbln有効(7) = True
							mbln有効(lngWork) = True
							If (mudt項目Data(lngWork).mintIndex > mintLastFieldOfHatyu) Then
								mintLastFieldOfHatyu = mudt項目Data(lngWork).mintIndex
							End If
						End If
					End If
				Case 60 '発注停止日
					lbl発注停止日.Visible = False
					txt発注停止日.Visible = False
					gobjSyohn_h.mbln有効(8) = False
					mbln有効(lngWork) = False
					If (mudt項目Data(lngWork).mintLevel > 0) Then
						If (mudt項目Data(lngWork).mintLevel >= gintIni端末Level Or mudt項目Data(lngWork).mintLevel >= gintIni担当Level) Then
							lbl発注停止日.Visible = True
							txt発注停止日.Visible = True
							lbl発注停止日.Text = mudt項目Data(lngWork).mstrName
							lbl発注停止日.Top = mudt項目Data(lngWork).mintLine
							txt発注停止日.Top = mudt項目Data(lngWork).mintLine
							lbl発注停止日.Left = mudt項目Data(lngWork).mintPos1
							txt発注停止日.Left = mudt項目Data(lngWork).mintPos2
							txt発注停止日.TabIndex = mudt項目Data(lngWork).mintIndex
							txt発注停止日.TabStop = mudt項目Data(lngWork).mintTabStop
							txt発注停止日.Tag = mudt項目Data(lngWork).mintTag
							gobjSyohn_h.mbln有効(8) = True
							mbln有効(lngWork) = True
							If (mudt項目Data(lngWork).mintIndex > mintLastFieldOfHatyu) Then
								mintLastFieldOfHatyu = mudt項目Data(lngWork).mintIndex
							End If
						End If
					End If
				Case 61 '前回発注日
					lbl前回発注日.Visible = False
					txt前回発注日.Visible = False
					gobjSyohn_h.mbln有効(9) = False
					mbln有効(lngWork) = False
					If (mudt項目Data(lngWork).mintLevel > 0) Then
						If (mudt項目Data(lngWork).mintLevel >= gintIni端末Level Or mudt項目Data(lngWork).mintLevel >= gintIni担当Level) Then
							lbl前回発注日.Visible = True
							txt前回発注日.Visible = True
							lbl前回発注日.Text = mudt項目Data(lngWork).mstrName
							lbl前回発注日.Top = mudt項目Data(lngWork).mintLine
							txt前回発注日.Top = mudt項目Data(lngWork).mintLine
							lbl前回発注日.Left = mudt項目Data(lngWork).mintPos1
							txt前回発注日.Left = mudt項目Data(lngWork).mintPos2
							txt前回発注日.TabIndex = mudt項目Data(lngWork).mintIndex
							txt前回発注日.TabStop = mudt項目Data(lngWork).mintTabStop
							txt前回発注日.Tag = mudt項目Data(lngWork).mintTag
							gobjSyohn_h.mbln有効(9) = True
							mbln有効(lngWork) = True
							If (mudt項目Data(lngWork).mintIndex > mintLastFieldOfHatyu) Then
								mintLastFieldOfHatyu = mudt項目Data(lngWork).mintIndex
							End If
						End If
					End If
				' Items 62 to 66 feed mintLastFieldOfSetmf and set no Top or Left, so their layout
				' is the designer's. They change only this screen's flag.
				Case 62 '商品名セット物
					lbl商品名セット物.Visible = False
					txt商品名セット物.Visible = False
					mbln有効(lngWork) = False
					If (mudt項目Data(lngWork).mintLevel > 0) Then
						If (mudt項目Data(lngWork).mintLevel >= gintIni端末Level Or mudt項目Data(lngWork).mintLevel >= gintIni担当Level) Then
							lbl商品名セット物.Visible = True
							txt商品名セット物.Visible = True
							' The caption text is set even though no position is. The label the
							' designer placed shows the configured name, and a blank mstrName
							' leaves it empty.
							lbl商品名セット物.Text = mudt項目Data(lngWork).mstrName
							txt商品名セット物.TabIndex = mudt項目Data(lngWork).mintIndex
							txt商品名セット物.TabStop = mudt項目Data(lngWork).mintTabStop
							txt商品名セット物.Tag = mudt項目Data(lngWork).mintTag
							mbln有効(lngWork) = True
							If (mudt項目Data(lngWork).mintIndex > mintLastFieldOfSetmf) Then
								mintLastFieldOfSetmf = mudt項目Data(lngWork).mintIndex
							End If
						End If
					End If
				Case 63 '部門名セット物
					lbl部門名セット物.Visible = False
					txt部門名セット物.Visible = False
					mbln有効(lngWork) = False
					If (mudt項目Data(lngWork).mintLevel > 0) Then
						If (mudt項目Data(lngWork).mintLevel >= gintIni端末Level Or mudt項目Data(lngWork).mintLevel >= gintIni担当Level) Then
							lbl部門名セット物.Visible = True
							txt部門名セット物.Visible = True
							lbl部門名セット物.Text = mudt項目Data(lngWork).mstrName
							txt部門名セット物.TabIndex = mudt項目Data(lngWork).mintIndex
							txt部門名セット物.TabStop = mudt項目Data(lngWork).mintTabStop
							txt部門名セット物.Tag = mudt項目Data(lngWork).mintTag
							mbln有効(lngWork) = True
							If (mudt項目Data(lngWork).mintIndex > mintLastFieldOfSetmf) Then
								mintLastFieldOfSetmf = mudt項目Data(lngWork).mintIndex
							End If
						End If
					End If
				Case 64 '数量計
					lbl数量計.Visible = False
					txt数量計.Visible = False
					mbln有効(lngWork) = False
					If (mudt項目Data(lngWork).mintLevel > 0) Then
						If (mudt項目Data(lngWork).mintLevel >= gintIni端末Level Or mudt項目Data(lngWork).mintLevel >= gintIni担当Level) Then
							txt数量計.Visible = True
							txt数量計.TabIndex = mudt項目Data(lngWork).mintIndex
							txt数量計.TabStop = mudt項目Data(lngWork).mintTabStop
							txt数量計.Tag = mudt項目Data(lngWork).mintTag
							mbln有効(lngWork) = True
							If (mudt項目Data(lngWork).mintIndex > mintLastFieldOfSetmf) Then
								mintLastFieldOfSetmf = mudt項目Data(lngWork).mintIndex
							End If
						End If
					End If
				Case 65 '原価計
					lbl原価計.Visible = False
					txt原価計.Visible = False
					mbln有効(lngWork) = False
					If (mudt項目Data(lngWork).mintLevel > 0) Then
						If (mudt項目Data(lngWork).mintLevel >= gintIni端末Level Or mudt項目Data(lngWork).mintLevel >= gintIni担当Level) Then
							txt原価計.Visible = True
							txt原価計.TabIndex = mudt項目Data(lngWork).mintIndex
							txt原価計.TabStop = mudt項目Data(lngWork).mintTabStop
							txt原価計.Tag = mudt項目Data(lngWork).mintTag
							mbln有効(lngWork) = True
							If (mudt項目Data(lngWork).mintIndex > mintLastFieldOfSetmf) Then
								mintLastFieldOfSetmf = mudt項目Data(lngWork).mintIndex
							End If
						End If
					End If
				Case 66 '売価計
					lbl売価計.Visible = False
					txt売価計.Visible = False
					mbln有効(lngWork) = False
					If (mudt項目Data(lngWork).mintLevel > 0) Then
						If (mudt項目Data(lngWork).mintLevel >= gintIni端末Level Or mudt項目Data(lngWork).mintLevel >= gintIni担当Level) Then
							txt売価計.Visible = True
							txt売価計.TabIndex = mudt項目Data(lngWork).mintIndex
							txt売価計.TabStop = mudt項目Data(lngWork).mintTabStop
							txt売価計.Tag = mudt項目Data(lngWork).mintTag
							mbln有効(lngWork) = True
							' Items 62 to 66 are the only items that raise mintLastFieldOfSetmf.
							' With visible items at tab indexes 2, 4 and 6 it ends at 6, and with
							' none visible it stays 0.
							If (mudt項目Data(lngWork).mintIndex > mintLastFieldOfSetmf) Then
								mintLastFieldOfSetmf = mudt項目Data(lngWork).mintIndex
							End If
						End If
					End If
				' Items 67 to 90, 92, 93, 96 and 124 feed mintLastFieldOfEtc. Items 91 and 94 feed
				' the main group even though they sit among these numbers.
				Case 67 '商品名その他
					lbl商品名その他.Visible = False
					txt商品名その他.Visible = False
					mbln有効(lngWork) = False
					If (mudt項目Data(lngWork).mintLevel > 0) Then
						If (mudt項目Data(lngWork).mintLevel >= gintIni端末Level Or mudt項目Data(lngWork).mintLevel >= gintIni担当Level) Then
							lbl商品名その他.Visible = True
							txt商品名その他.Visible = True
							lbl商品名その他.Text = mudt項目Data(lngWork).mstrName
							lbl商品名その他.Top = mudt項目Data(lngWork).mintLine
							txt商品名その他.Top = mudt項目Data(lngWork).mintLine
							lbl商品名その他.Left = mudt項目Data(lngWork).mintPos1
							txt商品名その他.Left = mudt項目Data(lngWork).mintPos2
							txt商品名その他.TabIndex = mudt項目Data(lngWork).mintIndex
							txt商品名その他.TabStop = mudt項目Data(lngWork).mintTabStop
							txt商品名その他.Tag = mudt項目Data(lngWork).mintTag
							mbln有効(lngWork) = True
							' mintLastFieldOfEtc is a running maximum like the others. With items
							' 67 and 124 visible at tab indexes 80 and 95, it is 95 once item 124
							' runs near the end of the loop.
							If (mudt項目Data(lngWork).mintIndex > mintLastFieldOfEtc) Then
								mintLastFieldOfEtc = mudt項目Data(lngWork).mintIndex
							End If
						End If
					End If
				Case 68 '部門名その他
					lbl部門名その他.Visible = False
					txt部門名その他.Visible = False
					mbln有効(lngWork) = False
					If (mudt項目Data(lngWork).mintLevel > 0) Then
						If (mudt項目Data(lngWork).mintLevel >= gintIni端末Level Or mudt項目Data(lngWork).mintLevel >= gintIni担当Level) Then
							lbl部門名その他.Visible = True
							txt部門名その他.Visible = True
							lbl部門名その他.Text = mudt項目Data(lngWork).mstrName
							lbl部門名その他.Top = mudt項目Data(lngWork).mintLine
							txt部門名その他.Top = mudt項目Data(lngWork).mintLine
							lbl部門名その他.Left = mudt項目Data(lngWork).mintPos1
							txt部門名その他.Left = mudt項目Data(lngWork).mintPos2
							txt部門名その他.TabIndex = mudt項目Data(lngWork).mintIndex
							txt部門名その他.TabStop = mudt項目Data(lngWork).mintTabStop
							txt部門名その他.Tag = mudt項目Data(lngWork).mintTag
							mbln有効(lngWork) = True
							If (mudt項目Data(lngWork).mintIndex > mintLastFieldOfEtc) Then
								mintLastFieldOfEtc = mudt項目Data(lngWork).mintIndex
							End If
						End If
					End If
				Case 69 '品番
					lbl品番.Visible = False
					txt品番.Visible = False
					' Items 69 to 71 write gobjSyohn columns 12 to 14, and items 72 to 74 write
					' columns 57 to 59. Items 72 to 74 also have a name label in the third column.
					gobjSyohn.mbln有効(12) = False
					mbln有効(lngWork) = False
					If (mudt項目Data(lngWork).mintLevel > 0) Then
						If (mudt項目Data(lngWork).mintLevel >= gintIni端末Level Or mudt項目Data(lngWork).mintLevel >= gintIni担当Level) Then
							lbl品番.Visible = True
							txt品番.Visible = True
							lbl品番.Text = mudt項目Data(lngWork).mstrName
							lbl品番.Top = mudt項目Data(lngWork).mintLine
							txt品番.Top = mudt項目Data(lngWork).mintLine
							lbl品番.Left = mudt項目Data(lngWork).mintPos1
							txt品番.Left = mudt項目Data(lngWork).mintPos2
							txt品番.TabIndex = mudt項目Data(lngWork).mintIndex
							txt品番.TabStop = mudt項目Data(lngWork).mintTabStop
							txt品番.Tag = mudt項目Data(lngWork).mintTag
							gobjSyohn.mbln有効(12) = True
							mbln有効(lngWork) = True
							If (mudt項目Data(lngWork).mintIndex > mintLastFieldOfEtc) Then
								mintLastFieldOfEtc = mudt項目Data(lngWork).mintIndex
							End If
						End If
					End If
				Case 70 'カラー
					lblカラー.Visible = False
					txtカラー.Visible = False
					gobjSyohn.mbln有効(13) = False
					mbln有効(lngWork) = False
					If (mudt項目Data(lngWork).mintLevel > 0) Then
						If (mudt項目Data(lngWork).mintLevel >= gintIni端末Level Or mudt項目Data(lngWork).mintLevel >= gintIni担当Level) Then
							lblカラー.Visible = True
							txtカラー.Visible = True
							lblカラー.Text = mudt項目Data(lngWork).mstrName
							lblカラー.Top = mudt項目Data(lngWork).mintLine
							txtカラー.Top = mudt項目Data(lngWork).mintLine
							lblカラー.Left = mudt項目Data(lngWork).mintPos1
							txtカラー.Left = mudt項目Data(lngWork).mintPos2
							txtカラー.TabIndex = mudt項目Data(lngWork).mintIndex
							txtカラー.TabStop = mudt項目Data(lngWork).mintTabStop
							txtカラー.Tag = mudt項目Data(lngWork).mintTag
							gobjSyohn.mbln有効(13) = True
							mbln有効(lngWork) = True
							If (mudt項目Data(lngWork).mintIndex > mintLastFieldOfEtc) Then
								mintLastFieldOfEtc = mudt項目Data(lngWork).mintIndex
							End If
						End If
					End If
				Case 71 'サイズ
					lblサイズ.Visible = False
					txtサイズ.Visible = False
					gobjSyohn.mbln有効(14) = False
					mbln有効(lngWork) = False
					If (mudt項目Data(lngWork).mintLevel > 0) Then
						If (mudt項目Data(lngWork).mintLevel >= gintIni端末Level Or mudt項目Data(lngWork).mintLevel >= gintIni担当Level) Then
							lblサイズ.Visible = True
							txtサイズ.Visible = True
							lblサイズ.Text = mudt項目Data(lngWork).mstrName
							lblサイズ.Top = mudt項目Data(lngWork).mintLine
							txtサイズ.Top = mudt項目Data(lngWork).mintLine
							lblサイズ.Left = mudt項目Data(lngWork).mintPos1
							txtサイズ.Left = mudt項目Data(lngWork).mintPos2
							txtサイズ.TabIndex = mudt項目Data(lngWork).mintIndex
							txtサイズ.TabStop = mudt項目Data(lngWork).mintTabStop
							txtサイズ.Tag = mudt項目Data(lngWork).mintTag
							gobjSyohn.mbln有効(14) = True
							mbln有効(lngWork) = True
							If (mudt項目Data(lngWork).mintIndex > mintLastFieldOfEtc) Then
								mintLastFieldOfEtc = mudt項目Data(lngWork).mintIndex
							End If
						End If
					End If
				Case 72 'カラー番号
					lblカラー番号.Visible = False
					txtカラー番号.Visible = False
					lblカラー名.Visible = False
					gobjSyohn.mbln有効(57) = False
					mbln有効(lngWork) = False
					If (mudt項目Data(lngWork).mintLevel > 0) Then
						If (mudt項目Data(lngWork).mintLevel >= gintIni端末Level Or mudt項目Data(lngWork).mintLevel >= gintIni担当Level) Then
							lblカラー番号.Visible = True
							txtカラー番号.Visible = True
							lblカラー名.Visible = True
							lblカラー番号.Text = mudt項目Data(lngWork).mstrName
							lblカラー番号.Top = mudt項目Data(lngWork).mintLine
							txtカラー番号.Top = mudt項目Data(lngWork).mintLine
							lblカラー名.Top = mudt項目Data(lngWork).mintLine
							lblカラー番号.Left = mudt項目Data(lngWork).mintPos1
							txtカラー番号.Left = mudt項目Data(lngWork).mintPos2
							lblカラー名.Left = mudt項目Data(lngWork).mintPos3
							txtカラー番号.TabIndex = mudt項目Data(lngWork).mintIndex
							txtカラー番号.TabStop = mudt項目Data(lngWork).mintTabStop
							txtカラー番号.Tag = mudt項目Data(lngWork).mintTag
							gobjSyohn.mbln有効(57) = True
							mbln有効(lngWork) = True
							If (mudt項目Data(lngWork).mintIndex > mintLastFieldOfEtc) Then
								mintLastFieldOfEtc = mudt項目Data(lngWork).mintIndex
							End If
						End If
					End If
				Case 73 'サイズ番号
					lblサイズ番号.Visible = False
					txtサイズ番号.Visible = False
					lblサイズ名.Visible = False
					gobjSyohn.mbln有効(58) = False
					mbln有効(lngWork) = False
					If (mudt項目Data(lngWork).mintLevel > 0) Then
						If (mudt項目Data(lngWork).mintLevel >= gintIni端末Level Or mudt項目Data(lngWork).mintLevel >= gintIni担当Level) Then
							lblサイズ番号.Visible = True
							txtサイズ番号.Visible = True
							lblサイズ名.Visible = True
							lblサイズ番号.Text = mudt項目Data(lngWork).mstrName
							lblサイズ番号.Top = mudt項目Data(lngWork).mintLine
							txtサイズ番号.Top = mudt項目Data(lngWork).mintLine
							lblサイズ名.Top = mudt項目Data(lngWork).mintLine
							lblサイズ番号.Left = mudt項目Data(lngWork).mintPos1
							txtサイズ番号.Left = mudt項目Data(lngWork).mintPos2
							lblサイズ名.Left = mudt項目Data(lngWork).mintPos3
							txtサイズ番号.TabIndex = mudt項目Data(lngWork).mintIndex
							txtサイズ番号.TabStop = mudt項目Data(lngWork).mintTabStop
							txtサイズ番号.Tag = mudt項目Data(lngWork).mintTag
							gobjSyohn.mbln有効(58) = True
							mbln有効(lngWork) = True
							If (mudt項目Data(lngWork).mintIndex > mintLastFieldOfEtc) Then
								mintLastFieldOfEtc = mudt項目Data(lngWork).mintIndex
							End If
						End If
					End If
				Case 74 '季節番号
					lbl季節番号.Visible = False
					txt季節番号.Visible = False
					lbl季節名.Visible = False
					gobjSyohn.mbln有効(59) = False
					mbln有効(lngWork) = False
					If (mudt項目Data(lngWork).mintLevel > 0) Then
						If (mudt項目Data(lngWork).mintLevel >= gintIni端末Level Or mudt項目Data(lngWork).mintLevel >= gintIni担当Level) Then
							lbl季節番号.Visible = True
							txt季節番号.Visible = True
							lbl季節名.Visible = True
							lbl季節番号.Text = mudt項目Data(lngWork).mstrName
							lbl季節番号.Top = mudt項目Data(lngWork).mintLine
							txt季節番号.Top = mudt項目Data(lngWork).mintLine
							lbl季節名.Top = mudt項目Data(lngWork).mintLine
							lbl季節番号.Left = mudt項目Data(lngWork).mintPos1
							txt季節番号.Left = mudt項目Data(lngWork).mintPos2
							lbl季節名.Left = mudt項目Data(lngWork).mintPos3
							txt季節番号.TabIndex = mudt項目Data(lngWork).mintIndex
							txt季節番号.TabStop = mudt項目Data(lngWork).mintTabStop
							txt季節番号.Tag = mudt項目Data(lngWork).mintTag
							gobjSyohn.mbln有効(59) = True
							mbln有効(lngWork) = True
							If (mudt項目Data(lngWork).mintIndex > mintLastFieldOfEtc) Then
								mintLastFieldOfEtc = mudt項目Data(lngWork).mintIndex
							End If
						End If
					End If
				Case 75 '原価
					lbl原価.Visible = False
					txt原価.Visible = False
					' Items 75 and 76 write gobjSyohn columns 60 and 61. Those columns are cleared
					' here before the gblnIsDispGenkaPres test, so they end False whenever that
					' gate is closed.
					gobjSyohn.mbln有効(60) = False
					mbln有効(lngWork) = False
					If (mudt項目Data(lngWork).mintLevel > 0) Then
						' Items 75 and 76 have an extra gate: gblnIsDispGenkaPres must also be
						' True. AndAlso skips the level comparison when it is False, so both items
						' then stay hidden and their flags stay False whatever their levels.
						If (gblnIsDispGenkaPres AndAlso (mudt項目Data(lngWork).mintLevel >= gintIni端末Level Or mudt項目Data(lngWork).mintLevel >= gintIni担当Level)) Then
							lbl原価.Visible = True
							txt原価.Visible = True
							lbl原価.Top = mudt項目Data(lngWork).mintLine
							txt原価.Top = mudt項目Data(lngWork).mintLine
							lbl原価.Left = mudt項目Data(lngWork).mintPos1
							txt原価.Left = mudt項目Data(lngWork).mintPos2
							txt原価.TabIndex = mudt項目Data(lngWork).mintIndex
							txt原価.TabStop = mudt項目Data(lngWork).mintTabStop
							txt原価.Tag = mudt項目Data(lngWork).mintTag
							gobjSyohn.mbln有効(60) = True
							mbln有効(lngWork) = True
							If (mudt項目Data(lngWork).mintIndex > mintLastFieldOfEtc) Then
								mintLastFieldOfEtc = mudt項目Data(lngWork).mintIndex
							End If
						End If
					End If
				Case 76 'プレス検品金額
					lblプレス検品金額.Visible = False
					txtプレス検品金額.Visible = False
					gobjSyohn.mbln有効(61) = False
					mbln有効(lngWork) = False
					If (mudt項目Data(lngWork).mintLevel > 0) Then
						If (gblnIsDispGenkaPres AndAlso (mudt項目Data(lngWork).mintLevel >= gintIni端末Level Or mudt項目Data(lngWork).mintLevel >= gintIni担当Level)) Then
							lblプレス検品金額.Visible = True
							txtプレス検品金額.Visible = True
							lblプレス検品金額.Text = mudt項目Data(lngWork).mstrName
							lblプレス検品金額.Top = mudt項目Data(lngWork).mintLine
							txtプレス検品金額.Top = mudt項目Data(lngWork).mintLine
							lblプレス検品金額.Left = mudt項目Data(lngWork).mintPos1
							txtプレス検品金額.Left = mudt項目Data(lngWork).mintPos2
							txtプレス検品金額.TabIndex = mudt項目Data(lngWork).mintIndex
							txtプレス検品金額.TabStop = mudt項目Data(lngWork).mintTabStop
							txtプレス検品金額.Tag = mudt項目Data(lngWork).mintTag
							gobjSyohn.mbln有効(61) = True
							mbln有効(lngWork) = True
							If (mudt項目Data(lngWork).mintIndex > mintLastFieldOfEtc) Then
								mintLastFieldOfEtc = mudt項目Data(lngWork).mintIndex
							End If
						End If
					End If
				Case 77 '値引対象１
					lbl値引対象１.Visible = False
					txt値引対象１.Visible = False
					lbl値引対象１コメント.Visible = False
					' Item 77 writes gobjSyohn column 19, which no other case writes. Its comment
					' label is hidden here with the caption and box.
					gobjSyohn.mbln有効(19) = False
					mbln有効(lngWork) = False
					If (mudt項目Data(lngWork).mintLevel > 0) Then
						If (mudt項目Data(lngWork).mintLevel >= gintIni端末Level Or mudt項目Data(lngWork).mintLevel >= gintIni担当Level) Then
							lbl値引対象１.Visible = True
							txt値引対象１.Visible = True
							lbl値引対象１.Text = mudt項目Data(lngWork).mstrName
							lbl値引対象１.Top = mudt項目Data(lngWork).mintLine
							txt値引対象１.Top = mudt項目Data(lngWork).mintLine
							lbl値引対象１.Left = mudt項目Data(lngWork).mintPos1
							txt値引対象１.Left = mudt項目Data(lngWork).mintPos2
							txt値引対象１.TabIndex = mudt項目Data(lngWork).mintIndex
							txt値引対象１.TabStop = mudt項目Data(lngWork).mintTabStop
							txt値引対象１.Tag = mudt項目Data(lngWork).mintTag
							lbl値引対象１コメント.Visible = True
							lbl値引対象１コメント.Top = mudt項目Data(lngWork).mintLine
							' A mintPos3 of 0 means no third column was configured. The legend is
							' then placed 20 pixels right of the box's left edge, so mintPos2 150
							' puts it at 170.
							If mudt項目Data(lngWork).mintPos3 = 0 Then
								lbl値引対象１コメント.Left = mudt項目Data(lngWork).mintPos2 + 20
							Else
								lbl値引対象１コメント.Left = mudt項目Data(lngWork).mintPos3
							End If
							' In Visual Basic a String compared to Nothing with = is treated as
							' empty, so a memo that is empty or only spaces falls back to the
							' built-in legend. mstrMemo2 itself must not be Nothing, since Trim
							' would throw.
							If mudt項目Data(lngWork).mstrMemo2.Trim = Nothing Then
								lbl値引対象１コメント.Text = "0=値引対象 1=値引対象外"
							Else
								' The memo is shown untrimmed, so one with leading spaces keeps
								' them even though the emptiness test above trimmed it.
								lbl値引対象１コメント.Text = mudt項目Data(lngWork).mstrMemo2
							End If
							gobjSyohn.mbln有効(19) = True
							mbln有効(lngWork) = True
							If (mudt項目Data(lngWork).mintIndex > mintLastFieldOfEtc) Then
								mintLastFieldOfEtc = mudt項目Data(lngWork).mintIndex
							End If
						End If
					End If
				' Unlike item 77 there is no fallback. A blank mstrMemo2 leaves the comment label
				' visible but empty, and mintPos3 is used even when it is 0. Literal column 20 is
				' also written by item 20, which runs earlier, so this case decides its final
				' value.
				Case 78 '値引対象２
					lbl値引対象２.Visible = False
					txt値引対象２.Visible = False
					lbl値引対象２コメント.Visible = False

					gobjSyohn.mbln有効(20) = False
					mbln有効(lngWork) = False
					If (mudt項目Data(lngWork).mintLevel > 0) Then
						If (mudt項目Data(lngWork).mintLevel >= gintIni端末Level Or mudt項目Data(lngWork).mintLevel >= gintIni担当Level) Then
							lbl値引対象２.Visible = True
							txt値引対象２.Visible = True
							lbl値引対象２コメント.Visible = True
							lbl値引対象２.Text = mudt項目Data(lngWork).mstrName
							lbl値引対象２.Top = mudt項目Data(lngWork).mintLine
							txt値引対象２.Top = mudt項目Data(lngWork).mintLine
							lbl値引対象２コメント.Top = mudt項目Data(lngWork).mintLine
							lbl値引対象２.Left = mudt項目Data(lngWork).mintPos1
							txt値引対象２.Left = mudt項目Data(lngWork).mintPos2
							lbl値引対象２コメント.Left = mudt項目Data(lngWork).mintPos3
							' mstrMemo2 is assigned as it is. No Trim is called here, so a Nothing
							' memo gives an empty label rather than an exception.
							lbl値引対象２コメント.Text = mudt項目Data(lngWork).mstrMemo2
							txt値引対象２.TabIndex = mudt項目Data(lngWork).mintIndex
							txt値引対象２.TabStop = mudt項目Data(lngWork).mintTabStop
							txt値引対象２.Tag = mudt項目Data(lngWork).mintTag
							gobjSyohn.mbln有効(20) = True
							mbln有効(lngWork) = True
							If (mudt項目Data(lngWork).mintIndex > mintLastFieldOfEtc) Then
								mintLastFieldOfEtc = mudt項目Data(lngWork).mintIndex
							End If
						End If
					End If
				' Literal column 21 is also written by item 21, which runs earlier, so this case
				' decides its final value.
				Case 79 'ポイント倍数
					lblポイント倍数.Visible = False
					txtポイント倍数.Visible = False
					gobjSyohn.mbln有効(21) = False
					mbln有効(lngWork) = False
					If (mudt項目Data(lngWork).mintLevel > 0) Then
						If (mudt項目Data(lngWork).mintLevel >= gintIni端末Level Or mudt項目Data(lngWork).mintLevel >= gintIni担当Level) Then
							lblポイント倍数.Visible = True
							txtポイント倍数.Visible = True
							lblポイント倍数.Text = mudt項目Data(lngWork).mstrName
							lblポイント倍数.Top = mudt項目Data(lngWork).mintLine
							txtポイント倍数.Top = mudt項目Data(lngWork).mintLine
							lblポイント倍数.Left = mudt項目Data(lngWork).mintPos1
							txtポイント倍数.Left = mudt項目Data(lngWork).mintPos2
							txtポイント倍数.TabIndex = mudt項目Data(lngWork).mintIndex
							txtポイント倍数.TabStop = mudt項目Data(lngWork).mintTabStop
							txtポイント倍数.Tag = mudt項目Data(lngWork).mintTag
							gobjSyohn.mbln有効(21) = True
							mbln有効(lngWork) = True
							If (mudt項目Data(lngWork).mintIndex > mintLastFieldOfEtc) Then
								mintLastFieldOfEtc = mudt項目Data(lngWork).mintIndex
							End If
						End If
					End If
				Case 80 '企画コード1
					lbl企画コード1.Visible = False
					txt企画コード1.Visible = False
					' Items 80 to 85 write gobjSyohn columns 62 to 67 in order, one column per
					' planning code, and no other case writes those columns.
					gobjSyohn.mbln有効(62) = False
					mbln有効(lngWork) = False
					If (mudt項目Data(lngWork).mintLevel > 0) Then
						If (mudt項目Data(lngWork).mintLevel >= gintIni端末Level Or mudt項目Data(lngWork).mintLevel >= gintIni担当Level) Then
							lbl企画コード1.Visible = True
							txt企画コード1.Visible = True
							lbl企画コード1.Text = mudt項目Data(lngWork).mstrName
							lbl企画コード1.Top = mudt項目Data(lngWork).mintLine
							txt企画コード1.Top = mudt項目Data(lngWork).mintLine
							lbl企画コード1.Left = mudt項目Data(lngWork).mintPos1
							txt企画コード1.Left = mudt項目Data(lngWork).mintPos2
							txt企画コード1.TabIndex = mudt項目Data(lngWork).mintIndex
							txt企画コード1.TabStop = mudt項目Data(lngWork).mintTabStop
							txt企画コード1.Tag = mudt項目Data(lngWork).mintTag
							gobjSyohn.mbln有効(62) = True
							mbln有効(lngWork) = True
							If (mudt項目Data(lngWork).mintIndex > mintLastFieldOfEtc) Then
								mintLastFieldOfEtc = mudt項目Data(lngWork).mintIndex
							End If
							' The name label is moved to this item's line and third column, but
							' its visibility is not set here. Items 81 to 85 treat their name
							' labels the same way.
							lbl企画コード名1.Top = mudt項目Data(lngWork).mintLine
							lbl企画コード名1.Left = mudt項目Data(lngWork).mintPos3
						End If
					End If

				Case 81 '企画コード2
					lbl企画コード2.Visible = False
					txt企画コード2.Visible = False
					gobjSyohn.mbln有効(63) = False
					mbln有効(lngWork) = False
					If (mudt項目Data(lngWork).mintLevel > 0) Then
						If (mudt項目Data(lngWork).mintLevel >= gintIni端末Level Or mudt項目Data(lngWork).mintLevel >= gintIni担当Level) Then
							lbl企画コード2.Visible = True
							txt企画コード2.Visible = True
							lbl企画コード2.Text = mudt項目Data(lngWork).mstrName
							lbl企画コード2.Top = mudt項目Data(lngWork).mintLine
							txt企画コード2.Top = mudt項目Data(lngWork).mintLine
							lbl企画コード2.Left = mudt項目Data(lngWork).mintPos1
							txt企画コード2.Left = mudt項目Data(lngWork).mintPos2
							txt企画コード2.TabIndex = mudt項目Data(lngWork).mintIndex
							txt企画コード2.TabStop = mudt項目Data(lngWork).mintTabStop
							txt企画コード2.Tag = mudt項目Data(lngWork).mintTag
							gobjSyohn.mbln有効(63) = True
							mbln有効(lngWork) = True
							If (mudt項目Data(lngWork).mintIndex > mintLastFieldOfEtc) Then
								mintLastFieldOfEtc = mudt項目Data(lngWork).mintIndex
							End If
							lbl企画コード名2.Top = mudt項目Data(lngWork).mintLine
							lbl企画コード名2.Left = mudt項目Data(lngWork).mintPos3
						End If
					End If

				Case 82 '企画コード3
					lbl企画コード3.Visible = False
					txt企画コード3.Visible = False
					gobjSyohn.mbln有効(64) = False
					mbln有効(lngWork) = False
					If (mudt項目Data(lngWork).mintLevel > 0) Then
						If (mudt項目Data(lngWork).mintLevel >= gintIni端末Level Or mudt項目Data(lngWork).mintLevel >= gintIni担当Level) Then
							lbl企画コード3.Visible = True
							txt企画コード3.Visible = True
							lbl企画コード3.Text = mudt項目Data(lngWork).mstrName
							lbl企画コード3.Top = mudt項目Data(lngWork).mintLine
							txt企画コード3.Top = mudt項目Data(lngWork).mintLine
							lbl企画コード3.Left = mudt項目Data(lngWork).mintPos1
							txt企画コード3.Left = mudt項目Data(lngWork).mintPos2
							txt企画コード3.TabIndex = mudt項目Data(lngWork).mintIndex
							txt企画コード3.TabStop = mudt項目Data(lngWork).mintTabStop
							txt企画コード3.Tag = mudt項目Data(lngWork).mintTag
							gobjSyohn.mbln有効(64) = True
							mbln有効(lngWork) = True
							If (mudt項目Data(lngWork).mintIndex > mintLastFieldOfEtc) Then
								mintLastFieldOfEtc = mudt項目Data(lngWork).mintIndex
							End If
							lbl企画コード名3.Top = mudt項目Data(lngWork).mintLine
							lbl企画コード名3.Left = mudt項目Data(lngWork).mintPos3
						End If
					End If

				Case 83 '企画コード4
					lbl企画コード4.Visible = False
					txt企画コード4.Visible = False
					gobjSyohn.mbln有効(65) = False
					mbln有効(lngWork) = False
					If (mudt項目Data(lngWork).mintLevel > 0) Then
						If (mudt項目Data(lngWork).mintLevel >= gintIni端末Level Or mudt項目Data(lngWork).mintLevel >= gintIni担当Level) Then
							lbl企画コード4.Visible = True
							txt企画コード4.Visible = True
							lbl企画コード4.Text = mudt項目Data(lngWork).mstrName
							lbl企画コード4.Top = mudt項目Data(lngWork).mintLine
							txt企画コード4.Top = mudt項目Data(lngWork).mintLine
							lbl企画コード4.Left = mudt項目Data(lngWork).mintPos1
							txt企画コード4.Left = mudt項目Data(lngWork).mintPos2
							txt企画コード4.TabIndex = mudt項目Data(lngWork).mintIndex
							txt企画コード4.TabStop = mudt項目Data(lngWork).mintTabStop
							txt企画コード4.Tag = mudt項目Data(lngWork).mintTag
							gobjSyohn.mbln有効(65) = True
							mbln有効(lngWork) = True
							If (mudt項目Data(lngWork).mintIndex > mintLastFieldOfEtc) Then
								mintLastFieldOfEtc = mudt項目Data(lngWork).mintIndex
							End If
							lbl企画コード名4.Top = mudt項目Data(lngWork).mintLine
							lbl企画コード名4.Left = mudt項目Data(lngWork).mintPos3
						End If
					End If

				Case 84 '企画コード5
					lbl企画コード5.Visible = False
					txt企画コード5.Visible = False
					gobjSyohn.mbln有効(66) = False
					mbln有効(lngWork) = False
					If (mudt項目Data(lngWork).mintLevel > 0) Then
						If (mudt項目Data(lngWork).mintLevel >= gintIni端末Level Or mudt項目Data(lngWork).mintLevel >= gintIni担当Level) Then
							lbl企画コード5.Visible = True
							txt企画コード5.Visible = True
							lbl企画コード5.Text = mudt項目Data(lngWork).mstrName
							lbl企画コード5.Top = mudt項目Data(lngWork).mintLine
							txt企画コード5.Top = mudt項目Data(lngWork).mintLine
							lbl企画コード5.Left = mudt項目Data(lngWork).mintPos1
							txt企画コード5.Left = mudt項目Data(lngWork).mintPos2
							txt企画コード5.TabIndex = mudt項目Data(lngWork).mintIndex
							txt企画コード5.TabStop = mudt項目Data(lngWork).mintTabStop
							txt企画コード5.Tag = mudt項目Data(lngWork).mintTag
							gobjSyohn.mbln有効(66) = True
							mbln有効(lngWork) = True
							If (mudt項目Data(lngWork).mintIndex > mintLastFieldOfEtc) Then
								mintLastFieldOfEtc = mudt項目Data(lngWork).mintIndex
							End If

							lbl企画コード名5.Top = mudt項目Data(lngWork).mintLine
							lbl企画コード名5.Left = mudt項目Data(lngWork).mintPos3
						End If
					End If
				Case 85 '企画コード6
					lbl企画コード6.Visible = False
					txt企画コード6.Visible = False
					gobjSyohn.mbln有効(67) = False
					mbln有効(lngWork) = False
					If (mudt項目Data(lngWork).mintLevel > 0) Then
						If (mudt項目Data(lngWork).mintLevel >= gintIni端末Level Or mudt項目Data(lngWork).mintLevel >= gintIni担当Level) Then
							lbl企画コード6.Visible = True
							txt企画コード6.Visible = True
							lbl企画コード6.Text = mudt項目Data(lngWork).mstrName
							lbl企画コード6.Top = mudt項目Data(lngWork).mintLine
							txt企画コード6.Top = mudt項目Data(lngWork).mintLine
							lbl企画コード6.Left = mudt項目Data(lngWork).mintPos1
							txt企画コード6.Left = mudt項目Data(lngWork).mintPos2
							txt企画コード6.TabIndex = mudt項目Data(lngWork).mintIndex
							txt企画コード6.TabStop = mudt項目Data(lngWork).mintTabStop
							txt企画コード6.Tag = mudt項目Data(lngWork).mintTag
							gobjSyohn.mbln有効(67) = True
							mbln有効(lngWork) = True
							If (mudt項目Data(lngWork).mintIndex > mintLastFieldOfEtc) Then
								mintLastFieldOfEtc = mudt項目Data(lngWork).mintIndex
							End If
							lbl企画コード名6.Top = mudt項目Data(lngWork).mintLine
							lbl企画コード名6.Left = mudt項目Data(lngWork).mintPos3
						End If
					End If
				Case 86 '顧客販売単価１
					lbl顧客販売単価１.Visible = False
					txt顧客販売単価1.Visible = False
					' Items 86 to 88 write literal gobjSyohn columns 51 to 53. They have a caption
					' and one box each, with no third-column control.
					gobjSyohn.mbln有効(51) = False
					mbln有効(lngWork) = False
					If (mudt項目Data(lngWork).mintLevel > 0) Then
						If (mudt項目Data(lngWork).mintLevel >= gintIni端末Level Or mudt項目Data(lngWork).mintLevel >= gintIni担当Level) Then
							lbl顧客販売単価１.Visible = True
							txt顧客販売単価1.Visible = True
							lbl顧客販売単価１.Text = mudt項目Data(lngWork).mstrName
							lbl顧客販売単価１.Top = mudt項目Data(lngWork).mintLine
							txt顧客販売単価1.Top = mudt項目Data(lngWork).mintLine
							lbl顧客販売単価１.Left = mudt項目Data(lngWork).mintPos1
							txt顧客販売単価1.Left = mudt項目Data(lngWork).mintPos2
							txt顧客販売単価1.TabIndex = mudt項目Data(lngWork).mintIndex
							txt顧客販売単価1.TabStop = mudt項目Data(lngWork).mintTabStop
							txt顧客販売単価1.Tag = mudt項目Data(lngWork).mintTag
							gobjSyohn.mbln有効(51) = True
							mbln有効(lngWork) = True
							If (mudt項目Data(lngWork).mintIndex > mintLastFieldOfEtc) Then
								mintLastFieldOfEtc = mudt項目Data(lngWork).mintIndex
							End If
						End If
					End If
				Case 87 '顧客販売単価２
					lbl顧客販売単価２.Visible = False
					txt顧客販売単価2.Visible = False
					gobjSyohn.mbln有効(52) = False
					mbln有効(lngWork) = False
					If (mudt項目Data(lngWork).mintLevel > 0) Then
						If (mudt項目Data(lngWork).mintLevel >= gintIni端末Level Or mudt項目Data(lngWork).mintLevel >= gintIni担当Level) Then
							lbl顧客販売単価２.Visible = True
							txt顧客販売単価2.Visible = True
							lbl顧客販売単価２.Text = mudt項目Data(lngWork).mstrName
							lbl顧客販売単価２.Top = mudt項目Data(lngWork).mintLine
							txt顧客販売単価2.Top = mudt項目Data(lngWork).mintLine
							lbl顧客販売単価２.Left = mudt項目Data(lngWork).mintPos1
							txt顧客販売単価2.Left = mudt項目Data(lngWork).mintPos2
							txt顧客販売単価2.TabIndex = mudt項目Data(lngWork).mintIndex
							txt顧客販売単価2.TabStop = mudt項目Data(lngWork).mintTabStop
							txt顧客販売単価2.Tag = mudt項目Data(lngWork).mintTag
							gobjSyohn.mbln有効(52) = True
							mbln有効(lngWork) = True
							If (mudt項目Data(lngWork).mintIndex > mintLastFieldOfEtc) Then
								mintLastFieldOfEtc = mudt項目Data(lngWork).mintIndex
							End If
						End If
					End If
				Case 88 '顧客販売単価３
					lbl顧客販売単価３.Visible = False
					txt顧客販売単価3.Visible = False
					gobjSyohn.mbln有効(53) = False
					mbln有効(lngWork) = False
					If (mudt項目Data(lngWork).mintLevel > 0) Then
						If (mudt項目Data(lngWork).mintLevel >= gintIni端末Level Or mudt項目Data(lngWork).mintLevel >= gintIni担当Level) Then
							lbl顧客販売単価３.Visible = True
							txt顧客販売単価3.Visible = True
							lbl顧客販売単価３.Text = mudt項目Data(lngWork).mstrName
							lbl顧客販売単価３.Top = mudt項目Data(lngWork).mintLine
							txt顧客販売単価3.Top = mudt項目Data(lngWork).mintLine
							lbl顧客販売単価３.Left = mudt項目Data(lngWork).mintPos1
							txt顧客販売単価3.Left = mudt項目Data(lngWork).mintPos2
							txt顧客販売単価3.TabIndex = mudt項目Data(lngWork).mintIndex
							txt顧客販売単価3.TabStop = mudt項目Data(lngWork).mintTabStop
							txt顧客販売単価3.Tag = mudt項目Data(lngWork).mintTag
							gobjSyohn.mbln有効(53) = True
							mbln有効(lngWork) = True
							If (mudt項目Data(lngWork).mintIndex > mintLastFieldOfEtc) Then
								mintLastFieldOfEtc = mudt項目Data(lngWork).mintIndex
							End If
						End If
					End If
				Case 89 '品番区分1
					lbl品番区分1.Visible = False
					txt品番区分1.Visible = False
					lbl品番区分名1.Visible = False
					' Items 89 and 90 write gobjSyohn columns 68 and 69. Each shows a name label
					' at mintPos3 on the same line as its box.
					gobjSyohn.mbln有効(68) = False
					mbln有効(lngWork) = False
					If (mudt項目Data(lngWork).mintLevel > 0) Then
						If (mudt項目Data(lngWork).mintLevel >= gintIni端末Level Or mudt項目Data(lngWork).mintLevel >= gintIni担当Level) Then
							lbl品番区分1.Visible = True
							txt品番区分1.Visible = True
							lbl品番区分名1.Visible = True
							lbl品番区分1.Text = mudt項目Data(lngWork).mstrName
							lbl品番区分1.Top = mudt項目Data(lngWork).mintLine
							txt品番区分1.Top = mudt項目Data(lngWork).mintLine
							lbl品番区分名1.Top = mudt項目Data(lngWork).mintLine
							lbl品番区分1.Left = mudt項目Data(lngWork).mintPos1
							txt品番区分1.Left = mudt項目Data(lngWork).mintPos2
							lbl品番区分名1.Left = mudt項目Data(lngWork).mintPos3
							txt品番区分1.TabIndex = mudt項目Data(lngWork).mintIndex
							txt品番区分1.TabStop = mudt項目Data(lngWork).mintTabStop
							txt品番区分1.Tag = mudt項目Data(lngWork).mintTag
							gobjSyohn.mbln有効(68) = True
							mbln有効(lngWork) = True
							If (mudt項目Data(lngWork).mintIndex > mintLastFieldOfEtc) Then
								mintLastFieldOfEtc = mudt項目Data(lngWork).mintIndex
							End If
						End If
					End If
				Case 90 '品番区分2
					lbl品番区分2.Visible = False
					txt品番区分2.Visible = False
					lbl品番区分名２.Visible = False
					gobjSyohn.mbln有効(69) = False
					mbln有効(lngWork) = False
					If (mudt項目Data(lngWork).mintLevel > 0) Then
						If (mudt項目Data(lngWork).mintLevel >= gintIni端末Level Or mudt項目Data(lngWork).mintLevel >= gintIni担当Level) Then
							lbl品番区分2.Visible = True
							txt品番区分2.Visible = True
							lbl品番区分名２.Visible = True
							lbl品番区分2.Text = mudt項目Data(lngWork).mstrName
							lbl品番区分2.Top = mudt項目Data(lngWork).mintLine
							txt品番区分2.Top = mudt項目Data(lngWork).mintLine
							lbl品番区分名２.Top = mudt項目Data(lngWork).mintLine
							lbl品番区分2.Left = mudt項目Data(lngWork).mintPos1
							txt品番区分2.Left = mudt項目Data(lngWork).mintPos2
							lbl品番区分名２.Left = mudt項目Data(lngWork).mintPos3
							txt品番区分2.TabIndex = mudt項目Data(lngWork).mintIndex
							txt品番区分2.TabStop = mudt項目Data(lngWork).mintTabStop
							txt品番区分2.Tag = mudt項目Data(lngWork).mintTag
							gobjSyohn.mbln有効(69) = True
							mbln有効(lngWork) = True
							If (mudt項目Data(lngWork).mintIndex > mintLastFieldOfEtc) Then
								mintLastFieldOfEtc = mudt項目Data(lngWork).mintIndex
							End If
						End If
					End If
				' Item 91 feeds mintLastFieldOfMain, not the Etc group around it.
				Case 91 'Open1
					lblOpen1.Visible = False
					txtOpen1.Visible = False
					' Item 91 writes gobjSyohn column 73, which no other case writes.
					gobjSyohn.mbln有効(73) = False
					mbln有効(lngWork) = False
					'---旧00.00.00でこの項目を使用していたお客様がアップグレードする際に
					'   行高さを縮めることをご検討ください。
					If (mudt項目Data(lngWork).mintLevel > 0) Then
						If (mudt項目Data(lngWork).mintLevel >= gintIni端末Level Or mudt項目Data(lngWork).mintLevel >= gintIni担当Level) Then
							lblOpen1.Visible = True
							txtOpen1.Visible = True
							lblOpen1.Text = mudt項目Data(lngWork).mstrName
							lblOpen1.Top = mudt項目Data(lngWork).mintLine
							txtOpen1.Top = mudt項目Data(lngWork).mintLine
							lblOpen1.Left = mudt項目Data(lngWork).mintPos1
							txtOpen1.Left = mudt項目Data(lngWork).mintPos2
							txtOpen1.TabIndex = mudt項目Data(lngWork).mintIndex
							txtOpen1.TabStop = mudt項目Data(lngWork).mintTabStop
							txtOpen1.Tag = mudt項目Data(lngWork).mintTag
							gobjSyohn.mbln有効(73) = True
							mbln有効(lngWork) = True
							If (mudt項目Data(lngWork).mintIndex > mintLastFieldOfMain) Then
								mintLastFieldOfMain = mudt項目Data(lngWork).mintIndex
							End If
						End If
					End If
				Case 92 '最初仕入
					lbl最初仕入.Visible = False
					txt最初仕入.Visible = False
					' Items 92 and 93 write gobjSyohn columns 55 and 56 and feed the Etc group.
					gobjSyohn.mbln有効(55) = False
					mbln有効(lngWork) = False
					If (mudt項目Data(lngWork).mintLevel > 0) Then
						If (mudt項目Data(lngWork).mintLevel >= gintIni端末Level Or mudt項目Data(lngWork).mintLevel >= gintIni担当Level) Then
							lbl最初仕入.Visible = True
							txt最初仕入.Visible = True
							lbl最初仕入.Text = mudt項目Data(lngWork).mstrName
							lbl最初仕入.Top = mudt項目Data(lngWork).mintLine
							txt最初仕入.Top = mudt項目Data(lngWork).mintLine
							lbl最初仕入.Left = mudt項目Data(lngWork).mintPos1
							txt最初仕入.Left = mudt項目Data(lngWork).mintPos2
							txt最初仕入.TabIndex = mudt項目Data(lngWork).mintIndex
							txt最初仕入.TabStop = mudt項目Data(lngWork).mintTabStop
							txt最初仕入.Tag = mudt項目Data(lngWork).mintTag
							gobjSyohn.mbln有効(55) = True
							mbln有効(lngWork) = True
							If (mudt項目Data(lngWork).mintIndex > mintLastFieldOfEtc) Then
								mintLastFieldOfEtc = mudt項目Data(lngWork).mintIndex
							End If
						End If
					End If
				Case 93 '最終仕入
					lbl最終仕入.Visible = False
					txt最終仕入.Visible = False
					gobjSyohn.mbln有効(56) = False
					mbln有効(lngWork) = False
					If (mudt項目Data(lngWork).mintLevel > 0) Then
						If (mudt項目Data(lngWork).mintLevel >= gintIni端末Level Or mudt項目Data(lngWork).mintLevel >= gintIni担当Level) Then
							lbl最終仕入.Visible = True
							txt最終仕入.Visible = True
							lbl最終仕入.Text = mudt項目Data(lngWork).mstrName
							lbl最終仕入.Top = mudt項目Data(lngWork).mintLine
							txt最終仕入.Top = mudt項目Data(lngWork).mintLine
							lbl最終仕入.Left = mudt項目Data(lngWork).mintPos1
							txt最終仕入.Left = mudt項目Data(lngWork).mintPos2
							txt最終仕入.TabIndex = mudt項目Data(lngWork).mintIndex
							txt最終仕入.TabStop = mudt項目Data(lngWork).mintTabStop
							txt最終仕入.Tag = mudt項目Data(lngWork).mintTag
							gobjSyohn.mbln有効(56) = True
							mbln有効(lngWork) = True
							If (mudt項目Data(lngWork).mintIndex > mintLastFieldOfEtc) Then
								mintLastFieldOfEtc = mudt項目Data(lngWork).mintIndex
							End If
						End If
					End If
				' Item 94 feeds mintLastFieldOfMain, not the Etc group around it.
				Case 94 '緊急登録
					'ローカル抜き UPDATE
					lbl緊急登録.Visible = False
					txt緊急登録.Visible = False
					lbl緊急登録ｺﾒﾝﾄ.Visible = False
					' Item 94 writes gobjSyohn column 74. Its comment label is shown and placed at
					' mintPos3 together with the caption and box.
					gobjSyohn.mbln有効(74) = False
					mbln有効(lngWork) = False
					If (mudt項目Data(lngWork).mintLevel > 0) Then
						If (mudt項目Data(lngWork).mintLevel >= gintIni端末Level Or mudt項目Data(lngWork).mintLevel >= gintIni担当Level) Then
							lbl緊急登録.Visible = True
							txt緊急登録.Visible = True
							lbl緊急登録ｺﾒﾝﾄ.Visible = True
							lbl緊急登録.Text = mudt項目Data(lngWork).mstrName
							lbl緊急登録.Top = mudt項目Data(lngWork).mintLine
							txt緊急登録.Top = mudt項目Data(lngWork).mintLine
							lbl緊急登録ｺﾒﾝﾄ.Top = mudt項目Data(lngWork).mintLine
							lbl緊急登録.Left = mudt項目Data(lngWork).mintPos1
							txt緊急登録.Left = mudt項目Data(lngWork).mintPos2
							lbl緊急登録ｺﾒﾝﾄ.Left = mudt項目Data(lngWork).mintPos3
							txt緊急登録.TabIndex = mudt項目Data(lngWork).mintIndex
							txt緊急登録.TabStop = mudt項目Data(lngWork).mintTabStop
							txt緊急登録.Tag = mudt項目Data(lngWork).mintTag
							gobjSyohn.mbln有効(74) = True
							mbln有効(lngWork) = True
							If (mudt項目Data(lngWork).mintIndex > mintLastFieldOfMain) Then
								mintLastFieldOfMain = mudt項目Data(lngWork).mintIndex
							End If
						End If
					End If
				' Item 95 writes no flag and feeds no mintLastFieldOf value. mbln有効(95) keeps the
				' value the clearing loop left.
				Case 95 '在庫数
					lbl在庫数.Visible = False
					txt在庫数.Visible = False
					If (mudt項目Data(lngWork).mintLevel > 0) Then
						If (mudt項目Data(lngWork).mintLevel >= gintIni端末Level Or mudt項目Data(lngWork).mintLevel >= gintIni担当Level) Then
							lbl在庫数.Visible = True
							txt在庫数.Visible = True
							lbl在庫数.Text = mudt項目Data(lngWork).mstrName.Trim
							lbl在庫数.Top = mudt項目Data(lngWork).mintLine - 22
							txt在庫数.Top = mudt項目Data(lngWork).mintLine
							lbl在庫数.Left = mudt項目Data(lngWork).mintPos1
							txt在庫数.Left = mudt項目Data(lngWork).mintPos2
							' Tab settings are applied even though this item sets no flag. The box
							' can take focus in its configured order while mbln有効(95) stays False.
							txt在庫数.TabIndex = mudt項目Data(lngWork).mintIndex
							txt在庫数.TabStop = mudt項目Data(lngWork).mintTabStop
							txt在庫数.Tag = mudt項目Data(lngWork).mintTag
						End If
					End If
				' Item 96 only ever raises its flags and never clears them in its own case.
				' mbln有効(96) and gobjSyohn.mbln有効(75) rely on the clearing loops at the top to
				' start False.
				Case 96 '決済日付
					lbl決済日付.Visible = False
					txt決済日付.Visible = False
					If (mudt項目Data(lngWork).mintLevel > 0) Then
						If (mudt項目Data(lngWork).mintLevel >= gintIni端末Level Or mudt項目Data(lngWork).mintLevel >= gintIni担当Level) Then
							lbl決済日付.Visible = True
							txt決済日付.Visible = True
							lbl決済日付.Text = mudt項目Data(lngWork).mstrName.Trim
							' Unlike items 4 to 6 and 95, this trimmed caption shares mintLine
							' with its box instead of sitting 22 pixels above it.
							lbl決済日付.Top = mudt項目Data(lngWork).mintLine
							txt決済日付.Top = mudt項目Data(lngWork).mintLine
							lbl決済日付.Left = mudt項目Data(lngWork).mintPos1
							txt決済日付.Left = mudt項目Data(lngWork).mintPos2
							txt決済日付.TabIndex = mudt項目Data(lngWork).mintIndex
							txt決済日付.TabStop = mudt項目Data(lngWork).mintTabStop
							txt決済日付.Tag = mudt項目Data(lngWork).mintTag
							gobjSyohn.mbln有効(75) = True
							mbln有効(lngWork) = True
							If (mudt項目Data(lngWork).mintIndex > mintLastFieldOfEtc) Then
								mintLastFieldOfEtc = mudt項目Data(lngWork).mintIndex
							End If

						End If
					End If
				Case 97 '免税区分
					lbl免税区分.Visible = False
					txt免税区分.Visible = False
					lbl免税区分名.Visible = False
					' These flags are cleared before the gintTaxFree test. If gintTaxFree changes
					' away from 1 between calls, an item 97 shown earlier is hidden and reported
					' as off on the next call.
					gobjSyohn.mbln有効(C_免税区分) = False
					mbln有効(lngWork) = False
					' Item 97 has an extra gate: only gintTaxFree = 1 allows it. Any other value
					' keeps it hidden with its flags False, whatever its level.
					If (gintTaxFree = 1) Then
						If (mudt項目Data(lngWork).mintLevel > 0) Then
							If (mudt項目Data(lngWork).mintLevel >= gintIni端末Level Or mudt項目Data(lngWork).mintLevel >= gintIni担当Level) Then
								lbl免税区分.Visible = True
								txt免税区分.Visible = True
								lbl免税区分名.Visible = True
								lbl免税区分.Text = mudt項目Data(lngWork).mstrName
								lbl免税区分.Top = mudt項目Data(lngWork).mintLine
								txt免税区分.Top = mudt項目Data(lngWork).mintLine
								lbl免税区分名.Top = mudt項目Data(lngWork).mintLine
								lbl免税区分.Left = mudt項目Data(lngWork).mintPos1
								txt免税区分.Left = mudt項目Data(lngWork).mintPos2
								lbl免税区分名.Left = mudt項目Data(lngWork).mintPos3
								txt免税区分.TabIndex = mudt項目Data(lngWork).mintIndex
								txt免税区分.TabStop = mudt項目Data(lngWork).mintTabStop
								txt免税区分.Tag = mudt項目Data(lngWork).mintTag
								gobjSyohn.mbln有効(C_免税区分) = True
								mbln有効(lngWork) = True
								' A visible item 97 feeds the main group, although it is numbered
								' among the Etc items.
								If (mudt項目Data(lngWork).mintIndex > mintLastFieldOfMain) Then
									mintLastFieldOfMain = mudt項目Data(lngWork).mintIndex
								End If
							End If
						End If
					End If

				' Tax-class rows stack everything in the caption's own column mintPos1, and
				' mintPos2 and mintPos3 are not used. The caption is at mintLine with boxes 50 and
				' 72 pixels below. Only the _1 box takes tab order and tag from settings.
				Case 98 '税分類1_売価
					lbl税分類1_売価.Visible = False
					txt税分類1_1_売価.Visible = False
					txt税分類1_2_売価.Visible = False
					gobjSyohn.mbln有効(C_税分類コード売単価1) = False
					mbln有効(lngWork) = False
					If (mudt項目Data(lngWork).mintLevel > 0) Then
						If (mudt項目Data(lngWork).mintLevel >= gintIni端末Level Or mudt項目Data(lngWork).mintLevel >= gintIni担当Level) Then
							lbl税分類1_売価.Visible = True
							txt税分類1_1_売価.Visible = True
							txt税分類1_2_売価.Visible = True
							lbl税分類1_売価.Text = mudt項目Data(lngWork).mstrName.Trim
							lbl税分類1_売価.Top = mudt項目Data(lngWork).mintLine
							txt税分類1_1_売価.Top = mudt項目Data(lngWork).mintLine + 50
							' With mintLine 400 and mintPos1 60, the caption and both boxes all
							' sit at Left 60, at Top 400, 450 and 472.
							txt税分類1_2_売価.Top = mudt項目Data(lngWork).mintLine + 50 + 22
							lbl税分類1_売価.Left = mudt項目Data(lngWork).mintPos1
							txt税分類1_1_売価.Left = mudt項目Data(lngWork).mintPos1
							txt税分類1_2_売価.Left = mudt項目Data(lngWork).mintPos1
							txt税分類1_1_売価.TabIndex = mudt項目Data(lngWork).mintIndex
							txt税分類1_1_売価.TabStop = mudt項目Data(lngWork).mintTabStop
							txt税分類1_1_売価.Tag = mudt項目Data(lngWork).mintTag
							gobjSyohn.mbln有効(C_税分類コード売単価1) = True
							mbln有効(lngWork) = True
							If (mudt項目Data(lngWork).mintIndex > mintLastFieldOfMain) Then
								mintLastFieldOfMain = mudt項目Data(lngWork).mintIndex
							End If
						End If
					End If
				' The name and rate columns (items 99, 100, 102, 103 and their 2 and 3
				' counterparts) are labels only, so they set no tab order. Their mintIndex still
				' raises mintLastFieldOfMain when they are visible.
				Case 99 '税分類名称1_売価
					lbl税分類名称1_売価.Visible = False
					lbl税分類名称1_1_売価.Visible = False
					lbl税分類名称1_2_売価.Visible = False
					gobjSyohn.mbln有効(C_税分類名称売単価1) = False
					mbln有効(lngWork) = False
					If (mudt項目Data(lngWork).mintLevel > 0) Then
						If (mudt項目Data(lngWork).mintLevel >= gintIni端末Level Or mudt項目Data(lngWork).mintLevel >= gintIni担当Level) Then
							lbl税分類名称1_売価.Visible = True
							lbl税分類名称1_1_売価.Visible = True
							lbl税分類名称1_2_売価.Visible = True
							lbl税分類名称1_売価.Text = mudt項目Data(lngWork).mstrName.Trim
							lbl税分類名称1_売価.Top = mudt項目Data(lngWork).mintLine
							' The two value labels stack under the caption at +50 and +72, the
							' same offsets as item 98's two boxes. When items 98 and 99 share
							' mintLine, each name lines up with its code row.
							lbl税分類名称1_1_売価.Top = mudt項目Data(lngWork).mintLine + 50
							lbl税分類名称1_2_売価.Top = mudt項目Data(lngWork).mintLine + 50 + 22
							lbl税分類名称1_売価.Left = mudt項目Data(lngWork).mintPos1
							lbl税分類名称1_1_売価.Left = mudt項目Data(lngWork).mintPos1
							lbl税分類名称1_2_売価.Left = mudt項目Data(lngWork).mintPos1
							gobjSyohn.mbln有効(C_税分類名称売単価1) = True
							mbln有効(lngWork) = True
							If (mudt項目Data(lngWork).mintIndex > mintLastFieldOfMain) Then
								mintLastFieldOfMain = mudt項目Data(lngWork).mintIndex
							End If
						End If
					End If
				Case 100 '税率1_売価
					' Item 100 is labels only, so it has no tab settings. The caption and both
					' rate labels take column mintPos1 at offsets 0, 50 and 72.
					lbl税率1_売価.Visible = False
					lbl税率1_1_売価.Visible = False
					lbl税率1_2_売価.Visible = False
					gobjSyohn.mbln有効(C_税率売単価1) = False
					mbln有効(lngWork) = False
					If (mudt項目Data(lngWork).mintLevel > 0) Then
						If (mudt項目Data(lngWork).mintLevel >= gintIni端末Level Or mudt項目Data(lngWork).mintLevel >= gintIni担当Level) Then
							lbl税率1_売価.Visible = True
							lbl税率1_1_売価.Visible = True
							lbl税率1_2_売価.Visible = True
							lbl税率1_売価.Text = mudt項目Data(lngWork).mstrName.Trim
							lbl税率1_売価.Top = mudt項目Data(lngWork).mintLine
							lbl税率1_1_売価.Top = mudt項目Data(lngWork).mintLine + 50
							lbl税率1_2_売価.Top = mudt項目Data(lngWork).mintLine + 50 + 22
							lbl税率1_売価.Left = mudt項目Data(lngWork).mintPos1
							lbl税率1_1_売価.Left = mudt項目Data(lngWork).mintPos1
							lbl税率1_2_売価.Left = mudt項目Data(lngWork).mintPos1
							gobjSyohn.mbln有効(C_税率売単価1) = True
							mbln有効(lngWork) = True
							If (mudt項目Data(lngWork).mintIndex > mintLastFieldOfMain) Then
								mintLastFieldOfMain = mudt項目Data(lngWork).mintIndex
							End If
						End If
					End If
				' The cost side of the tax class has a single row, 50 pixels below its caption, in
				' the same column.
				Case 101 '税分類1_原価
					lbl税分類1_原価.Visible = False
					txt税分類1_1_原価.Visible = False
					gobjSyohn.mbln有効(C_税分類コード原単価1) = False
					mbln有効(lngWork) = False
					If (mudt項目Data(lngWork).mintLevel > 0) Then
						If (mudt項目Data(lngWork).mintLevel >= gintIni端末Level Or mudt項目Data(lngWork).mintLevel >= gintIni担当Level) Then
							lbl税分類1_原価.Visible = True
							txt税分類1_1_原価.Visible = True
							lbl税分類1_原価.Text = mudt項目Data(lngWork).mstrName.Trim
							lbl税分類1_原価.Top = mudt項目Data(lngWork).mintLine
							txt税分類1_1_原価.Top = mudt項目Data(lngWork).mintLine + 50
							lbl税分類1_原価.Left = mudt項目Data(lngWork).mintPos1
							txt税分類1_1_原価.Left = mudt項目Data(lngWork).mintPos1
							' The single cost box takes the tab settings. With mintLine 500 it
							' sits at Top 550 in the caption's column mintPos1.
							txt税分類1_1_原価.TabIndex = mudt項目Data(lngWork).mintIndex
							txt税分類1_1_原価.TabStop = mudt項目Data(lngWork).mintTabStop
							txt税分類1_1_原価.Tag = mudt項目Data(lngWork).mintTag
							gobjSyohn.mbln有効(C_税分類コード原単価1) = True
							mbln有効(lngWork) = True
							If (mudt項目Data(lngWork).mintIndex > mintLastFieldOfMain) Then
								mintLastFieldOfMain = mudt項目Data(lngWork).mintIndex
							End If
						End If
					End If
				Case 102 '税分類名称1_原価
					lbl税分類名称1_原価.Visible = False
					lbl税分類名称1_1_原価.Visible = False
					gobjSyohn.mbln有効(C_税分類名称原単価1) = False
					mbln有効(lngWork) = False
					If (mudt項目Data(lngWork).mintLevel > 0) Then
						If (mudt項目Data(lngWork).mintLevel >= gintIni端末Level Or mudt項目Data(lngWork).mintLevel >= gintIni担当Level) Then
							lbl税分類名称1_原価.Visible = True
							lbl税分類名称1_1_原価.Visible = True
							lbl税分類名称1_原価.Text = mudt項目Data(lngWork).mstrName.Trim
							lbl税分類名称1_原価.Top = mudt項目Data(lngWork).mintLine
							' The name label for the cost row has one value label at +50, matching
							' the single cost box of item 101.
							lbl税分類名称1_1_原価.Top = mudt項目Data(lngWork).mintLine + 50
							lbl税分類名称1_原価.Left = mudt項目Data(lngWork).mintPos1
							lbl税分類名称1_1_原価.Left = mudt項目Data(lngWork).mintPos1
							gobjSyohn.mbln有効(C_税分類名称原単価1) = True
							mbln有効(lngWork) = True
							If (mudt項目Data(lngWork).mintIndex > mintLastFieldOfMain) Then
								mintLastFieldOfMain = mudt項目Data(lngWork).mintIndex
							End If
						End If
					End If
				Case 103 '税率1_原価
					lbl税率1_原価.Visible = False
					lbl税率1_1_原価.Visible = False
					gobjSyohn.mbln有効(C_税率原単価1) = False
					mbln有効(lngWork) = False
					If (mudt項目Data(lngWork).mintLevel > 0) Then
						If (mudt項目Data(lngWork).mintLevel >= gintIni端末Level Or mudt項目Data(lngWork).mintLevel >= gintIni担当Level) Then
							lbl税率1_原価.Visible = True
							lbl税率1_1_原価.Visible = True
							lbl税率1_原価.Text = mudt項目Data(lngWork).mstrName.Trim
							lbl税率1_原価.Top = mudt項目Data(lngWork).mintLine
							lbl税率1_1_原価.Top = mudt項目Data(lngWork).mintLine + 50
							lbl税率1_原価.Left = mudt項目Data(lngWork).mintPos1
							lbl税率1_1_原価.Left = mudt項目Data(lngWork).mintPos1
							gobjSyohn.mbln有効(C_税率原単価1) = True
							mbln有効(lngWork) = True
							If (mudt項目Data(lngWork).mintIndex > mintLastFieldOfMain) Then
								mintLastFieldOfMain = mudt項目Data(lngWork).mintIndex
							End If
						End If
					End If
				' Items 104 to 115 set no Top or Left, so their captions, boxes and labels keep
				' the designer positions. Only caption text, visibility, tab order and flags come
				' from settings.
				Case 104 '税分類2_売価
					lbl税分類2_売価.Visible = False
					txt税分類2_1_売価.Visible = False
					txt税分類2_2_売価.Visible = False
					gobjSyohn.mbln有効(C_税分類コード売単価2) = False
					mbln有効(lngWork) = False
					If (mudt項目Data(lngWork).mintLevel > 0) Then
						If (mudt項目Data(lngWork).mintLevel >= gintIni端末Level Or mudt項目Data(lngWork).mintLevel >= gintIni担当Level) Then
							lbl税分類2_売価.Visible = True
							txt税分類2_1_売価.Visible = True
							txt税分類2_2_売価.Visible = True
							lbl税分類2_売価.Text = mudt項目Data(lngWork).mstrName.Trim
							' Only txt税分類2_1_売価 gets tab settings. txt税分類2_2_売価 is shown but keeps
							' its designer tab order, as item 98's second box does.
							txt税分類2_1_売価.TabIndex = mudt項目Data(lngWork).mintIndex
							txt税分類2_1_売価.TabStop = mudt項目Data(lngWork).mintTabStop
							txt税分類2_1_売価.Tag = mudt項目Data(lngWork).mintTag
							gobjSyohn.mbln有効(C_税分類コード売単価2) = True
							mbln有効(lngWork) = True
							If (mudt項目Data(lngWork).mintIndex > mintLastFieldOfMain) Then
								mintLastFieldOfMain = mudt項目Data(lngWork).mintIndex
							End If
						End If
					End If
				' Class flag 99 is also written by items 99, 111 and 124. Since each clears it
				' first, the highest of these within mintMax_項目 decides its final value.
				Case 105 '税分類名称2_売価
					lbl税分類名称2_売価.Visible = False
					lbl税分類名称2_1_売価.Visible = False
					lbl税分類名称2_2_売価.Visible = False
					gobjSyohn.mbln有効(99) = False
					mbln有効(lngWork) = False
					If (mudt項目Data(lngWork).mintLevel > 0) Then
						If (mudt項目Data(lngWork).mintLevel >= gintIni端末Level Or mudt項目Data(lngWork).mintLevel >= gintIni担当Level) Then
							lbl税分類名称2_売価.Visible = True
							lbl税分類名称2_1_売価.Visible = True
							lbl税分類名称2_2_売価.Visible = True
							lbl税分類名称2_売価.Text = mudt項目Data(lngWork).mstrName.Trim
							gobjSyohn.mbln有効(99) = True
							mbln有効(lngWork) = True
							If (mudt項目Data(lngWork).mintIndex > mintLastFieldOfMain) Then
								mintLastFieldOfMain = mudt項目Data(lngWork).mintIndex
							End If
						End If
					End If
				' Class flag 100 is also written by items 100 and 112, and the highest of these within
				' mintMax_項目 decides its final value.
				Case 106 '税率2_売価
					lbl税率2_売価.Visible = False
					lbl税率2_1_売価.Visible = False
					lbl税率2_2_売価.Visible = False
					gobjSyohn.mbln有効(100) = False
					mbln有効(lngWork) = False
					If (mudt項目Data(lngWork).mintLevel > 0) Then
						If (mudt項目Data(lngWork).mintLevel >= gintIni端末Level Or mudt項目Data(lngWork).mintLevel >= gintIni担当Level) Then
							lbl税率2_売価.Visible = True
							lbl税率2_1_売価.Visible = True
							lbl税率2_2_売価.Visible = True
							lbl税率2_売価.Text = mudt項目Data(lngWork).mstrName.Trim
							gobjSyohn.mbln有効(100) = True
							mbln有効(lngWork) = True
							If (mudt項目Data(lngWork).mintIndex > mintLastFieldOfMain) Then
								mintLastFieldOfMain = mudt項目Data(lngWork).mintIndex
							End If
						End If
					End If
				' Class flag 101 is also written by items 101 and 113, and the highest of these
				' within mintMax_項目 decides its final value.
				Case 107 '税分類2_原価
					lbl税分類2_原価.Visible = False
					txt税分類2_1_原価.Visible = False
					gobjSyohn.mbln有効(101) = False
					mbln有効(lngWork) = False
					If (mudt項目Data(lngWork).mintLevel > 0) Then
						If (mudt項目Data(lngWork).mintLevel >= gintIni端末Level Or mudt項目Data(lngWork).mintLevel >= gintIni担当Level) Then
							lbl税分類2_原価.Visible = True
							txt税分類2_1_原価.Visible = True
							lbl税分類2_原価.Text = mudt項目Data(lngWork).mstrName.Trim
							' The single cost box takes its tab settings from item 107, while its
							' position stays the designer's.
							txt税分類2_1_原価.TabIndex = mudt項目Data(lngWork).mintIndex
							txt税分類2_1_原価.TabStop = mudt項目Data(lngWork).mintTabStop
							txt税分類2_1_原価.Tag = mudt項目Data(lngWork).mintTag
							gobjSyohn.mbln有効(101) = True
							mbln有効(lngWork) = True
							If (mudt項目Data(lngWork).mintIndex > mintLastFieldOfMain) Then
								mintLastFieldOfMain = mudt項目Data(lngWork).mintIndex
							End If
						End If
					End If
				' Class flag 102 is also written by items 102 and 114, and the highest of these
				' within mintMax_項目 decides its final value.
				Case 108 '税分類名称2_原価
					lbl税分類名称2_原価.Visible = False
					lbl税分類名称2_1_原価.Visible = False
					gobjSyohn.mbln有効(102) = False
					mbln有効(lngWork) = False
					If (mudt項目Data(lngWork).mintLevel > 0) Then
						If (mudt項目Data(lngWork).mintLevel >= gintIni端末Level Or mudt項目Data(lngWork).mintLevel >= gintIni担当Level) Then
							lbl税分類名称2_原価.Visible = True
							lbl税分類名称2_1_原価.Visible = True
							lbl税分類名称2_原価.Text = mudt項目Data(lngWork).mstrName.Trim
							gobjSyohn.mbln有効(102) = True
							mbln有効(lngWork) = True
							If (mudt項目Data(lngWork).mintIndex > mintLastFieldOfMain) Then
								mintLastFieldOfMain = mudt項目Data(lngWork).mintIndex
							End If
						End If
					End If
				' Class flag 103 is also written by items 103 and 115, and the highest of these within
				' mintMax_項目 decides its final value.
				Case 109 '税率2_原価
					lbl税率2_原価.Visible = False
					lbl税率2_1_原価.Visible = False
					gobjSyohn.mbln有効(103) = False
					mbln有効(lngWork) = False
					If (mudt項目Data(lngWork).mintLevel > 0) Then
						If (mudt項目Data(lngWork).mintLevel >= gintIni端末Level Or mudt項目Data(lngWork).mintLevel >= gintIni担当Level) Then
							lbl税率2_原価.Visible = True
							lbl税率2_1_原価.Visible = True
							lbl税率2_原価.Text = mudt項目Data(lngWork).mstrName.Trim
							gobjSyohn.mbln有効(103) = True
							mbln有効(lngWork) = True
							If (mudt項目Data(lngWork).mintIndex > mintLastFieldOfMain) Then
								mintLastFieldOfMain = mudt項目Data(lngWork).mintIndex
							End If
						End If
					End If
				Case 110 '税分類3_売価
					' Item 110 uses the named column C_税分類コード売単価3. Like item 104, it sets the
					' caption text and tab order but no position.
					lbl税分類3_売価.Visible = False
					txt税分類3_1_売価.Visible = False
					txt税分類3_2_売価.Visible = False
					gobjSyohn.mbln有効(C_税分類コード売単価3) = False
					mbln有効(lngWork) = False
					If (mudt項目Data(lngWork).mintLevel > 0) Then
						If (mudt項目Data(lngWork).mintLevel >= gintIni端末Level Or mudt項目Data(lngWork).mintLevel >= gintIni担当Level) Then
							lbl税分類3_売価.Visible = True
							txt税分類3_1_売価.Visible = True
							txt税分類3_2_売価.Visible = True
							lbl税分類3_売価.Text = mudt項目Data(lngWork).mstrName.Trim
							txt税分類3_1_売価.TabIndex = mudt項目Data(lngWork).mintIndex
							txt税分類3_1_売価.TabStop = mudt項目Data(lngWork).mintTabStop
							txt税分類3_1_売価.Tag = mudt項目Data(lngWork).mintTag
							gobjSyohn.mbln有効(C_税分類コード売単価3) = True
							mbln有効(lngWork) = True
							If (mudt項目Data(lngWork).mintIndex > mintLastFieldOfMain) Then
								mintLastFieldOfMain = mudt項目Data(lngWork).mintIndex
							End If
						End If
					End If
				Case 111 '税分類名称3_売価
					lbl税分類名称3_売価.Visible = False
					lbl税分類名称3_1_売価.Visible = False
					lbl税分類名称3_2_売価.Visible = False
					gobjSyohn.mbln有効(99) = False
					mbln有効(lngWork) = False
					If (mudt項目Data(lngWork).mintLevel > 0) Then
						If (mudt項目Data(lngWork).mintLevel >= gintIni端末Level Or mudt項目Data(lngWork).mintLevel >= gintIni担当Level) Then
							lbl税分類名称3_売価.Visible = True
							lbl税分類名称3_1_売価.Visible = True
							lbl税分類名称3_2_売価.Visible = True
							lbl税分類名称3_売価.Text = mudt項目Data(lngWork).mstrName.Trim
							gobjSyohn.mbln有効(99) = True
							mbln有効(lngWork) = True
							If (mudt項目Data(lngWork).mintIndex > mintLastFieldOfMain) Then
								mintLastFieldOfMain = mudt項目Data(lngWork).mintIndex
							End If
						End If
					End If
				Case 112 '税率3_売価
					lbl税率3_売価.Visible = False
					lbl税率3_1_売価.Visible = False
					lbl税率3_2_売価.Visible = False
					gobjSyohn.mbln有効(100) = False
					mbln有効(lngWork) = False
					If (mudt項目Data(lngWork).mintLevel > 0) Then
						If (mudt項目Data(lngWork).mintLevel >= gintIni端末Level Or mudt項目Data(lngWork).mintLevel >= gintIni担当Level) Then
							lbl税率3_売価.Visible = True
							lbl税率3_1_売価.Visible = True
							lbl税率3_2_売価.Visible = True
							lbl税率3_売価.Text = mudt項目Data(lngWork).mstrName.Trim
							gobjSyohn.mbln有効(100) = True
							mbln有効(lngWork) = True
							If (mudt項目Data(lngWork).mintIndex > mintLastFieldOfMain) Then
								mintLastFieldOfMain = mudt項目Data(lngWork).mintIndex
							End If
						End If
					End If
				Case 113 '税分類3_原価
					lbl税分類3_原価.Visible = False
					txt税分類3_1_原価.Visible = False
					gobjSyohn.mbln有効(101) = False
					mbln有効(lngWork) = False
					If (mudt項目Data(lngWork).mintLevel > 0) Then
						If (mudt項目Data(lngWork).mintLevel >= gintIni端末Level Or mudt項目Data(lngWork).mintLevel >= gintIni担当Level) Then
							lbl税分類3_原価.Visible = True
							txt税分類3_1_原価.Visible = True
							lbl税分類3_原価.Text = mudt項目Data(lngWork).mstrName.Trim
							txt税分類3_1_原価.TabIndex = mudt項目Data(lngWork).mintIndex
							txt税分類3_1_原価.TabStop = mudt項目Data(lngWork).mintTabStop
							txt税分類3_1_原価.Tag = mudt項目Data(lngWork).mintTag
							gobjSyohn.mbln有効(101) = True
							mbln有効(lngWork) = True
							If (mudt項目Data(lngWork).mintIndex > mintLastFieldOfMain) Then
								mintLastFieldOfMain = mudt項目Data(lngWork).mintIndex
							End If
						End If
					End If
				Case 114 '税分類名称3_原価
					lbl税分類名称3_原価.Visible = False
					lbl税分類名称3_1_原価.Visible = False
					gobjSyohn.mbln有効(102) = False
					mbln有効(lngWork) = False
					If (mudt項目Data(lngWork).mintLevel > 0) Then
						If (mudt項目Data(lngWork).mintLevel >= gintIni端末Level Or mudt項目Data(lngWork).mintLevel >= gintIni担当Level) Then
							lbl税分類名称3_原価.Visible = True
							lbl税分類名称3_1_原価.Visible = True
							lbl税分類名称3_原価.Text = mudt項目Data(lngWork).mstrName.Trim
							gobjSyohn.mbln有効(102) = True
							mbln有効(lngWork) = True
							If (mudt項目Data(lngWork).mintIndex > mintLastFieldOfMain) Then
								mintLastFieldOfMain = mudt項目Data(lngWork).mintIndex
							End If
						End If
					End If
				Case 115 '税率3_原価
					lbl税率3_原価.Visible = False
					lbl税率3_1_原価.Visible = False
					gobjSyohn.mbln有効(103) = False
					mbln有効(lngWork) = False
					If (mudt項目Data(lngWork).mintLevel > 0) Then
						If (mudt項目Data(lngWork).mintLevel >= gintIni端末Level Or mudt項目Data(lngWork).mintLevel >= gintIni担当Level) Then
							lbl税率3_原価.Visible = True
							lbl税率3_1_原価.Visible = True
							lbl税率3_原価.Text = mudt項目Data(lngWork).mstrName.Trim
							gobjSyohn.mbln有効(103) = True
							mbln有効(lngWork) = True
							If (mudt項目Data(lngWork).mintIndex > mintLastFieldOfMain) Then
								mintLastFieldOfMain = mudt項目Data(lngWork).mintIndex
							End If
						End If
					End If
				' Item 124 runs only when mintMax_項目 is at least 124, because numbers 116 to 123
				' have no case. It writes class flag 99 after items 99, 105 and 111, so when it runs
				' its result is the one that remains.
				Case 124  '付与ポイント
					lbl付与ポイント.Visible = False
					txt付与ポイント.Visible = False
					gobjSyohn.mbln有効(99) = False
					mbln有効(lngWork) = False
					If (mudt項目Data(lngWork).mintLevel > 0) Then
						If (mudt項目Data(lngWork).mintLevel >= gintIni端末Level Or mudt項目Data(lngWork).mintLevel >= gintIni担当Level) Then
							lbl付与ポイント.Visible = True
							txt付与ポイント.Visible = True
							' This caption is assigned untrimmed and is placed on the same line as
							' its box, at mintPos1 and mintPos2.
							lbl付与ポイント.Text = mudt項目Data(lngWork).mstrName
							lbl付与ポイント.Top = mudt項目Data(lngWork).mintLine
							txt付与ポイント.Top = mudt項目Data(lngWork).mintLine
							lbl付与ポイント.Left = mudt項目Data(lngWork).mintPos1
							txt付与ポイント.Left = mudt項目Data(lngWork).mintPos2
							txt付与ポイント.TabIndex = mudt項目Data(lngWork).mintIndex
							txt付与ポイント.TabStop = mudt項目Data(lngWork).mintTabStop
							txt付与ポイント.Tag = mudt項目Data(lngWork).mintTag
							gobjSyohn.mbln有効(99) = True
							mbln有効(lngWork) = True
							' A visible item 124 feeds the Etc group, like item 96.
							If (mudt項目Data(lngWork).mintIndex > mintLastFieldOfEtc) Then
								mintLastFieldOfEtc = mudt項目Data(lngWork).mintIndex
							End If
						End If
					End If

			End Select
		Next lngWork

		'商品補充マスタ関連
		For lngWork = 2 To 10
			' Raises gobjSetmf flags 2 to 10 after the item loop with no condition, so they end
			' True under any settings and permission levels. This includes 4, 5, 6 and 8, already
			' raised at the top.
			With gobjSetmf
				' Indexes 4, 5, 6 and 8 are raised both here and before the item loop, so removing
				' either step alone leaves them True. Indexes 2, 3, 7, 9 and 10 depend only on
				' this loop.
				.mbln有効(lngWork) = True
			End With
		Next

	End Sub
End Class
