Partial Public Class mFrmH5034MT
    Inherits Form

    '********************************************************************************
    '機能      : 画面項目セット処理
    '
    '返り値    : なし
    '
    '機能説明  : 
    '
    '備考      : 
    '********************************************************************************
    Private Sub sub画面項目セット処理()

        ' Lays out every configured field from mudt項目Data and shows or hides it by level. It also
        ' rebuilds the usable flags in mbln有効 and in the gobjSyohn, gobjSyohn_h, gobjEoscd and
        ' gobjSetmf flag sets. Every field it visits is reset before being shown, so the routine
        ' can run again on the same form.
        Dim intLenPos4 As Integer
        ' Left edge for the tax-included caption lblTAXOn. Only cases 107 to 116 write it, each
        ' from its own row's .mintPos3, while intLenPos4 is written only by cases 97 to 106 from
        ' .mintPos2. After the loop it holds the .mintPos3 of whichever second-column row the loop
        ' showed last.
        Dim intLenPos5 As Integer
        ' intLineTop, intLenPos4 and intLenPos5 gather the customer-price rows so the two column
        ' captions can be placed after the loop.
        Dim intLineTop As Integer
        ' One counter serves all four loops here: the two flag resets, the field loop from 1 to
        ' mintMax項目 and the final gobjSetmf loop from 2 to 10. Each For assigns it afresh on
        ' entry, so no value carries from one loop into the next.
        Dim intFor As Integer

        ' 999 stands for "no row yet" in the minimum taken in cases 97 to 116. It is only read
        ' when intLenPos4 or intLenPos5 became nonzero, and that happens in the same branch that
        ' lowers it.
        intLineTop = 999 '初期化
        ' A column position of 0 means no box of that column was shown, and the matching caption
        ' below is skipped.
        intLenPos4 = 0
        ' VB locals already start at 0 on every call, so these two lines only make the "no
        ' caption" starting state explicit. A caption position from an earlier call can never
        ' reach lblTaxOFF or lblTAXOn.
        intLenPos5 = 0
        ' Each mintLastFieldOf value ends as the largest TabIndex among shown fields of its group,
        ' or 0 when the group shows none. The groups are Main, Hatyu (fields 54 to 61), Setmf (62
        ' to 66), Etc and Hukin (97 to 116).
        mintLastFieldOfMain = 0 '初期化
        ' Unlike the locals above, these maximums are form fields. The loop only ever raises them,
        ' so without this reset they would keep the previous call's values. Main is raised by
        ' fields 2, 3, 7 to 21, 27 to 53, 69 to 74, 91 and 94.
        mintLastFieldOfHatyu = 0 '初期化
        ' Raised only by fields 62 to 66. Those cases never set Top or Left, so this maximum
        ' depends purely on each row's .mintIndex and on whether the row passes the level test.
        mintLastFieldOfSetmf = 0 '初期化
        ' Raised by fields 22 to 26, 67, 68, 75 to 90, 92, 93, 96, 117, 118 and 120 to 123. Fields
        ' 4, 5, 6, 95 and 119 raise no maximum at all, even when they are shown.
        mintLastFieldOfEtc = 0 '初期化
        ' Raised only by the twenty customer-price rows 97 to 116, from both the .mintPos2 column
        ' and the .mintPos3 column. Example: shown rows with .mintIndex 140 and 159 and no higher
        ' one leave it at 159.
        mintLastFieldOfHukin = 0 '初期化

        ' The loop runs from 0 to one below the upper bound, so the top slot of gobjSyohn.mbln有効
        ' is not reset here.
        For intFor = 0 To UBound(gobjSyohn.mbln有効) - 1
            ' The reset covers index 0 up to one below the upper bound. After it and the field
            ' loop have run, columns 33 and 34 are the only gobjSyohn columns in that range that
            ' this routine can leave True, because no other case writes True into gobjSyohn.
            gobjSyohn.mbln有効(intFor) = False
        Next

        ' Same range as above: the top slot of mbln有効 keeps whatever value it had before this
        ' call.
        For intFor = 0 To UBound(mbln有効) - 1
            ' mbln有効 is declared with upper bound 123, so this clears indices 0 to 122. The field
            ' loop starts at 1, so index 0 is always False afterwards. Fields whose case never
            ' writes the flag, 95 and 119, also end False from this reset.
            mbln有効(intFor) = False
        Next

        '入力モードボタン
        gobjSetmf.mbln有効(4) = True
        ' These gobjSetmf flags are set before the field loop. The loop never writes gobjSetmf,
        ' and the loop after it sets entries 2 to 10 as well.
        gobjSetmf.mbln有効(5) = True
        ' This routine never writes gobjSetmf entries 0, 1 or any above 10, so those keep whatever
        ' they held before the call. Entries 2 to 10 all end True.
        gobjSetmf.mbln有効(6) = True
        ' Entry 8 is written here and again by the final loop. Entries 2, 3, 7, 9 and 10 are
        ' written only by that final loop, and the end state is the same either way.
        gobjSetmf.mbln有効(8) = True

        '------------------------
        'データによって使用不可項目のポインタを次に回す
        '------------------------
        For intFor = 1 To mintMax項目

            ' intFor is the field number. mudt項目Data(intFor) supplies the layout row, and
            ' mbln有効(intFor) records whether the field ended up usable. Numbers with no Case are
            ' skipped. Numbers above mintMax項目 are never visited, so their controls keep their
            ' current state.
            With mudt項目Data(intFor)
                ' Every case follows one pattern. It hides the controls and clears the flags
                ' first, then shows and places them only when the row passes the level test.
                ' Hiding first means a field that fails the test keeps nothing from an earlier
                ' call.
                Select Case intFor
                    ' Field 1 has no controls in this routine. Both flags are forced False here,
                    ' so no layout row can make field 1 usable, whatever its level.
                    Case 1 '変更モード(使用不可)
                        ' For fields 1, 2 and 3 the gobjSyohn column equals the field number. From
                        ' field 5 onward each case writes a fixed column of its own instead.
                        gobjSyohn.mbln有効(intFor) = False
                        mbln有効(intFor) = False
                    Case 2 '店舗ｺｰﾄﾞ
                        ' The store caption, box and name label are hidden before the level test.
                        ' A row that now fails the test therefore leaves none of them visible from
                        ' a previous call.
                        lbl店舗.Visible = False
                        txt店舗.Visible = False
                        lbl店舗名.Visible = False
                        ' The gobjSyohn.mbln有効 index is a column number fixed per case and usually
                        ' differs from the field number; field 7 clears column 4, field 14 clears
                        ' column 30. Most cases only clear their column and never set it back, so
                        ' it stays False whether or not the field is shown. Cases 32 and 33 are
                        ' the exceptions.
                        gobjSyohn.mbln有効(intFor) = False
                        ' Together with the True written at the end of the shown branch, this
                        ' clear makes mbln有効(2) match the store box's visibility on every call,
                        ' without relying on the reset loop.
                        mbln有効(intFor) = False
                        ' A .mintLevel of 0 or below always hides the field. Otherwise the field
                        ' is shown when its level reaches either the terminal level or the staff
                        ' level. Example: level 3 with terminal level 5 and staff level 2 is
                        ' shown, because 3 >= 2.
                        If .mintLevel > 0 Then
                            ' Or evaluates both comparisons, and either one passing is enough.
                            ' Example: level 1 with terminal level 2 and staff level 2 fails both,
                            ' so the store row stays hidden even though its level is positive.
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                ' The column is written False again inside the shown branch, so
                                ' gobjSyohn column 2 is False after every call that reaches field
                                ' 2, shown or not. Only mbln有効(2) records whether the row was
                                ' shown.
                                gobjSyohn.mbln有効(intFor) = False
                                mbln有効(intFor) = False
                                lbl店舗.Visible = True 'ラベル店舗
                                txt店舗.Visible = True 'テキスト店舗
                                lbl店舗名.Visible = True 'ラベル店舗名
                                ' The caption is taken here without Trim, as in most rows whose
                                ' caption sits beside the box. Rows whose caption sits above the
                                ' box (4, 5, 6, 29 to 35, 95) and several later rows pass the name
                                ' through Trim first.
                                lbl店舗.Text = .mstrName
                                ' Label, box and name label share one Top, so the row reads left
                                ' to right at .mintPos1, .mintPos2 and .mintPos3.
                                lbl店舗.Top = .mintLine
                                txt店舗.Top = .mintLine
                                lbl店舗名.Top = .mintLine
                                ' Example: .mintLine 120 with positions 10, 90 and 170 puts the
                                ' caption, code box and store-name label on one line, at Left 10,
                                ' 90 and 170.
                                lbl店舗.Left = .mintPos1
                                txt店舗.Left = .mintPos2
                                lbl店舗名.Left = .mintPos3
                                ' The same .mintIndex also feeds the Main maximum a few lines
                                ' below, so the tab order and mintLastFieldOfMain are always
                                ' computed from one number.
                                txt店舗.TabIndex = .mintIndex
                                ' A mintTabStop of 0 means no tab stop; any other value makes the
                                ' box a stop.
                                txt店舗.TabStop = IIf(.mintTabStop = 0, False, True)
                                ' The row's tag goes onto the box only. The caption and the
                                ' store-name label get no Tag from this routine.
                                txt店舗.Tag = .mintTag
                                ' Set only after every placement step, so mbln有効(2) is True
                                ' exactly when the store box was made visible in this call.
                                mbln有効(intFor) = True
                                ' Only shown fields can raise this maximum, so hidden fields never
                                ' move the last Main field.
                                If .mintIndex > mintLastFieldOfMain Then mintLastFieldOfMain = .mintIndex
                            End If
                        End If
                    ' Field 3 follows the field 2 pattern with two controls, caption and box, and
                    ' writes gobjSyohn column 3, which again is cleared in both branches.
                    Case 3 '商品コード
                        lbl商品.Visible = False
                        txt商品.Visible = False
                        gobjSyohn.mbln有効(intFor) = False
                        mbln有効(intFor) = False
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                ' As in field 2, the column is cleared again when the row is
                                ' shown, so gobjSyohn column 3 ends False. The form-level flag is
                                ' what records the product code as usable.
                                gobjSyohn.mbln有効(intFor) = False
                                mbln有効(intFor) = False
                                lbl商品.Visible = True 'ラベル商品
                                txt商品.Visible = True 'テキスト商品
                                lbl商品.Text = .mstrName
                                lbl商品.Top = .mintLine
                                txt商品.Top = .mintLine
                                lbl商品.Left = .mintPos1
                                txt商品.Left = .mintPos2
                                txt商品.TabIndex = .mintIndex
                                txt商品.TabStop = IIf(.mintTabStop = 0, False, True)
                                txt商品.Tag = .mintTag
                                mbln有効(intFor) = True
                                ' Example: field 2 shown with .mintIndex 3 and field 3 shown with
                                ' .mintIndex 4 leave mintLastFieldOfMain at 4. If field 3 is
                                ' hidden it stays at 3, unless a later Main field is higher.
                                If .mintIndex > mintLastFieldOfMain Then mintLastFieldOfMain = .mintIndex
                            End If
                        End If
                    ' Field 4 writes no gobjSyohn column. Column 4 is cleared by field 7 instead,
                    ' so field numbers and column numbers must not be matched by position.
                    Case 4 '登録日(使用不可)
                        lbl登録日.Visible = False
                        txt登録日.Visible = False
                        ' mbln有効(4) starts each visit False and ends True only when the shown
                        ' branch below runs to its end.
                        mbln有効(intFor) = False '使用不可
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                lbl登録日.Visible = True 'ラベル登録日
                                txt登録日.Visible = True 'テキスト登録日
                                ' Trim strips leading and trailing spaces from the row's name
                                ' before it becomes the caption above the box.
                                lbl登録日.Text = Trim(.mstrName)
                                ' The caption sits one C_LineInterval above the box instead of
                                ' beside it. Example: .mintLine 200 puts the box at 200 and the
                                ' label at 200 minus C_LineInterval. Cases 5, 6, 29 to 35 and 95
                                ' place their labels the same way.
                                lbl登録日.Top = .mintLine - C_LineInterval
                                ' Example: if C_LineInterval were 20, .mintLine 200 with .mintPos1
                                ' and .mintPos2 both 40 would stack the caption at (40, 180) over
                                ' the box at (40, 200).
                                txt登録日.Top = .mintLine
                                lbl登録日.Left = .mintPos1
                                ' Only lblCopyTenpo's Left is set here, matching the 登録日 label's
                                ' left edge. Its Top and Visible are not changed in this routine.
                                lblCopyTenpo.Left = .mintPos1
                                ' The caption takes .mintPos1 and the box takes .mintPos2, so a
                                ' caption raised above its box can still start at a different left
                                ' edge from it.
                                txt登録日.Left = .mintPos2
                                txt登録日.TabIndex = .mintIndex
                                txt登録日.TabStop = IIf(.mintTabStop = 0, False, True)
                                txt登録日.Tag = .mintTag
                                ' Field 4 clears no gobjSyohn column and never updates
                                ' mintLastFieldOfMain, so it takes no part in the last-field
                                ' tracking.
                                mbln有効(intFor) = True '使用可
                            End If
                        End If
                    ' Field 5 clears gobjSyohn column 54 before the level test and never sets it
                    ' back. Column 54 is therefore False after any call that reaches field 5.
                    Case 5 '最終買上日(使用不可)
                        lbl最終買上日.Visible = False
                        txt最終買上日.Visible = False
                        gobjSyohn.mbln有効(54) = False
                        ' mbln有効(5) follows the same clear-then-set rule as field 4: it stays
                        ' False unless the shown branch runs to its end.
                        mbln有効(intFor) = False '使用不可
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                lbl最終買上日.Visible = True 'ラベル最終買上日
                                txt最終買上日.Visible = True 'テキスト最終買上日
                                lbl最終買上日.Text = Trim(.mstrName)
                                ' Example: .mintLine 260 raises the caption to 260 minus
                                ' C_LineInterval while the box stays at 260. A .mintLine smaller
                                ' than C_LineInterval gives the caption a negative Top, which puts
                                ' it above its container's top edge.
                                lbl最終買上日.Top = .mintLine - C_LineInterval
                                txt最終買上日.Top = .mintLine
                                lbl最終買上日.Left = .mintPos1
                                txt最終買上日.Left = .mintPos2
                                ' Like field 4, the box gets a tab position from .mintIndex, but
                                ' field 5 feeds no group maximum, so its index never becomes a
                                ' last field.
                                txt最終買上日.TabIndex = .mintIndex
                                txt最終買上日.TabStop = IIf(.mintTabStop = 0, False, True)
                                txt最終買上日.Tag = .mintTag
                                mbln有効(intFor) = True '使用可
                            End If
                        End If
                    ' Field 6 clears no gobjSyohn column. Only mbln有効(6) and its two controls are
                    ' reset here.
                    Case 6 '削除日(使用不可)
                        lbl削除日.Visible = False
                        txt削除日.Visible = False
                        mbln有効(intFor) = False '使用不可
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                lbl削除日.Visible = True 'ラベル削除日
                                txt削除日.Visible = True 'テキスト削除日
                                lbl削除日.Text = Trim(.mstrName)
                                ' This is the same raised-caption layout as fields 4 and 5, built
                                ' from the trimmed name.
                                lbl削除日.Top = .mintLine - C_LineInterval
                                txt削除日.Top = .mintLine
                                lbl削除日.Left = .mintPos1
                                txt削除日.Left = .mintPos2
                                txt削除日.TabIndex = .mintIndex
                                txt削除日.TabStop = IIf(.mintTabStop = 0, False, True)
                                txt削除日.Tag = .mintTag
                                mbln有効(intFor) = True '使用可
                            End If
                        End If
                    ' Field 7 starts the name block, fields 7 to 13. Their gobjSyohn columns run
                    ' 4, 5, 6, 7, 10, 8 and 9 rather than in field order.
                    Case 7 'サブ商品コード
                        lblサブ商品CD.Visible = False
                        ' mblnChk_Cancel is set True whenever any of cases 7 to 11 runs, before
                        ' the level test and whatever its result.
                        mblnChk_Cancel = True
                        txtサブ商品.Visible = False
                        ' Column 4 is cleared whenever field 7 is visited and is never set True
                        ' here, so it ends False whether or not the sub-product box is shown.
                        gobjSyohn.mbln有効(4) = False
                        mbln有効(intFor) = False
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                lblサブ商品CD.Visible = True 'ラベルサブ商品CD
                                txtサブ商品.Visible = True 'テキストサブ商品
                                ' The caption sits beside the box, untrimmed, at .mintPos1, with
                                ' the box at .mintPos2 on the same Top.
                                lblサブ商品CD.Text = .mstrName
                                lblサブ商品CD.Top = .mintLine
                                txtサブ商品.Top = .mintLine
                                lblサブ商品CD.Left = .mintPos1
                                txtサブ商品.Left = .mintPos2
                                txtサブ商品.TabIndex = .mintIndex
                                txtサブ商品.TabStop = IIf(.mintTabStop = 0, False, True)
                                txtサブ商品.Tag = .mintTag
                                mbln有効(intFor) = True
                                If .mintIndex > mintLastFieldOfMain Then mintLastFieldOfMain = .mintIndex
                            End If
                        End If
                    ' Field 8 clears gobjSyohn column 5. When it is shown, it also sets the name
                    ' box's length limits and places the receipt-name label.
                    Case 8 '商品名
                        lbl商品名.Visible = False
                        mblnChk_Cancel = True
                        txt商品名.Visible = False
                        ' Column 5 ends False on every call that reaches field 8, whether the row
                        ' is shown or hidden.
                        gobjSyohn.mbln有効(5) = False
                        mbln有効(intFor) = False
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                lbl商品名.Visible = True 'ラベル商品名
                                txt商品名.Visible = True 'テキスト商品名
                                ' A mintNmKanaLength of 1 selects the 60-byte limit, and any other
                                ' value gives 50. NnsMaxByte, MaxLength and the message change
                                ' together so the three stay in agreement.
                                If mintNmKanaLength = 1 Then
                                    ' mintNmKanaLength is declared with the value 0. Unless it is
                                    ' set to 1 before this routine runs, the 50-byte branch below
                                    ' is taken.
                                    txt商品名.NnsMaxByte = 60
                                    txt商品名.MaxLength = 60
                                    txt商品名.NnsMsg = "入力は半角60文字以内です。"
                                Else
                                    ' Example: with mintNmKanaLength at 0 or 2, NnsMaxByte and
                                    ' MaxLength both become 50 and the message quotes 50, so the
                                    ' limit and the message agree.
                                    txt商品名.NnsMaxByte = 50
                                    txt商品名.MaxLength = 50
                                    txt商品名.NnsMsg = "入力は半角50文字以内です。"
                                End If
                                ' Caption and box are placed after the length settings. Neither
                                ' step reads what the other writes, so their order does not
                                ' matter.
                                lbl商品名.Text = .mstrName
                                lbl商品名.Top = .mintLine
                                txt商品名.Top = .mintLine
                                lbl商品名.Left = .mintPos1
                                txt商品名.Left = .mintPos2
                                txt商品名.TabIndex = .mintIndex
                                txt商品名.TabStop = IIf(.mintTabStop = 0, False, True)
                                txt商品名.Tag = .mintTag
                                mbln有効(intFor) = True
                                If .mintIndex > mintLastFieldOfMain Then mintLastFieldOfMain = .mintIndex
                                lblRecipt.Visible = True 'レシート名
                                ' The receipt-name label sits 12 above the row and 315 right of
                                ' the label's left edge. Example: .mintLine 100 and .mintPos1 10
                                ' give Top 88 and Left 325. This routine never hides it, so once
                                ' shown it stays visible on later calls.
                                lblRecipt.Top = .mintLine - 12
                                lblRecipt.Left = .mintPos1 + 315
                            End If
                        End If
                    ' Field 9 clears gobjSyohn column 6. Like field 8, it sets the box's limits
                    ' from mintNmKanaLength before placing it.
                    Case 9 'カナ
                        lblカナ.Visible = False
                        mblnChk_Cancel = True
                        txtカナ.Visible = False
                        gobjSyohn.mbln有効(6) = False
                        mbln有効(intFor) = False
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                lblカナ.Visible = True 'ラベルカナ
                                txtカナ.Visible = True 'テキストカナ
                                ' For カナ, a value of 1 gives 60 and any other value gives 32. The
                                ' three settings are again changed together.
                                If mintNmKanaLength = 1 Then
                                    ' Example: mintNmKanaLength 1 makes both the name box of field
                                    ' 8 and this kana box 60. Any other value gives 50 and 32, so
                                    ' the two limits match only when it is 1.
                                    txtカナ.NnsMaxByte = 60
                                    txtカナ.MaxLength = 60
                                    txtカナ.NnsMsg = "入力は半角60文字以内です。"
                                Else
                                    txtカナ.NnsMaxByte = 32
                                    txtカナ.MaxLength = 32
                                    txtカナ.NnsMsg = "入力は半角32文字以内です。"
                                End If
                                lblカナ.Text = .mstrName
                                lblカナ.Top = .mintLine
                                txtカナ.Top = .mintLine
                                lblカナ.Left = .mintPos1
                                txtカナ.Left = .mintPos2
                                txtカナ.TabIndex = .mintIndex
                                txtカナ.TabStop = IIf(.mintTabStop = 0, False, True)
                                txtカナ.Tag = .mintTag
                                mbln有効(intFor) = True
                                If .mintIndex > mintLastFieldOfMain Then mintLastFieldOfMain = .mintIndex
                            End If
                        End If
                    ' Field 10 clears gobjSyohn column 7. It sets no length limit, so the 規格 box
                    ' keeps the limits it already has.
                    Case 10 '規格
                        lbl規格.Visible = False
                        mblnChk_Cancel = True
                        txt規格.Visible = False
                        gobjSyohn.mbln有効(7) = False
                        mbln有効(intFor) = False
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                lbl規格.Visible = True 'ラベル規格
                                txt規格.Visible = True 'テキスト規格
                                lbl規格.Text = .mstrName
                                lbl規格.Top = .mintLine
                                txt規格.Top = .mintLine
                                lbl規格.Left = .mintPos1
                                txt規格.Left = .mintPos2
                                txt規格.TabIndex = .mintIndex
                                txt規格.TabStop = IIf(.mintTabStop = 0, False, True)
                                txt規格.Tag = .mintTag
                                mbln有効(intFor) = True
                                If .mintIndex > mintLastFieldOfMain Then mintLastFieldOfMain = .mintIndex
                            End If
                        End If
                    ' Field 11 clears column 10, not 8. Columns 8 and 9 belong to fields 12 and
                    ' 13.
                    Case 11 'クラス
                        lblクラス.Visible = False
                        mblnChk_Cancel = True
                        txtクラス.Visible = False
                        lblクラス名.Visible = False
                        gobjSyohn.mbln有効(10) = False
                        mbln有効(intFor) = False
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                lblクラス.Visible = True 'ラベルクラス
                                txtクラス.Visible = True 'テキストクラス
                                ' The class-name label is placed at .mintPos3 on the same line.
                                ' This routine sets its position and visibility but not its text.
                                lblクラス名.Visible = True 'ラベルクラス名
                                lblクラス.Text = .mstrName
                                lblクラス.Top = .mintLine
                                txtクラス.Top = .mintLine
                                lblクラス名.Top = .mintLine
                                lblクラス.Left = .mintPos1
                                txtクラス.Left = .mintPos2
                                lblクラス名.Left = .mintPos3
                                txtクラス.TabIndex = .mintIndex
                                txtクラス.TabStop = IIf(.mintTabStop = 0, False, True)
                                txtクラス.Tag = .mintTag
                                mbln有効(intFor) = True
                                If .mintIndex > mintLastFieldOfMain Then mintLastFieldOfMain = .mintIndex
                            End If
                        End If
                    ' Field 12 is the first field in the name block that does not set
                    ' mblnChk_Cancel. Only fields 7 to 11 touch that flag.
                    Case 12 '部門
                        lbl部門.Visible = False
                        txt部門.Visible = False
                        lbl部門名.Visible = False
                        gobjSyohn.mbln有効(8) = False
                        mbln有効(intFor) = False
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                lbl部門.Visible = True 'ラベル部門
                                txt部門.Visible = True
                                ' As with the class name, the department-name label gets
                                ' visibility and position here but no text.
                                lbl部門名.Visible = True 'ラベル部門名
                                lbl部門.Text = .mstrName
                                lbl部門.Top = .mintLine
                                txt部門.Top = .mintLine
                                lbl部門名.Top = .mintLine
                                lbl部門.Left = .mintPos1
                                txt部門.Left = .mintPos2
                                lbl部門名.Left = .mintPos3
                                txt部門.TabIndex = .mintIndex
                                txt部門.TabStop = IIf(.mintTabStop = 0, False, True)
                                txt部門.Tag = .mintTag
                                mbln有効(intFor) = True
                                If .mintIndex > mintLastFieldOfMain Then mintLastFieldOfMain = .mintIndex
                            End If
                        End If
                    ' Field 13 clears column 9. Its third control is a text box, txtメーカー名, so it
                    ' is the only one in this group that also receives a TabIndex.
                    Case 13 'メーカー
                        lblメーカー.Visible = False
                        txtメーカー.Visible = False
                        txtメーカー名.Visible = False
                        gobjSyohn.mbln有効(9) = False
                        mbln有効(intFor) = False
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                lblメーカー.Visible = True 'ラベルメーカー
                                txtメーカー.Visible = True
                                txtメーカー名.Visible = True
                                lblメーカー.Text = .mstrName
                                lblメーカー.Top = .mintLine
                                txtメーカー.Top = .mintLine
                                ' All three maker controls share .mintLine, with the name box at
                                ' .mintPos3 to the right of the code box.
                                txtメーカー名.Top = .mintLine
                                lblメーカー.Left = .mintPos1
                                txtメーカー.Left = .mintPos2
                                txtメーカー名.Left = .mintPos3
                                '2016/07/14 色々対応 -S
                                txtメーカー.TabIndex = .mintIndex
                                ' The maker-name box takes the tab position right after the code
                                ' box but is not a tab stop. Tab therefore skips it while its
                                ' order stays next to the code. Only .mintIndex counts toward
                                ' mintLastFieldOfMain, not .mintIndex + 1.
                                txtメーカー名.TabIndex = .mintIndex + 1
                                txtメーカー.TabStop = IIf(.mintTabStop = 0, False, True)
                                txtメーカー名.TabStop = False
                                '2016/07/14 色々対応 -E
                                txtメーカー.Tag = .mintTag
                                ' Only the code box received the row's tag above. txtメーカー名 keeps
                                ' whatever Tag it had before this call.
                                mbln有効(intFor) = True
                                If .mintIndex > mintLastFieldOfMain Then mintLastFieldOfMain = .mintIndex
                            End If
                        End If
                    ' Fields 14 and 15 jump to gobjSyohn columns 30 and 31. Fields 16 to 19 then
                    ' use columns 15 to 18.
                    Case 14 '定価
                        lbl定価.Visible = False
                        txt定価.Visible = False
                        ' Column 30 is cleared whenever field 14 is visited and is never set True
                        ' here.
                        gobjSyohn.mbln有効(30) = False
                        mbln有効(intFor) = False
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                lbl定価.Visible = True 'ラベル定価
                                txt定価.Visible = True 'テキスト定価
                                lbl定価.Text = .mstrName
                                lbl定価.Top = .mintLine
                                txt定価.Top = .mintLine
                                lbl定価.Left = .mintPos1
                                txt定価.Left = .mintPos2
                                txt定価.TabIndex = .mintIndex
                                txt定価.TabStop = IIf(.mintTabStop = 0, False, True)
                                txt定価.Tag = .mintTag
                                mbln有効(intFor) = True
                                If .mintIndex > mintLastFieldOfMain Then mintLastFieldOfMain = .mintIndex
                            End If
                        End If
                    ' Field 15 clears column 31 and otherwise uses the two-control layout with the
                    ' caption beside the box.
                    Case 15 '移動平均原価
                        lbl移動平均原価.Visible = False
                        txt移動平均原価.Visible = False
                        gobjSyohn.mbln有効(31) = False
                        mbln有効(intFor) = False
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                lbl移動平均原価.Visible = True    'ラベル移動平均原価
                                txt移動平均原価.Visible = True   'テキスト移動平均原価
                                lbl移動平均原価.Text = .mstrName
                                lbl移動平均原価.Top = .mintLine
                                txt移動平均原価.Top = .mintLine
                                lbl移動平均原価.Left = .mintPos1
                                txt移動平均原価.Left = .mintPos2
                                txt移動平均原価.TabIndex = .mintIndex
                                txt移動平均原価.TabStop = IIf(.mintTabStop = 0, False, True)
                                txt移動平均原価.Tag = .mintTag
                                mbln有効(intFor) = True
                                If .mintIndex > mintLastFieldOfMain Then mintLastFieldOfMain = .mintIndex
                            End If
                        End If
                    ' Fields 16 to 19 each add a comment label at .mintPos3. This routine shows
                    ' and places those labels but never sets their text.
                    Case 16  '課税区分売上
                        lbl税区分売上.Visible = False
                        txt税区分売上.Visible = False
                        lbl税区分売上コメント.Visible = False
                        ' Column 15 here, then columns 16, 17 and 18 for fields 17 to 19: one
                        ' column per field, in field order.
                        gobjSyohn.mbln有効(15) = False
                        mbln有効(intFor) = False
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                lbl税区分売上.Visible = True 'ラベル税区分売上
                                txt税区分売上.Visible = True  'テキスト税区分売上
                                lbl税区分売上コメント.Visible = True  'ラベル税区分売上コメント
                                lbl税区分売上.Text = .mstrName
                                lbl税区分売上.Top = .mintLine
                                txt税区分売上.Top = .mintLine
                                lbl税区分売上コメント.Top = .mintLine
                                lbl税区分売上.Left = .mintPos1
                                txt税区分売上.Left = .mintPos2
                                lbl税区分売上コメント.Left = .mintPos3
                                txt税区分売上.TabIndex = .mintIndex
                                txt税区分売上.TabStop = IIf(.mintTabStop = 0, False, True)
                                txt税区分売上.Tag = .mintTag
                                mbln有効(intFor) = True
                                If .mintIndex > mintLastFieldOfMain Then mintLastFieldOfMain = .mintIndex
                            End If
                        End If
                    ' Field 17 clears column 16. Its comment label is hidden and shown together
                    ' with the caption and box.
                    Case 17 '仕入課税区分
                        lbl税区分仕入.Visible = False
                        txt税区分仕入.Visible = False
                        lbl税区分仕入コメント.Visible = False
                        gobjSyohn.mbln有効(16) = False
                        mbln有効(intFor) = False
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                lbl税区分仕入.Visible = True  'ラベル税区分仕入
                                txt税区分仕入.Visible = True  'テキスト税区分仕入
                                lbl税区分仕入コメント.Visible = True  'ラベル税区分仕入コメント
                                lbl税区分仕入.Text = .mstrName
                                lbl税区分仕入.Top = .mintLine
                                txt税区分仕入.Top = .mintLine
                                lbl税区分仕入コメント.Top = .mintLine
                                lbl税区分仕入.Left = .mintPos1
                                txt税区分仕入.Left = .mintPos2
                                lbl税区分仕入コメント.Left = .mintPos3
                                txt税区分仕入.TabIndex = .mintIndex
                                txt税区分仕入.TabStop = IIf(.mintTabStop = 0, False, True)
                                txt税区分仕入.Tag = .mintTag
                                mbln有効(intFor) = True
                                If .mintIndex > mintLastFieldOfMain Then mintLastFieldOfMain = .mintIndex
                            End If
                        End If
                    ' Field 18 clears column 17 and uses the same three-control layout as fields
                    ' 16 and 17.
                    Case 18 '委託区分
                        lbl委託区分.Visible = False    'ラベル委託区分
                        txt委託区分.Visible = False    'テキスト委託区分
                        lbl委託区分コメント.Visible = False
                        gobjSyohn.mbln有効(17) = False
                        mbln有効(intFor) = False
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                lbl委託区分.Visible = True    'ラベル委託区分
                                txt委託区分.Visible = True   'テキスト委託区分
                                lbl委託区分コメント.Visible = True  'ラベル委託区分コメント
                                lbl委託区分.Text = .mstrName
                                lbl委託区分.Top = .mintLine
                                txt委託区分.Top = .mintLine
                                lbl委託区分コメント.Top = .mintLine
                                lbl委託区分.Left = .mintPos1
                                txt委託区分.Left = .mintPos2
                                lbl委託区分コメント.Left = .mintPos3
                                txt委託区分.TabIndex = .mintIndex
                                txt委託区分.TabStop = IIf(.mintTabStop = 0, False, True)
                                txt委託区分.Tag = .mintTag
                                mbln有効(intFor) = True
                                If .mintIndex > mintLastFieldOfMain Then mintLastFieldOfMain = .mintIndex
                            End If
                        End If
                    ' Field 19 clears column 18, the last of the four consecutive columns 15 to
                    ' 18.
                    Case 19 'セット物区分
                        lblセット物区分.Visible = False   'ラベルセット物区分
                        txtセット物区分.Visible = False  'テキストセット物区分
                        lblセット物区分コメント.Visible = False
                        gobjSyohn.mbln有効(18) = False
                        mbln有効(intFor) = False
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                lblセット物区分.Visible = True   'ラベルセット物区分
                                txtセット物区分.Visible = True   'テキストセット物区分
                                lblセット物区分コメント.Visible = True    'ラベルセット物区分コメント
                                lblセット物区分.Text = .mstrName
                                lblセット物区分.Top = .mintLine
                                txtセット物区分.Top = .mintLine
                                lblセット物区分コメント.Top = .mintLine
                                lblセット物区分.Left = .mintPos1
                                txtセット物区分.Left = .mintPos2
                                lblセット物区分コメント.Left = .mintPos3
                                txtセット物区分.TabIndex = .mintIndex
                                txtセット物区分.TabStop = IIf(.mintTabStop = 0, False, True)
                                txtセット物区分.Tag = .mintTag
                                mbln有効(intFor) = True
                                If .mintIndex > mintLastFieldOfMain Then mintLastFieldOfMain = .mintIndex
                            End If
                        End If
                    ' Field 20 clears column 22. The mix-match name label at .mintPos3 gets no
                    ' text in this routine.
                    Case 20 'ミックスマッチ
                        lblミックスマッチ.Visible = False    'ラベルミックスマッチ
                        txtミックスマッチ.Visible = False   'テキストミックスマッチ
                        lblミックスマッチ名.Visible = False   'ラベルミックスマッチ名
                        gobjSyohn.mbln有効(22) = False
                        mbln有効(intFor) = False
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                lblミックスマッチ.Visible = True  'ラベルミックスマッチ
                                txtミックスマッチ.Visible = True   'テキストミックスマッチ
                                lblミックスマッチ名.Visible = True    'ラベルミックスマッチ名称
                                lblミックスマッチ.Text = .mstrName
                                lblミックスマッチ.Top = .mintLine
                                txtミックスマッチ.Top = .mintLine
                                lblミックスマッチ名.Top = .mintLine
                                lblミックスマッチ.Left = .mintPos1
                                txtミックスマッチ.Left = .mintPos2
                                lblミックスマッチ名.Left = .mintPos3
                                txtミックスマッチ.TabIndex = .mintIndex
                                txtミックスマッチ.TabStop = IIf(.mintTabStop = 0, False, True)
                                txtミックスマッチ.Tag = .mintTag
                                mbln有効(intFor) = True
                                If .mintIndex > mintLastFieldOfMain Then mintLastFieldOfMain = .mintIndex
                            End If
                        End If
                    ' Field 21 clears column 23 and is the last field of the first Main run,
                    ' fields 7 to 21.
                    Case 21 '棚番号
                        lbl棚番号.Visible = False   'ラベル棚番号
                        txt棚番号.Visible = False  'テキスト棚番号
                        gobjSyohn.mbln有効(23) = False
                        mbln有効(intFor) = False
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                lbl棚番号.Visible = True    'ラベル棚番号
                                txt棚番号.Visible = True   'テキスト棚番号
                                lbl棚番号.Text = .mstrName
                                lbl棚番号.Top = .mintLine
                                txt棚番号.Top = .mintLine
                                lbl棚番号.Left = .mintPos1
                                txt棚番号.Left = .mintPos2
                                txt棚番号.TabIndex = .mintIndex
                                txt棚番号.TabStop = IIf(.mintTabStop = 0, False, True)
                                txt棚番号.Tag = .mintTag
                                mbln有効(intFor) = True
                                If .mintIndex > mintLastFieldOfMain Then mintLastFieldOfMain = .mintIndex
                            End If
                        End If
                    ' Field 22 clears column 25. Columns 25 to 29 go to fields 22 to 26 in order,
                    ' while column 24 belongs to field 27.
                    Case 22 '酒級
                        lbl酒級.Visible = False  'ラベル酒級
                        txt酒級.Visible = False  'テキスト酒級
                        lbl酒級名.Visible = False  'ラベル酒級名
                        gobjSyohn.mbln有効(25) = False
                        mbln有効(intFor) = False
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                lbl酒級.Visible = True  'ラベル酒級
                                txt酒級.Visible = True   'テキスト酒級
                                lbl酒級名.Visible = True  'ラベル酒級名
                                lbl酒級.Text = .mstrName
                                lbl酒級.Top = .mintLine
                                txt酒級.Top = .mintLine
                                lbl酒級名.Top = .mintLine
                                lbl酒級.Left = .mintPos1
                                txt酒級.Left = .mintPos2
                                lbl酒級名.Left = .mintPos3
                                txt酒級.TabIndex = .mintIndex
                                txt酒級.TabStop = IIf(.mintTabStop = 0, False, True)
                                txt酒級.Tag = .mintTag
                                mbln有効(intFor) = True
                                ' Fields 22 to 26 count toward mintLastFieldOfEtc rather than
                                ' Main, as do the later fields that use mintLastFieldOfEtc.
                                If .mintIndex > mintLastFieldOfEtc Then mintLastFieldOfEtc = .mintIndex
                            End If
                        End If
                    ' Field 23 clears column 26 and, like the other fields from 22 to 26, counts
                    ' toward the Etc maximum.
                    Case 23 '度数
                        lbl度数.Visible = False  'ラベル度数
                        txt度数.Visible = False  'テキスト度数
                        gobjSyohn.mbln有効(26) = False
                        mbln有効(intFor) = False
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                lbl度数.Visible = True 'ラベル度数
                                txt度数.Visible = True 'テキスト度数
                                lbl度数.Text = .mstrName
                                lbl度数.Top = .mintLine
                                txt度数.Top = .mintLine
                                lbl度数.Left = .mintPos1
                                txt度数.Left = .mintPos2
                                txt度数.TabIndex = .mintIndex
                                txt度数.TabStop = IIf(.mintTabStop = 0, False, True)
                                txt度数.Tag = .mintTag
                                mbln有効(intFor) = True
                                If .mintIndex > mintLastFieldOfEtc Then mintLastFieldOfEtc = .mintIndex
                            End If
                        End If
                    ' Field 24 clears column 27.
                    Case 24 '容量
                        lbl容量.Visible = False  'ラベル容量
                        txt容量.Visible = False  'テキスト容量
                        gobjSyohn.mbln有効(27) = False
                        mbln有効(intFor) = False
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                lbl容量.Visible = True 'ラベル容量
                                txt容量.Visible = True 'テキスト容量
                                lbl容量.Text = .mstrName
                                lbl容量.Top = .mintLine
                                txt容量.Top = .mintLine
                                lbl容量.Left = .mintPos1
                                txt容量.Left = .mintPos2
                                txt容量.TabIndex = .mintIndex
                                txt容量.TabStop = IIf(.mintTabStop = 0, False, True)
                                txt容量.Tag = .mintTag
                                mbln有効(intFor) = True
                                If .mintIndex > mintLastFieldOfEtc Then mintLastFieldOfEtc = .mintIndex
                            End If
                        End If
                    ' Field 25 clears column 28.
                    Case 25 '入り数
                        lbl入り数.Visible = False  'ラベル入り数
                        txt入り数.Visible = False  'テキスト入り数
                        gobjSyohn.mbln有効(28) = False
                        mbln有効(intFor) = False
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                lbl入り数.Visible = True 'ラベル入り数
                                txt入り数.Visible = True  'テキスト入り数
                                lbl入り数.Text = .mstrName
                                lbl入り数.Top = .mintLine
                                txt入り数.Top = .mintLine
                                lbl入り数.Left = .mintPos1
                                txt入り数.Left = .mintPos2
                                txt入り数.TabIndex = .mintIndex
                                txt入り数.TabStop = IIf(.mintTabStop = 0, False, True)
                                txt入り数.Tag = .mintTag
                                mbln有効(intFor) = True
                                If .mintIndex > mintLastFieldOfEtc Then mintLastFieldOfEtc = .mintIndex
                            End If
                        End If
                    ' Field 26 clears column 29 and closes the Etc run 22 to 26. Its unit-name
                    ' label at .mintPos3 gets no text here.
                    Case 26 '単位
                        lbl単位.Visible = False  'ラベル単位
                        txt単位.Visible = False  'テキスト単位
                        lbl単位名.Visible = False  'ラベル単位名
                        gobjSyohn.mbln有効(29) = False
                        mbln有効(intFor) = False
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                lbl単位.Visible = True  'ラベル単位
                                txt単位.Visible = True   'テキスト単位
                                lbl単位名.Visible = True 'ラベル単位名
                                lbl単位.Text = .mstrName
                                lbl単位.Top = .mintLine
                                txt単位.Top = .mintLine
                                lbl単位名.Top = .mintLine
                                lbl単位.Left = .mintPos1
                                txt単位.Left = .mintPos2
                                lbl単位名.Left = .mintPos3
                                txt単位.TabIndex = .mintIndex
                                txt単位.TabStop = IIf(.mintTabStop = 0, False, True)
                                txt単位.Tag = .mintTag
                                mbln有効(intFor) = True
                                If .mintIndex > mintLastFieldOfEtc Then mintLastFieldOfEtc = .mintIndex
                            End If
                        End If
                    ' Field 27 clears column 24, which lies between the columns of fields 21 and
                    ' 22, and counts toward Main again.
                    Case 27 '担当者
                        lbl担当者.Visible = False   'ラベル担当者
                        txt担当者.Visible = False    'テキスト担当者
                        lbl担当者名.Visible = False   'ラベル担当者名
                        gobjSyohn.mbln有効(24) = False
                        mbln有効(intFor) = False
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                lbl担当者.Visible = True    'ラベル担当者
                                txt担当者.Visible = True    'テキスト担当者
                                lbl担当者名.Visible = True   'ラベル担当者名
                                lbl担当者.Text = .mstrName
                                lbl担当者.Top = .mintLine
                                txt担当者.Top = .mintLine
                                lbl担当者名.Top = .mintLine
                                lbl担当者.Left = .mintPos1
                                txt担当者.Left = .mintPos2
                                lbl担当者名.Left = .mintPos3
                                txt担当者.TabIndex = .mintIndex
                                txt担当者.TabStop = IIf(.mintTabStop = 0, False, True)
                                txt担当者.Tag = .mintTag
                                mbln有効(intFor) = True
                                If .mintIndex > mintLastFieldOfMain Then mintLastFieldOfMain = .mintIndex
                            End If
                        End If
                    ' Field 28 clears column 11. The report box is a plain two-control row counted
                    ' toward Main.
                    Case 28 'レポ－ト
                        lblレポート.Visible = False  'ラベルレポ－ト
                        txtレポート.Visible = False  'テキストレポ－ト
                        gobjSyohn.mbln有効(11) = False
                        mbln有効(intFor) = False
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                lblレポート.Visible = True   'ラベルレポ－ト
                                txtレポート.Visible = True   'テキストレポ－ト
                                lblレポート.Text = .mstrName
                                lblレポート.Top = .mintLine
                                txtレポート.Top = .mintLine
                                lblレポート.Left = .mintPos1
                                txtレポート.Left = .mintPos2
                                txtレポート.TabIndex = .mintIndex
                                txtレポート.TabStop = IIf(.mintTabStop = 0, False, True)
                                txtレポート.Tag = .mintTag
                                mbln有効(intFor) = True
                                If .mintIndex > mintLastFieldOfMain Then mintLastFieldOfMain = .mintIndex
                            End If
                        End If
                    ' Field 29 clears column 32. Fields 29 to 35 raise their captions
                    ' C_LineInterval above the box; field 36 keeps its caption on the box's line.
                    Case 29 '仕入先1
                        lbl仕入先.Visible = False     'ラベル仕入先1
                        txt仕入先1.Visible = False    'テキスト仕入先1
                        gobjSyohn.mbln有効(32) = False
                        mbln有効(intFor) = False
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                lbl仕入先.Visible = True 'ラベル仕入先
                                txt仕入先1.Visible = True 'テキスト仕入先
                                lbl仕入先.Text = Trim(.mstrName)
                                ' Example: a box at .mintLine 300 gets its caption at 300 minus
                                ' C_LineInterval. Fields 40 and 47 later place the second and
                                ' third supplier boxes on their own lines with no caption.
                                lbl仕入先.Top = .mintLine - C_LineInterval
                                txt仕入先1.Top = .mintLine
                                lbl仕入先.Left = .mintPos1
                                txt仕入先1.Left = .mintPos2
                                txt仕入先1.TabIndex = .mintIndex
                                txt仕入先1.TabStop = IIf(.mintTabStop = 0, False, True)
                                txt仕入先1.Tag = .mintTag
                                mbln有効(intFor) = True
                                If .mintIndex > mintLastFieldOfMain Then mintLastFieldOfMain = .mintIndex
                            End If
                        End If
                    ' Field 30 clears no gobjSyohn column. The supplier-name fields 30, 41 and 48
                    ' are the three in this stretch that write only mbln有効.
                    Case 30 '仕入先名1
                        lbl仕入先名.Visible = False  'ラベル仕入先名1
                        txt仕入先名1.Visible = False  'テキスト仕入先名1
                        mbln有効(intFor) = False
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                lbl仕入先名.Visible = True  'ラベル仕入先名1
                                txt仕入先名1.Visible = True  'テキスト仕入先名1
                                lbl仕入先名.Text = Trim(.mstrName)
                                lbl仕入先名.Top = .mintLine - C_LineInterval
                                txt仕入先名1.Top = .mintLine
                                lbl仕入先名.Left = .mintPos1
                                txt仕入先名1.Left = .mintPos2
                                txt仕入先名1.TabIndex = .mintIndex
                                txt仕入先名1.TabStop = IIf(.mintTabStop = 0, False, True)
                                txt仕入先名1.Tag = .mintTag
                                mbln有効(intFor) = True
                                If .mintIndex > mintLastFieldOfMain Then mintLastFieldOfMain = .mintIndex
                            End If
                        End If
                    Case 31 '仕入単品CD1
                        lbl仕入単品CD.Visible = False    'ラベル仕入単品CD
                        txt仕入単品CD1.Visible = False   'テキスト仕入単品CD
                        ' Cases 31, 42 and 49 all write gobjEoscd.mbln有効(5), and each clears it
                        ' before the level test. The loop visits them in that order, so the last
                        ' of the three it reaches decides the final value: True only if that field
                        ' is shown.
                        gobjEoscd.mbln有効(5) = False
                        mbln有効(intFor) = False
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                lbl仕入単品CD.Visible = True   'ラベル仕入単品CD
                                txt仕入単品CD1.Visible = True  'テキスト仕入単品CD
                                lbl仕入単品CD.Text = Trim(.mstrName)
                                lbl仕入単品CD.Top = .mintLine - C_LineInterval
                                txt仕入単品CD1.Top = .mintLine
                                lbl仕入単品CD.Left = .mintPos1
                                txt仕入単品CD1.Left = .mintPos2
                                txt仕入単品CD1.TabIndex = .mintIndex
                                txt仕入単品CD1.TabStop = IIf(.mintTabStop = 0, False, True)
                                txt仕入単品CD1.Tag = .mintTag
                                ' Unlike most flags here, this one is set back to True when the
                                ' field is shown.
                                gobjEoscd.mbln有効(5) = True
                                mbln有効(intFor) = True
                                If .mintIndex > mintLastFieldOfMain Then mintLastFieldOfMain = .mintIndex
                            End If
                        End If
                    ' Field 32 clears column 33 and sets it back when shown, so column 33 mirrors
                    ' the visibility of the first tax-included price box.
                    Case 32 '税込売単価1
                        lbl税込売単価.Visible = False  'ラベル税込売単価1
                        txt税込売単価1.Visible = False  'テキスト税込売単価1
                        gobjSyohn.mbln有効(33) = False
                        mbln有効(intFor) = False
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                lbl税込売単価.Visible = True 'ラベル税込売単価1
                                txt税込売単価1.Visible = True 'テキスト税込売単価1
                                lbl税込売単価.Text = Trim(.mstrName)
                                lbl税込売単価.Top = .mintLine - C_LineInterval
                                txt税込売単価1.Top = .mintLine
                                lbl税込売単価.Left = .mintPos1
                                txt税込売単価1.Left = .mintPos2
                                txt税込売単価1.TabIndex = .mintIndex
                                txt税込売単価1.TabStop = IIf(.mintTabStop = 0, False, True)
                                txt税込売単価1.Tag = .mintTag
                                ' Columns 33 and 34 are the only gobjSyohn columns this routine
                                ' sets True again.
                                gobjSyohn.mbln有効(33) = True
                                mbln有効(intFor) = True
                                If .mintIndex > mintLastFieldOfMain Then mintLastFieldOfMain = .mintIndex
                            End If
                        End If
                    ' Field 33 does the same for column 34 and the first tax-excluded price box:
                    ' cleared on entry, set True only when shown.
                    Case 33 '税抜売単価1
                        lbl税抜売単価.Visible = False  'ラベル税抜売単価1
                        txt税抜売単価1.Visible = False  'テキスト税抜売単価1
                        gobjSyohn.mbln有効(34) = False
                        mbln有効(intFor) = False
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                lbl税抜売単価.Visible = True 'ラベル税抜売単価1
                                txt税抜売単価1.Visible = True 'テキスト税抜売単価1
                                lbl税抜売単価.Text = Trim(.mstrName)
                                lbl税抜売単価.Top = .mintLine - C_LineInterval
                                txt税抜売単価1.Top = .mintLine
                                lbl税抜売単価.Left = .mintPos1
                                txt税抜売単価1.Left = .mintPos2
                                txt税抜売単価1.TabIndex = .mintIndex
                                txt税抜売単価1.TabStop = IIf(.mintTabStop = 0, False, True)
                                txt税抜売単価1.Tag = .mintTag
                                gobjSyohn.mbln有効(34) = True
                                mbln有効(intFor) = True
                                If .mintIndex > mintLastFieldOfMain Then mintLastFieldOfMain = .mintIndex
                            End If
                        End If
                    ' Field 34 clears column 35 and, unlike fields 32 and 33, never sets it back.
                    Case 34 '税込原単価1
                        lbl税込原単価.Visible = False 'ラベル税込原単価1
                        txt税込原単価1.Visible = False  'テキスト税込原単価1
                        gobjSyohn.mbln有効(35) = False
                        mbln有効(intFor) = False
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                lbl税込原単価.Visible = True 'ラベル税込原単価1
                                txt税込原単価1.Visible = True 'テキスト税込原単価1
                                lbl税込原単価.Text = Trim(.mstrName)
                                lbl税込原単価.Top = .mintLine - C_LineInterval
                                txt税込原単価1.Top = .mintLine
                                lbl税込原単価.Left = .mintPos1
                                txt税込原単価1.Left = .mintPos2
                                txt税込原単価1.TabIndex = .mintIndex
                                txt税込原単価1.TabStop = IIf(.mintTabStop = 0, False, True)
                                txt税込原単価1.Tag = .mintTag
                                mbln有効(intFor) = True
                                If .mintIndex > mintLastFieldOfMain Then mintLastFieldOfMain = .mintIndex
                            End If
                        End If
                    ' Field 35 clears column 36 and never sets it back. It is the last of the rows
                    ' whose caption sits above the box.
                    Case 35 '税抜原単価1
                        lbl税抜原単価.Visible = False 'ラベル税抜原単価1
                        txt税抜原単価1.Visible = False  'テキスト税抜原単価1
                        gobjSyohn.mbln有効(36) = False
                        mbln有効(intFor) = False
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                lbl税抜原単価.Visible = True 'ラベル税抜原単価1
                                txt税抜原単価1.Visible = True 'テキスト税抜原単価1
                                lbl税抜原単価.Text = Trim(.mstrName)
                                lbl税抜原単価.Top = .mintLine - C_LineInterval
                                txt税抜原単価1.Top = .mintLine
                                lbl税抜原単価.Left = .mintPos1
                                txt税抜原単価1.Left = .mintPos2
                                txt税抜原単価1.TabIndex = .mintIndex
                                txt税抜原単価1.TabStop = IIf(.mintTabStop = 0, False, True)
                                txt税抜原単価1.Tag = .mintTag
                                mbln有効(intFor) = True
                                If .mintIndex > mintLastFieldOfMain Then mintLastFieldOfMain = .mintIndex
                            End If
                        End If
                    ' Field 36 clears column 37. Its caption stays on the box's line instead of
                    ' being raised by C_LineInterval like those of fields 29 to 35.
                    Case 36 '税込特売価
                        lbl特売価格.Visible = False   'ラベル税込特売価
                        txt税込特売価.Visible = False  'テキスト税込特売価
                        gobjSyohn.mbln有効(37) = False
                        mbln有効(intFor) = False
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                lbl特売価格.Visible = True    'ラベル税込特売価
                                txt税込特売価.Visible = True  'テキスト税込特売価
                                ' Trim is applied here even though this caption sits beside the
                                ' box.
                                lbl特売価格.Text = Trim(.mstrName)
                                lbl特売価格.Top = .mintLine
                                txt税込特売価.Top = .mintLine
                                lbl特売価格.Left = .mintPos1
                                txt税込特売価.Left = .mintPos2
                                txt税込特売価.TabIndex = .mintIndex
                                txt税込特売価.TabStop = IIf(.mintTabStop = 0, False, True)
                                txt税込特売価.Tag = .mintTag
                                mbln有効(intFor) = True
                                If .mintIndex > mintLastFieldOfMain Then mintLastFieldOfMain = .mintIndex
                            End If
                        End If
                    Case 37 '税抜特売価
                        ' Fields 37 to 53 place only a text box at .mintPos2. They have no label
                        ' of their own in this routine; the column captions come from cases 29 to
                        ' 36.
                        txt税抜特売価.Visible = False  'テキスト税抜特売価
                        ' Columns 38 to 41 go to fields 37 to 40 in order. Fields 43 to 46
                        ' continue at columns 42 to 45.
                        gobjSyohn.mbln有効(38) = False
                        mbln有効(intFor) = False
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                txt税抜特売価.Visible = True  'テキスト税抜特売価
                                txt税抜特売価.Top = .mintLine
                                ' The box's Left comes from .mintPos2 only. This row's .mintPos1
                                ' and .mintPos3 are not read.
                                txt税抜特売価.Left = .mintPos2
                                txt税抜特売価.TabIndex = .mintIndex
                                txt税抜特売価.TabStop = IIf(.mintTabStop = 0, False, True)
                                txt税抜特売価.Tag = .mintTag
                                mbln有効(intFor) = True
                                If .mintIndex > mintLastFieldOfMain Then mintLastFieldOfMain = .mintIndex
                            End If
                        End If
                    ' Field 38 clears column 39 and places only its box.
                    Case 38 '税込特売原価
                        txt税込特原価.Visible = False 'テキスト税込特売原価
                        gobjSyohn.mbln有効(39) = False
                        mbln有効(intFor) = False
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                txt税込特原価.Visible = True 'テキスト税込特売原価
                                txt税込特原価.Top = .mintLine
                                txt税込特原価.Left = .mintPos2
                                txt税込特原価.TabIndex = .mintIndex
                                txt税込特原価.TabStop = IIf(.mintTabStop = 0, False, True)
                                txt税込特原価.Tag = .mintTag
                                mbln有効(intFor) = True
                                If .mintIndex > mintLastFieldOfMain Then mintLastFieldOfMain = .mintIndex
                            End If
                        End If
                    ' Field 39 clears column 40 and places only its box.
                    Case 39 '税抜特売原価
                        txt税抜特原価.Visible = False 'テキスト税抜特売原価
                        gobjSyohn.mbln有効(40) = False
                        mbln有効(intFor) = False
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                txt税抜特原価.Visible = True 'テキスト税抜特売原価
                                txt税抜特原価.Top = .mintLine
                                txt税抜特原価.Left = .mintPos2
                                txt税抜特原価.TabIndex = .mintIndex
                                txt税抜特原価.TabStop = IIf(.mintTabStop = 0, False, True)
                                txt税抜特原価.Tag = .mintTag
                                mbln有効(intFor) = True
                                If .mintIndex > mintLastFieldOfMain Then mintLastFieldOfMain = .mintIndex
                            End If
                        End If
                    ' Field 40 clears column 41. This is the second supplier code box, placed
                    ' without a caption of its own.
                    Case 40 '仕入先コード２１
                        txt仕入先2.Visible = False  'テキスト仕入先コード2
                        gobjSyohn.mbln有効(41) = False
                        mbln有効(intFor) = False
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                txt仕入先2.Visible = True 'テキスト仕入先コード2
                                txt仕入先2.Top = .mintLine
                                txt仕入先2.Left = .mintPos2
                                txt仕入先2.TabIndex = .mintIndex
                                txt仕入先2.TabStop = IIf(.mintTabStop = 0, False, True)
                                txt仕入先2.Tag = .mintTag
                                mbln有効(intFor) = True
                                If .mintIndex > mintLastFieldOfMain Then mintLastFieldOfMain = .mintIndex
                            End If
                        End If
                    ' Field 41 clears no column, like field 30 for the first supplier name.
                    Case 41 '仕入先名２１
                        txt仕入先名2.Visible = False 'テキスト仕入先名2
                        mbln有効(intFor) = False
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                txt仕入先名2.Visible = True 'テキスト仕入先名2
                                txt仕入先名2.Top = .mintLine
                                txt仕入先名2.Left = .mintPos2
                                txt仕入先名2.TabIndex = .mintIndex
                                txt仕入先名2.TabStop = IIf(.mintTabStop = 0, False, True)
                                txt仕入先名2.Tag = .mintTag
                                mbln有効(intFor) = True
                                If .mintIndex > mintLastFieldOfMain Then mintLastFieldOfMain = .mintIndex
                            End If
                        End If
                    Case 42 '仕入単品CD2
                        txt仕入単品CD2.Visible = False 'テキスト仕入単品CD2
                        ' Example: field 31 shown, 42 hidden and 49 shown ends True. Field 31
                        ' shown, 42 shown and 49 hidden ends False, because 49 is visited last.
                        gobjEoscd.mbln有効(5) = False
                        mbln有効(intFor) = False
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                txt仕入単品CD2.Visible = True 'テキスト仕入単品CD2
                                txt仕入単品CD2.Top = .mintLine
                                txt仕入単品CD2.Left = .mintPos2
                                txt仕入単品CD2.TabIndex = .mintIndex
                                txt仕入単品CD2.TabStop = IIf(.mintTabStop = 0, False, True)
                                txt仕入単品CD2.Tag = .mintTag
                                gobjEoscd.mbln有効(5) = True
                                mbln有効(intFor) = True
                                If .mintIndex > mintLastFieldOfMain Then mintLastFieldOfMain = .mintIndex
                            End If
                        End If
                    ' Field 43 clears column 42, so fields 43 to 46 use columns 42 to 45, one
                    ' lower than their field number.
                    Case 43 '税込売単価2
                        txt税込売単価2.Visible = False 'テキスト税込売単価2
                        gobjSyohn.mbln有効(42) = False
                        mbln有効(intFor) = False
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                txt税込売単価2.Visible = True 'テキスト税込売単価2
                                txt税込売単価2.Top = .mintLine
                                txt税込売単価2.Left = .mintPos2
                                txt税込売単価2.TabIndex = .mintIndex
                                txt税込売単価2.TabStop = IIf(.mintTabStop = 0, False, True)
                                txt税込売単価2.Tag = .mintTag
                                mbln有効(intFor) = True
                                If .mintIndex > mintLastFieldOfMain Then mintLastFieldOfMain = .mintIndex
                            End If
                        End If
                    ' Field 44 clears column 43.
                    Case 44 '税抜売単価2
                        txt税抜売単価2.Visible = False 'テキスト税抜売単価2
                        gobjSyohn.mbln有効(43) = False
                        mbln有効(intFor) = False
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                txt税抜売単価2.Visible = True 'テキスト税抜売単価2
                                txt税抜売単価2.Top = .mintLine
                                txt税抜売単価2.Left = .mintPos2
                                txt税抜売単価2.TabIndex = .mintIndex
                                txt税抜売単価2.TabStop = IIf(.mintTabStop = 0, False, True)
                                txt税抜売単価2.Tag = .mintTag
                                mbln有効(intFor) = True
                                If .mintIndex > mintLastFieldOfMain Then mintLastFieldOfMain = .mintIndex
                            End If
                        End If
                    ' Field 45 clears column 44.
                    Case 45 '税込原単価2
                        txt税込原単価2.Visible = False 'テキスト税込原単価2
                        gobjSyohn.mbln有効(44) = False
                        mbln有効(intFor) = False
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                txt税込原単価2.Visible = True 'テキスト税込原単価2
                                txt税込原単価2.Top = .mintLine
                                txt税込原単価2.Left = .mintPos2
                                txt税込原単価2.TabIndex = .mintIndex
                                txt税込原単価2.TabStop = IIf(.mintTabStop = 0, False, True)
                                txt税込原単価2.Tag = .mintTag
                                mbln有効(intFor) = True
                                If .mintIndex > mintLastFieldOfMain Then mintLastFieldOfMain = .mintIndex
                            End If
                        End If
                    ' Field 46 clears column 45.
                    Case 46 '税抜原単価2
                        txt税抜原単価2.Visible = False 'テキスト税抜原単価2
                        gobjSyohn.mbln有効(45) = False
                        mbln有効(intFor) = False
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                txt税抜原単価2.Visible = True 'テキスト税抜原単価2
                                txt税抜原単価2.Top = .mintLine
                                txt税抜原単価2.Left = .mintPos2
                                txt税抜原単価2.TabIndex = .mintIndex
                                txt税抜原単価2.TabStop = IIf(.mintTabStop = 0, False, True)
                                txt税抜原単価2.Tag = .mintTag
                                mbln有効(intFor) = True
                                If .mintIndex > mintLastFieldOfMain Then mintLastFieldOfMain = .mintIndex
                            End If
                        End If
                    ' Field 47 clears column 46 for the third supplier code box.
                    Case 47 '仕入先コード３１
                        txt仕入先3.Visible = False  'テキスト仕入先コード3
                        gobjSyohn.mbln有効(46) = False
                        mbln有効(intFor) = False
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                txt仕入先3.Visible = True 'テキスト仕入先コード3
                                txt仕入先3.Top = .mintLine
                                txt仕入先3.Left = .mintPos2
                                txt仕入先3.TabIndex = .mintIndex
                                txt仕入先3.TabStop = IIf(.mintTabStop = 0, False, True)
                                txt仕入先3.Tag = .mintTag
                                mbln有効(intFor) = True
                                If .mintIndex > mintLastFieldOfMain Then mintLastFieldOfMain = .mintIndex
                            End If
                        End If
                    ' Field 48 clears no column, matching fields 30 and 41.
                    Case 48 '仕入先名３１
                        txt仕入先名3.Visible = False 'テキスト仕入先名3
                        mbln有効(intFor) = False
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                txt仕入先名3.Visible = True 'テキスト仕入先名3
                                txt仕入先名3.Top = .mintLine
                                txt仕入先名3.Left = .mintPos2
                                txt仕入先名3.TabIndex = .mintIndex
                                txt仕入先名3.TabStop = IIf(.mintTabStop = 0, False, True)
                                txt仕入先名3.Tag = .mintTag
                                mbln有効(intFor) = True
                                If .mintIndex > mintLastFieldOfMain Then mintLastFieldOfMain = .mintIndex
                            End If
                        End If
                    Case 49 '仕入単品CD3
                        txt仕入単品CD3.Visible = False 'テキスト仕入単品CD3
                        ' Field 49 is the last of the three writers of gobjEoscd entry 5, so its
                        ' visibility alone decides the entry's final value whenever the loop
                        ' reaches it.
                        gobjEoscd.mbln有効(5) = False
                        mbln有効(intFor) = False
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                txt仕入単品CD3.Visible = True 'テキスト仕入単品CD3
                                txt仕入単品CD3.Top = .mintLine
                                txt仕入単品CD3.Left = .mintPos2
                                txt仕入単品CD3.TabIndex = .mintIndex
                                txt仕入単品CD3.TabStop = IIf(.mintTabStop = 0, False, True)
                                txt仕入単品CD3.Tag = .mintTag
                                gobjEoscd.mbln有効(5) = True
                                mbln有効(intFor) = True
                                If .mintIndex > mintLastFieldOfMain Then mintLastFieldOfMain = .mintIndex
                            End If
                        End If
                    ' Fields 50 to 53 clear columns 47 to 50 and place a bare box at .mintPos2.
                    Case 50 '税込売単価3
                        txt税込売単価3.Visible = False   'テキスト税込売単価3
                        gobjSyohn.mbln有効(47) = False
                        mbln有効(intFor) = False
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                txt税込売単価3.Visible = True   'テキスト税込売単価3
                                txt税込売単価3.Top = .mintLine
                                txt税込売単価3.Left = .mintPos2
                                txt税込売単価3.TabIndex = .mintIndex
                                txt税込売単価3.TabStop = IIf(.mintTabStop = 0, False, True)
                                txt税込売単価3.Tag = .mintTag
                                mbln有効(intFor) = True
                                If .mintIndex > mintLastFieldOfMain Then mintLastFieldOfMain = .mintIndex
                            End If
                        End If
                    ' Field 51 clears column 48.
                    Case 51 '税抜売単価3
                        txt税抜売単価3.Visible = False 'テキスト税抜売単価3
                        gobjSyohn.mbln有効(48) = False
                        mbln有効(intFor) = False
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                txt税抜売単価3.Visible = True 'テキスト税抜売単価3
                                txt税抜売単価3.Top = .mintLine
                                txt税抜売単価3.Left = .mintPos2
                                txt税抜売単価3.TabIndex = .mintIndex
                                txt税抜売単価3.TabStop = IIf(.mintTabStop = 0, False, True)
                                txt税抜売単価3.Tag = .mintTag
                                mbln有効(intFor) = True
                                If .mintIndex > mintLastFieldOfMain Then mintLastFieldOfMain = .mintIndex
                            End If
                        End If
                    ' Field 52 clears column 49.
                    Case 52 '税込原単価3
                        txt税込原単価3.Visible = False  'テキスト税込原単価3
                        gobjSyohn.mbln有効(49) = False
                        mbln有効(intFor) = False
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                txt税込原単価3.Visible = True    'テキスト税込原単価3
                                txt税込原単価3.Top = .mintLine
                                txt税込原単価3.Left = .mintPos2
                                txt税込原単価3.TabIndex = .mintIndex
                                txt税込原単価3.TabStop = IIf(.mintTabStop = 0, False, True)
                                txt税込原単価3.Tag = .mintTag
                                mbln有効(intFor) = True
                                If .mintIndex > mintLastFieldOfMain Then mintLastFieldOfMain = .mintIndex
                            End If
                        End If
                    ' Field 53 clears column 50, the last of the caption-less price boxes.
                    Case 53 '税抜原単価3
                        txt税抜原単価3.Visible = False 'テキスト税抜原単価3
                        gobjSyohn.mbln有効(50) = False
                        mbln有効(intFor) = False
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                txt税抜原単価3.Visible = True 'テキスト税抜原単価3
                                txt税抜原単価3.Top = .mintLine
                                txt税抜原単価3.Left = .mintPos2
                                txt税抜原単価3.TabIndex = .mintIndex
                                txt税抜原単価3.TabStop = IIf(.mintTabStop = 0, False, True)
                                txt税抜原単価3.Tag = .mintTag
                                mbln有効(intFor) = True
                                If .mintIndex > mintLastFieldOfMain Then mintLastFieldOfMain = .mintIndex
                            End If
                        End If
                    ' Field 54 starts the Hatyu group. Fields 54 and 55 write neither gobjSyohn
                    ' nor gobjSyohn_h, only mbln有効.
                    Case 54 '商品名発注
                        lbl商品名発注.Visible = False
                        txt商品名発注.Visible = False
                        mbln有効(intFor) = False
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                lbl商品名発注.Visible = True
                                txt商品名発注.Visible = True
                                ' The caption is untrimmed and sits beside the box at .mintPos1.
                                lbl商品名発注.Text = .mstrName
                                lbl商品名発注.Top = .mintLine
                                txt商品名発注.Top = .mintLine
                                lbl商品名発注.Left = .mintPos1
                                txt商品名発注.Left = .mintPos2
                                txt商品名発注.TabIndex = .mintIndex
                                txt商品名発注.TabStop = IIf(.mintTabStop = 0, False, True)
                                txt商品名発注.Tag = .mintTag
                                mbln有効(intFor) = True
                                ' Fields 54 to 61 count toward mintLastFieldOfHatyu, not Main.
                                If .mintIndex > mintLastFieldOfHatyu Then mintLastFieldOfHatyu = .mintIndex
                            End If
                        End If
                    ' Field 55 mirrors field 54 for the department name and writes only
                    ' mbln有効(55).
                    Case 55 '部門名発注
                        lbl部門名発注.Visible = False
                        txt部門名発注.Visible = False
                        mbln有効(intFor) = False
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                lbl部門名発注.Visible = True
                                txt部門名発注.Visible = True
                                lbl部門名発注.Text = .mstrName
                                lbl部門名発注.Top = .mintLine
                                txt部門名発注.Top = .mintLine
                                lbl部門名発注.Left = .mintPos1
                                txt部門名発注.Left = .mintPos2
                                txt部門名発注.TabIndex = .mintIndex
                                txt部門名発注.TabStop = IIf(.mintTabStop = 0, False, True)
                                txt部門名発注.Tag = .mintTag
                                mbln有効(intFor) = True
                                If .mintIndex > mintLastFieldOfHatyu Then mintLastFieldOfHatyu = .mintIndex
                            End If
                        End If
                    Case 56 '発注区分
                        lbl発注区分.Visible = False
                        txt発注区分.Visible = False
                        lbl発注区分コメント.Visible = False
                        ' Fields 56 to 61 each own one gobjSyohn_h flag, cleared first and set
                        ' True only when the field is shown. After the loop each flag matches the
                        ' field's visibility, as long as the loop reached that case.
                        gobjSyohn_h.mbln有効(4) = False
                        mbln有効(intFor) = False
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                lbl発注区分.Visible = True
                                txt発注区分.Visible = True
                                lbl発注区分コメント.Visible = True
                                lbl発注区分.Text = .mstrName
                                lbl発注区分.Top = .mintLine
                                txt発注区分.Top = .mintLine
                                lbl発注区分コメント.Top = .mintLine
                                lbl発注区分.Left = .mintPos1
                                txt発注区分.Left = .mintPos2
                                lbl発注区分コメント.Left = .mintPos3
                                txt発注区分.TabIndex = .mintIndex
                                txt発注区分.TabStop = IIf(.mintTabStop = 0, False, True)
                                txt発注区分.Tag = .mintTag
                                ' Example: field 56 with level 3, terminal level 4 and staff level
                                ' 5 fails both tests, so entry 4 keeps the False written above.
                                gobjSyohn_h.mbln有効(4) = True
                                mbln有効(intFor) = True
                                If .mintIndex > mintLastFieldOfHatyu Then mintLastFieldOfHatyu = .mintIndex
                            End If
                        End If
                    Case 57 '発注点
                        lbl発注点.Visible = False
                        txt発注点.Visible = False
                        ' gobjSyohn_h entries 4 to 9 go to fields 56 to 61 in order; field 57 owns
                        ' entry 5.
                        gobjSyohn_h.mbln有効(5) = False
                        mbln有効(intFor) = False
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                lbl発注点.Visible = True
                                txt発注点.Visible = True
                                lbl発注点.Text = .mstrName
                                lbl発注点.Top = .mintLine
                                txt発注点.Top = .mintLine
                                lbl発注点.Left = .mintPos1
                                txt発注点.Left = .mintPos2
                                txt発注点.TabIndex = .mintIndex
                                txt発注点.TabStop = IIf(.mintTabStop = 0, False, True)
                                txt発注点.Tag = .mintTag
                                gobjSyohn_h.mbln有効(5) = True
                                mbln有効(intFor) = True
                                If .mintIndex > mintLastFieldOfHatyu Then mintLastFieldOfHatyu = .mintIndex
                            End If
                        End If
                    Case 58 '発注単位数
                        lbl発注単位数.Visible = False
                        txt発注単位数.Visible = False
                        ' Field 58 owns gobjSyohn_h entry 6.
                        gobjSyohn_h.mbln有効(6) = False
                        mbln有効(intFor) = False
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                lbl発注単位数.Visible = True
                                txt発注単位数.Visible = True
                                lbl発注単位数.Text = .mstrName
                                lbl発注単位数.Top = .mintLine
                                txt発注単位数.Top = .mintLine
                                lbl発注単位数.Left = .mintPos1
                                txt発注単位数.Left = .mintPos2
                                txt発注単位数.TabIndex = .mintIndex
                                txt発注単位数.TabStop = IIf(.mintTabStop = 0, False, True)
                                txt発注単位数.Tag = .mintTag
                                gobjSyohn_h.mbln有効(6) = True
                                mbln有効(intFor) = True
                                If .mintIndex > mintLastFieldOfHatyu Then mintLastFieldOfHatyu = .mintIndex
                            End If
                        End If
                    Case 59 '適正在庫
                        lbl適正在庫.Visible = False
                        txt適正在庫.Visible = False
                        ' Field 59 owns gobjSyohn_h entry 7.
                        gobjSyohn_h.mbln有効(7) = False
                        mbln有効(intFor) = False
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                lbl適正在庫.Visible = True
                                txt適正在庫.Visible = True
                                lbl適正在庫.Text = .mstrName
                                lbl適正在庫.Top = .mintLine
                                txt適正在庫.Top = .mintLine
                                lbl適正在庫.Left = .mintPos1
                                txt適正在庫.Left = .mintPos2
                                txt適正在庫.TabIndex = .mintIndex
                                txt適正在庫.TabStop = IIf(.mintTabStop = 0, False, True)
                                txt適正在庫.Tag = .mintTag
                                gobjSyohn_h.mbln有効(7) = True
                                mbln有効(intFor) = True
                                If .mintIndex > mintLastFieldOfHatyu Then mintLastFieldOfHatyu = .mintIndex
                            End If
                        End If
                    Case 60 '発注停止日
                        lbl発注停止日.Visible = False
                        txt発注停止日.Visible = False
                        ' Field 60 owns gobjSyohn_h entry 8.
                        gobjSyohn_h.mbln有効(8) = False
                        mbln有効(intFor) = False
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                lbl発注停止日.Visible = True
                                txt発注停止日.Visible = True
                                lbl発注停止日.Text = .mstrName
                                lbl発注停止日.Top = .mintLine
                                txt発注停止日.Top = .mintLine
                                lbl発注停止日.Left = .mintPos1
                                txt発注停止日.Left = .mintPos2
                                txt発注停止日.TabIndex = .mintIndex
                                txt発注停止日.TabStop = IIf(.mintTabStop = 0, False, True)
                                txt発注停止日.Tag = .mintTag
                                gobjSyohn_h.mbln有効(8) = True
                                mbln有効(intFor) = True
                                If .mintIndex > mintLastFieldOfHatyu Then mintLastFieldOfHatyu = .mintIndex
                            End If
                        End If
                    Case 61 '前回発注日
                        lbl前回発注日.Visible = False
                        txt前回発注日.Visible = False '2017/12/22
                        ' Field 61 owns gobjSyohn_h entry 9, the last of the Hatyu flags.
                        gobjSyohn_h.mbln有効(9) = False
                        mbln有効(intFor) = False
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                lbl前回発注日.Visible = True
                                txt前回発注日.Visible = True
                                lbl前回発注日.Text = .mstrName
                                lbl前回発注日.Top = .mintLine
                                txt前回発注日.Top = .mintLine
                                lbl前回発注日.Left = .mintPos1
                                txt前回発注日.Left = .mintPos2
                                txt前回発注日.TabIndex = .mintIndex
                                txt前回発注日.TabStop = IIf(.mintTabStop = 0, False, True)
                                txt前回発注日.Tag = .mintTag
                                gobjSyohn_h.mbln有効(9) = True
                                mbln有効(intFor) = True
                                If .mintIndex > mintLastFieldOfHatyu Then mintLastFieldOfHatyu = .mintIndex
                            End If
                        End If
                    ' Field 62 starts the Setmf group. It writes no shared flag set, only
                    ' mbln有効(62).
                    Case 62 '商品名セット物
                        lbl商品名セット物.Visible = False
                        txt商品名セット物.Visible = False
                        mbln有効(intFor) = False
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                lbl商品名セット物.Visible = True
                                txt商品名セット物.Visible = True
                                ' The caption text still comes from .mstrName even though the
                                ' label itself is not moved.
                                lbl商品名セット物.Text = .mstrName
                                ' Fields 62 to 66 set no Top or Left, so these controls keep their
                                ' designer position. Only visibility, tab settings and tag follow
                                ' the row.
                                txt商品名セット物.TabIndex = .mintIndex
                                txt商品名セット物.TabStop = IIf(.mintTabStop = 0, False, True)
                                txt商品名セット物.Tag = .mintTag
                                mbln有効(intFor) = True
                                ' Fields 62 to 66 count toward mintLastFieldOfSetmf.
                                If .mintIndex > mintLastFieldOfSetmf Then mintLastFieldOfSetmf = .mintIndex
                            End If
                        End If
                    ' Field 63 follows field 62: caption text, visibility and tab settings change,
                    ' but position does not.
                    Case 63 '部門名セット物
                        lbl部門名セット物.Visible = False
                        txt部門名セット物.Visible = False
                        mbln有効(intFor) = False
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                lbl部門名セット物.Visible = True
                                txt部門名セット物.Visible = True
                                lbl部門名セット物.Text = .mstrName
                                txt部門名セット物.TabIndex = .mintIndex
                                txt部門名セット物.TabStop = IIf(.mintTabStop = 0, False, True)
                                txt部門名セット物.Tag = .mintTag
                                mbln有効(intFor) = True
                                If .mintIndex > mintLastFieldOfSetmf Then mintLastFieldOfSetmf = .mintIndex
                            End If
                        End If
                    ' Fields 64 to 66 have only a box, so no caption is hidden, shown or renamed
                    ' for them.
                    Case 64 '数量計
                        txt数量計.Visible = False
                        mbln有効(intFor) = False
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                txt数量計.Visible = True
                                txt数量計.TabIndex = .mintIndex
                                txt数量計.TabStop = IIf(.mintTabStop = 0, False, True)
                                txt数量計.Tag = .mintTag
                                mbln有効(intFor) = True
                                If .mintIndex > mintLastFieldOfSetmf Then mintLastFieldOfSetmf = .mintIndex
                            End If
                        End If
                    ' Field 65 changes only the total box's visibility, tab settings and tag.
                    Case 65 '原価計
                        txt原価計.Visible = False
                        mbln有効(intFor) = False
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                txt原価計.Visible = True
                                txt原価計.TabIndex = .mintIndex
                                txt原価計.TabStop = IIf(.mintTabStop = 0, False, True)
                                txt原価計.Tag = .mintTag
                                mbln有効(intFor) = True
                                If .mintIndex > mintLastFieldOfSetmf Then mintLastFieldOfSetmf = .mintIndex
                            End If
                        End If
                    ' Field 66 does the same for the last Setmf box.
                    Case 66 '売価計
                        txt売価計.Visible = False
                        mbln有効(intFor) = False
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                txt売価計.Visible = True
                                txt売価計.TabIndex = .mintIndex
                                txt売価計.TabStop = IIf(.mintTabStop = 0, False, True)
                                txt売価計.Tag = .mintTag
                                mbln有効(intFor) = True
                                If .mintIndex > mintLastFieldOfSetmf Then mintLastFieldOfSetmf = .mintIndex
                            End If
                        End If
                    ' Fields 67 and 68 are positioned like Main rows but count toward
                    ' mintLastFieldOfEtc. They write no gobjSyohn column.
                    Case 67 '商品名その他(ｽｸﾘﾌﾟﾄ/描画/色)
                        lbl商品名その他.Visible = False
                        txt商品名その他.Visible = False
                        mbln有効(intFor) = False
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                lbl商品名その他.Visible = True
                                txt商品名その他.Visible = True
                                lbl商品名その他.Text = .mstrName
                                lbl商品名その他.Top = .mintLine
                                txt商品名その他.Top = .mintLine
                                lbl商品名その他.Left = .mintPos1
                                txt商品名その他.Left = .mintPos2
                                txt商品名その他.TabIndex = .mintIndex
                                txt商品名その他.TabStop = IIf(.mintTabStop = 0, False, True)
                                txt商品名その他.Tag = .mintTag
                                mbln有効(intFor) = True
                                If .mintIndex > mintLastFieldOfEtc Then mintLastFieldOfEtc = .mintIndex
                            End If
                        End If
                    ' Field 68 uses the same layout and group as field 67.
                    Case 68 '部門名その他(ｽｸﾘﾌﾟﾄ/描画/色)
                        lbl部門名その他.Visible = False
                        txt部門名その他.Visible = False
                        mbln有効(intFor) = False
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                lbl部門名その他.Visible = True
                                txt部門名その他.Visible = True
                                lbl部門名その他.Text = .mstrName
                                lbl部門名その他.Top = .mintLine
                                txt部門名その他.Top = .mintLine
                                lbl部門名その他.Left = .mintPos1
                                txt部門名その他.Left = .mintPos2
                                txt部門名その他.TabIndex = .mintIndex
                                txt部門名その他.TabStop = IIf(.mintTabStop = 0, False, True)
                                txt部門名その他.Tag = .mintTag
                                mbln有効(intFor) = True
                                If .mintIndex > mintLastFieldOfEtc Then mintLastFieldOfEtc = .mintIndex
                            End If
                        End If
                    ' Fields 69, 70 and 71 clear columns 12, 13 and 14, which fill the gap between
                    ' column 11 of field 28 and column 15 of field 16.
                    Case 69 '品番
                        lbl品番.Visible = False
                        txt品番.Visible = False
                        gobjSyohn.mbln有効(12) = False
                        mbln有効(intFor) = False
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                lbl品番.Visible = True
                                txt品番.Visible = True
                                lbl品番.Text = .mstrName
                                lbl品番.Top = .mintLine
                                txt品番.Top = .mintLine
                                lbl品番.Left = .mintPos1
                                txt品番.Left = .mintPos2
                                txt品番.TabIndex = .mintIndex
                                txt品番.TabStop = IIf(.mintTabStop = 0, False, True)
                                txt品番.Tag = .mintTag
                                mbln有効(intFor) = True
                                If .mintIndex > mintLastFieldOfMain Then mintLastFieldOfMain = .mintIndex
                            End If
                        End If
                    ' Field 70 clears column 13.
                    Case 70 'カラー
                        lblカラー.Visible = False
                        txtカラー.Visible = False
                        gobjSyohn.mbln有効(13) = False
                        mbln有効(intFor) = False
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                lblカラー.Visible = True
                                txtカラー.Visible = True
                                lblカラー.Text = .mstrName
                                lblカラー.Top = .mintLine
                                txtカラー.Top = .mintLine
                                lblカラー.Left = .mintPos1
                                txtカラー.Left = .mintPos2
                                txtカラー.TabIndex = .mintIndex
                                txtカラー.TabStop = IIf(.mintTabStop = 0, False, True)
                                txtカラー.Tag = .mintTag
                                mbln有効(intFor) = True
                                If .mintIndex > mintLastFieldOfMain Then mintLastFieldOfMain = .mintIndex
                            End If
                        End If
                    ' Field 71 clears column 14.
                    Case 71 'サイズ
                        lblサイズ.Visible = False
                        txtサイズ.Visible = False
                        gobjSyohn.mbln有効(14) = False
                        mbln有効(intFor) = False
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                lblサイズ.Visible = True
                                txtサイズ.Visible = True
                                lblサイズ.Text = .mstrName
                                lblサイズ.Top = .mintLine
                                txtサイズ.Top = .mintLine
                                lblサイズ.Left = .mintPos1
                                txtサイズ.Left = .mintPos2
                                txtサイズ.TabIndex = .mintIndex
                                txtサイズ.TabStop = IIf(.mintTabStop = 0, False, True)
                                txtサイズ.Tag = .mintTag
                                mbln有効(intFor) = True
                                If .mintIndex > mintLastFieldOfMain Then mintLastFieldOfMain = .mintIndex
                            End If
                        End If
                    ' Fields 72 to 74 clear columns 57 to 59. Each shows a name label at .mintPos3
                    ' without setting its text.
                    Case 72 'カラー番号
                        lblカラー番号.Visible = False
                        txtカラー番号.Visible = False
                        lblカラー名.Visible = False
                        gobjSyohn.mbln有効(57) = False
                        mbln有効(intFor) = False
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                lblカラー番号.Visible = True 'ラベルカラー番号
                                txtカラー番号.Visible = True 'テキストカラー番号
                                lblカラー名.Visible = True 'ラベルカラー名
                                lblカラー番号.Text = .mstrName
                                lblカラー番号.Top = .mintLine
                                txtカラー番号.Top = .mintLine
                                lblカラー名.Top = .mintLine
                                lblカラー番号.Left = .mintPos1
                                txtカラー番号.Left = .mintPos2
                                lblカラー名.Left = .mintPos3
                                txtカラー番号.TabIndex = .mintIndex
                                txtカラー番号.TabStop = IIf(.mintTabStop = 0, False, True)
                                txtカラー番号.Tag = .mintTag
                                mbln有効(intFor) = True
                                If .mintIndex > mintLastFieldOfMain Then mintLastFieldOfMain = .mintIndex
                            End If
                        End If
                    ' Field 73 clears column 58.
                    Case 73 'サイズ番号
                        lblサイズ番号.Visible = False
                        txtサイズ番号.Visible = False
                        lblサイズ名.Visible = False
                        gobjSyohn.mbln有効(58) = False
                        mbln有効(intFor) = False
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                lblサイズ番号.Visible = True 'ラベルサイズ番号
                                txtサイズ番号.Visible = True 'テキストサイズ番号
                                lblサイズ名.Visible = True 'ラベルサイズ名
                                lblサイズ番号.Text = .mstrName
                                lblサイズ番号.Top = .mintLine
                                txtサイズ番号.Top = .mintLine
                                lblサイズ名.Top = .mintLine
                                lblサイズ番号.Left = .mintPos1
                                txtサイズ番号.Left = .mintPos2
                                lblサイズ名.Left = .mintPos3
                                txtサイズ番号.TabIndex = .mintIndex
                                txtサイズ番号.TabStop = IIf(.mintTabStop = 0, False, True)
                                txtサイズ番号.Tag = .mintTag
                                mbln有効(intFor) = True
                                If .mintIndex > mintLastFieldOfMain Then mintLastFieldOfMain = .mintIndex
                            End If
                        End If
                    ' Field 74 clears column 59.
                    Case 74 '季節番号
                        lbl季節番号.Visible = False
                        txt季節番号.Visible = False
                        lbl季節名.Visible = False
                        gobjSyohn.mbln有効(59) = False
                        mbln有効(intFor) = False
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                lbl季節番号.Visible = True 'ラベル季節番号
                                txt季節番号.Visible = True 'テキスト季節番号
                                lbl季節名.Visible = True 'ラベル季節名
                                lbl季節番号.Text = .mstrName
                                lbl季節番号.Top = .mintLine
                                txt季節番号.Top = .mintLine
                                lbl季節名.Top = .mintLine
                                lbl季節番号.Left = .mintPos1
                                txt季節番号.Left = .mintPos2
                                lbl季節名.Left = .mintPos3
                                txt季節番号.TabIndex = .mintIndex
                                txt季節番号.TabStop = IIf(.mintTabStop = 0, False, True)
                                txt季節番号.Tag = .mintTag
                                mbln有効(intFor) = True
                                If .mintIndex > mintLastFieldOfMain Then mintLastFieldOfMain = .mintIndex
                            End If
                        End If
                    ' Field 75 clears column 60 and field 76 clears column 61. Both are cleared
                    ' before the display-flag check, so they end False even when the flag hides
                    ' the rows.
                    Case 75 '原価
                        lbl原価.Visible = False
                        txt原価.Visible = False
                        gobjSyohn.mbln有効(60) = False
                        mbln有効(intFor) = False
                        ' Fields 75 and 76 also need mblnIsDispGenkaPres. When it is False they
                        ' stay hidden and unusable whatever their level. AndAlso skips reading the
                        ' flag when the level is 0 or below.
                        If .mintLevel > 0 AndAlso mblnIsDispGenkaPres Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                lbl原価.Visible = True 'ラベル原価
                                txt原価.Visible = True 'テキスト原価
                                ' lbl原価.Text is not taken from .mstrName, so the label keeps its
                                ' designer caption.
                                lbl原価.Top = .mintLine
                                txt原価.Top = .mintLine
                                lbl原価.Left = .mintPos1
                                txt原価.Left = .mintPos2
                                txt原価.TabIndex = .mintIndex
                                txt原価.TabStop = IIf(.mintTabStop = 0, False, True)
                                txt原価.Tag = .mintTag
                                mbln有効(intFor) = True
                                If .mintIndex > mintLastFieldOfEtc Then mintLastFieldOfEtc = .mintIndex
                            End If
                        End If
                    ' Field 76 also depends on mblnIsDispGenkaPres. Unlike field 75, its caption
                    ' is taken from .mstrName.
                    Case 76 'プレス検品 2017/2/16
                        lblプレス検品金額.Visible = False
                        txtプレス検品金額.Visible = False
                        gobjSyohn.mbln有効(61) = False
                        mbln有効(intFor) = False
                        ' Example: with mblnIsDispGenkaPres True, level 2 and terminal level 2
                        ' shows the row. Setting the flag False hides both fields 75 and 76 with
                        ' the same row data.
                        If .mintLevel > 0 AndAlso mblnIsDispGenkaPres Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                lblプレス検品金額.Visible = True 'ラベルプレス検品金額
                                txtプレス検品金額.Visible = True 'テキストプレス検品金額
                                lblプレス検品金額.Text = .mstrName
                                lblプレス検品金額.Top = .mintLine
                                txtプレス検品金額.Top = .mintLine
                                lblプレス検品金額.Left = .mintPos1
                                txtプレス検品金額.Left = .mintPos2
                                txtプレス検品金額.TabIndex = .mintIndex
                                txtプレス検品金額.TabStop = IIf(.mintTabStop = 0, False, True)
                                txtプレス検品金額.Tag = .mintTag
                                mbln有効(intFor) = True
                                If .mintIndex > mintLastFieldOfEtc Then mintLastFieldOfEtc = .mintIndex
                            End If
                        End If
                    ' Fields 77 to 79 clear columns 19 to 21 and count toward the Etc maximum.
                    Case 77 '値引対象１
                        lbl値引対象１.Visible = False              'ラベル値引対象１
                        txt値引対象１.Visible = False              'テキスト値引対象１
                        lbl値引対象１コメント.Visible = False      'ラベル値引対象１コメント
                        gobjSyohn.mbln有効(19) = False
                        mbln有効(intFor) = False
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                lbl値引対象１.Visible = True 'ラベル値引対象１
                                txt値引対象１.Visible = True 'テキスト値引対象１
                                lbl値引対象１.Text = .mstrName
                                lbl値引対象１.Top = .mintLine
                                txt値引対象１.Top = .mintLine
                                lbl値引対象１.Left = .mintPos1
                                txt値引対象１.Left = .mintPos2
                                txt値引対象１.TabIndex = .mintIndex
                                txt値引対象１.TabStop = IIf(.mintTabStop = 0, False, True)
                                txt値引対象１.Tag = .mintTag
                                ' The comment label is made visible only in this shown branch. The
                                ' hide at the top of the case covers every other path.
                                lbl値引対象１コメント.Visible = True 'ラベル値引対象１コメント
                                lbl値引対象１コメント.Top = .mintLine
                                ' A .mintPos3 of 0 puts the comment 20 to the right of the box's
                                ' left edge. Example: .mintPos2 300 gives Left 320.
                                If .mintPos3 = 0 Then
                                    'ラベル値引対象１コメント
                                    lbl値引対象１コメント.Left = .mintPos2 + 20
                                Else
                                    'ラベル値引対象１コメント
                                    lbl値引対象１コメント.Left = .mintPos3
                                End If
                                ' In VB, = against Nothing treats Nothing as an empty string, so a
                                ' memo that is empty or all spaces gets the default caption.
                                If Trim(.mstrMemo2) = Nothing Then
                                    '2016/07/29 色々対応 -S
                                    lbl値引対象１コメント.Text = "0=値引対象 1=値引対象外"
                                    '2016/07/29 色々対応 -E
                                Else
                                    ' A non-blank memo is shown as given; the Trim in the test
                                    ' above does not change the text that is displayed.
                                    lbl値引対象１コメント.Text = .mstrMemo2
                                End If
                                mbln有効(intFor) = True
                                If .mintIndex > mintLastFieldOfEtc Then mintLastFieldOfEtc = .mintIndex
                            End If
                        End If
                    ' Field 78 clears column 20.
                    Case 78 '値引対象２
                        lbl値引対象２.Visible = False  'ラベル値引対象２
                        txt値引対象２.Visible = False   'テキスト値引対象２
                        lbl値引対象２コメント.Visible = False  'ラベル値引対象２コメント
                        gobjSyohn.mbln有効(20) = False
                        mbln有効(intFor) = False
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                lbl値引対象２.Visible = True  'ラベル値引対象２
                                txt値引対象２.Visible = True  'テキスト値引対象２
                                lbl値引対象２コメント.Visible = True   'ラベル値引対象２コメント
                                lbl値引対象２.Text = .mstrName
                                lbl値引対象２.Top = .mintLine
                                txt値引対象２.Top = .mintLine
                                lbl値引対象２コメント.Top = .mintLine
                                lbl値引対象２.Left = .mintPos1
                                txt値引対象２.Left = .mintPos2
                                ' Unlike field 77, the comment's Left is always .mintPos3, so a
                                ' row with .mintPos3 0 puts it at the container's left edge.
                                lbl値引対象２コメント.Left = .mintPos3
                                ' Case 78 has no default caption; an empty memo leaves the comment
                                ' label blank.
                                lbl値引対象２コメント.Text = .mstrMemo2
                                txt値引対象２.TabIndex = .mintIndex
                                txt値引対象２.TabStop = IIf(.mintTabStop = 0, False, True)
                                txt値引対象２.Tag = .mintTag
                                mbln有効(intFor) = True
                                If .mintIndex > mintLastFieldOfEtc Then mintLastFieldOfEtc = .mintIndex
                            End If
                        End If
                    ' Field 79 clears column 21.
                    Case 79 'ポイント倍数
                        lblポイント倍数.Visible = False 'ラベルポイント倍数
                        txtポイント倍数.Visible = False 'テキストポイント倍数
                        gobjSyohn.mbln有効(21) = False
                        mbln有効(intFor) = False
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                lblポイント倍数.Visible = True  'ラベルポイント倍数
                                txtポイント倍数.Visible = True  'テキストポイント倍数
                                lblポイント倍数.Text = .mstrName
                                lblポイント倍数.Top = .mintLine
                                txtポイント倍数.Top = .mintLine
                                lblポイント倍数.Left = .mintPos1
                                txtポイント倍数.Left = .mintPos2
                                txtポイント倍数.TabIndex = .mintIndex
                                txtポイント倍数.TabStop = IIf(.mintTabStop = 0, False, True)
                                txtポイント倍数.Tag = .mintTag
                                mbln有効(intFor) = True
                                If .mintIndex > mintLastFieldOfEtc Then mintLastFieldOfEtc = .mintIndex
                            End If
                        End If
                    ' Fields 80 to 85 clear columns 62 to 67. With the flag at 1, field 80 plus i
                    ' takes its caption from mstrKikakuLabel(i), for i from 0 to 5.
                    Case 80 '企画コード1
                        lbl企画コード1.Visible = False
                        txt企画コード1.Visible = False
                        lbl企画コード名1.Visible = False
                        gobjSyohn.mbln有効(62) = False
                        mbln有効(intFor) = False
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                lbl企画コード1.Visible = True     'ラベル企画コード1
                                txt企画コード1.Visible = True     'テキスト企画コード1
                                'ラベル名称
                                If mintUseSname4KikakuFlag = 1 Then
                                    ' Example: mstrKikakuLabel(0) holding "  Spring " gives the
                                    ' caption "Spring*:". The slot must hold a string when the
                                    ' flag is 1, because calling .Trim on Nothing throws
                                    ' NullReferenceException.
                                    lbl企画コード1.Text = mstrKikakuLabel(0).Trim & "*:"
                                Else
                                    ' Any flag value other than 1, including the initial 0, keeps
                                    ' the row's own name, untrimmed.
                                    lbl企画コード1.Text = .mstrName
                                End If
                                lbl企画コード1.Top = .mintLine
                                txt企画コード1.Top = .mintLine
                                lbl企画コード1.Left = .mintPos1
                                txt企画コード1.Left = .mintPos2
                                txt企画コード1.TabIndex = .mintIndex
                                txt企画コード1.TabStop = IIf(.mintTabStop = 0, False, True)
                                txt企画コード1.Tag = .mintTag
                                mbln有効(intFor) = True
                                If .mintIndex > mintLastFieldOfEtc Then mintLastFieldOfEtc = .mintIndex
                                ' The name label is shown and placed at .mintPos3 here, but this
                                ' routine does not set its text.
                                lbl企画コード名1.Visible = True
                                lbl企画コード名1.Top = .mintLine
                                lbl企画コード名1.Left = .mintPos3
                            End If
                        End If
                    ' Field 81 clears column 63 and reads mstrKikakuLabel(1).
                    Case 81 '企画コード2
                        lbl企画コード2.Visible = False  'ラベル企画コード2
                        txt企画コード2.Visible = False   'テキスト企画コード2
                        lbl企画コード名2.Visible = False  '企画コード名称
                        gobjSyohn.mbln有効(63) = False
                        mbln有効(intFor) = False
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                lbl企画コード2.Visible = True 'ラベル企画コード2
                                txt企画コード2.Visible = True    'テキスト企画コード2
                                'ラベル名称
                                If mintUseSname4KikakuFlag = 1 Then
                                    ' Example: mstrKikakuLabel(1) set to "Season " gives the
                                    ' caption "Season*:".
                                    lbl企画コード2.Text = mstrKikakuLabel(1).Trim & "*:"
                                Else
                                    lbl企画コード2.Text = .mstrName
                                End If
                                lbl企画コード2.Top = .mintLine
                                txt企画コード2.Top = .mintLine
                                lbl企画コード2.Left = .mintPos1
                                txt企画コード2.Left = .mintPos2
                                txt企画コード2.TabIndex = .mintIndex
                                txt企画コード2.TabStop = IIf(.mintTabStop = 0, False, True)
                                txt企画コード2.Tag = .mintTag
                                mbln有効(intFor) = True
                                If .mintIndex > mintLastFieldOfEtc Then mintLastFieldOfEtc = .mintIndex
                                lbl企画コード名2.Visible = True
                                lbl企画コード名2.Top = .mintLine
                                lbl企画コード名2.Left = .mintPos3
                            End If
                        End If
                    ' Field 82 clears column 64 and reads mstrKikakuLabel(2).
                    Case 82 '企画コード3
                        lbl企画コード3.Visible = False    'ラベル企画コード3
                        txt企画コード3.Visible = False  'テキスト企画コード3
                        lbl企画コード名3.Visible = False '企画コード名称
                        gobjSyohn.mbln有効(64) = False
                        mbln有効(intFor) = False
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                lbl企画コード3.Visible = True  'ラベル企画コード3
                                txt企画コード3.Visible = True  'テキスト企画コード3
                                'ラベル名称
                                If mintUseSname4KikakuFlag = 1 Then
                                    lbl企画コード3.Text = mstrKikakuLabel(2).Trim & "*:"
                                Else
                                    lbl企画コード3.Text = .mstrName
                                End If
                                lbl企画コード3.Top = .mintLine
                                txt企画コード3.Top = .mintLine
                                lbl企画コード3.Left = .mintPos1
                                txt企画コード3.Left = .mintPos2
                                txt企画コード3.TabIndex = .mintIndex
                                txt企画コード3.TabStop = IIf(.mintTabStop = 0, False, True)
                                txt企画コード3.Tag = .mintTag
                                mbln有効(intFor) = True
                                If .mintIndex > mintLastFieldOfEtc Then mintLastFieldOfEtc = .mintIndex
                                lbl企画コード名3.Visible = True
                                lbl企画コード名3.Top = .mintLine
                                lbl企画コード名3.Left = .mintPos3
                            End If
                        End If
                    ' Field 83 clears column 65 and reads mstrKikakuLabel(3).
                    Case 83 '企画コード4
                        lbl企画コード4.Visible = False    'ラベル企画コード4
                        txt企画コード4.Visible = False  'テキスト企画コード4
                        lbl企画コード名4.Visible = False  '企画コード名称
                        gobjSyohn.mbln有効(65) = False
                        mbln有効(intFor) = False
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                lbl企画コード4.Visible = True  'ラベル企画コード4
                                txt企画コード4.Visible = True  'テキスト企画コード4
                                '2016/07/14 色々対応 -S
                                If mintUseSname4KikakuFlag = 1 Then
                                    lbl企画コード4.Text = mstrKikakuLabel(3).Trim & "*:"
                                Else
                                    lbl企画コード4.Text = .mstrName
                                End If
                                '2016/07/14 色々対応 -E
                                lbl企画コード4.Top = .mintLine
                                txt企画コード4.Top = .mintLine
                                lbl企画コード4.Left = .mintPos1
                                txt企画コード4.Left = .mintPos2
                                txt企画コード4.TabIndex = .mintIndex
                                txt企画コード4.TabStop = IIf(.mintTabStop = 0, False, True)
                                txt企画コード4.Tag = .mintTag
                                mbln有効(intFor) = True
                                If .mintIndex > mintLastFieldOfEtc Then mintLastFieldOfEtc = .mintIndex
                                lbl企画コード名4.Visible = True
                                lbl企画コード名4.Top = .mintLine
                                lbl企画コード名4.Left = .mintPos3
                            End If
                        End If
                    ' Field 84 clears column 66 and reads mstrKikakuLabel(4).
                    Case 84 '企画コード5
                        lbl企画コード5.Visible = False  'ラベル企画コード5
                        txt企画コード5.Visible = False  'テキスト企画コード5
                        lbl企画コード名5.Visible = False  '企画コード名称
                        gobjSyohn.mbln有効(66) = False
                        mbln有効(intFor) = False
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                lbl企画コード5.Visible = True 'ラベル企画コード5
                                txt企画コード5.Visible = True  'テキスト企画コード5
                                '2016/07/14 色々対応 -S
                                If mintUseSname4KikakuFlag = 1 Then
                                    lbl企画コード5.Text = mstrKikakuLabel(4).Trim & "*:"
                                Else
                                    lbl企画コード5.Text = .mstrName
                                End If
                                '2016/07/14 色々対応 -E
                                lbl企画コード5.Top = .mintLine
                                txt企画コード5.Top = .mintLine
                                lbl企画コード5.Left = .mintPos1
                                txt企画コード5.Left = .mintPos2
                                txt企画コード5.TabIndex = .mintIndex
                                txt企画コード5.TabStop = IIf(.mintTabStop = 0, False, True)
                                txt企画コード5.Tag = .mintTag
                                mbln有効(intFor) = True
                                If .mintIndex > mintLastFieldOfEtc Then mintLastFieldOfEtc = .mintIndex
                                lbl企画コード名5.Visible = True
                                lbl企画コード名5.Top = .mintLine
                                lbl企画コード名5.Left = .mintPos3
                            End If
                        End If
                    ' Field 85 clears column 67 and reads mstrKikakuLabel(5), the last slot of the
                    ' six-entry array.
                    Case 85 '企画コード6
                        lbl企画コード6.Visible = False  'ラベル企画コード6
                        txt企画コード6.Visible = False   'テキスト企画コード6
                        lbl企画コード名6.Visible = False  '企画コード名称
                        gobjSyohn.mbln有効(67) = False
                        mbln有効(intFor) = False
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                lbl企画コード6.Visible = True   'ラベル企画コード6
                                txt企画コード6.Visible = True    'テキスト企画コード6
                                '2016/07/14 色々対応 -S
                                If mintUseSname4KikakuFlag = 1 Then
                                    lbl企画コード6.Text = mstrKikakuLabel(5).Trim & "*:"
                                Else
                                    lbl企画コード6.Text = .mstrName
                                End If
                                '2016/07/14 色々対応 -E
                                lbl企画コード6.Top = .mintLine
                                txt企画コード6.Top = .mintLine
                                lbl企画コード6.Left = .mintPos1
                                txt企画コード6.Left = .mintPos2
                                txt企画コード6.TabIndex = .mintIndex
                                txt企画コード6.TabStop = IIf(.mintTabStop = 0, False, True)
                                txt企画コード6.Tag = .mintTag
                                mbln有効(intFor) = True
                                If .mintIndex > mintLastFieldOfEtc Then mintLastFieldOfEtc = .mintIndex
                                lbl企画コード名6.Visible = True
                                lbl企画コード名6.Top = .mintLine
                                lbl企画コード名6.Left = .mintPos3
                            End If
                        End If
                    ' Fields 86 to 88 clear columns 51 to 53 and count toward Etc. The caption is
                    ' untrimmed and sits beside the box.
                    Case 86 ' 顧客価格1
                        lbl顧客販売単価１.Visible = False   'ラベル顧客販売単価1
                        txt顧客販売単価1.Visible = False 'テキスト顧客販売単価1
                        gobjSyohn.mbln有効(51) = False
                        mbln有効(intFor) = False
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                lbl顧客販売単価１.Visible = True 'ラベル顧客販売単価1
                                txt顧客販売単価1.Visible = True 'テキスト顧客販売単価1
                                lbl顧客販売単価１.Text = .mstrName
                                lbl顧客販売単価１.Top = .mintLine
                                txt顧客販売単価1.Top = .mintLine
                                lbl顧客販売単価１.Left = .mintPos1
                                txt顧客販売単価1.Left = .mintPos2
                                txt顧客販売単価1.TabIndex = .mintIndex
                                txt顧客販売単価1.TabStop = IIf(.mintTabStop = 0, False, True)
                                txt顧客販売単価1.Tag = .mintTag
                                mbln有効(intFor) = True
                                If .mintIndex > mintLastFieldOfEtc Then mintLastFieldOfEtc = .mintIndex
                            End If
                        End If
                    ' Field 87 clears column 52.
                    Case 87 '顧客価格2
                        lbl顧客販売単価２.Visible = False  'ラベル顧客価格2
                        txt顧客販売単価2.Visible = False     'テキスト顧客価格2
                        gobjSyohn.mbln有効(52) = False
                        mbln有効(intFor) = False
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                lbl顧客販売単価２.Visible = True  'ラベル顧客価格2
                                txt顧客販売単価2.Visible = True  'テキスト顧客価格2
                                lbl顧客販売単価２.Text = .mstrName
                                lbl顧客販売単価２.Top = .mintLine
                                txt顧客販売単価2.Top = .mintLine
                                lbl顧客販売単価２.Left = .mintPos1
                                txt顧客販売単価2.Left = .mintPos2
                                txt顧客販売単価2.TabIndex = .mintIndex
                                txt顧客販売単価2.TabStop = IIf(.mintTabStop = 0, False, True)
                                txt顧客販売単価2.Tag = .mintTag
                                mbln有効(intFor) = True
                                If .mintIndex > mintLastFieldOfEtc Then mintLastFieldOfEtc = .mintIndex
                            End If
                        End If
                    ' Field 88 clears column 53.
                    Case 88 '顧客価格3
                        lbl顧客販売単価３.Visible = False   'ラベル顧客価格3
                        txt顧客販売単価3.Visible = False    'テキスト顧客価格3
                        gobjSyohn.mbln有効(53) = False
                        mbln有効(intFor) = False
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                lbl顧客販売単価３.Visible = True  'ラベル顧客価格3
                                txt顧客販売単価3.Visible = True   'テキスト顧客価格3
                                lbl顧客販売単価３.Text = .mstrName
                                lbl顧客販売単価３.Top = .mintLine
                                txt顧客販売単価3.Top = .mintLine
                                lbl顧客販売単価３.Left = .mintPos1
                                txt顧客販売単価3.Left = .mintPos2
                                txt顧客販売単価3.TabIndex = .mintIndex
                                txt顧客販売単価3.TabStop = IIf(.mintTabStop = 0, False, True)
                                txt顧客販売単価3.Tag = .mintTag
                                mbln有効(intFor) = True
                                If .mintIndex > mintLastFieldOfEtc Then mintLastFieldOfEtc = .mintIndex
                            End If
                        End If
                    ' Fields 89 and 90 clear columns 68 and 69. Their name labels at .mintPos3 get
                    ' no text here.
                    Case 89 '品番区分1
                        lbl品番区分1.Visible = False     'ラベル品番区分1
                        txt品番区分1.Visible = False     'テキスト品番区分1
                        lbl品番区分名1.Visible = False    'ラベル品番区分名1
                        gobjSyohn.mbln有効(68) = False
                        mbln有効(intFor) = False
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                lbl品番区分1.Visible = True      'ラベル品番区分1
                                txt品番区分1.Visible = True      'テキスト品番区分1
                                lbl品番区分名1.Visible = True     'ラベル品番区分名1
                                lbl品番区分1.Text = .mstrName
                                lbl品番区分1.Top = .mintLine
                                txt品番区分1.Top = .mintLine
                                lbl品番区分名1.Top = .mintLine
                                lbl品番区分1.Left = .mintPos1
                                txt品番区分1.Left = .mintPos2
                                lbl品番区分名1.Left = .mintPos3
                                txt品番区分1.TabIndex = .mintIndex
                                txt品番区分1.TabStop = IIf(.mintTabStop = 0, False, True)
                                txt品番区分1.Tag = .mintTag
                                mbln有効(intFor) = True
                                If .mintIndex > mintLastFieldOfEtc Then mintLastFieldOfEtc = .mintIndex
                            End If
                        End If
                    ' Field 90 clears column 69.
                    Case 90 '品番区分2
                        lbl品番区分2.Visible = False  'ラベル品番区分2
                        txt品番区分2.Visible = False  'テキスト品番区分2
                        lbl品番区分名２.Visible = False  'ラベル品番区分名2
                        gobjSyohn.mbln有効(69) = False
                        mbln有効(intFor) = False
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                lbl品番区分2.Visible = True     'ラベル品番区分2
                                txt品番区分2.Visible = True     'テキスト品番区分2
                                lbl品番区分名２.Visible = True    'ラベル品番区分名2
                                lbl品番区分2.Text = .mstrName
                                lbl品番区分2.Top = .mintLine
                                txt品番区分2.Top = .mintLine
                                lbl品番区分名２.Top = .mintLine
                                lbl品番区分2.Left = .mintPos1
                                txt品番区分2.Left = .mintPos2
                                lbl品番区分名２.Left = .mintPos3
                                txt品番区分2.TabIndex = .mintIndex
                                txt品番区分2.TabStop = IIf(.mintTabStop = 0, False, True)
                                txt品番区分2.Tag = .mintTag
                                mbln有効(intFor) = True
                                If .mintIndex > mintLastFieldOfEtc Then mintLastFieldOfEtc = .mintIndex
                            End If
                        End If
                    ' Field 91 clears column 73 and counts toward Main, although the fields on
                    ' either side of it count toward Etc.
                    Case 91 'Open1
                        lblOpen1.Visible = False
                        txtOpen1.Visible = False
                        gobjSyohn.mbln有効(73) = False
                        mbln有効(intFor) = False
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                lblOpen1.Visible = True
                                txtOpen1.Visible = True
                                lblOpen1.Text = .mstrName
                                lblOpen1.Top = .mintLine
                                txtOpen1.Top = .mintLine
                                lblOpen1.Left = .mintPos1
                                txtOpen1.Left = .mintPos2
                                txtOpen1.TabIndex = .mintIndex
                                txtOpen1.TabStop = IIf(.mintTabStop = 0, False, True)
                                txtOpen1.Tag = .mintTag
                                mbln有効(intFor) = True
                                If .mintIndex > mintLastFieldOfMain Then mintLastFieldOfMain = .mintIndex
                            End If
                        End If
                    ' Fields 92 and 93 clear columns 55 and 56 and count toward Etc.
                    Case 92 '最初仕入
                        lbl最初仕入.Visible = False
                        txt最初仕入.Visible = False
                        gobjSyohn.mbln有効(55) = False
                        mbln有効(intFor) = False
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                lbl最初仕入.Visible = True
                                txt最初仕入.Visible = True
                                lbl最初仕入.Text = .mstrName
                                lbl最初仕入.Top = .mintLine
                                txt最初仕入.Top = .mintLine
                                lbl最初仕入.Left = .mintPos1
                                txt最初仕入.Left = .mintPos2
                                txt最初仕入.TabIndex = .mintIndex
                                txt最初仕入.TabStop = IIf(.mintTabStop = 0, False, True)
                                txt最初仕入.Tag = .mintTag
                                mbln有効(intFor) = True
                                If .mintIndex > mintLastFieldOfEtc Then mintLastFieldOfEtc = .mintIndex
                            End If
                        End If
                    ' Field 93 clears column 56.
                    Case 93 '最終仕入
                        lbl最終仕入.Visible = False
                        txt最終仕入.Visible = False
                        gobjSyohn.mbln有効(56) = False
                        mbln有効(intFor) = False
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                lbl最終仕入.Visible = True
                                txt最終仕入.Visible = True
                                lbl最終仕入.Text = .mstrName
                                lbl最終仕入.Top = .mintLine
                                txt最終仕入.Top = .mintLine
                                lbl最終仕入.Left = .mintPos1
                                txt最終仕入.Left = .mintPos2
                                txt最終仕入.TabIndex = .mintIndex
                                txt最終仕入.TabStop = IIf(.mintTabStop = 0, False, True)
                                txt最終仕入.Tag = .mintTag
                                mbln有効(intFor) = True
                                If .mintIndex > mintLastFieldOfEtc Then mintLastFieldOfEtc = .mintIndex
                            End If
                        End If
                    ' Field 94 clears column 74 and counts toward Main. Its comment label at
                    ' .mintPos3 gets no text here.
                    Case 94 '緊急登録
                        lbl緊急登録.Visible = False
                        txt緊急登録.Visible = False
                        lbl緊急登録ｺﾒﾝﾄ.Visible = False
                        gobjSyohn.mbln有効(74) = False
                        mbln有効(intFor) = False
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                lbl緊急登録.Visible = True
                                txt緊急登録.Visible = True
                                lbl緊急登録ｺﾒﾝﾄ.Visible = True
                                lbl緊急登録.Text = .mstrName
                                lbl緊急登録.Top = .mintLine
                                txt緊急登録.Top = .mintLine
                                lbl緊急登録ｺﾒﾝﾄ.Top = .mintLine
                                lbl緊急登録.Left = .mintPos1
                                txt緊急登録.Left = .mintPos2
                                lbl緊急登録ｺﾒﾝﾄ.Left = .mintPos3
                                txt緊急登録.TabIndex = .mintIndex
                                txt緊急登録.TabStop = IIf(.mintTabStop = 0, False, True)
                                txt緊急登録.Tag = .mintTag
                                mbln有効(intFor) = True
                                If .mintIndex > mintLastFieldOfMain Then mintLastFieldOfMain = .mintIndex
                            End If
                        End If
                    ' Field 95 writes no flag at all. Only its caption and box change.
                    Case 95 '在庫数   (変更点06)
                        lbl在庫数.Visible = False
                        txt在庫数.Visible = False
                        ' Field 95 sets no usable flag, so mbln有効(95) keeps the value left by the
                        ' reset at the top even when the field is shown.
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                lbl在庫数.Visible = True
                                txt在庫数.Visible = True
                                lbl在庫数.Text = Trim(.mstrName)
                                ' Example: .mintLine 400 puts the box at 400 and the caption at
                                ' 400 minus C_LineInterval, with the trimmed name.
                                lbl在庫数.Top = .mintLine - C_LineInterval
                                txt在庫数.Top = .mintLine
                                lbl在庫数.Left = .mintPos1
                                txt在庫数.Left = .mintPos2
                                txt在庫数.TabIndex = .mintIndex
                                txt在庫数.TabStop = IIf(.mintTabStop = 0, False, True)
                                txt在庫数.Tag = .mintTag
                            End If
                        End If
                    ' Field 96 clears no column and does not clear mbln有効(96) itself; the reset
                    ' loop at the top covers that. It sets the flag True when shown.
                    Case 96 '決済日    '2018/01/17 add
                        lbl決済日付.Visible = False
                        txt決済日付.Visible = False
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                lbl決済日付.Visible = True
                                txt決済日付.Visible = True
                                lbl決済日付.Text = Trim(.mstrName)
                                lbl決済日付.Top = .mintLine
                                txt決済日付.Top = .mintLine
                                lbl決済日付.Left = .mintPos1
                                txt決済日付.Left = .mintPos2
                                txt決済日付.TabIndex = .mintIndex
                                txt決済日付.TabStop = IIf(.mintTabStop = 0, False, True)
                                txt決済日付.Tag = .mintTag
                                mbln有効(intFor) = True
                                If .mintIndex > mintLastFieldOfEtc Then mintLastFieldOfEtc = .mintIndex
                            End If
                        End If
                    ' Fields 97 to 106 are the first box of ten customer-price pairs, placed at
                    ' .mintPos2. Fields 107 to 116 are the second box of the same pairs, at
                    ' .mintPos3, and share each pair's caption.
                    Case 97 '１－１(顧客売価1)
                        lbl顧客売価1.Visible = False
                        txt顧客売価1.Visible = False

                        ' Fields 95 to 119 and 121 to 123 clear no gobjSyohn column; field 120
                        ' clears column 98.
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                lbl顧客売価1.Visible = True
                                txt顧客売価1.Visible = True
                                ' The caption is trimmed. When row 107 is also shown, this text is
                                ' replaced later in the loop.
                                lbl顧客売価1.Text = Trim(.mstrName)
                                lbl顧客売価1.Top = .mintLine
                                txt顧客売価1.Top = .mintLine
                                lbl顧客売価1.Left = .mintPos1
                                txt顧客売価1.Left = .mintPos2
                                txt顧客売価1.TabIndex = .mintIndex
                                txt顧客売価1.TabStop = IIf(.mintTabStop = 0, False, True)
                                txt顧客売価1.Tag = .mintTag

                                ' This case does not clear mbln有効(97) itself. Like fields 96 to
                                ' 123, apart from 120, it relies on the reset loop for the False.
                                mbln有効(intFor) = True
                                ' Fields 97 to 116 count toward mintLastFieldOfHukin.
                                If .mintIndex > mintLastFieldOfHukin Then mintLastFieldOfHukin = .mintIndex
                                ' intLineTop keeps the smallest .mintLine of any shown
                                ' customer-price box, across both columns. That lets both captions
                                ' sit 24 above the topmost shown row.
                                If intLineTop > .mintLine Then intLineTop = .mintLine
                                ' Each shown row overwrites intLenPos4, so the caption takes the
                                ' .mintPos2 of the last row the loop shows.
                                intLenPos4 = .mintPos2
                            End If
                        End If
                    ' Cases 107 to 116 reuse the labels of cases 97 to 106. The loop reaches 107
                    ' after 97, so the shared label's visibility, text and position end up as case
                    ' 107 leaves them. The label is hidden whenever row 107 is not shown, even if
                    ' row 97 is.
                    Case 107 '１－２(顧客売価1)
                        ' The second box is a separate control, txt顧客売価1S, so hiding it here never
                        ' touches box 97; only the caption is shared.
                        lbl顧客売価1.Visible = False
                        txt顧客売価1S.Visible = False

                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                lbl顧客売価1.Visible = True
                                txt顧客売価1S.Visible = True
                                ' Row 107's trimmed name replaces row 97's, so when both rows are
                                ' shown the caption shows row 107's name.
                                lbl顧客売価1.Text = Trim(.mstrName)
                                lbl顧客売価1.Top = .mintLine
                                txt顧客売価1S.Top = .mintLine
                                ' Top and Left of the shared caption come from row 107 too. If the
                                ' two rows have different .mintLine values, the caption follows
                                ' row 107 and box 97 may sit on another line.
                                lbl顧客売価1.Left = .mintPos1
                                ' The second box of each pair sits at .mintPos3, and that left
                                ' edge is kept in intLenPos5 for the tax-included caption.
                                txt顧客売価1S.Left = .mintPos3
                                ' Example: rows 97 and 107 with .mintIndex 140 and 150 give the
                                ' tab order 140 then 150, and mintLastFieldOfHukin ends at least
                                ' at 150.
                                txt顧客売価1S.TabIndex = .mintIndex
                                txt顧客売価1S.TabStop = IIf(.mintTabStop = 0, False, True)
                                txt顧客売価1S.Tag = .mintTag

                                mbln有効(intFor) = True
                                If .mintIndex > mintLastFieldOfHukin Then mintLastFieldOfHukin = .mintIndex
                                If intLineTop > .mintLine Then intLineTop = .mintLine
                                ' Example: rows 107 at .mintPos3 520 and 108 at 530, both shown,
                                ' leave intLenPos5 at 530, since the loop reaches row 108 later.
                                intLenPos5 = .mintPos3
                            End If
                        End If
                    ' Pair 2 works like pair 1: row 98 fills the first box, row 108 the second,
                    ' and both write lbl顧客売価2.
                    Case 98 '２－１(顧客売価2)
                        lbl顧客売価2.Visible = False
                        txt顧客売価2.Visible = False

                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                lbl顧客売価2.Visible = True
                                txt顧客売価2.Visible = True
                                lbl顧客売価2.Text = Trim(.mstrName)
                                lbl顧客売価2.Top = .mintLine
                                txt顧客売価2.Top = .mintLine
                                lbl顧客売価2.Left = .mintPos1
                                txt顧客売価2.Left = .mintPos2
                                txt顧客売価2.TabIndex = .mintIndex
                                txt顧客売価2.TabStop = IIf(.mintTabStop = 0, False, True)
                                txt顧客売価2.Tag = .mintTag

                                mbln有効(intFor) = True
                                If .mintIndex > mintLastFieldOfHukin Then mintLastFieldOfHukin = .mintIndex
                                If intLineTop > .mintLine Then intLineTop = .mintLine
                                ' Example: rows 97 at .mintPos2 400 and 98 at 410, both shown,
                                ' leave intLenPos4 at 410, because row 98 is visited later.
                                intLenPos4 = .mintPos2
                            End If
                        End If
                    ' Row 108 overwrites the shared caption set by row 98, or hides it when row
                    ' 108 fails its level test.
                    Case 108 '２－２(顧客売価2)
                        lbl顧客売価2.Visible = False
                        txt顧客売価2S.Visible = False

                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                lbl顧客売価2.Visible = True
                                txt顧客売価2S.Visible = True
                                lbl顧客売価2.Text = Trim(.mstrName)
                                lbl顧客売価2.Top = .mintLine
                                txt顧客売価2S.Top = .mintLine
                                lbl顧客売価2.Left = .mintPos1
                                txt顧客売価2S.Left = .mintPos3
                                txt顧客売価2S.TabIndex = .mintIndex
                                txt顧客売価2S.TabStop = IIf(.mintTabStop = 0, False, True)
                                txt顧客売価2S.Tag = .mintTag

                                mbln有効(intFor) = True
                                If .mintIndex > mintLastFieldOfHukin Then mintLastFieldOfHukin = .mintIndex
                                If intLineTop > .mintLine Then intLineTop = .mintLine
                                intLenPos5 = .mintPos3
                            End If
                        End If
                    ' Pair 3: row 99 fills txt顧客売価3 and row 109 fills txt顧客売価3S, sharing lbl顧客売価3.
                    Case 99 '３－１(顧客売価3)
                        lbl顧客売価3.Visible = False
                        txt顧客売価3.Visible = False

                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                lbl顧客売価3.Visible = True
                                txt顧客売価3.Visible = True
                                lbl顧客売価3.Text = Trim(.mstrName)
                                lbl顧客売価3.Top = .mintLine
                                txt顧客売価3.Top = .mintLine
                                lbl顧客売価3.Left = .mintPos1
                                txt顧客売価3.Left = .mintPos2
                                txt顧客売価3.TabIndex = .mintIndex
                                txt顧客売価3.TabStop = IIf(.mintTabStop = 0, False, True)
                                txt顧客売価3.Tag = .mintTag

                                mbln有効(intFor) = True
                                If .mintIndex > mintLastFieldOfHukin Then mintLastFieldOfHukin = .mintIndex
                                If intLineTop > .mintLine Then intLineTop = .mintLine
                                intLenPos4 = .mintPos2
                            End If
                        End If
                    ' Row 109 decides the final state of lbl顧客売価3, as the loop visits it after row
                    ' 99.
                    Case 109 '３－２(顧客売価3)
                        lbl顧客売価3.Visible = False
                        txt顧客売価3S.Visible = False

                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                lbl顧客売価3.Visible = True
                                txt顧客売価3S.Visible = True
                                lbl顧客売価3.Text = Trim(.mstrName)
                                lbl顧客売価3.Top = .mintLine
                                txt顧客売価3S.Top = .mintLine
                                lbl顧客売価3.Left = .mintPos1
                                txt顧客売価3S.Left = .mintPos3
                                txt顧客売価3S.TabIndex = .mintIndex
                                txt顧客売価3S.TabStop = IIf(.mintTabStop = 0, False, True)
                                txt顧客売価3S.Tag = .mintTag

                                mbln有効(intFor) = True
                                If .mintIndex > mintLastFieldOfHukin Then mintLastFieldOfHukin = .mintIndex
                                If intLineTop > .mintLine Then intLineTop = .mintLine
                                intLenPos5 = .mintPos3
                            End If
                        End If
                    ' Pair 4: row 100 fills txt顧客売価4 at .mintPos2, and row 110 fills txt顧客売価4S.
                    Case 100 '４－１(顧客売価4)
                        lbl顧客売価4.Visible = False
                        txt顧客売価4.Visible = False

                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                lbl顧客売価4.Visible = True
                                txt顧客売価4.Visible = True
                                lbl顧客売価4.Text = Trim(.mstrName)
                                lbl顧客売価4.Top = .mintLine
                                txt顧客売価4.Top = .mintLine
                                lbl顧客売価4.Left = .mintPos1
                                txt顧客売価4.Left = .mintPos2
                                txt顧客売価4.TabIndex = .mintIndex
                                txt顧客売価4.TabStop = IIf(.mintTabStop = 0, False, True)
                                txt顧客売価4.Tag = .mintTag

                                mbln有効(intFor) = True
                                If .mintIndex > mintLastFieldOfHukin Then mintLastFieldOfHukin = .mintIndex
                                If intLineTop > .mintLine Then intLineTop = .mintLine
                                intLenPos4 = .mintPos2
                            End If
                        End If
                    ' Row 110 decides the final text, position and visibility of lbl顧客売価4.
                    Case 110 '４－２(顧客売価4)
                        lbl顧客売価4.Visible = False
                        txt顧客売価4S.Visible = False

                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                lbl顧客売価4.Visible = True
                                txt顧客売価4S.Visible = True
                                lbl顧客売価4.Text = Trim(.mstrName)
                                lbl顧客売価4.Top = .mintLine
                                txt顧客売価4S.Top = .mintLine
                                lbl顧客売価4.Left = .mintPos1
                                txt顧客売価4S.Left = .mintPos3
                                txt顧客売価4S.TabIndex = .mintIndex
                                txt顧客売価4S.TabStop = IIf(.mintTabStop = 0, False, True)
                                txt顧客売価4S.Tag = .mintTag

                                mbln有効(intFor) = True
                                If .mintIndex > mintLastFieldOfHukin Then mintLastFieldOfHukin = .mintIndex
                                If intLineTop > .mintLine Then intLineTop = .mintLine
                                intLenPos5 = .mintPos3
                            End If
                        End If
                    ' Pair 5: row 101 fills txt顧客売価5; row 111 fills the second box and owns the
                    ' caption's final state.
                    Case 101 '５－１(顧客売価5)
                        lbl顧客売価5.Visible = False
                        txt顧客売価5.Visible = False

                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                lbl顧客売価5.Visible = True
                                txt顧客売価5.Visible = True
                                lbl顧客売価5.Text = Trim(.mstrName)
                                lbl顧客売価5.Top = .mintLine
                                txt顧客売価5.Top = .mintLine
                                lbl顧客売価5.Left = .mintPos1
                                txt顧客売価5.Left = .mintPos2
                                txt顧客売価5.TabIndex = .mintIndex
                                txt顧客売価5.TabStop = IIf(.mintTabStop = 0, False, True)
                                txt顧客売価5.Tag = .mintTag

                                mbln有効(intFor) = True
                                If .mintIndex > mintLastFieldOfHukin Then mintLastFieldOfHukin = .mintIndex
                                If intLineTop > .mintLine Then intLineTop = .mintLine
                                intLenPos4 = .mintPos2
                            End If
                        End If
                    ' Example: row 101 shown and row 111 at level 0 leave box 5 visible but
                    ' lbl顧客売価5 hidden, because row 111 hides the shared caption.
                    Case 111 '５－２(顧客売価5)
                        lbl顧客売価5.Visible = False
                        txt顧客売価5S.Visible = False

                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                lbl顧客売価5.Visible = True
                                txt顧客売価5S.Visible = True
                                lbl顧客売価5.Text = Trim(.mstrName)
                                lbl顧客売価5.Top = .mintLine
                                txt顧客売価5S.Top = .mintLine
                                lbl顧客売価5.Left = .mintPos1
                                txt顧客売価5S.Left = .mintPos3
                                txt顧客売価5S.TabIndex = .mintIndex
                                txt顧客売価5S.TabStop = IIf(.mintTabStop = 0, False, True)
                                txt顧客売価5S.Tag = .mintTag

                                mbln有効(intFor) = True
                                If .mintIndex > mintLastFieldOfHukin Then mintLastFieldOfHukin = .mintIndex
                                If intLineTop > .mintLine Then intLineTop = .mintLine
                                intLenPos5 = .mintPos3
                            End If
                        End If
                    ' Pair 6: row 102 fills txt顧客売価6; row 112 fills txt顧客売価6S.
                    Case 102 '６－１(顧客売価6)
                        lbl顧客売価6.Visible = False
                        txt顧客売価6.Visible = False

                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                lbl顧客売価6.Visible = True
                                txt顧客売価6.Visible = True
                                lbl顧客売価6.Text = Trim(.mstrName)
                                lbl顧客売価6.Top = .mintLine
                                txt顧客売価6.Top = .mintLine
                                lbl顧客売価6.Left = .mintPos1
                                txt顧客売価6.Left = .mintPos2
                                txt顧客売価6.TabIndex = .mintIndex
                                txt顧客売価6.TabStop = IIf(.mintTabStop = 0, False, True)
                                txt顧客売価6.Tag = .mintTag

                                mbln有効(intFor) = True
                                If .mintIndex > mintLastFieldOfHukin Then mintLastFieldOfHukin = .mintIndex
                                If intLineTop > .mintLine Then intLineTop = .mintLine
                                intLenPos4 = .mintPos2
                            End If
                        End If
                    ' Row 112 decides the final state of lbl顧客売価6.
                    Case 112 '６－２(顧客売価6)
                        lbl顧客売価6.Visible = False
                        txt顧客売価6S.Visible = False

                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                lbl顧客売価6.Visible = True
                                txt顧客売価6S.Visible = True
                                lbl顧客売価6.Text = Trim(.mstrName)
                                lbl顧客売価6.Top = .mintLine
                                txt顧客売価6S.Top = .mintLine
                                lbl顧客売価6.Left = .mintPos1
                                txt顧客売価6S.Left = .mintPos3
                                txt顧客売価6S.TabIndex = .mintIndex
                                txt顧客売価6S.TabStop = IIf(.mintTabStop = 0, False, True)
                                txt顧客売価6S.Tag = .mintTag

                                mbln有効(intFor) = True
                                If .mintIndex > mintLastFieldOfHukin Then mintLastFieldOfHukin = .mintIndex
                                If intLineTop > .mintLine Then intLineTop = .mintLine
                                intLenPos5 = .mintPos3
                            End If
                        End If
                    ' Pair 7: row 103 fills txt顧客売価7; row 113 fills txt顧客売価7S.
                    Case 103 '７－１(顧客売価7)
                        lbl顧客売価7.Visible = False
                        txt顧客売価7.Visible = False

                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                lbl顧客売価7.Visible = True
                                txt顧客売価7.Visible = True
                                lbl顧客売価7.Text = Trim(.mstrName)
                                lbl顧客売価7.Top = .mintLine
                                txt顧客売価7.Top = .mintLine
                                lbl顧客売価7.Left = .mintPos1
                                txt顧客売価7.Left = .mintPos2
                                txt顧客売価7.TabIndex = .mintIndex
                                txt顧客売価7.TabStop = IIf(.mintTabStop = 0, False, True)
                                txt顧客売価7.Tag = .mintTag

                                mbln有効(intFor) = True
                                If .mintIndex > mintLastFieldOfHukin Then mintLastFieldOfHukin = .mintIndex
                                If intLineTop > .mintLine Then intLineTop = .mintLine
                                intLenPos4 = .mintPos2
                            End If
                        End If
                    ' Row 113 decides the final state of lbl顧客売価7.
                    Case 113 '７－２(顧客売価7)
                        lbl顧客売価7.Visible = False
                        txt顧客売価7S.Visible = False

                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                lbl顧客売価7.Visible = True
                                txt顧客売価7S.Visible = True
                                lbl顧客売価7.Text = Trim(.mstrName)
                                lbl顧客売価7.Top = .mintLine
                                txt顧客売価7S.Top = .mintLine
                                lbl顧客売価7.Left = .mintPos1
                                txt顧客売価7S.Left = .mintPos3
                                txt顧客売価7S.TabIndex = .mintIndex
                                txt顧客売価7S.TabStop = IIf(.mintTabStop = 0, False, True)
                                txt顧客売価7S.Tag = .mintTag

                                mbln有効(intFor) = True
                                If .mintIndex > mintLastFieldOfHukin Then mintLastFieldOfHukin = .mintIndex
                                If intLineTop > .mintLine Then intLineTop = .mintLine
                                intLenPos5 = .mintPos3
                            End If
                        End If
                    ' Pair 8: row 104 fills txt顧客売価8; row 114 fills txt顧客売価8S.
                    Case 104 '８－１(顧客売価8)
                        lbl顧客売価8.Visible = False
                        txt顧客売価8.Visible = False

                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                lbl顧客売価8.Visible = True
                                txt顧客売価8.Visible = True
                                lbl顧客売価8.Text = Trim(.mstrName)
                                lbl顧客売価8.Top = .mintLine
                                txt顧客売価8.Top = .mintLine
                                lbl顧客売価8.Left = .mintPos1
                                txt顧客売価8.Left = .mintPos2
                                txt顧客売価8.TabIndex = .mintIndex
                                txt顧客売価8.TabStop = IIf(.mintTabStop = 0, False, True)
                                txt顧客売価8.Tag = .mintTag

                                mbln有効(intFor) = True
                                If .mintIndex > mintLastFieldOfHukin Then mintLastFieldOfHukin = .mintIndex
                                If intLineTop > .mintLine Then intLineTop = .mintLine
                                intLenPos4 = .mintPos2
                            End If
                        End If
                    ' Row 114 decides the final state of lbl顧客売価8.
                    Case 114 '８－２(顧客売価8)
                        lbl顧客売価8.Visible = False
                        txt顧客売価8S.Visible = False

                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                lbl顧客売価8.Visible = True
                                txt顧客売価8S.Visible = True
                                lbl顧客売価8.Text = Trim(.mstrName)
                                lbl顧客売価8.Top = .mintLine
                                txt顧客売価8S.Top = .mintLine
                                lbl顧客売価8.Left = .mintPos1
                                txt顧客売価8S.Left = .mintPos3
                                txt顧客売価8S.TabIndex = .mintIndex
                                txt顧客売価8S.TabStop = IIf(.mintTabStop = 0, False, True)
                                txt顧客売価8S.Tag = .mintTag

                                mbln有効(intFor) = True
                                If .mintIndex > mintLastFieldOfHukin Then mintLastFieldOfHukin = .mintIndex
                                If intLineTop > .mintLine Then intLineTop = .mintLine
                                intLenPos5 = .mintPos3
                            End If
                        End If
                    ' Pair 9: row 105 fills txt顧客売価9; row 115 fills txt顧客売価9S.
                    Case 105 '９－１(顧客売価9)
                        lbl顧客売価9.Visible = False
                        txt顧客売価9.Visible = False

                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                lbl顧客売価9.Visible = True
                                txt顧客売価9.Visible = True
                                lbl顧客売価9.Text = Trim(.mstrName)
                                lbl顧客売価9.Top = .mintLine
                                txt顧客売価9.Top = .mintLine
                                lbl顧客売価9.Left = .mintPos1
                                txt顧客売価9.Left = .mintPos2
                                txt顧客売価9.TabIndex = .mintIndex
                                txt顧客売価9.TabStop = IIf(.mintTabStop = 0, False, True)
                                txt顧客売価9.Tag = .mintTag

                                mbln有効(intFor) = True
                                If .mintIndex > mintLastFieldOfHukin Then mintLastFieldOfHukin = .mintIndex
                                If intLineTop > .mintLine Then intLineTop = .mintLine
                                intLenPos4 = .mintPos2
                            End If
                        End If
                    ' Row 115 decides the final state of lbl顧客売価9.
                    Case 115 '９－２(顧客売価9)
                        lbl顧客売価9.Visible = False
                        txt顧客売価9S.Visible = False

                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                lbl顧客売価9.Visible = True
                                txt顧客売価9S.Visible = True
                                lbl顧客売価9.Text = Trim(.mstrName)
                                lbl顧客売価9.Top = .mintLine
                                txt顧客売価9S.Top = .mintLine
                                lbl顧客売価9.Left = .mintPos1
                                txt顧客売価9S.Left = .mintPos3
                                txt顧客売価9S.TabIndex = .mintIndex
                                txt顧客売価9S.TabStop = IIf(.mintTabStop = 0, False, True)
                                txt顧客売価9S.Tag = .mintTag

                                mbln有効(intFor) = True
                                If .mintIndex > mintLastFieldOfHukin Then mintLastFieldOfHukin = .mintIndex
                                If intLineTop > .mintLine Then intLineTop = .mintLine
                                intLenPos5 = .mintPos3
                            End If
                        End If
                    ' Pair 10: row 106 fills txt顧客売価10 and row 116 fills txt顧客売価10S.
                    Case 106 '１０－１(顧客売価10)
                        lbl顧客売価10.Visible = False
                        txt顧客売価10.Visible = False

                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                lbl顧客売価10.Visible = True
                                txt顧客売価10.Visible = True
                                lbl顧客売価10.Text = Trim(.mstrName)
                                lbl顧客売価10.Top = .mintLine
                                txt顧客売価10.Top = .mintLine
                                lbl顧客売価10.Left = .mintPos1
                                txt顧客売価10.Left = .mintPos2
                                txt顧客売価10.TabIndex = .mintIndex
                                txt顧客売価10.TabStop = IIf(.mintTabStop = 0, False, True)
                                txt顧客売価10.Tag = .mintTag

                                mbln有効(intFor) = True
                                If .mintIndex > mintLastFieldOfHukin Then mintLastFieldOfHukin = .mintIndex
                                If intLineTop > .mintLine Then intLineTop = .mintLine
                                ' Row 106 is the last row of the first column, so when it is shown
                                ' its .mintPos2 is the final value of intLenPos4.
                                intLenPos4 = .mintPos2
                            End If
                        End If
                    ' Row 116 decides the final state of lbl顧客売価10.
                    Case 116 '１０－２(顧客売価10)
                        lbl顧客売価10.Visible = False
                        txt顧客売価10S.Visible = False

                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                lbl顧客売価10.Visible = True
                                txt顧客売価10S.Visible = True
                                lbl顧客売価10.Text = Trim(.mstrName)
                                lbl顧客売価10.Top = .mintLine
                                txt顧客売価10S.Top = .mintLine
                                lbl顧客売価10.Left = .mintPos1
                                txt顧客売価10S.Left = .mintPos3
                                txt顧客売価10S.TabIndex = .mintIndex
                                txt顧客売価10S.TabStop = IIf(.mintTabStop = 0, False, True)
                                txt顧客売価10S.Tag = .mintTag

                                mbln有効(intFor) = True
                                If .mintIndex > mintLastFieldOfHukin Then mintLastFieldOfHukin = .mintIndex
                                If intLineTop > .mintLine Then intLineTop = .mintLine
                                ' Row 116 is the last price row the loop visits, so when it is
                                ' shown its .mintPos3 is the final value of intLenPos5.
                                intLenPos5 = .mintPos3
                            End If
                        End If

                    ' Field 117 clears no column and counts toward Etc. Its trimmed caption sits
                    ' beside the box.
                    Case 117 '発売日
                        lbl発売日.Visible = False
                        txt発売日.Visible = False

                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                lbl発売日.Visible = True
                                txt発売日.Visible = True
                                lbl発売日.Text = Trim(.mstrName)
                                lbl発売日.Top = .mintLine
                                txt発売日.Top = .mintLine
                                lbl発売日.Left = .mintPos1
                                txt発売日.Left = .mintPos2
                                txt発売日.TabIndex = .mintIndex
                                txt発売日.TabStop = IIf(.mintTabStop = 0, False, True)
                                txt発売日.Tag = .mintTag

                                mbln有効(intFor) = True
                                If .mintIndex > mintLastFieldOfEtc Then mintLastFieldOfEtc = .mintIndex
                            End If
                        End If
                    ' Field 118 follows field 117 and relies on the reset loop for the False in
                    ' mbln有効(118).
                    Case 118 '締切日
                        lbl締切日.Visible = False
                        txt締切日.Visible = False
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                lbl締切日.Visible = True
                                txt締切日.Visible = True
                                lbl締切日.Text = Trim(.mstrName)
                                lbl締切日.Top = .mintLine
                                txt締切日.Top = .mintLine
                                lbl締切日.Left = .mintPos1
                                txt締切日.Left = .mintPos2
                                txt締切日.TabIndex = .mintIndex
                                txt締切日.TabStop = IIf(.mintTabStop = 0, False, True)
                                txt締切日.Tag = .mintTag
                                mbln有効(intFor) = True
                                If .mintIndex > mintLastFieldOfEtc Then mintLastFieldOfEtc = .mintIndex
                            End If
                        End If
                    ' Field 119 changes only the image box; no caption, flag or tab order is
                    ' involved.
                    Case 119 'カタログイメージ
                        PicImage.Visible = False
                        ' The image box has no usable flag, tab settings or tag; only its
                        ' visibility and position follow the row.
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                PicImage.Visible = True
                                PicImage.Top = .mintLine
                                ' The image takes its Left from .mintPos1. This row's .mintPos2
                                ' and .mintPos3 are not read.
                                PicImage.Left = .mintPos1
                            End If
                        End If
                    ' Field 120 clears gobjSyohn column 98 and never sets it back. It is the only
                    ' case from field 95 on that clears its own mbln有効 entry.
                    Case 120 'メモ
                        lblメモ.Visible = False
                        txtメモ.Visible = False
                        gobjSyohn.mbln有効(98) = False
                        mbln有効(intFor) = False
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                lblメモ.Visible = True
                                txtメモ.Visible = True
                                ' The caption is untrimmed, unlike those of the neighbouring
                                ' fields 117, 118 and 121 to 123.
                                lblメモ.Text = .mstrName
                                lblメモ.Top = .mintLine
                                txtメモ.Top = .mintLine
                                lblメモ.Left = .mintPos1
                                txtメモ.Left = .mintPos2
                                txtメモ.TabIndex = .mintIndex
                                txtメモ.TabStop = IIf(.mintTabStop = 0, False, True)
                                txtメモ.Tag = .mintTag
                                mbln有効(intFor) = True
                                If .mintIndex > mintLastFieldOfEtc Then mintLastFieldOfEtc = .mintIndex
                            End If
                        End If
                    ' Field 121 clears no column and relies on the reset loop for the False in
                    ' mbln有効(121).
                    Case 121 '売上分類 2017/07/10
                        lbl売上値引.Visible = False
                        txt売上値引.Visible = False
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                lbl売上値引.Visible = True
                                txt売上値引.Visible = True
                                lbl売上値引.Text = Trim(.mstrName)
                                lbl売上値引.Top = .mintLine
                                txt売上値引.Top = .mintLine
                                lbl売上値引.Left = .mintPos1
                                txt売上値引.Left = .mintPos2
                                txt売上値引.TabIndex = .mintIndex
                                txt売上値引.TabStop = IIf(.mintTabStop = 0, False, True)
                                txt売上値引.Tag = .mintTag
                                mbln有効(intFor) = True
                                If .mintIndex > mintLastFieldOfEtc Then mintLastFieldOfEtc = .mintIndex
                            End If
                        End If
                    ' Field 122 uses the same layout as field 121 and counts toward Etc.
                    Case 122 '最小発注 2017/07/10
                        lbl最小発注.Visible = False
                        txt最小発注.Visible = False
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                lbl最小発注.Visible = True
                                txt最小発注.Visible = True
                                lbl最小発注.Text = Trim(.mstrName)
                                lbl最小発注.Top = .mintLine
                                txt最小発注.Top = .mintLine
                                lbl最小発注.Left = .mintPos1
                                txt最小発注.Left = .mintPos2
                                txt最小発注.TabIndex = .mintIndex
                                txt最小発注.TabStop = IIf(.mintTabStop = 0, False, True)
                                txt最小発注.Tag = .mintTag
                                mbln有効(intFor) = True
                                If .mintIndex > mintLastFieldOfEtc Then mintLastFieldOfEtc = .mintIndex
                            End If
                        End If
                    ' Field 123 is the last number the loop visits, since mintMax項目 is 123. It
                    ' clears no gobjSyohn column.
                    Case 123 '最大発注 2017/07/10
                        lbl最大発注.Visible = False
                        txt最大発注.Visible = False
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                lbl最大発注.Visible = True
                                txt最大発注.Visible = True
                                lbl最大発注.Text = Trim(.mstrName)
                                lbl最大発注.Top = .mintLine
                                txt最大発注.Top = .mintLine
                                lbl最大発注.Left = .mintPos1
                                txt最大発注.Left = .mintPos2
                                txt最大発注.TabIndex = .mintIndex
                                txt最大発注.TabStop = IIf(.mintTabStop = 0, False, True)
                                txt最大発注.Tag = .mintTag
                                mbln有効(intFor) = True
                                If .mintIndex > mintLastFieldOfEtc Then mintLastFieldOfEtc = .mintIndex
                            End If
                        End If
                End Select
            End With
        Next

        '数量 〜 原価ボタン
        For intFor = 2 To 10
            ' This runs after the field loop and whatever the field rows say, so gobjSetmf entries
            ' 2 to 10 are always True when the routine returns.
            gobjSetmf.mbln有効(intFor) = True
        Next

        ' Zero means no row from cases 97 to 106 was shown, or the shown one had .mintPos2 0.
        ' lblTaxOFF is then left as it was, not hidden. Example: a top row at .mintLine 300 puts
        ' the caption at Top 276.
        If intLenPos4 > 0 Then
            lblTaxOFF.Visible = True
            lblTaxOFF.Top = intLineTop - 24
            ' Left is the .mintPos2 of the last first-column row shown, so when rows have
            ' different positions the caption lines up over the last one.
            lblTaxOFF.Left = intLenPos4
        End If
        ' Same rule for the second column, fed by cases 107 to 116. Example: rows at 300 and 330
        ' give intLineTop 300 and a caption Top of 276.
        If intLenPos5 > 0 Then
            ' Example: with only rows 107 to 116 shown, lblTaxOFF is left untouched and lblTAXOn
            ' is placed from those rows alone.
            lblTAXOn.Visible = True
            ' This uses the same Top as lblTaxOFF, so the two captions line up whenever both are
            ' placed in one call.
            lblTAXOn.Top = intLineTop - 24
            ' Left comes from intLenPos5, the .mintPos3 of the last second-column row shown.
            lblTAXOn.Left = intLenPos5
        End If

    End Sub

End Class
