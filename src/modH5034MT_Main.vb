' Holds the program-wide state shared by the H5034MT screens. It keeps settings loaded from the
' INI file, one shared instance of each data-access and dialog object, and the colors and captions
' for each processing mode. It also defines the index enums that screens use with the header and
' function-key panels, plus two helper routines. gFncGetTenpoNm reuses the shared gobjTENPO object
' to look up a store name. gsubSortDataTable replaces a DataTable with a sorted copy.
Imports Microsoft.VisualBasic
Imports System.Data
Imports System
Imports System.io.StreamReader

Module modH5034MT_Main


    '-------------------------------------------------------------------------------
    '　定数定義
    '-------------------------------------------------------------------------------

    Public Const C_TANTO = 14
    Public Const C_TENPO = 3
    Public Const C_SYOHN = 10

    ''' <summary>
    ''' Declared without a size, so it is Nothing until some code dimensions it.
    ''' </summary>
    Public glngSetJan() As Long

    '各種設定値(INIファイル設定)
    Public gintIni会社 As Integer     '会社コード
    Public gintIni店舗 As Integer     '店舗コード
    Public gstrIni名称 As String      '店舗名称2022/01/12
    Public gintIni端末 As Integer     '端末コード
    Public gstrIni端末名称 As String                  '端末名称　’2021/10/16
    Public glngIni担当者 As Long
    Public gintInt複数起動 As Integer
    Public gstrIniオラクル As String          'オラクル接続設定


    Public gstrIniCSV_READ_PATH As String     'CSVフォルダ
    Public gstrIniCSV_READ_PATHLast As String
    Public gintIniCSV_READ_Last As Integer

    Public gstrIniCSV_WRITE_PATH As String     'CSVフォルダ
    Public gstrIniCSV_WRITE_PATHLast As String
    Public gintIniCSV_WRITE_Last As Integer

    Public gstrIniEXCEL_PATH As String
    Public gstrIniPDF_PATH As String
    Public gstrIniLOG_PATH As String  'LOGフォルダ
    Public gstrIniLOG As String       'LOGファイル

    Public gintIni端末Level As Integer          'INFファイルセット
    Public gintIni担当Level As Integer          'INFファイルセット
    Public gintIniメンテMode As Integer

    Public gblnIni実行chk As Boolean             'bool名 (INFファイルセット
    ''' <summary>
    ''' The settings form compares the password dialog's integer result against this value and
    ''' closes on any mismatch.
    ''' </summary>
    Public gintIniSuperPassWord As Integer
    Public gintIniPrintNo As Integer
    Public gintIni検索 As Integer
    Public gintIni処理店舗 As Integer
    Public gintIniMATE As Integer
    Public gstrAPL_PATH As String


    Public gintSTART_Date As Integer
    Public gintSTART_Time As Integer


    'クラス
    Public gobjCommDB As New clsCommDB.mclsCommDB
    Public gstrName As String = "WELVOLOR_MATE"
    Public gstrVER As String = "Ver 1.00 "
    Public gstrPGMID As String = "H5034MT"
    ''' <summary>
    ''' gFncGetTenpoNm writes its lookup keys into element 0 of this shared object's mudtTENPO, so
    ''' those calls overwrite whatever that slot held.
    ''' </summary>
    Public gobjTENPO As New clsTENPO.mclsTENPO
    Public gobjTanto As New clsTANTO.mclsTANTO
    Public gobjSyohn As New clsSYOHN.mclsSYOHN
    Public gobjSetmf As New clsSETMF.mclsSETMF
    Public gobjSNAME As New clsSNAME.mclsSNAME
    Public gobjSSNAME As New clsSSNAME.mclsSSNAME
    Public gobjEoscd As New clsEOSCD.mclsEOSCD
    Public gobjSyohn_h As New clsSYOHN_H.mclsSYOHN_H
    Public gobjBumon As New clsBUMON.mclsBUMON
    Public gobjMaker As New clsMAKER.mclsMAKER
    Public gobjMixmt As New clsMIXMT.mclsMIXMT
    Public gobjSiire As New clsSIIRE.mclsSIIRE
    Public gobjTaxmf As New clsTAXMF.mclsTAXMF
    Public gobjClass As New clsCLASS.mclsCLASS

    Public gintCheck差額 As Integer = 0
    Public gblnCheckTaxPrice As Boolean = False
    Public gblnCheckChange As Boolean = False
    ''' <summary>
    ''' A single shared dialog instance; the settings form shows it modally and then reads its
    ''' mintPassWord.
    ''' </summary>
    Public gobjPassWord As New cls共通.mFrmPassWord
    Public gFrmMs_Get As New frmMASTER_GET.mfrmMASTER_GET

    Public gobjJAN管理 As New cls共通.mClsＪＡＮ管理
    Public gobj店舗選択 As New Frm店舗選択.mFrm店舗選択
    Public gObjBSYOHN As New clsBSYOHN.mclsBSYOHN

    '色設定------------------------------------
    Public gcolFフリー As Color = System.Drawing.Color.Black
    Public gcolF新規 As Color = System.Drawing.Color.Blue
    Public gcolF変更 As Color = System.Drawing.Color.FromArgb(255, 130, 0)
    Public gcolF削除 As Color = System.Drawing.Color.FromArgb(255, 0, 130)
    Public gcolF印字 As Color = System.Drawing.Color.FromArgb(0, 130, 255)
    Public gcolBフリー As Color = System.Drawing.Color.FromArgb(235, 235, 235)
    Public gcolB新規 As Color = System.Drawing.Color.LightCyan
    Public gcolB変更 As Color = System.Drawing.Color.FromArgb(255, 255, 190)
    Public gcolB削除 As Color = System.Drawing.Color.FromArgb(255, 190, 255)
    Public gcolB印字 As Color = System.Drawing.Color.FromArgb(190, 255, 255)

    Public gstrフリー処理 As String = ""
    Public gstr新規処理 As String = "[ 新規処理 ]"
    Public gstr変更処理 As String = "[ 変更処理 ]"
    Public gstr削除処理 As String = "[ 削除処理 ]"
    Public gstr印字処理 As String = "[ 出力処理 ]"


    'ボタン区分
    Public Enum ButtonKubn
        [NONE]          '未定義ボタン
        F終了 = 1
        F自動採番       '2024/09/04 日付未定
        F中止           '2024/09/04
        F印刷           '2024/09/04 日付未定
        Fフリー
        F新規
        F変更
        F削除
        F出力
        F店舗
        F検索
        F実行
        F担当                  '2024/09/04 日付未定
        ''' <summary>
        ''' Setting 17 explicitly makes F明細変更 18, F店ｺﾋﾟｰ 19, F店削除 20 and F変更履歴 21, so the explicit
        ''' 22 on F商品前回 continues the sequence without a gap.
        ''' </summary>
        F設定 = 17
        F明細変更      '2024/09/04 日付未定
        F店ｺﾋﾟｰ                '2024/09/04 日付未定
        F店削除              '2024/09/04 日付未定
        F変更履歴               '2024/09/04 日付未定
        F商品前回 = 22
        F商品参照               '2024/09/04 
    End Enum


    '画面区分
    Public Enum intIdx
        会社 = 1
        店舗
        商品
        登録日
        最終買上日
        削除日
        サブ商品         'サブ商品
        商品名           '（１）商品名
        カナ             '　（２）カナ
        規格             '　（３）規格
        クラス           '（４）クラス
        部門             '（５）部門
        メーカー         '　（６）メーカー
        定価             '（７）定価
        移動平均原価     '　（１）移動平均原価
        税区分売上       '（２）税区分（売上）
        税区分仕入       '　（３）税区分（仕入）
        委託区分         '（４）委託区分
        セット物区分     '　（５）セット物区分
        ミックスマッチ   '（６）ミックスマッチ
        棚番号           '　（７）棚番号
        酒級             '　（８）酒級
        度数             '　（９）度数
        容量             '　（１０）容量
        入り数           '　（１１）入り数
        単位             '　（１２）単位
        担当者           '　（１３）担当者
        レポート         '　（１）レポート
        仕入先1          '商品マスタ　（1）仕入先1
        仕入先名1        '　（3）仕入先名1
        仕入単品CD1      '　（２）仕入単品CD1
        税込売単価1      '　（4）税込売単価1
        税抜売単価1      '　（5）税抜売単価1
        税込原単価1      '　（6）税込原単価1
        税抜原単価1      '　（7）税抜原単価1
        税込特売価       '　（8）税込特売売単価
        税抜特売価       '　（9）税抜特売売単価
        税込特売原価     '　（11）税込特売原単価
        税抜特売原価     '　（10）税抜特売原単価
        仕入先2          '仕入先2
        仕入先名2        'その他３　（1）仕入先名2
        仕入単品CD2      '　（2）仕入単品CD2
        税込売単価2      '　（3）税込売単価2
        税抜売単価2      '　（4）税抜売単価2
        税込原単価2      '　（5）税込原単価2
        税抜原単価2      '　（6）税抜原単価2
        仕入先3          'その他２　（1）仕入先3 
        仕入先名3        '　（3）仕入先名3
        仕入単品CD3      '　（2）仕入単品CD3
        税込売単価3      '　（4）税込売単価3
        税抜売単価3      '　（5）税抜売単価3
        税込原単価3      '　（6）税込原単価3
        税抜原単価3      '　（7）税抜原単価3
        商品名発注
        部門名発注
        発注区分        '発注区分 
        発注点          '発注点 
        発注単位数      '発注単位数 
        適正在庫        '適正在庫 
        発注停止日      '発注停止日
        前回発注日      '前回発注日
        商品名セット物
        部門名セット物
        数量計
        原価計
        売価計
        商品名その他
        部門名その他
        品番           '商品マスタIV　品番
        カラー         '　カラー
        サイズ         '　サイズ
        カラー番号     '　カラー(番号)
        サイズ番号     '　サイズ(番号)
        季節番号       '　季節(番号)
        原価           '　原価
        プレス検品金額
        値引対象1
        値引対象2
        ポイント倍数
        企画コード1
        企画コード2
        企画コード3
        企画コード4
        企画コード5
        企画コード6
        顧客販売単価1  '　売単価（顧客販売区分１用）上代
        顧客販売単価2  '　売単価（顧客販売区分２用）上代
        顧客販売単価3  '　売単価（顧客販売区分３用）上代
        品番区分1
        品番区分2
        ''' <summary>
        ''' Every member after 会社 = 1 is numbered by position, so inserting or removing a member
        ''' shifts the value of every later one.
        ''' </summary>
        OPEN1
        最初仕入
        最終仕入
        緊急登録
        在庫数
        決済日付
        顧客売価1      'サブ商品(4)
        顧客売価2
        顧客売価3
        顧客売価4
        顧客売価5
        顧客売価6
        顧客売価7
        顧客売価8
        顧客売価9
        顧客売価10
        顧客売価1S     '　（3）
        顧客売価2S
        顧客売価3S
        顧客売価4S
        顧客売価5S
        顧客売価6S
        顧客売価7S
        顧客売価8S
        顧客売価9S
        顧客売価10S
        発売日
        締切日
        画像パス
        メモ             'サブ商品　（１）メモ
        売上値引
        最小発注
        最大発注
    End Enum

    ''' <summary>
    ''' Being a Structure, each assignment of a MrsData copies all its fields, so changing a copy
    ''' does not change the original.
    ''' </summary>
    Public Structure MrsData

        Public intLine As Integer
        Public intSiftCd As Integer
        Public strSiftNm As String
        Public intSkTime As Integer
        Public intTkTime As Integer
        Public intBk1St As Integer
        Public intBk1Ed As Integer
        Public intBk2St As Integer
        Public intBk2Ed As Integer
        Public intStdTime As Integer
        Public intMdnTime As Integer
        Public intSflag As Integer
        Public strSflagNm As String
        Public intchkDelete As Integer
        Public blnSType As Boolean '定期('True') or 特別('False')

    End Structure

    ''' <summary>
    ''' Also a value type, so items taken from an array or list must be written back after being
    ''' changed.
    ''' </summary>
    Public Structure 項目
        Public mstrName As String        '名称
        Public mintLevel As Integer      'レベル
        Public mintTag As Integer
        Public mintLine As Integer
        Public mintPos1 As Integer       '１個所の場合　　　開始
        Public mintPos2 As Integer       '２個所の場合
        Public mintPos3 As Integer
        Public mintPos4 As Integer
        Public mintIndex As Integer
        Public mintTabStop As Integer
        Public mintHome As Integer
        Public mstrNewSet As String
        Public mstrMemo1 As String       '一つのもの
        Public mstrMemo2 As String
    End Structure

    ''' <summary>
    ''' Numbering starts at 0, so SCREEN_TITLE is slot 0 of the header panel's mcntHP_NAME, which
    ''' the settings form sets.
    ''' </summary>
    Public Enum HpAction
        SCREEN_TITLE
        PG_NM
        VERSION
        LBL_TENPO
        TENPO
        LBL_TNMTNO
        TNMTNO
        LBL_TANTO
        TANTO
        TANTO_NM
        SYORI
        PRINTER_NM

    End Enum
    ''' <summary>
    ''' Values run from フリー = 0 to 設定 = 6 in declaration order.
    ''' </summary>
    Public Enum Mode
        フリー
        新規
        変更
        削除
        出力
        印字
        設定
    End Enum
    ''' <summary>
    ''' FKEY is 1 and SHIFT_FKEY 2; MESSAGE jumps to 5, making PBAR 6, so 3 and 4 have no member.
    ''' </summary>
    Public Enum FpAction
        FKEY = 1
        SHIFT_FKEY
        MESSAGE = 5
        PBAR
    End Enum
    Public Enum TabKind
        MAIN
        HACYU
        SETMF
        SNAME
    End Enum

    ''' <summary>
    ''' Stays Nothing until some code assigns a transaction, so code that uses it must run after
    ''' that assignment.
    ''' </summary>
    Public gtrnOracle As Oracle.DataAccess.Client.OracleTransaction     'データベース時使用

    ''' <summary>
    ''' Fills the company code from the INI and the given store code into slot 0 of gobjTENPO, then
    ''' calls fnc店舗_get. It returns mstrNM from that same slot only when the call reports True.
    ''' Otherwise, including when an exception is caught, it returns the initial empty value.
    ''' </summary>
    Public Function gFncGetTenpoNm(intCd As Integer) As String
        Dim strRtn As String = ""

        Try
            With gobjTENPO
                .mudtTENPO(0).mintKAISYA = gintIni会社
                .mudtTENPO(0).mintCD = intCd
                If .fnc店舗_get = True Then
                    strRtn = .mudtTENPO(0).mstrNM
                End If
            End With


        Catch ex As Exception

        End Try
        Return strRtn
    End Function

    ''' <summary>
    ''' Sorts by making a view of the table and copying its rows in view order into a new table with
    ''' the same schema. The caller's variable is then repointed through ByRef. For example, strSort
    ''' "CD DESC" on codes 1, 3, 2 yields a new table holding 3, 2, 1.
    ''' </summary>
    Public Sub gsubSortDataTable(strSort As String, ByRef dtbSortTarget As DataTable)

        Dim dtvSort As DataView
        Dim dtbSort As DataTable
        Dim drvSort As DataRowView

        dtvSort = dtbSortTarget.DefaultView
        dtbSort = dtbSortTarget.Clone

        ' Setting Sort on DefaultView changes the view shared by the original table; a sort string
        ' naming a missing column raises an exception, which this routine does not catch.
        dtvSort.Sort = strSort

        For Each drvSort In dtvSort
            ' ImportRow copies each row's values and row state into the clone, so the rows exist
            ' in the new table before the original is cleared.
            dtbSort.ImportRow(drvSort.Row)
        Next

        ' The original table object is emptied rather than discarded, so any other variable still
        ' pointing at it now sees no rows.
        dtbSortTarget.Clear()
        ' Only the caller's ByRef variable receives the sorted table.
        dtbSortTarget = dtbSort

    End Sub

End Module
