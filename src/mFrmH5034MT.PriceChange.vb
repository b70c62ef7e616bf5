' Partial form class with three helpers for a product-master change: one compares a tax-inclusive
' price with one derived from its tax-exclusive partner, one copies the edited form fields into
' the first record of gobjSyohn, and one writes a change line to the log. The price check uses
' mobjTax with the form's mdecTax and mintHasuu settings and reports a refusal through its return
' value and gblnCheckTaxPrice. Record building starts by clearing gobjSyohn and copies each
' optional field only where mbln有効 is set for that field's index.
Option Explicit On

Partial Public Class mFrmH5034MT
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True only when the gap is at or above gintCheck差額 and the user answers No, so a
    ''' caller can stop processing; in every other case it returns False.
    ''' </summary>
    Private Overloads Function Check_TaxPrice(ByVal txt税込 As TextBox, ByVal txt税抜 As TextBox, ByVal strText税区分 As String) As Boolean
        Dim decIn_TaxPrice As Decimal   '--- 税込額
        Dim decOut_TaxPrice As Decimal  '--- 税抜額

        Dim blnRet As Boolean            '--- 関数戻り値

        Dim decWork_TaxPrice As Decimal  '--- 税抜額仮置き場

        '---[初期値設定]
        decIn_TaxPrice = Val(Replace(txt税込.Text, ",", ""))
        decOut_TaxPrice = Val(Replace(txt税抜.Text, ",", ""))

        blnRet = False

        '--[テキストの値チェックおよび必要に応じ税込額の計算]
        If Trim(strText税区分) = "2" Then
            decWork_TaxPrice = decOut_TaxPrice

        Else
            '--[税抜額の再計算]
            With mobjTax
                .mdecTAXOutData = decOut_TaxPrice
                .mintTAX = mdecTax
                .mintInType = mintHasuu
                .mintInKeta = 0
                .subTAXIN()

                decWork_TaxPrice = .mdecTAXInData

            End With
        End If

        ' Math.Abs makes the direction of the gap irrelevant: a calculated 1080 against an entered
        ' 1090 or 1070 both give 10, which warns whenever gintCheck差額 is 10 or less.
        Select Case Math.Abs(decWork_TaxPrice - decIn_TaxPrice)
            Case Is >= gintCheck差額
                Dim strMsg As String
                Dim strItemNm As String

                ' The item label is built from the control name, so a box named "txt税込売単価1" gives
                ' "売単価"; Replace removes every "1", not just a trailing one.
                strItemNm = txt税込.Name.Replace("txt税込", "")
                strItemNm = strItemNm.Replace("1", "")

                strMsg = strItemNm & " の税込額 " & txt税込.Text & " と 税抜額 " & txt税抜.Text _
                         & " の差額が" & vbCrLf & "　　　　　計算値と異なります。" & vbCrLf & "　 このまま実行してもよろしいですか？"

                ' Button2 makes No the default, so pressing Enter on the warning refuses to
                ' continue.
                If MessageBox.Show(strMsg, "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Warning _
                                    , MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then
                    ' On No the cursor goes back to the tax-inclusive box and the global flag is
                    ' raised; on Yes both the return value and gblnCheckTaxPrice stay unchanged.
                    txt税込.Focus()
                    blnRet = True
                    gblnCheckTaxPrice = True
                End If

            Case Else

        End Select

        Return blnRet

    End Function

    ''' <summary>
    ''' 変更前データと変更後データを取得する
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub sub変更データ取得()
        ' Clearing first means any field whose mbln有効 flag is off keeps its cleared value rather
        ' than data from an earlier record.
        gobjSyohn.sub商品_Clear_All()

        ' This sets the operator on the gobjSyohn object itself; the per-record mlngTANTO below is
        ' set only when index 27 is enabled.
        gobjSyohn.mlngTANTO = glngIni担当者


        With gobjSyohn.mudtSYOHN(0)
            '変更データを取得

            .mintKAISYA = gintIni会社
            ' Store and product code are always copied; CType raises an InvalidCastException on
            ' empty or non-numeric text, unlike the Val calls below, which yield 0.
            .mintTENPO = CType(txt店舗.Text, Integer)
            .mlngCD = CType(txt商品.Text, Long)

            'サブが有効な場合のみ
            If mbln有効(7) = True Then .mlngSCD = Val(txtサブ商品.Text)
            If mbln有効(8) = True Then .mstrNM = Trim(txt商品名.Text)
            If mbln有効(9) = True Then .mstrKANA = Trim(txtカナ.Text)
            If mbln有効(10) = True Then .mstrKIKAKU = Trim(txt規格.Text)
            If mbln有効(11) = True Then .mintCLASS = Val(txtクラス.Text)
            If mbln有効(12) = True Then .mintBUMON = Val(txt部門.Text)
            If mbln有効(13) = True Then .mintMAKER = Val(txtメーカー.Text)
            If mbln有効(14) = True Then .mdecTEIKA = CType(txt定価.Text, Decimal)
            If mbln有効(15) = True Then .mdecIDKIN = CType(txt移動平均原価.Text, Decimal)
            If mbln有効(16) = True Then .mintURITAX = Val(txt税区分売上.Text)
            If mbln有効(17) = True Then .mintSIRTAX = Val(txt税区分仕入.Text)
            If mbln有効(18) = True Then .mintITAK = Val(txt委託区分.Text)
            If mbln有効(19) = True Then .mintSETKUB = Val(txtセット物区分.Text)
            If mbln有効(20) = True Then .mintMIX = Val(txtミックスマッチ.Text)
            If mbln有効(21) = True Then .mintTANABAN = Val(txt棚番号.Text)
            If mbln有効(22) = True Then .mintSYUKYU = Val(txt酒級.Text)
            If mbln有効(23) = True Then .mdecDOSUU = Val(txt度数.Text)
            If mbln有効(24) = True Then .mdecYOURYOU = Val(txt容量.Text)
            If mbln有効(25) = True Then .mdecIRISUU = Val(txt入り数.Text)
            If mbln有効(26) = True Then .mintTANI = Val(txt単位.Text)
            If mbln有効(27) = True Then .mlngTANTO = Val(txt担当者.Text)
            If mbln有効(28) = True Then .mintREPOT = Val(txtレポート.Text)
            If mbln有効(29) = True Then .mintSIIRE = Val(txt仕入先1.Text)
            ' The price fields use CType to Decimal, so a blank price box on an enabled field
            ' throws instead of storing zero.
            If mbln有効(32) = True Then .mdecUKINS = CType(Trim(txt税込売単価1.Text), Decimal)
            If mbln有効(33) = True Then .mdecUKIN = CType(Trim(txt税抜売単価1.Text), Decimal)
            If mbln有効(34) = True Then .mdecDKINS = CType(Trim(txt税込原単価1.Text), Decimal)
            If mbln有効(35) = True Then .mdecDKIN = CType(Trim(txt税抜原単価1.Text), Decimal)
            If mbln有効(36) = True Then .mdecTUKINS = CType(Trim(txt税込特売価.Text), Decimal)
            If mbln有効(37) = True Then .mdecTUKIN = CType(Trim(txt税抜特売価.Text), Decimal)
            If mbln有効(38) = True Then .mdecTDKINS = CType(Trim(txt税込特原価.Text), Decimal)
            If mbln有効(39) = True Then .mdecTDKIN = CType(Trim(txt税抜特原価.Text), Decimal)
            If mbln有効(40) = True Then .mintSIIRE1 = Val(txt仕入先2.Text)
            If mbln有効(43) = True Then .mdecUKINS1 = CType(Trim(txt税込売単価2.Text), Decimal)
            If mbln有効(44) = True Then .mdecUKIN1 = CType(Trim(txt税抜売単価2.Text), Decimal)
            If mbln有効(45) = True Then .mdecDKINS1 = CType(Trim(txt税込原単価2.Text), Decimal)
            If mbln有効(46) = True Then .mdecDKIN1 = CType(Trim(txt税抜原単価2.Text), Decimal)
            If mbln有効(47) = True Then .mintSIIRE2 = Val(txt仕入先3.Text)
            If mbln有効(50) = True Then .mdecUKINS2 = CType(Trim(txt税込売単価3.Text), Decimal)
            If mbln有効(51) = True Then .mdecUKIN2 = CType(Trim(txt税抜売単価3.Text), Decimal)
            If mbln有効(52) = True Then .mdecDKINS2 = CType(Trim(txt税込原単価3.Text), Decimal)
            If mbln有効(53) = True Then .mdecDKIN2 = CType(Trim(txt税抜原単価3.Text), Decimal)
            If mbln有効(69) = True Then .mstrHINBAN = Trim(txt品番.Text) '#4061
            If mbln有効(70) = True Then .mstrCOLOR = Trim(txtカラー.Text) '#4061
            If mbln有効(71) = True Then .mstrSSIZE = Trim(txtサイズ.Text) '#4061
            If mbln有効(72) = True Then .mintCOLONO = Val(Trim(txtカラー番号.Text)) '#4061
            If mbln有効(73) = True Then .mintSIZENO = Val(Trim(txtサイズ番号.Text)) '#4061
            If mbln有効(74) = True Then .mintKISETU = Val(Trim(txt季節番号.Text)) '#4064
            If mbln有効(75) = True Then .mintGENKA = CType(txt原価.Text, Integer)
            If mbln有効(76) = True Then .mintPRES = Val(Trim(txtプレス検品金額.Text)) '#4064
            If mbln有効(77) = True Then .mintNKUBN1 = Val(txt値引対象１.Text)
            If mbln有効(78) = True Then .mintNKUBN2 = Val(txt値引対象２.Text)
            If mbln有効(79) = True Then .mintPBAISU = Val(txtポイント倍数.Text)
            If mbln有効(80) = True Then .mintKIKAKCD1 = Val(Trim(txt企画コード1.Text)) '#4071
            If mbln有効(81) = True Then .mintKIKAKCD2 = Val(Trim(txt企画コード2.Text)) '#4071
            If mbln有効(82) = True Then .mintKIKAKCD3 = Val(Trim(txt企画コード3.Text)) '#4071
            If mbln有効(83) = True Then .mintKIKAKCD4 = Val(Trim(txt企画コード4.Text)) '#4071
            If mbln有効(84) = True Then .mintKIKAKCD5 = Val(Trim(txt企画コード5.Text)) '#4071
            If mbln有効(85) = True Then .mintKIKAKCD6 = Val(Trim(txt企画コード6.Text)) '#4071

            If mbln有効(86) = True Then .mdecKUKIN1 = CType(txt顧客販売単価1.Text, Decimal)
            If mbln有効(87) = True Then .mdecKUKIN2 = CType(txt顧客販売単価2.Text, Decimal)
            If mbln有効(88) = True Then .mdecKUKIN3 = CType(txt顧客販売単価3.Text, Decimal)
            If mbln有効(89) = True Then .mintHINKUBN1 = Val(Trim(txt品番区分1.Text))
            If mbln有効(90) = True Then .mintHINKUBN2 = Val(Trim(txt品番区分2.Text))
            If mbln有効(91) = True Then .mstrOPEN1 = Trim(txtOpen1.Text)
            ' Slashes are removed from the date text and the remaining digit string is converted
            ' implicitly into the integer field; text that is not all digits fails that
            ' conversion.
            If mbln有効(92) = True Then .mintSSDATE = Replace(Trim(txt最初仕入.Text), "/", "")
            If mbln有効(93) = True Then .mintESDATE = Replace(Trim(txt最終仕入.Text), "/", "")
            If mbln有効(94) = True Then .mintKINKYU = CType(txt緊急登録.Text, Integer)
            If mbln有効(96) = True Then .mintKDATE = Replace(Trim(txt決済日付.Text), "/", "")
            If mbln有効(97) = True Then .mdecHUkin1 = CType(txt顧客売価1.Text, Decimal)
            ' The "S" customer prices use indices 107 to 116, paired one by one with the plain
            ' prices at 97 to 106.
            If mbln有効(107) = True Then .mdecHUkin1S = CType(txt顧客売価1S.Text, Decimal)
            If mbln有効(98) = True Then .mdecHUkin2 = CType(txt顧客売価2.Text, Decimal)
            If mbln有効(108) = True Then .mdecHUkin2S = CType(txt顧客売価2S.Text, Decimal)
            If mbln有効(99) = True Then .mdecHUkin3 = CType(txt顧客売価3.Text, Decimal)
            If mbln有効(109) = True Then .mdecHUkin3S = CType(txt顧客売価3S.Text, Decimal)
            If mbln有効(100) = True Then .mdecHUkin4 = CType(txt顧客売価4.Text, Decimal)
            If mbln有効(110) = True Then .mdecHUkin4S = CType(txt顧客売価4S.Text, Decimal)
            If mbln有効(101) = True Then .mdecHUkin5 = CType(txt顧客売価5.Text, Decimal)
            If mbln有効(111) = True Then .mdecHUkin5S = CType(txt顧客売価5S.Text, Decimal)
            If mbln有効(102) = True Then .mdecHUkin6 = CType(txt顧客売価6.Text, Decimal)
            If mbln有効(112) = True Then .mdecHUkin6S = CType(txt顧客売価6S.Text, Decimal)
            If mbln有効(103) = True Then .mdecHUkin7 = CType(txt顧客売価7.Text, Decimal)
            If mbln有効(113) = True Then .mdecHUkin7S = CType(txt顧客売価7S.Text, Decimal)
            If mbln有効(104) = True Then .mdecHUkin8 = CType(txt顧客売価8.Text, Decimal)
            If mbln有効(114) = True Then .mdecHUkin8S = CType(txt顧客売価8S.Text, Decimal)
            If mbln有効(105) = True Then .mdecHUkin9 = CType(txt顧客売価9.Text, Decimal)
            If mbln有効(115) = True Then .mdecHUkin9S = CType(txt顧客売価9S.Text, Decimal)
            If mbln有効(106) = True Then .mdecHUkin10 = CType(txt顧客売価10.Text, Decimal)
            If mbln有効(116) = True Then .mdecHUkin10S = CType(txt顧客売価10S.Text, Decimal)
            If mbln有効(117) = True Then .mintHTDATE = Replace(Trim(txt発売日.Text), "/", "")
            If mbln有効(118) = True Then .mintSMDATE = Replace(Trim(txt締切日.Text), "/", "")
            If mbln有効(120) = True Then .mstrMEMO = Trim(txtメモ.Text)
            If mbln有効(121) = True Then .mintNBRitu = CType(txt売上値引.Text, Integer)

            If mbln有効(122) = True Then .mintHMINSUU = CType(txt最小発注.Text, Integer)
            If mbln有効(123) = True Then .mintHMAXSUU = CType(txt最大発注.Text, Integer)

            ' Terminal number and program ID are stamped on every record whatever the mbln有効 flags
            ' say.
            .mintTNMTNO = gintIni端末
            .mstrPGMID = gstrPGMID
        End With
    End Sub

    ''' <summary>
    ''' LOGテーブルへの書き込み
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SubLOG_WRITE(ByVal intTenpo As Integer, ByVal lngJan As Long)

        Dim strlog As String = ""

        '----変更ログ
        strlog = "を商品マスターに変更登録しました。"
        gobjCommDB.psbログ出力(gstrPGMID & ",店舗ｺｰﾄﾞ:" & Format(intTenpo, "00000") & ",商品ｺｰﾄﾞ:" & Format(lngJan, "00000000000000") & "," & strlog & ",担当者:" & Format(glngIni担当者, "00000"))

    End Sub

End Class
