' Fills the product master form from the first record of the shared object gobjSyohn, then loads
' the product's ordering record and set-item rows and shows them. subDisplaySyohn runs in a fixed
' order: master fields, three supplier blocks each with an EOS code lookup, the ordering record,
' the set-item grid, and a second page of master fields. The set-item grid is built one row at a
' time and given a trailing blank row. SubＭrs計算 then totals the rows not marked deleted and
' compares those totals with the product's own tax-included unit cost and price. Both routines
' pass values through shared global objects and form controls, so gobjSyohn.mudtSYOHN must hold at
' least one record before the call.
Option Strict Off
Option Explicit On

Imports cls共通処理

Partial Public Class mFrmH5034MT
    Inherits Form

#Region "関数(主処理)"

    ''' <summary>
    ''' 関 数 名 ： subDisplaySyohn
    ''' 機能は 商品マスター画面項目表示処理
    ''' </summary>
    Private Sub subDisplaySyohn()
        Dim intI As Integer
        Dim dec合計数量 As Decimal
        Dim dec合計原価 As Decimal
        Dim dec合計売価 As Decimal
        Dim intCount As Integer
        Dim intCnt As Integer
        ' Assigning the array copies only the reference, so udtSYOHN and gobjSyohn.mudtSYOHN are
        ' the same array.
        Dim udtSYOHN() As clsSYOHN.mclsSYOHN.Data   '商品マスタ

        udtSYOHN = gobjSyohn.mudtSYOHN

        ' Only element 0 is read here, so an empty or unset array fails on the first access below.
        intI = 0

        '●商品マスター情報をテキストボックスにセット

        txt登録日.Text = Format(udtSYOHN(intI).mintSETDATE, "0000/00/00")

        ' Date fields are integers; the pattern pads them to eight digits and puts a slash after
        ' the fourth and sixth digits, so a zero date shows as 0000/00/00 rather than blank.
        txt最終買上日.Text = Format(udtSYOHN(intI).mintUDATE, "0000/00/00")

        txt削除日.Text = Format(udtSYOHN(intI).mintDELDATE, "0000/00/00")

        txtサブ商品.Text = Format(udtSYOHN(intI).mlngSCD, "#############0")

        txt商品名.Text = Trim(udtSYOHN(intI).mstrNM)
        ' The same name is repeated into the name boxes on the other tabs, so those tabs show it
        ' without another read.
        txt商品名発注.Text = Trim(udtSYOHN(intI).mstrNM)
        txt商品名セット物.Text = Trim(udtSYOHN(intI).mstrNM)
        txt商品名その他.Text = Trim(udtSYOHN(intI).mstrNM)

        txtカナ.Text = Trim(udtSYOHN(intI).mstrKANA)   '商品名カナ(商品名等検索に使用)

        txt規格.Text = Trim(udtSYOHN(intI).mstrKIKAKU)  '規格

        txtクラス.Text = Format(udtSYOHN(intI).mintCLASS, "###0")  'クラス
        ' The code box shows the raw number, and the label shows the name that the lookup returns
        ' for it.
        lblクラス名.Text = Trim(fncGetClassName(udtSYOHN(intI).mintCLASS))

        txt部門.Text = Format(udtSYOHN(intI).mintBUMON, "###0")    '部門
        lbl部門名.Text = Trim(fncGetBumonName(udtSYOHN(intI).mintBUMON))

        ' The department name is copied from the label rather than looked up again, so all four
        ' places show the same text.
        txt部門名発注.Text = lbl部門名.Text
        txt部門名セット物.Text = lbl部門名.Text
        txt部門名その他.Text = lbl部門名.Text

        txtメーカー.Text = Format(udtSYOHN(intI).mintMAKER, "########0") 'メーカー
        txtメーカー名.Text = Trim(fncGetMakerName(udtSYOHN(intI).mintMAKER))
        ' The maker name is disabled so it stays display-only and changes only with the maker
        ' code.
        txtメーカー名.Enabled = False

        '●商品マスター情報をテキストボックスにセット続き　040616
        txt定価.Text = Format(udtSYOHN(intI).mdecTEIKA, "###,###,##0")

        ' When the flag is off the cost box is not written, so it keeps whatever text it already
        ' held.
        If Me.mblnIsDispGenkaPres Then
            txt原価.Text = Format(udtSYOHN(intI).mintGENKA, "###,###,##0")
        End If

        txtOpen1.Text = udtSYOHN(intI).mstrOPEN1

        txt移動平均原価.Text = Format(udtSYOHN(intI).mdecIDKIN, "###,###,##0.00")

        txt税区分売上.Text = Format(udtSYOHN(intI).mintURITAX, "0")       '売上税
        txt税区分仕入.Text = Format(udtSYOHN(intI).mintSIRTAX, "0")       '仕入税　

        txt委託区分.Text = Format(udtSYOHN(intI).mintITAK, "0")

        txtセット物区分.Text = Format(udtSYOHN(intI).mintSETKUB, "0")

        txtミックスマッチ.Text = Format(udtSYOHN(intI).mintMIX, "##0")   'ミックス
        lblミックスマッチ名.Text = Trim(fncGetMixName(udtSYOHN(intI).mintMIX))

        txt棚番号.Text = Format(udtSYOHN(intI).mintTANABAN, "#######0")
        txt酒級.Text = Format(udtSYOHN(intI).mintSYUKYU, "#0")

        ' A zero grade means none: the label is cleared and the name lookup is skipped.
        If udtSYOHN(intI).mintSYUKYU = 0 Then
            lbl酒級名.Text = Nothing
        Else
            lbl酒級名.Text = Trim(fncGetSName(21, udtSYOHN(intI).mintSYUKYU)) '酒級名称
        End If

        txt度数.Text = Format(udtSYOHN(intI).mdecDOSUU, "#0.00")
        txt容量.Text = Format(udtSYOHN(intI).mdecYOURYOU, "###,##0.00")

        txt入り数.Text = Format(udtSYOHN(intI).mdecIRISUU, "###,###,##0.00")
        txt単位.Text = Format(udtSYOHN(intI).mintTANI, "#0")

        ' As with the grade, a zero unit code clears the label instead of looking up a name.
        If udtSYOHN(intI).mintTANI = 0 Then
            lbl単位名.Text = Nothing
        Else
            lbl単位名.Text = Trim(fncGetSName(18, udtSYOHN(intI).mintTANI)) '単位名称
        End If

        ''2014.11追加担当者 ->
        txt担当者.Text = Format(udtSYOHN(intI).mlngTANTO, "####0")
        lbl担当者名.Text = Trim(fncGetTantoName(udtSYOHN(intI).mlngTANTO))
        ''<-

        txtレポート.Text = Format(udtSYOHN(intI).mintREPOT, "###0")

        txt仕入先1.Text = Format(udtSYOHN(intI).mintSIIRE, "#####0")  '仕入先
        txt仕入先名1.Text = Trim(fncGetSiireName(udtSYOHN(intI).mintSIIRE))

        ' The shared EOS array is reset to a single empty slot before each of the three supplier
        ' lookups, so each lookup starts from a fresh array.
        ReDim gobjEoscd.mudtEOSCD(0)

        txt仕入単品CD1.Text = Trim(fncGetEoscdCode(udtSYOHN(intI).mintSIIRE)) 'ＥＯＳコード
        ' Only supplier 1 also carries special-sale price and cost; suppliers 2 and 3 show regular
        ' prices only.
        txt税込売単価1.Text = Format(udtSYOHN(intI).mdecUKINS, "###,###,##0")
        txt税抜売単価1.Text = Format(udtSYOHN(intI).mdecUKIN, "###,###,##0")
        txt税込原単価1.Text = Format(udtSYOHN(intI).mdecDKINS, "###,###,##0.00")
        txt税抜原単価1.Text = Format(udtSYOHN(intI).mdecDKIN, "###,###,##0.00")
        txt税込特売価.Text = Format(udtSYOHN(intI).mdecTUKINS, "###,###,##0")
        txt税抜特売価.Text = Format(udtSYOHN(intI).mdecTUKIN, "###,###,##0")
        txt税込特原価.Text = Format(udtSYOHN(intI).mdecTDKINS, "###,###,##0.00")
        txt税抜特原価.Text = Format(udtSYOHN(intI).mdecTDKIN, "###,###,##0.00")

        txt仕入先2.Text = Format(udtSYOHN(intI).mintSIIRE1, "#####0")  '仕入先
        txt仕入先名2.Text = Trim(fncGetSiireName(udtSYOHN(intI).mintSIIRE1))
        ReDim gobjEoscd.mudtEOSCD(0)

        txt仕入単品CD2.Text = Trim(fncGetEoscdCode(udtSYOHN(intI).mintSIIRE1))   'ＥＯＳコード
        txt税込売単価2.Text = Format(udtSYOHN(intI).mdecUKINS1, "###,###,##0")
        txt税抜売単価2.Text = Format(udtSYOHN(intI).mdecUKIN1, "###,###,##0")
        txt税込原単価2.Text = Format(udtSYOHN(intI).mdecDKINS1, "###,###,##0.00")
        txt税抜原単価2.Text = Format(udtSYOHN(intI).mdecDKIN1, "###,###,##0.00")

        txt仕入先3.Text = Format(udtSYOHN(intI).mintSIIRE2, "#####0")  '仕入先
        txt仕入先名3.Text = Trim(fncGetSiireName(udtSYOHN(intI).mintSIIRE2))
        ReDim gobjEoscd.mudtEOSCD(0)

        txt仕入単品CD3.Text = Trim(fncGetEoscdCode(udtSYOHN(intI).mintSIIRE2))   'ＥＯＳコード
        txt税込売単価3.Text = Format(udtSYOHN(intI).mdecUKINS2, "###,###,##0")
        txt税抜売単価3.Text = Format(udtSYOHN(intI).mdecUKIN2, "###,###,##0")
        txt税込原単価3.Text = Format(udtSYOHN(intI).mdecDKINS2, "###,###,##0.00")
        txt税抜原単価3.Text = Format(udtSYOHN(intI).mdecDKIN2, "###,###,##0.00")

        txt在庫数.Text = Format(udtSYOHN(intI).mdecZKOSU, "#,##0")     '在庫数

        '●発注商品情報データをテキストボックスにセット
        ReDim gobjSyohn_h.mudtSYOHN_H(0)

        ' The ordering record array is reset to one slot, and its key fields are filled before the
        ' read.
        With gobjSyohn_h.mudtSYOHN_H(intI)
            .mintKAISYA = gintIni会社          '会社コード
            ' With Option Strict Off the store and product text converts implicitly, so
            ' non-numeric text raises an InvalidCastException here.
            .mintTENPO = txt店舗.Text          '店舗コード
            .mlngCD = txt商品.Text             '商品コード
            ' The read must follow the three key assignments; the fields below are then read back
            ' from the same element.
            gobjSyohn_h.fnc発注商品_get()

            txt発注区分.Text = Format(.mintHKUBN, "0")          '発注区分
            txt発注点.Text = Format(.mintHATEN, "###,##0")     '発注点
            txt発注単位数.Text = Format(.mdblHALOT, "###,##0.00")   '発注単位数
            txt適正在庫.Text = Format(.mdblTZAIKO, "###,##0.00") '適正在庫
            txt発注停止日.Text = Format(.mintHATDATE, "0000/00/00") '発注停止日
            txt前回発注日.Text = Format(.mintZHADATE, "0000/00/00") '前回発注日
        End With

        '＊＊＊　セット物一覧の表示処理　2003.03.20追加
        'データ消去

        '●セット物情報をマルチロウにセット
        gobjSetmf.mudtSETMF = Nothing

        ' The set array was set to Nothing just before this, so if the read leaves it unset, the
        ' empty branch below runs instead of showing a previous product's rows.
        With gobjSetmf
            .mintKaisya = gintIni会社          '会社コード
            .mintTenpo = txt店舗.Text          '店舗コード
            .mlngCd = txt商品.Text             '商品コード
        End With
        'セット物マスタデータの１レコード読込
        gobjSetmf.fncセット物_get2()

        dec合計数量 = 0      '数量
        dec合計原価 = 0   '原価
        dec合計売価 = 0   '売価

        If Not gobjSetmf.mudtSETMF Is Nothing Then
            ' mintSetmfCount is form state kept after this routine, and it holds the number of set
            ' rows read.
            mintSetmfCount = gobjSetmf.mudtSETMF.Length

            For intCnt = 1 To mintSetmfCount

                intCount = intCnt - 1

                ' RowCount grows by one on each pass, so row intCount exists before its cells are
                ' written.
                Mrsセット物一覧.RowCount = intCnt

                Mrsセット物一覧(intCount, "行").Value = gobjSetmf.mudtSETMF(intCount).mintGYO          '行

                Mrsセット物一覧(intCount, "商品コード").Value = gobjSetmf.mudtSETMF(intCount).mlngJAN         '商品コード

                'セット物名取得
                With gobjSyohn
                    ' The loop reuses gobjSyohn for the name lookup, which overwrites its company,
                    ' store and product key fields.
                    .mintKaisya = gintIni会社
                    ' Val turns non-numeric store text into 0 instead of failing, unlike the
                    ' implicit conversion used for the ordering keys.
                    .mintTenpo = Val(txt店舗.Text)
                    .mlngCd = gobjSetmf.mudtSETMF(intCount).mlngJAN     '商品コード
                    .fncSyohn_Check()                                   '商品検索
                End With

                Mrsセット物一覧(intCount, "商品名称").Value = Trim(gobjSyohn.mstrSyohn_Name)          '商品名
                Mrsセット物一覧(intCount, "数量").Value = gobjSetmf.mudtSETMF(intCount).mdecKOSU    '数量
                Mrsセット物一覧(intCount, "原単価").Value = gobjSetmf.mudtSETMF(intCount).mdecDKINS '原単価
                Mrsセット物一覧(intCount, "売単価").Value = gobjSetmf.mudtSETMF(intCount).mdecUKINS   '売単価

                ' Each loaded row starts unmarked, so SubＭrs計算 includes it in the totals.
                Mrsセット物一覧(intCount, "削除").Value = False    '削除

            Next

            ' One extra row is added after the loaded rows as an entry line; for example, 3 set
            ' rows fill rows 0 to 2, and row 3 gets row number "4".
            Mrsセット物一覧.RowCount = mintSetmfCount + 1
            Mrsセット物一覧(mintSetmfCount, "行").Value = Format(mintSetmfCount + 1, "#0")

            '＊＊＊　セット物一覧の各項目の計算処理
            SubＭrs計算()

        Else
            ' With no set rows, one row is written with zeros and totals are cleared, and SubＭrs計算
            ' is not called.
            Mrsセット物一覧.RowCount = 1
            Mrsセット物一覧(0, "商品コード").Value = 0          '商品コード
            Mrsセット物一覧(0, "商品名称").Value = 0          '商品名
            Mrsセット物一覧(0, "数量").Value = 0          '数量
            Mrsセット物一覧(0, "原単価").Value = 0          '原単価
            Mrsセット物一覧(0, "売単価").Value = 0          '売単価
            Mrsセット物一覧(0, "削除").Value = False    '削除

            mintSetmfCount = 0

            txt数量計.Text = Nothing
            txt原価計.Text = Nothing
            txt売価計.Text = Nothing
            lbl原価差.Text = Nothing
            lbl売価差.Text = Nothing
        End If

        '● マスタ画面２
        With gobjSyohn.mudtSYOHN(intI)

            ' This second page reads gobjSyohn.mudtSYOHN directly, after the set-item loop has run
            ' fncSyohn_Check on the same object.
            txt品番.Text = Trim(.mstrHINBAN) '商品コード品番
            txtカラー.Text = Trim(.mstrCOLOR)  'カラー
            txtサイズ.Text = Trim(.mstrSSIZE)  'サイズ
            txtカラー番号.Text = Format(.mintCOLONO, "###0")   'カラーNO
            ' The first argument picks which name table fncGetSName searches; the same call form
            ' is used for size, season and part class.
            lblカラー名.Text = Trim(fncGetSName(8, .mintCOLONO)) 'カラー名称
            txtサイズ番号.Text = Format(.mintSIZENO, "###0")  'サイズNO
            lblサイズ名.Text = Trim(fncGetSName(6, .mintSIZENO)) 'サイズ名称
            txt季節番号.Text = Format(.mintKISETU, "#0")      '季節NO
            lbl季節名.Text = Trim(fncGetSName(3, .mintKISETU)) '季節名称

            ' As with cost, the press amount is written only when the flag is on and otherwise
            ' keeps its previous text.
            If Me.mblnIsDispGenkaPres Then
                txtプレス検品金額.Text = Format(.mintPRES, "###,###,##0")
            End If

            txt値引対象１.Text = Format(.mintNKUBN1, "0") '値引対象１
            txt値引対象２.Text = Format(.mintNKUBN2, "0") '値引対象２

            txtポイント倍数.Text = Format(.mintPBAISU, "0")

            '2005/11/08 企画コードを１）から６）の６つに変更

            txt企画コード1.Text = Format(.mintKIKAKCD1, "#0")
            txt企画コード2.Text = Format(.mintKIKAKCD2, "#0")
            txt企画コード3.Text = Format(.mintKIKAKCD3, "#0")
            txt企画コード4.Text = Format(.mintKIKAKCD4, "#0")
            txt企画コード5.Text = Format(.mintKIKAKCD5, "#0")
            txt企画コード6.Text = Format(.mintKIKAKCD6, "#0")

            txt顧客販売単価1.Text = Format(.mdecKUKIN1, "###,###,##0.00")
            txt顧客販売単価2.Text = Format(.mdecKUKIN2, "###,###,##0.00")
            txt顧客販売単価3.Text = Format(.mdecKUKIN3, "###,###,##0.00")

            txt品番区分1.Text = Format(.mintHINKUBN1, "#0")
            lbl品番区分名1.Text = Trim(fncGetSName(99, .mintHINKUBN1)) '品番区分名

            txt品番区分2.Text = Format(.mintHINKUBN2, "#0")
            lbl品番区分名２.Text = Trim(fncGetSName(99, .mintHINKUBN2)) '品番区分名

            txt最初仕入.Text = Format(.mintSSDATE, "0000/00/00")  '最初仕入れ
            txt最終仕入.Text = Format(.mintESDATE, "0000/00/00")  '最終仕入
            txt緊急登録.Text = Format(.mintKINKYU, "0")
            txt決済日付.Text = Format(.mintKDATE, "0000/00/00")

            ' Ten customer price pairs follow, each with a regular price and a special price whose
            ' name ends in S.
            txt顧客売価1.Text = Format(.mdecHUkin1, "#,##0")    '品半売価
            txt顧客売価1S.Text = Format(.mdecHUkin1S, "#,##0")    '品半特売価
            txt顧客売価2.Text = Format(.mdecHUkin2, "#,##0")    '品半売価
            txt顧客売価2S.Text = Format(.mdecHUkin2S, "#,##0")    '品半特売価
            txt顧客売価3.Text = Format(.mdecHUkin3, "#,##0")    '品半売価
            txt顧客売価3S.Text = Format(.mdecHUkin3S, "#,##0")    '品半特売価
            txt顧客売価4.Text = Format(.mdecHUkin4, "#,##0")    '品半売価
            txt顧客売価4S.Text = Format(.mdecHUkin4S, "#,##0")    '品半特売価
            txt顧客売価5.Text = Format(.mdecHUkin5, "#,##0")    '品半売価
            txt顧客売価5S.Text = Format(.mdecHUkin5S, "#,##0")    '品半特売価
            txt顧客売価6.Text = Format(.mdecHUkin6, "#,##0")    '品半売価
            txt顧客売価6S.Text = Format(.mdecHUkin6S, "#,##0")    '品半特売価
            txt顧客売価7.Text = Format(.mdecHUkin7, "#,##0")    '品半売価
            txt顧客売価7S.Text = Format(.mdecHUkin7S, "#,##0")    '品半特売価
            txt顧客売価8.Text = Format(.mdecHUkin8, "#,##0")    '品半売価
            txt顧客売価8S.Text = Format(.mdecHUkin8S, "#,##0")    '品半特売価
            txt顧客売価9.Text = Format(.mdecHUkin9, "#,##0")    '品半売価
            txt顧客売価9S.Text = Format(.mdecHUkin9S, "#,##0")    '品半特売価
            txt顧客売価10.Text = Format(.mdecHUkin10, "#,##0")    '品半売価
            txt顧客売価10S.Text = Format(.mdecHUkin10S, "#,##0")    '品半特売価

            txt発売日.Text = Format(.mintHTDATE, "0000/00/00")    '発売日

            txt締切日.Text = Format(.mintSMDATE, "0000/00/00")    ' 小売月販開始日 追加 070119

            '備考
            txtメモ.Text = Trim(.mstrMEMO)

            '商品画像
            sub商品画像表示()

            '値引率を追加 057.07
            txt売上値引.Text = Format(.mintNBRitu, "#,##0")

            '最小、最大発注数追加 057.07
            txt最小発注.Text = Format(.mintHMINSUU, "#,##0")
            ' The image routine and these order limits run inside the With block but read only the
            ' first record.
            txt最大発注.Text = Format(.mintHMAXSUU, "#,##0")

        End With

    End Sub

    ''' <summary>
    ''' 機能 セット物一覧の各項目の計算処理
    ''' </summary>
    Private Sub SubＭrs計算()

        ' The totals start at zero and add only rows whose delete cell is False.
        Dim dec原価計 As Decimal    '原価計
        Dim dec売価計 As Decimal    '売価計
        Dim dec数量計 As Decimal    '数量計

        dec数量計 = 0
        dec原価計 = 0
        dec売価計 = 0

        Dim intCnt As Integer        'カウンター
        Dim dec単位原価 As Decimal  '単位原価
        Dim dec単位売価 As Decimal  '単位売価

        ' Both values must be numeric text already in the supplier 1 boxes; CDec throws on empty
        ' or non-numeric text.
        lbl商品原価.Text = Format(CDec(txt税込原単価1.Text), "\\#,##0.00")
        lbl商品売価.Text = Format(CDec(txt税込売単価1.Text), "\\#,##0")

        ' The leading backslash added by the format is stripped before converting back, so the
        ' unit values are rounded to the shown places: 1,080.456 becomes 1,080.46 for cost and
        ' 1,080 for price.
        dec単位売価 = CDec(lbl商品売価.Text.TrimStart("\"c))
        dec単位原価 = CDec(lbl商品原価.Text.TrimStart("\"c))
        txt数量計.Text = "0"
        txt原価計.Text = "0"
        txt売価計.Text = "0"

        'グローバル配列再定義
        ' Starts glngSetJan as an empty array, then grows it by one slot per grid row. It collects
        ' the code of every row, including rows marked for deletion and the trailing blank row.
        ' CLng of an empty cell gives 0, so the blank row adds a 0.
        ReDim glngSetJan(-1)
        For intCnt = 0 To Mrsセット物一覧.RowCount - 1
            '要素数を１つ増やす
            ReDim Preserve glngSetJan(intCnt)
            'JANを詰めていく
            glngSetJan(intCnt) = CLng(Mrsセット物一覧(intCnt, "商品コード").Value)

            '削除されていなければ、数量・原価・売価を集計
            If Not CBool(Mrsセット物一覧(intCnt, "削除").Value) Then
                ' Cost and price totals multiply each row's unit value by its quantity; a blank
                ' quantity adds nothing.
                dec数量計 = dec数量計 + CDec(Mrsセット物一覧(intCnt, "数量").Value)     '数量計
                dec原価計 = dec原価計 + (CDec(Mrsセット物一覧(intCnt, "原単価").Value) * CDec(Mrsセット物一覧(intCnt, "数量").Value))
                dec売価計 = dec売価計 + (CDec(Mrsセット物一覧(intCnt, "売単価").Value) * CDec(Mrsセット物一覧(intCnt, "数量").Value))
            End If
        Next

        txt数量計.Text = Format(dec数量計, "#,##0")
        txt原価計.Text = Format(dec原価計, "\\#,##0.00")
        txt売価計.Text = Format(dec売価計, "\\#,##0")
        ' The differences compare set totals with the product's own unit values; for example, rows
        ' of 2 at 300 and 1 at 500 total 1,100 against a product cost of 1,000, showing \100.00.
        lbl原価差.Text = Format(dec原価計 - dec単位原価, "\\#,##0.00")
        lbl売価差.Text = Format(dec売価計 - dec単位売価, "\\#,##0")

    End Sub
#End Region


End Class
