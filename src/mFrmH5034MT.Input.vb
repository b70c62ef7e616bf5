' Handles screen reset, function-key dispatch, store code validation and product lookup for a
' product master maintenance screen. subInitializationScreen clears every tab's fields and sets
' the flags in CntFP.mcntFPintF_FUNC, then cntsubFP_Disp redraws the function-key panel from those
' flags. Keyboard F-keys go to CntFP as numbers 1 to 24, and CntFP_cntFkey_Down maps key numbers
' to actions: closing, resetting, price-change mode, subExecution, subHome_Key_Down or the header
' dialog. mintMode is shared state that subSetScreenInfo turns into colors and the mode caption.
' The store code is checked in txt店舗_Validating, and Enter in txt商品 then loads the product through
' gobjSyohn and shows it with subDisplaySyohn.
Option Strict Off
Option Explicit On

Imports System.Windows.Forms
Partial Public Class mFrmH5034MT
    Inherits System.Windows.Forms.Form

    '　部品初期化処理
    Private Sub subInitializationScreen(ByVal intButtonKubn As Integer)
        ' Stays 0 when the store box is empty, and that 0 is then passed to fncコピー先店舗数.
        Dim intTENPOCD As Integer = 0

        ' The flags written below take effect only when cntsubFP_Disp(FpAction.FKEY) runs at the
        ' end. Indices go past 12 because they follow the 1-to-24 numbering that Frm_KeyDown uses
        ' for F1 through F24.
        Try
            '処理モード
            If gintIniメンテMode < 3 Then
                ' Only modes below 3 are copied from the setting; otherwise mintMode keeps its
                ' current value and the colors are not reapplied here.
                mintMode = gintIniメンテMode
                subSetScreenInfo()
            End If
            'コピーボタンを表示する
            'Fkeyの設定
            '   新規ボタン
            Me.CntFP.mcntFPintF_FUNC(1) = True
            '   前コピーボタン
            Me.CntFP.mcntFPintF_FUNC(3) = True
            'F5,F6(マスタ参照で使用)
            Me.CntFP.mcntFPintF_FUNC(4) = False
            Me.CntFP.mcntFPintF_FUNC(5) = False
            Me.CntFP.mcntFPintF_FUNC(6) = False
            'F8〜F12
            Me.CntFP.mcntFPintF_FUNC(7) = False
            Me.CntFP.mcntFPintF_FUNC(8) = False
            Me.CntFP.mcntFPintF_FUNC(9) = False
            '画像参照
            Me.CntFP.mcntFPintF_FUNC(10) = False
            'コメント設定
            Me.CntFP.mcntFPintF_FUNC(11) = False
            '取消
            Me.CntFP.mcntFPintF_FUNC(12) = False
            '戻先頭
            Me.CntFP.mcntFPintF_FUNC(13) = True
            'コメント設定
            Me.CntFP.mcntFPintF_FUNC(17) = True
            'キャンセル
            Me.CntFP.mcntFPintF_FUNC(19) = False
            '処理
            Me.CntFP.mcntFPintF_FUNC(20) = False
            '取消前へ
            Me.CntFP.mcntFPintF_FUNC(22) = False
            '行挿入(func23)
            Me.CntFP.mcntFPintF_FUNC(23) = False
            '行削除
            Me.CntFP.mcntFPintF_FUNC(18) = False
            '確認
            Me.CntFP.mcntFPintF_FUNC(2) = False

            'Mtキャンセル
            mblnChk_Cancel = True
            '処理対象店舗コードが"0" 又は"99999"の場合、店舗コードを入力する。
            '　　　　入力モードに遷移後カーソルは再度店舗コード
            If mintSyohnTenpoLock = 1 Then
                '商品データ単一チェック
                txt店舗.Text = "0"
                ' With mintSyohnTenpoLock = 1 the store is fixed at 0 and all store controls are
                ' hidden, so input starts at the product code.
                txt店舗.Enabled = False
                txt商品.Enabled = True
                lbl店舗.Visible = False
                lbl店舗名.Visible = False
                txt店舗.Visible = False
                mblnChk_Cancel = True
                Me.CntFP.mcntFPintF_FUNC(10) = False
                lblCopyTenpo.Visible = False
                txt商品.Focus()
            ElseIf gintIni処理店舗 = 0 Or gintIni処理店舗 = 99999 Then
                ' A store of 0 or 99999 means the user chooses the store. intButtonKubn is 0 when
                ' this runs after a failed product lookup, and in that case the store box's
                ' enabled state and focus are left as they were. F3 passes 3, which unlocks the
                ' store box and focuses it.
                If intButtonKubn <> 0 Then
                    txt店舗.Enabled = True
                End If
                txt商品.Enabled = True
                mblnChk_Cancel = True
                If intButtonKubn <> 0 Then
                    txt店舗.ReadOnly = False
                    txt店舗.Focus()
                End If
                lblCopyTenpo.Visible = True
                Me.CntFP.mcntFPintF_FUNC(10) = False
                If Not String.IsNullOrEmpty(txt店舗.Text) Then
                    ' A store already typed in is passed to fncコピー先店舗数; an empty box passes 0.
                    intTENPOCD = CInt(txt店舗.Text)
                End If
                Call fncコピー先店舗数(intTENPOCD)
            Else
                ' Any other configured store is written as plain digits with format "#0" (e.g. 123
                ' becomes "123") and locked read-only.
                txt店舗.Text = Format(gintIni処理店舗, "#0")
                txt店舗.Enabled = False
                txt商品.Enabled = True
                txt店舗.ReadOnly = True
                mblnChk_Cancel = True
                txt商品.Focus()
                Me.CntFP.mcntFPintF_FUNC(10) = False
                lblCopyTenpo.Visible = False
            End If
            ' Every branch above leaves mblnChk_Cancel True. It stays True while the tab is
            ' switched and is then set False, so it ends False whichever branch ran.
            mblnChk_Cancel = True
            'タブの先頭に移動
            Tab商品.SelectedIndex = TabKind.MAIN
            mblnChk_Cancel = False

            '処理モード
            If gintIniメンテMode < 3 Then
                mintMode = gintIniメンテMode
                subSetScreenInfo()
            End If
            '部品の初期化

            'メインタブ
            txt商品.Text = vbNullString
            txt登録日.Text = vbNullString
            txt最終買上日.Text = vbNullString
            txt削除日.Text = vbNullString
            txtサブ商品.Text = vbNullString
            txt商品名.Text = vbNullString
            txtカナ.Text = vbNullString
            txt規格.Text = vbNullString
            txtクラス.Text = vbNullString
            lblクラス名.Text = vbNullString
            txt部門.Text = vbNullString
            lbl部門名.Text = vbNullString
            txtメーカー.Text = vbNullString
            txtメーカー名.Text = vbNullString
            txtメーカー名.BackColor = mcolName
            txt定価.Text = vbNullString
            txt移動平均原価.Text = vbNullString
            txt税区分売上.Text = vbNullString
            txt税区分仕入.Text = vbNullString
            txt委託区分.Text = vbNullString
            txtセット物区分.Text = vbNullString
            txtミックスマッチ.Text = vbNullString
            lblミックスマッチ名.Text = vbNullString
            txt棚番号.Text = vbNullString
            txt酒級.Text = vbNullString
            lbl酒級名.Text = vbNullString
            txt度数.Text = vbNullString
            txt容量.Text = vbNullString
            txt入り数.Text = vbNullString
            txt単位.Text = vbNullString
            lbl単位名.Text = vbNullString
            txt担当者.Text = vbNullString
            lbl担当者名.Text = vbNullString

            txtレポート.Text = vbNullString

            txt仕入先1.Text = vbNullString
            txt仕入先名1.Text = vbNullString
            txt仕入単品CD1.Text = vbNullString
            txt税込売単価1.Text = vbNullString
            ' Sale price 1 fields are made read-only and removed from tab order; the F7 branch of
            ' CntFP_cntFkey_Down turns both back on.
            txt税込売単価1.ReadOnly = True
            txt税込売単価1.TabStop = False
            txt税抜売単価1.Text = vbNullString
            txt税抜売単価1.ReadOnly = True
            txt税抜売単価1.TabStop = False
            txt税込原単価1.Text = vbNullString
            txt税抜原単価1.Text = vbNullString
            txt税込特売価.Text = vbNullString
            txt税抜特売価.Text = vbNullString
            txt税込特原価.Text = vbNullString
            txt税抜特原価.Text = vbNullString
            txt仕入先2.Text = vbNullString
            txt仕入先名2.Text = vbNullString
            txt仕入単品CD2.Text = vbNullString
            txt税込売単価2.Text = vbNullString
            txt税抜売単価2.Text = vbNullString
            txt税込原単価2.Text = vbNullString
            txt税抜原単価2.Text = vbNullString
            txt仕入先3.Text = vbNullString
            txt仕入先名3.Text = vbNullString
            txt仕入単品CD3.Text = vbNullString
            txt税込売単価3.Text = vbNullString
            txt税抜売単価3.Text = vbNullString
            txt税込原単価3.Text = vbNullString
            txt税抜原単価3.Text = vbNullString
            '発注タブ
            txt商品名発注.Text = vbNullString
            txt部門名発注.Text = vbNullString
            txt発注区分.Text = vbNullString
            txt発注点.Text = vbNullString
            txt発注単位数.Text = vbNullString
            txt適正在庫.Text = vbNullString
            txt発注停止日.Text = vbNullString
            txt前回発注日.Text = vbNullString
            'セット物タブ
            txt商品名セット物.Text = vbNullString
            txt部門名セット物.Text = vbNullString
            ' The set-item grid is cut to one row with zeroed cells and an unchecked delete box,
            ' and mintSetmfCount goes back to 0 with it.
            Mrsセット物一覧.RowCount = 1
            Mrsセット物一覧(0, "商品コード").Value = 0
            Mrsセット物一覧(0, "商品名称").Value = 0
            Mrsセット物一覧(0, "数量").Value = 0
            Mrsセット物一覧(0, "原単価").Value = 0
            Mrsセット物一覧(0, "売単価").Value = 0
            Mrsセット物一覧(0, "削除").Value = False
            mintSetmfCount = 0
            txt数量計.Text = vbNullString
            txt原価計.Text = vbNullString
            txt売価計.Text = vbNullString
            lbl原価差.Text = vbNullString
            lbl売価差.Text = vbNullString
            'その他タブ
            txt商品名その他.Text = vbNullString
            txt部門名その他.Text = vbNullString
            txt品番.Text = vbNullString
            txtカラー.Text = vbNullString
            txtサイズ.Text = vbNullString
            txtカラー番号.Text = vbNullString
            lblカラー名.Text = vbNullString
            txtサイズ番号.Text = vbNullString
            lblサイズ名.Text = vbNullString
            txt季節番号.Text = vbNullString
            lbl季節名.Text = vbNullString
            txt原価.Text = vbNullString
            txtプレス検品金額.Text = vbNullString
            txt値引対象１.Text = vbNullString
            txt値引対象２.Text = vbNullString
            txtポイント倍数.Text = vbNullString

            txt企画コード1.Text = vbNullString
            txt企画コード2.Text = vbNullString
            txt企画コード3.Text = vbNullString
            txt企画コード4.Text = vbNullString
            txt企画コード5.Text = vbNullString
            txt企画コード6.Text = vbNullString
            txt顧客販売単価1.Text = vbNullString
            txt顧客販売単価2.Text = vbNullString
            txt顧客販売単価3.Text = vbNullString
            txt品番区分1.Text = vbNullString
            lbl品番区分名1.Text = vbNullString
            txt品番区分2.Text = vbNullString
            lbl品番区分名２.Text = vbNullString
            txtOpen1.Text = vbNullString
            txt最初仕入.Text = vbNullString
            txt最終仕入.Text = vbNullString
            txt緊急登録.Text = vbNullString
            txt在庫数.Text = ""
            txt決済日付.Text = vbNullString
            txtメモ.Text = vbNullString
            '顧客売価、発売日、締切日　追加
            txt顧客売価1.Text = ""
            txt顧客売価1S.Text = ""
            txt顧客売価2.Text = ""
            txt顧客売価2S.Text = ""
            txt顧客売価3.Text = ""
            txt顧客売価3S.Text = ""
            txt顧客売価4.Text = ""
            txt顧客売価4S.Text = ""
            txt顧客売価5.Text = ""
            txt顧客売価5S.Text = ""
            txt顧客売価6.Text = ""
            txt顧客売価6S.Text = ""
            txt顧客売価7.Text = ""
            txt顧客売価7S.Text = ""
            txt顧客売価8.Text = ""
            txt顧客売価8S.Text = ""
            txt顧客売価9.Text = ""
            txt顧客売価9S.Text = ""
            txt顧客売価10.Text = ""
            txt顧客売価10S.Text = ""
            txt発売日.Text = ""
            txt締切日.Text = ""
            '顧客売価、発売日、締切日　追加 END

            '画像からジャンプして来たかもしれないので、画像を消す
            '商品コードに入力でなくても画像がロックできる対応 2015/10/08
            PicImage.Visible = False

            txt売上値引.Text = ""
            txt最小発注.Text = ""
            txt最大発注.Text = ""

            'Fkey設定
            Me.CntFP.mcntFPintF_FUNC(1) = True
            Me.CntFP.mcntFPintF_FUNC(3) = True
            Me.CntFP.mcntFPintF_FUNC(10) = False
            '単価変更処理のため
            Me.CntFP.mcntFPintF_FUNC(7) = False
            Me.CntFP.mcntFPintF_FUNC(11) = False
            Me.CntFP.mcntFPintF_FUNC(12) = False
            Call Me.CntFP.cntsubFP_Disp(FpAction.FKEY)

        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Shift shows the shifted key set. F1 to F24 become key numbers for CntFP. Home is handled per
    ''' item. PageUp and PageDown move around the store box.
    ''' </summary>
    Private Sub Frm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        Try

            If e.KeyCode = Keys.ShiftKey Then
                Me.CntFP.cntsubFP_Disp(FpAction.SHIFT_FKEY)
            ElseIf e.KeyCode >= Keys.F1 And e.KeyCode <= Keys.F24 Then
                ' Keys.F1 through Keys.F24 are consecutive values, so subtracting Keys.F1 and
                ' adding 1 gives the key number, e.g. F7 becomes 7.
                CntFP.cntFkey_Down_Chk(e.KeyCode - Keys.F1 + 1)
            ElseIf (e.KeyCode = Keys.Home) Then
                ' The active control's Tag must hold an integer index into mudt項目Data; a positive
                ' mintHome turns Home handling on for that item.
                If mudt項目Data(CInt(Me.ActiveControl.Tag)).mintHome > 0 Then
                    subHome_Key_Down(CInt(Me.ActiveControl.Tag))
                End If
            ElseIf e.KeyCode = Keys.PageUp Then
                ' PageUp goes to the store box when it is enabled, otherwise to the control after
                ' it in tab order. PageDown goes to the control before it.
                If txt店舗.Enabled Then
                    txt店舗.Focus()
                Else
                    Me.SelectNextControl(txt店舗, True, True, True, True)
                End If
            ElseIf e.KeyCode = Keys.PageDown Then
                Me.SelectNextControl(txt店舗, False, True, True, True)

            End If

            Exit Sub
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Frm_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyUp
        Try
            If e.KeyCode = Keys.ShiftKey Then
                ' Releasing Shift returns the panel to the normal key set, with key 10 switched
                ' off again.
                Me.CntFP.mcntFPintF_FUNC(10) = False
                Me.CntFP.cntsubFP_Disp(FpAction.FKEY)
            End If
            Exit Sub
        Catch ex As Exception
        End Try
    End Sub

    Private Sub CntFP_cntFkey_Mouse(e As Boolean, intButtonKubn As Integer) Handles CntFP.cntFkey_Mouse
        'F1押下
        Try
            If e Then
                ' Pressing the mouse on buttons 1, 3, 12 or 13 sets mblnChk_Cancel and turns off
                ' the store box's exit check before the click is handled. Releasing the mouse (e
                ' False) restores both.
                If 1 = intButtonKubn Or 3 = intButtonKubn Or 13 = intButtonKubn Or 12 = intButtonKubn Then
                    mblnChk_Cancel = True
                    Me.cntTextBox(intIdx.店舗).NnsExitCheck = False
                End If
            Else
                mblnChk_Cancel = False
                Me.cntTextBox(intIdx.店舗).NnsExitCheck = True
            End If
            Exit Sub
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' e is the function key number. Keys 10, 11 and 12 are passed on unchanged to subExecution,
    ''' and numbers with no Case do nothing.
    ''' </summary>
    Private Sub CntFP_cntFkey_Down(e As Integer) Handles CntFP.cntFkey_Down
        Try
            Select Case e
                Case 1
                    '終了
                    Me.txt店舗.CausesValidation = False
                    Me.txt商品.CausesValidation = False
                    Me.Close()

                Case 3
                    '新規（同様項目クリア後入力可能なる）
                    Call subInitializationScreen(e)
                    'メッセージバーに初期表示する文字
                    CntFP.mcntFPstrMsg = ""
                    ' The message bar is emptied and redrawn after the reset.
                    Call CntFP.cntsubFP_Disp(FpAction.MESSAGE)
                    'ファンクション設定
                    mintMode = Mode.フリー
                    Call subSetScreenInfo()
                    '店舗コードの制御
                    If gintIni処理店舗 = 0 Or gintIni処理店舗 = 99999 Then
                        ' Emptying the store box means txt店舗_Validating will require a new store
                        ' code before focus can leave it.
                        txt店舗.Text = ""
                        lbl店舗名.Text = ""
                        txt店舗.Enabled = True
                        txt店舗.Focus()
                    Else
                        txt商品.Focus()
                    End If
                Case 7
                    '単価利率変更ボタン押下時
                    mintMode = Mode.変更    '処理モード(変更)
                    ' subSetScreenInfo clears key 11 in 変更 mode, so it must run before key 11 is
                    ' switched on below; the reverse order would leave key 11 off.
                    Call subSetScreenInfo()
                    txt税込売単価1.ReadOnly = False    '税込売単価等
                    txt税抜売単価1.ReadOnly = False
                    txt税込売単価1.Focus()
                    'ボタン選択制御
                    Me.CntFP.mcntFPintF_FUNC(11) = True
                    Call Me.CntFP.cntsubFP_Disp(FpAction.FKEY)
                    'ヘッダーとの交互処理のため
                    txt税込売単価1.TabStop = True       'フレーム
                    txt税抜売単価1.TabStop = True   'フレーム
                    ' The product box is disabled, so Enter cannot look up another product while
                    ' the prices are editable.
                    txt商品.Enabled = False              'フレーム
                    txt商品.SelectionLength = 0

                Case 10
                    Call subExecution(e)
                Case 11
                    Call subExecution(e)
                Case 12
                    Call subExecution(e)
                Case 13
                    '元に戻る
                    mblnChk_Cancel = True
                    ' mblnChk_Cancel is raised before subHome_Key_Down is called with index 0.
                    Call subHome_Key_Down(0)

                Case 17
                    'ヘッダー変更
                    Dim frmH5034MT_設定Frm As New frmH5034MT_設定
                    ' The header settings form runs modally, and the key panel is redrawn only
                    ' after it closes.
                    frmH5034MT_設定Frm.ShowDialog()
                    frmH5034MT_設定Frm = Nothing
                    CntFP.cntsubFP_Disp(FpAction.FKEY)

            End Select
            e = 0
            Exit Sub
        Catch ex As Exception
        End Try
    End Sub

    '   処理モードによる背景色関連の表示設定
    Private Sub subSetScreenInfo()
        Try
            ' Each mode sets the form and all five tab pages to one background color, and sets the
            ' mode label's text color and caption. A mintMode value outside these five cases
            ' leaves the screen unchanged.
            Select Case mintMode
                Case Mode.フリー  'フリーモード
                    Me.BackColor = gcolBフリー
                    tabメイン.BackColor = gcolBフリー
                    tab発注.BackColor = gcolBフリー
                    tabセット物.BackColor = gcolBフリー
                    tabその他.BackColor = gcolBフリー
                    Tab顧客売価.BackColor = gcolBフリー
                    lbl処理区分.ForeColor = gcolFフリー
                    lbl処理区分.Text = gstrフリー処理

                Case Mode.新規  '新規モード
                    Me.BackColor = gcolB新規
                    tabメイン.BackColor = gcolB新規
                    tab発注.BackColor = gcolB新規
                    tabセット物.BackColor = gcolB新規
                    tabその他.BackColor = gcolB新規
                    Tab顧客売価.BackColor = gcolB新規
                    lbl処理区分.ForeColor = gcolF新規
                    lbl処理区分.Text = gstr新規処理

                Case Mode.変更  '変更モード
                    Me.BackColor = gcolB変更
                    tabメイン.BackColor = gcolB変更
                    tab発注.BackColor = gcolB変更
                    tabセット物.BackColor = gcolB変更
                    tabその他.BackColor = gcolB変更
                    Tab顧客売価.BackColor = gcolB変更
                    lbl処理区分.ForeColor = gcolF変更
                    lbl処理区分.Text = gstr変更処理
                    'コメント設定(ファンク制御)
                    Me.CntFP.mcntFPintF_FUNC(11) = False

                Case Mode.削除  '削除モード
                    Me.BackColor = gcolB削除
                    tabメイン.BackColor = gcolB削除
                    tab発注.BackColor = gcolB削除
                    tabセット物.BackColor = gcolB削除
                    tabその他.BackColor = gcolB削除
                    Tab顧客売価.BackColor = gcolB削除
                    lbl処理区分.ForeColor = gcolF削除
                    lbl処理区分.Text = gstr削除処理
                    'コメント設定(ファンク制御)
                    Me.CntFP.mcntFPintF_FUNC(11) = False

                Case Mode.出力  '印刷モード
                    Me.BackColor = gcolB印字
                    tabメイン.BackColor = gcolB印字
                    tab発注.BackColor = gcolB印字
                    tabセット物.BackColor = gcolB印字
                    tabその他.BackColor = gcolB印字
                    Tab顧客売価.BackColor = gcolB印字
                    lbl処理区分.ForeColor = gcolF印字
                    lbl処理区分.Text = gstr印字処理

            End Select
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Checks run in order: not empty, within NnsMinValue to NnsMaxValue, then present for company
    ''' gintIni会社. Each failure shows a warning and cancels, so focus stays in the box.
    ''' </summary>
    Private Sub txt店舗_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txt店舗.Validating
        Try
            '   店舗コードのチェック

            If String.IsNullOrEmpty(txt店舗.Text) Then
                MessageBox.Show("店舗コードが入力されていません。", "入力値のチェック", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                e.Cancel = True
                Exit Sub
            End If

            ' CInt throws on non-numeric text; the Catch then cancels validation as well.
            If txt店舗.NnsMinValue > CInt(txt店舗.Text) OrElse txt店舗.NnsMaxValue < CInt(txt店舗.Text) Then
                MessageBox.Show("入力は 1-99999です。", "入力値のチェック", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                e.Cancel = True
                Exit Sub
            End If

            ' gobjTENPO is shared, so psbClear runs before the company and code keys are set for
            ' fncTENPO_Check.
            With gobjTENPO
                .psbClear()
                .mintKAISYA = gintIni会社
                .mintCD = CInt(txt店舗.Text)
                If .fncTENPO_Check = False Then
                    MessageBox.Show("店舗コードが存在しません。", "入力値のチェック", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    e.Cancel = True
                    Exit Sub
                End If
            End With
            lbl店舗名.Text = gFncGetTenpoNm(CInt(txt店舗.Text))
            ' On success the store name is shown, the store box is locked and focus moves to the
            ' product code. PageUp will then skip the store box because it is disabled.
            txt店舗.Enabled = False
            mblnChk_Cancel = False
            txt商品.Focus()
        Catch ex As Exception
            e.Cancel = True
        End Try
    End Sub

    Private Sub txt商品_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt商品.KeyDown
        Try

            ' Only Enter in a non-empty product box starts a lookup for the current company and
            ' store.
            If Not String.IsNullOrEmpty(txt商品.Text) AndAlso e.KeyCode = Keys.Enter Then
                '商品マスタの取得
                gobjSyohn.mudtSYOHN = New clsSYOHN.mclsSYOHN.Data(0) {}
                With gobjSyohn.mudtSYOHN(0)
                    'キーのセット
                    .mintKAISYA = gintIni会社
                    ' Val returns 0 for an empty or non-numeric store box, so such a lookup uses
                    ' store 0.
                    .mintTENPO = Val(txt店舗.Text)
                    ' The text is converted to the numeric key implicitly, which Option Strict Off
                    ' allows.
                    .mlngCD = txt商品.Text


                    '商品データの取得
                    If gobjSyohn.fnc商品_get() Then
                        'データの表示
                        Call subDisplaySyohn()
                        'ファンクション設定
                        Me.CntFP.mcntFPintF_FUNC(1) = True
                        Me.CntFP.mcntFPintF_FUNC(3) = True

                        '画像パスの取得
                        mstrGazouPath = ""
                        ' The image folder is read from mstrNM2 of the gobjSNAME entry found with
                        ' these keys. If no entry is found, mstrGazouPath stays empty before the
                        ' file name is added.
                        With gobjSNAME
                            .subその他名_Clear_All()
                            .mudtSNAME(0).mintKAISYA = gintIni会社
                            .mudtSNAME(0).mintMAIN = 999
                            .mudtSNAME(0).mlngSUB = 246
                            If .fncその他名_get() = True Then
                                mstrGazouPath = .mudtSNAME(0).mstrNM2
                            End If
                        End With
                        ' The full path is the folder, a backslash and the product's mstrGAZOU
                        ' file name.
                        mstrGazouPath = mstrGazouPath & "\" & gobjSyohn.mudtSYOHN(0).mstrGAZOU
                        Me.CntFP.mcntFPintF_FUNC(10) = False
                        '2017/01/05 ｶﾞｿﾞｳを見たい　START

                        If System.IO.File.Exists(mstrGazouPath) Then
                            Me.CntFP.mcntFPintF_FUNC(10) = True
                        End If
                        '2017/01/05 ｶﾞｿﾞｳを見たい　END

                        'データ修正が発生した場合
                        If gblnCheckChange Then
                            ' When gblnCheckChange is set, F7 (price change) is enabled and the
                            ' message bar is cleared.
                            Me.CntFP.mcntFPintF_FUNC(7) = True
                            'メッセージバーをクリア
                            CntFP.mcntFPstrMsg = ""
                            Call CntFP.cntsubFP_Disp(FpAction.MESSAGE)
                        End If

                        'ファンクション設定
                        Me.CntFP.mcntFPintF_FUNC(12) = True

                        'ファンク有無の設定を反映する　'
                        Call Me.CntFP.cntsubFP_Disp(FpAction.FKEY)

                    Else
                        ' On a miss the screen is reset with button number 0, which leaves the
                        ' store box untouched, and the mode returns to フリー.
                        MsgBox("対象データがありません。", MsgBoxStyle.OkOnly, "エラー")
                        subInitializationScreen(0)
                        mintMode = Mode.フリー
                        Call subSetScreenInfo()
                        Exit Sub
                    End If
                End With

                ' After a successful load, the code is selected so that typing the next code
                ' replaces it.
                mblnChk_Cancel = False
                txt商品.SelectAll()
                txt商品.Focus()
            End If
        Catch ex As Exception
        End Try
    End Sub
End Class
