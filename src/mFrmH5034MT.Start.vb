' The form's startup runs in two stages. Load styles the window and starts the common layer and
' database, failing through F1 if either does not start. It then gives the lookup objects the
' shared connection and gobjCommDB, copies the system date and XML initial settings into globals,
' and reads two flags from the other-name table. It then trims and sizes the tabs, fills the
' cntTextBox slot array and wires handlers. Shown, which runs after Load, builds the header and
' function-key footer, initializes the screen and operator, and chooses the store or product box
' for input. Shown's lookups need the connections that Load assigns.
Option Strict On
Option Explicit On

Partial Public Class mFrmH5034MT
    Inherits System.Windows.Forms.Form

    Private Sub mFrmH5034MT_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Any exception in these steps is shown and the form closes through F1, as when the start
        ' fails.
        Try
            ' The version string built here is shown in the header's VERSION slot when Shown
            ' builds the header.
            gstrVER = "Ver " & ProductVersion
            ' No control box, a blank caption, no size grip and a fixed border together keep the
            ' window from being resized or closed from its frame, so F1 is the way out.
            Me.ControlBox = False
            Me.Text = " "
            Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
            Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
            gstrAPL_PATH = Application.StartupPath
            ' The startup path is set on gobjCommDB before pfc共通開始 runs below, so the path is in
            ' place when the start routine runs.
            gobjCommDB.mstrPATH = gstrAPL_PATH

            ' The form closes through F1, and Exit Try skips every later step here, including connection
            ' assignment, tab removal and handler wiring.
            If (Not gobjCommDB.pfc共通開始(Nothing)) Then
                MessageBox.Show("プログラム開始できませんでした。強制終了します。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Call CntFP_cntFkey_Down(1)  '終了
                Exit Try
            End If

            ' The database open is only tried after the common start has succeeded.
            If (Not gobjCommDB.pfcDBOpen()) Then
                MessageBox.Show("データベースに接続できませんでした。強制終了します。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Call CntFP_cntFkey_Down(1)  '終了
                Exit Try
            End If


            'DBコネクション設定
            gObjBSYOHN.mcnnMate = gobjCommDB.mcnnMate
            ' Every object gets the shared connection and gobjCommDB before the lookups below use
            ' them. gFrmMs_Get gets only the connection, and 店舗選択 takes gobjcommDB rather than
            ' mobjcommDB.
            gobj店舗選択.mcnnMate = gobjCommDB.mcnnMate
            gobjBumon.mcnnMate = gobjCommDB.mcnnMate
            gobjMaker.mcnnMate = gobjCommDB.mcnnMate
            gobjMixmt.mcnnMate = gobjCommDB.mcnnMate
            gobjSiire.mcnnMate = gobjCommDB.mcnnMate
            gobjTaxmf.mcnnMate = gobjCommDB.mcnnMate
            gobjClass.mcnnMate = gobjCommDB.mcnnMate
            gobjSyohn_h.mcnnMate = gobjCommDB.mcnnMate
            gobjEoscd.mcnnMate = gobjCommDB.mcnnMate
            gobjSyohn.mcnnMate = gobjCommDB.mcnnMate
            gobjSetmf.mcnnMate = gobjCommDB.mcnnMate
            gobjTENPO.mcnnMate = gobjCommDB.mcnnMate
            gobjTanto.mcnnMate = gobjCommDB.mcnnMate
            gobjSNAME.mcnnMate = gobjCommDB.mcnnMate
            gobjSSNAME.mcnnMate = gobjCommDB.mcnnMate
            gFrmMs_Get.mcnnMate = gobjCommDB.mcnnMate


            'DB設定
            gObjBSYOHN.mobjcommDB = gobjCommDB
            gobj店舗選択.gobjcommDB = gobjCommDB
            gobjBumon.mobjcommDB = gobjCommDB
            gobjMaker.mobjcommDB = gobjCommDB
            gobjMixmt.mobjcommDB = gobjCommDB
            gobjSiire.mobjcommDB = gobjCommDB
            gobjTaxmf.mobjcommDB = gobjCommDB
            gobjClass.mobjcommDB = gobjCommDB
            gobjSyohn_h.mobjcommDB = gobjCommDB
            gobjEoscd.mobjcommDB = gobjCommDB
            gobjSyohn.mobjcommDB = gobjCommDB
            gobjSetmf.mobjcommDB = gobjCommDB
            gobjTENPO.mobjcommDB = gobjCommDB
            gobjTanto.mobjcommDB = gobjCommDB
            gobjSNAME.mobjcommDB = gobjCommDB
            gobjSSNAME.mobjcommDB = gobjCommDB

            'システム日付取得
            gobjCommDB.pfcGetSysdate()
            ' pfcGetSysdate must run first because the two date fields are read from gobjCommDB
            ' straight after; the globals keep the values from this moment.
            gintSTART_Date = gobjCommDB.mintSYSDATE
            gintSTART_Time = gobjCommDB.mintSYSDATE_Time

            'INI 初期設定
            gintIni会社 = CInt(gobjCommDB.Xml初期設定.Xml会社)
            ' Each CInt, CLng or CBool below throws on text it cannot convert, such as an empty or
            ' non-numeric XML value, and that jumps to the Catch, which closes the form.
            gintIni店舗 = CInt(gobjCommDB.Xml初期設定.Xml店舗)
            gstrIni名称 = gobjCommDB.Xml初期設定.Xml名称
            gintIni端末 = CInt(gobjCommDB.Xml初期設定.Xml端末)
            gstrIni端末名称 = gobjCommDB.Xml初期設定.Xml端末名称
            glngIni担当者 = CLng(gobjCommDB.Xml初期設定.Xml担当者)
            gintInt複数起動 = CInt(gobjCommDB.Xml初期設定.Xml複数起動)
            gstrIniオラクル = gobjCommDB.Xml初期設定.Xmlオラクル
            gstrIniCSV_READ_PATH = gobjCommDB.Xml初期設定.XmlCSV_READ_PATH
            gstrIniCSV_READ_PATHLast = gobjCommDB.Xml初期設定.XmlCSV_READ_PATHLast
            gintIniCSV_READ_Last = CInt(gobjCommDB.Xml初期設定.XmlCSV_READ_Last)
            gstrIniCSV_WRITE_PATH = gobjCommDB.Xml初期設定.XmlCSV_WRITE_PATH
            gstrIniCSV_WRITE_PATHLast = gobjCommDB.Xml初期設定.XmlCSV_WRITE_PATHLast
            gintIniCSV_WRITE_Last = CInt(gobjCommDB.Xml初期設定.XmlCSV_WRITE_Last)
            gstrIniEXCEL_PATH = gobjCommDB.Xml初期設定.XmlEXCEL_PATH
            gstrIniPDF_PATH = gobjCommDB.Xml初期設定.XmlPDF_PATH
            gstrIniLOG_PATH = gobjCommDB.Xml初期設定.XmlLOG_PATH
            gstrIniLOG = gobjCommDB.Xml初期設定.XmlLOG
            gintIni端末Level = CInt(gobjCommDB.Xml初期設定.Xml端末Level)
            gintIni担当Level = CInt(gobjCommDB.Xml初期設定.Xml担当Level)
            gintIniメンテMode = CInt(gobjCommDB.Xml初期設定.XmlメンテMode)
            gblnIni実行chk = CBool(gobjCommDB.Xml初期設定.Xml実行チェック)
            gintIniSuperPassWord = CInt(gobjCommDB.Xml初期設定.XmlSuperPassWord)
            gintIniPrintNo = CInt(gobjCommDB.Xml初期設定.XmlPrintNo)
            gintIni検索 = CInt(gobjCommDB.Xml初期設定.Xml検索)
            gintIni処理店舗 = CInt(gobjCommDB.Xml初期設定.Xml処理店舗)
            gintIniMATE = CInt(gobjCommDB.Xml初期設定.XmlMATE)
            ' The flag is only reached when every setting above has converted without an
            ' exception.
            mblnIni_Get = True

            With gobjSyohn
                ' One check result is copied into the two sibling flags, so all three flags always
                ' agree after startup.
                .mblnSYOHN_Hukin_Chk = .FncSYOHN_HUKIN_Chk()
                .mblnSSYOHN_Hukin_Chk = .mblnSYOHN_Hukin_Chk
                .mblnSYOHNPR_Hukin_Chk = .mblnSYOHN_Hukin_Chk

                '新規追加時、顧客売価不可ならタブを閉じる
                If .mblnSYOHN_Hukin_Chk = False Then
                    ' A value of 0 makes the step below remove the customer price tab.
                    mintSSTab顧客売価 = 0
                End If

            End With

            '差額ロスチェック (INI ファイルへ書込みするか？）
            gintCheck差額 = 0
            ' Slot 0 of mudtSNAME is used as the lookup key: company from the INI, main 999, sub
            ' 301. When the lookup fails, gintCheck差額 keeps the 0 set above. Convert.ToInt32
            ' rounds a decimal to the nearest even integer, so 2.5 gives 2 and 3.5 gives 4.
            With gobjSNAME
                .mudtSNAME(0).mintKAISYA = gintIni会社
                .mudtSNAME(0).mintMAIN = 999
                .mudtSNAME(0).mlngSUB = 301L
                If .fncその他名_get() Then
                    gintCheck差額 = Convert.ToInt32(.mudtSNAME(0).mdecVALUE1)
                End If
            End With

            '更新チェック状況取得
            gblnCheckChange = False
            ' The same slot is reused. Company, main and sub are rewritten before this second
            ' lookup, which uses sub 442. Convert.ToBoolean turns a VALUE1 of 0 into False and any
            ' other value into True.
            With gobjSNAME
                .mudtSNAME(0).mintKAISYA = gintIni会社
                .mudtSNAME(0).mintMAIN = 999
                .mudtSNAME(0).mlngSUB = 442L
                If .fncその他名_get() Then
                    gblnCheckChange = Convert.ToBoolean(.mudtSNAME(0).mdecVALUE1)
                End If
            End With

            '顧客売価フッキング中ならタブを閉じる
            If mintSSTab顧客売価 = 0 Then
                ' This removal uses a fixed index 4. It runs before the Mate removals below, so
                ' the TabKind indexes used there count positions after this tab is gone.
                Tab商品.TabPages.RemoveAt(4)
            End If

            '項目２に比較する日付を持っている(基本情報項目2、賞味期限日）
            With gobjSyohn
                ' As with the price check above, one date check result is shared by all three
                ' flags.
                .mblnSYOHN_Date2_Chk = .FncSYOHN_DATE2_Chk()
                .mblnSSYOHN_Date2_Chk = .mblnSYOHN_Date2_Chk
                .mblnSYOHNPR_Date2_Chk = .mblnSYOHN_Date2_Chk
            End With

            'Mate の場合、セット、発注は見ない
            If gintIniMATE = 2 Then
                'セット物が表示不可ならタブを閉じる
                If mintSSTabセット物 = 0 Then
                    ' Each RemoveAt moves every later tab down one position, so the HACYU removal
                    ' below counts positions after SETMF has gone.
                    Tab商品.TabPages.RemoveAt(TabKind.SETMF)
                End If
                If mintSSTab発注 = 0 Then
                    Tab商品.TabPages.RemoveAt(TabKind.HACYU)
                End If

            End If
            Dim objSize As System.Drawing.Size = Nothing
            objSize = Tab商品.ItemSize
            ' The header width is 1010 divided by whole numbers over the tabs that remain. For
            ' example, 6 tabs gives 168 each and 5 tabs gives 202.
            objSize.Width = 1010 \ Tab商品.TabPages.Count
            Tab商品.ItemSize = objSize

            objSize = Nothing

            'CntTextBox設定
            cntTextBox(2) = txt店舗
            cntTextBox(3) = txt商品
            cntTextBox(4) = txt登録日
            cntTextBox(5) = txt最終買上日
            cntTextBox(6) = txt削除日
            cntTextBox(7) = txtサブ商品
            cntTextBox(8) = txt商品名
            cntTextBox(9) = txtカナ
            cntTextBox(10) = txt規格
            cntTextBox(11) = txtクラス
            cntTextBox(12) = txt部門
            cntTextBox(13) = txtメーカー
            cntTextBox(14) = txt定価
            cntTextBox(15) = txt移動平均原価
            cntTextBox(16) = txt税区分売上
            cntTextBox(17) = txt税区分仕入
            cntTextBox(18) = txt委託区分
            cntTextBox(19) = txtセット物区分
            cntTextBox(20) = txtミックスマッチ
            cntTextBox(21) = txt棚番号
            cntTextBox(22) = txt酒級
            cntTextBox(23) = txt度数
            cntTextBox(24) = txt容量
            cntTextBox(25) = txt入り数
            cntTextBox(26) = txt単位
            cntTextBox(27) = txt担当者
            cntTextBox(28) = txtレポート

            cntTextBox(29) = txt仕入先1
            cntTextBox(30) = txt仕入先名1
            cntTextBox(31) = txt仕入単品CD1
            cntTextBox(32) = txt税込売単価1
            cntTextBox(33) = txt税抜売単価1
            cntTextBox(34) = txt税込原単価1
            cntTextBox(35) = txt税抜原単価1
            cntTextBox(36) = txt税込特売価
            cntTextBox(37) = txt税抜特売価
            cntTextBox(38) = txt税込特原価
            cntTextBox(39) = txt税抜特原価

            cntTextBox(40) = txt仕入先2
            cntTextBox(41) = txt仕入先名2
            cntTextBox(42) = txt仕入単品CD2
            cntTextBox(43) = txt税込売単価2
            cntTextBox(44) = txt税抜売単価2
            cntTextBox(45) = txt税込原単価2
            cntTextBox(46) = txt税抜原単価2

            cntTextBox(47) = txt仕入先3
            cntTextBox(48) = txt仕入先名3
            cntTextBox(49) = txt仕入単品CD3
            cntTextBox(50) = txt税込売単価3
            cntTextBox(51) = txt税抜売単価3
            cntTextBox(52) = txt税込原単価3
            cntTextBox(53) = txt税抜原単価3

            cntTextBox(54) = txt商品名発注
            cntTextBox(55) = txt部門名発注
            cntTextBox(56) = txt発注区分
            cntTextBox(57) = txt発注点
            cntTextBox(58) = txt発注単位数
            cntTextBox(59) = txt適正在庫
            cntTextBox(60) = txt発注停止日
            cntTextBox(61) = txt前回発注日

            cntTextBox(62) = txt商品名セット物
            cntTextBox(63) = txt部門名セット物
            cntTextBox(64) = txt数量計
            cntTextBox(65) = txt原価計
            cntTextBox(66) = txt売価計

            cntTextBox(67) = txt商品名その他
            cntTextBox(68) = txt部門名その他


            cntTextBox(69) = txt品番
            cntTextBox(70) = txtカラー
            cntTextBox(71) = txtサイズ
            cntTextBox(72) = txtカラー番号
            cntTextBox(73) = txtサイズ番号
            cntTextBox(74) = txt季節番号
            cntTextBox(75) = txt原価
            cntTextBox(76) = txtプレス検品金額
            cntTextBox(77) = txt値引対象１
            cntTextBox(78) = txt値引対象２
            cntTextBox(79) = txtポイント倍数
            cntTextBox(80) = txt企画コード1
            cntTextBox(81) = txt企画コード2
            cntTextBox(82) = txt企画コード3
            cntTextBox(83) = txt企画コード4
            cntTextBox(84) = txt企画コード5
            cntTextBox(85) = txt企画コード6
            cntTextBox(86) = txt顧客販売単価1
            cntTextBox(87) = txt顧客販売単価2
            cntTextBox(88) = txt顧客販売単価3
            cntTextBox(89) = txt品番区分1
            cntTextBox(90) = txt品番区分2
            cntTextBox(91) = txtOpen1
            cntTextBox(92) = txt最初仕入
            cntTextBox(93) = txt最終仕入
            cntTextBox(94) = txt緊急登録
            cntTextBox(95) = txt在庫数
            cntTextBox(96) = txt決済日付

            cntTextBox(97) = txt顧客売価1
            cntTextBox(98) = txt顧客売価2
            cntTextBox(99) = txt顧客売価3
            cntTextBox(100) = txt顧客売価4
            cntTextBox(101) = txt顧客売価5
            cntTextBox(102) = txt顧客売価6
            cntTextBox(103) = txt顧客売価7
            cntTextBox(104) = txt顧客売価8
            cntTextBox(105) = txt顧客売価9
            cntTextBox(106) = txt顧客売価10

            cntTextBox(107) = txt顧客売価1S
            cntTextBox(108) = txt顧客売価2S
            cntTextBox(109) = txt顧客売価3S
            cntTextBox(110) = txt顧客売価4S
            cntTextBox(111) = txt顧客売価5S
            cntTextBox(112) = txt顧客売価6S
            cntTextBox(113) = txt顧客売価7S
            cntTextBox(114) = txt顧客売価8S
            cntTextBox(115) = txt顧客売価9S
            cntTextBox(116) = txt顧客売価10S

            cntTextBox(117) = txt発売日
            cntTextBox(118) = txt締切日

            ' Slot 119 gets a new box that is not added to any container here.
            cntTextBox(119) = New NnsTextBox.NnsTextBox

            cntTextBox(120) = txtメモ
            cntTextBox(121) = txt売上値引
            cntTextBox(122) = txt最小発注
            cntTextBox(123) = txt最大発注

            ' Each slot from 2 to mintMax項目 except intIdx.画像パス gets the three handlers. A slot
            ' left Nothing in that range would throw here and end in the Catch.
            For intCnt As Integer = 2 To mintMax項目
                If intCnt <> intIdx.画像パス Then
                    AddHandler cntTextBox(intCnt).Leave, AddressOf subTextBox_Leave
                    AddHandler cntTextBox(intCnt).GotFocus, AddressOf subTextBox_GotFocus
                    AddHandler cntTextBox(intCnt).MouseClick, AddressOf subTextBox_MouseClick
                End If
            Next

            ' With owner drawing, the tab headers are painted by TabCon_Draw rather than by the
            ' control.
            Tab商品.DrawMode = TabDrawMode.OwnerDrawFixed
            AddHandler Tab商品.DrawItem, AddressOf TabCon_Draw

            ' Suspending layout around the screen-definition read means layout is worked out once,
            ' at ResumeLayout, rather than for each change the read makes.
            Me.SuspendLayout()  '2014/03/23 追加

            'INIファイルからデータを取得する
            subXml_画面定義_Read()

            Me.ResumeLayout()   '2014/03/23 追加

            'FnKey左側にあるボタンCausesValidation = false
            CntFP.CausesValidation = False
            Dim _cnt As Control
            For Each _cnt In CntFP.Controls
                '見つかったコントロールの型がButtonのときは、
                'Buttonにキャストする
                If GetType(Button).Equals(_cnt.GetType) Then
                    DirectCast(_cnt, Button).CausesValidation = True
                End If
            Next _cnt

            ' btn03 is set back after the loop, so moving focus to it does not raise validation on
            ' the box being left, unlike the other footer buttons.
            CntFP.btn03.CausesValidation = False

            '2015.06.03 セット物詳細がきかない問題
            Mrsセット物一覧.Enabled = True
            Mrsセット物一覧.ReadOnly = True

            '2021.04 売上値引対応
            txt売上値引.Enabled = True
            txt売上値引.ReadOnly = True

            ' 2023.04 発発
            txt最小発注.Enabled = True
            txt最小発注.ReadOnly = True
            txt最大発注.Enabled = True
            txt最大発注.ReadOnly = True

            txtメモ.Enabled = True
            txtメモ.ReadOnly = True

            ' Every slot from 4 to the end becomes read-only, including slot 119. Slots 2 and 3,
            ' the store and product boxes, are left as they are, so they remain the fields that
            ' can be typed into.
            For intCnt As Integer = 4 To cntTextBox.Length - 1
                cntTextBox(intCnt).Enabled = True
                cntTextBox(intCnt).ReadOnly = True
            Next

            ' These handlers are attached after the tabs are removed and resized, so those changes
            ' do not trigger Tab商品_SelectedIndexChanged.
            AddHandler Tab商品.SelectedIndexChanged, AddressOf Tab商品_SelectedIndexChanged
            AddHandler Mrsセット物一覧.Enter, AddressOf Mrsセット物一覧_Enter

            Mrsセット物一覧.HideSelection = True

            txt商品.Focus()


        Catch ex As Exception
            MessageBox.Show("プログラム開始できませんでした。強制終了します。" & vbNewLine & ex.Message, "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Call CntFP_cntFkey_Down(1)  '終了
        End Try

    End Sub

    Private Sub mFrmH5034MT_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Try
            'ヘッダー定義
            CntHP.mcntHP_Init()
            CntFP.mcntFP_Init()

            With CntHP
                .mcntHP_NAME(HpAction.SCREEN_TITLE) = "商品閲覧"
                .mcntHP_NAME(HpAction.PG_NM) = gstrPGMID
                .mcntHP_NAME(HpAction.VERSION) = gstrVER
                .mcntHP_NAME(HpAction.LBL_TENPO) = "店舗番号:"
                .mcntHP_NAME(HpAction.TENPO) = CStr(gintIni店舗)
                .mcntHP_NAME(HpAction.LBL_TNMTNO) = "端末番号:"
                .mcntHP_NAME(HpAction.TNMTNO) = CStr(gintIni端末)
                .mcntHP_NAME(HpAction.LBL_TANTO) = "担当者:"
                .mcntHP_NAME(HpAction.TANTO) = CStr(glngIni担当者)
                .mcntHP_Disp()
            End With


            'フッターの設定
            With CntFP
                ' Slots 12, 13 and 17 get labels and colors but their flags are False, while slots
                ' 0, 1, 3, 7, 10 and 11 are set True.
                .mcntFPintF_FUNC(0) = True
                .mcntFPintF_FUNC(1) = True
                .mcntFPstrL_NAME(1) = "F1"
                .mcntFPstrB_NAME(1) = "終了"
                .mcntFPcolBColor(1) = Color.LightCoral
                .mcntFPcolFColor(1) = Color.Black

                .mcntFPintF_FUNC(3) = True
                .mcntFPstrL_NAME(3) = "F3"
                .mcntFPstrB_NAME(3) = "中止"
                .mcntFPcolBColor(3) = Color.LightPink
                .mcntFPcolFColor(3) = Color.Red

                .mcntFPintF_FUNC(7) = True
                .mcntFPstrL_NAME(7) = "F7"
                .mcntFPstrB_NAME(7) = "売価変更"
                .mcntFPcolBColor(7) = gcolB印字
                .mcntFPcolFColor(7) = gcolF印字

                .mcntFPintF_FUNC(10) = True
                .mcntFPstrL_NAME(10) = "F10"
                .mcntFPstrB_NAME(10) = "画像"
                CntFP.mcntFPcolBColor(10) = gcolB変更
                CntFP.mcntFPcolFColor(10) = gcolF変更

                .mcntFPintF_FUNC(11) = True
                .mcntFPstrL_NAME(11) = "F11"
                .mcntFPstrB_NAME(11) = "実行"
                .mcntFPcolBColor(11) = Color.LightGray
                .mcntFPcolFColor(11) = Color.Black

                .mcntFPintF_FUNC(12) = False
                .mcntFPstrL_NAME(12) = "F12"
                .mcntFPstrB_NAME(12) = "在庫"
                .mcntFPcolBColor(12) = Color.WhiteSmoke
                .mcntFPcolFColor(12) = Color.DarkGreen

                .mcntFPintF_FUNC(13) = False
                .mcntFPstrL_NAME(13) = "F1 "
                .mcntFPstrB_NAME(13) = "担当者"
                .mcntFPcolBColor(13) = Color.LightGray
                .mcntFPcolFColor(13) = Color.Black

                .mcntFPintF_FUNC(17) = False
                .mcntFPstrL_NAME(17) = "F5 "
                .mcntFPstrB_NAME(17) = "設定"
                .mcntFPcolBColor(17) = Color.LightGray
                .mcntFPcolFColor(17) = Color.Black

            End With
            ' The function keys are displayed once, after every slot has been set.
            CntFP.cntsubFP_Disp(FpAction.FKEY)


            '設定
            mintMode = Mode.フリー

            ' 項目リストを定義
            subSetScreenInfo()          ' 入力項目情報を設定
            ' Input-item information is set before the screen is initialized with 0.
            subInitializationScreen(0)  ' インスタンスを初期化

            'コントロールの表示レベル変更
            txt店舗.Text = ""
            lbl店舗名.Text = ""
            txt店舗.Enabled = True
            txt店舗.Focus()

            ' 2023.07 画面項目のセット処理を追加
            sub画面項目セット処理()

            ' The operator number is written back into the header slot, and the mcntHP_Disp call
            ' near the end shows it.
            CntHP.mcntHP_NAME(HpAction.TANTO) = CStr(glngIni担当者)


            ' The operator lookup runs only for a positive INI operator number, with the cancel
            ' flag cleared before the call.
            If glngIni担当者 > 0 Then
                mblnChk_Cancel = False

                Call subGetTanto(False)

            End If


            ' The store box is recorded as the current control before key handling through FrmKey
            ' is enabled.
            mconControl = txt店舗
            FrmKey.Enabled = True


            ' In this branch the store box keeps the empty text set above.
            If mintSyohnTenpoLock = 1 Then  'INI処理店舗ロック=1

                txt商品.Enabled = True
                mblnChk_Cancel = True
                txt商品.Focus()

            Else

                ' A processing store of 0 or 99999 leaves the store box empty and focused. Any
                ' other value fills it in; for example, 12 puts "12" in the box and its name from
                ' fncGetTenpoName in the label, then focuses the product box.
                If gintIni処理店舗 = 0 Or gintIni処理店舗 = 99999 Then
                    txt店舗.Enabled = True
                    mblnChk_Cancel = True
                    txt商品.Enabled = True
                    mblnChk_Cancel = True
                    txt店舗.Focus()
                Else
                    txt店舗.Text = gintIni処理店舗.ToString
                    lbl店舗名.Text = fncGetTenpoName(gintIni処理店舗)
                    txt商品.Enabled = True
                    mblnChk_Cancel = True
                    txt商品.Focus()
                End If
            End If


            ' The footer's message area is displayed after the focus and store fields are settled.
            CntFP.cntsubFP_Disp(FpAction.MESSAGE)

            Me.Refresh()

            lbl処理区分.BringToFront()

            'ヘッダー定義
            CntHP.mcntHP_Disp()
            ' Focus is chosen again here from the processing store alone. When the store lock is 1
            ' and the processing store is 0, the focus set on the product box above moves to the
            ' store box.
            txt店舗.Enabled = True       '店舗の使用可・不可（0,99999は入力可能）
            lbl店舗名.Enabled = False
            If gintIni処理店舗 = 0 Or gintIni処理店舗 = 99999 Then
                txt店舗.Focus()
            Else
                txt商品.Focus()
            End If

        Catch ex As Exception
            ' A form that its load has already closed has nothing left to report.
            If Not Me.IsDisposed Then
                MessageBox.Show("プログラム開始できませんでした。強制終了します。" & vbNewLine & ex.Message, "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Call CntFP_cntFkey_Down(1)  '終了
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Load attaches this handler to GotFocus on each wired text box; the Catch discards a failed
    ''' cast of the sender or its Tag.
    ''' </summary>
    Private Sub subTextBox_GotFocus(sender As Object, e As EventArgs)
        Try
            If CInt(CType(sender, NnsTextBox.NnsTextBox).Tag) <> 0 Then
            End If

        Catch ex As Exception

        End Try
    End Sub

End Class
