' Manages a product-maintenance form: selection dialogs, lookups of names and tax rates, a product
' image, paired tax-inclusive and tax-exclusive prices, and saving a product change.
' subHome_Key_Down opens a selection dialog, writes the chosen store and product back into txt店舗
' and txt商品, then loads gobjSyohn and displays it. fncGetBumonName sets mdecTax and mintHasuu as a
' side effect, and the two price LostFocus handlers rely on those values. The mblnChk_Cancel flag
' is raised while a dialog is open and cleared by subGetTanto or after a successful load.
' subExecution validates the input, gathers the changes, then calls Fnc変更処理, which commits or
' rolls back one transaction.
Option Explicit On

Imports cntFkeyPanel
Imports cntFkeyPanel86
Imports cntHaedPanel
Imports cntHaedPanel86
Imports clsCommDB
Imports clsTENPO
Imports clsTANTO
Imports clsSYOHN
Imports clsSETMF
Imports clsSNAME
Imports clsSSNAME
Imports clsEOSCD
Imports clsSYOHN_H
Imports clsBUMON
Imports clsMAKER
Imports clsMIXMT
Imports clsSIIRE
Imports clsTAXMF
Imports clsCLASS
Imports frmMASTER_GET
Imports Frm店舗選択
Imports clsBSYOHN

Partial Public Class mFrmH5034MT
    Inherits System.Windows.Forms.Form

#Region "変数定義"
    '１．共通変数
    '基本ロジック変数

    '基本項目チェック用

    ''摘要名称表示用
    'スポット商品登録のみ

    '店舗権限・ロック状況チェック

#End Region

#Region "汎用処理"

    ''' <summary>
    ''' Chooses the dialog from mudt項目Data(intTag).mintHome. Product codes (C_SYOHN) get the
    ''' product-selection dialog and every other master kind gets the generic master dialog. On the
    ''' SETMF tab the method does nothing.
    ''' </summary>
    Private Sub subHome_Key_Down(ByVal intTag As Integer)
        Try
            Dim intHome As Integer

            intHome = mudt項目Data(intTag).mintHome

            If Me.Tab商品.SelectedIndex = TabKind.SETMF Then
                Exit Sub
            End If

            If intHome = C_SYOHN Then
                Dim objSyohin_select As New frmSYOHN_SELECT.mFrmSYOHN_SELECT
                With objSyohin_select
                    .mintInKaisya = gintIni会社
                    mbln有効(0) = True                               '商品店舗の有効フラグ設定
                    .CommDB = gobjCommDB
                    ' While this flag is True, subGetTanto skips its check. It is set back to
                    ' False here only after a successful load, or by subGetTanto.
                    mblnChk_Cancel = True
                    .mblnMultiSelect = False
                    .mintInTENPO = Val(Me.txt店舗.Text)

                    ' With the store lock on, the store is passed through and the list is shown at
                    ' once. Otherwise a blank or non-numeric store (Val gives 0) prompts the user,
                    ' and 99999 is sent so the dialog starts without a list.
                    If mintSyohnTenpoLock = 1 Then
                        .mintSyohnTenpoLock = mintSyohnTenpoLock
                        .mbln初期表示 = True
                    Else
                        If .mintInTENPO = 0 Then
                            MsgBox("店舗を指定してください。")
                            .mintInTENPO = 99999
                            .mbln初期表示 = False
                        Else
                            .mbln初期表示 = True
                        End If
                    End If

                    .ShowDialog()
                    .Dispose()
                    If .mblnOutFlag = True Then

                        ' 99999 means the store was picked inside the dialog, so the first
                        ' selected row's store code and name are copied back to the form.
                        If .mintInTENPO = 99999 Then
                            Me.txt店舗.Text = Format(.mudtOutSYOHN(0).intTENPO, "#0")
                            Me.lbl店舗名.Text = .mudtOutSYOHN(0).strTenpo
                            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                        End If

                        ' "#############0" prints the code with no grouping separators. The box is
                        ' then disabled so the chosen code cannot be edited.
                        Me.txt商品.Text = Format(.mudtOutSYOHN(0).lngCD, "#############0")
                        Me.txt商品.Enabled = False

                        ' Replaces the array with a single element (upper bound 0) keyed by
                        ' company, store and product, which fnc商品_get reads.
                        gobjSyohn.mudtSYOHN = New clsSYOHN.mclsSYOHN.Data(0) {}
                        With gobjSyohn.mudtSYOHN(0)
                            .mintKAISYA = gintIni会社
                            .mintTENPO = Val(Me.txt店舗.Text)
                            .mlngCD = CLng(Me.txt商品.Text)
                        End With

                        ' On a successful fetch the product is displayed and F1, F3 and F12 are
                        ' enabled while F10 is disabled; F7 is added only when gblnCheckChange is
                        ' set. If nothing is found the screen is reset and the method exits with
                        ' mblnChk_Cancel still True.
                        If gobjSyohn.fnc商品_get Then
                            Call subDisplaySyohn()
                            '画面制御

                            CntFP.mcntFPintF_FUNC(1) = True   '[F1]実行(登録)（有効）
                            CntFP.mcntFPintF_FUNC(3) = True   '[F3]検索（有効）
                            CntFP.mcntFPintF_FUNC(10) = False  '[F10]タブ（無効）

                            If gblnCheckChange Then
                                '変更前後比較処理
                                CntFP.mcntFPintF_FUNC(7) = True  '[F7]比較（有効）
                                CntFP.mcntFPstrMsg = ""
                                CntFP.cntsubFP_Disp(FpAction.MESSAGE)
                            End If
                            CntFP.mcntFPintF_FUNC(12) = True   '[F12]照会（有効）
                            CntFP.cntsubFP_Disp(FpAction.FKEY)
                        Else
                            MsgBox("対象データがありません。", , "エラー")
                            Call subInitializationScreen(0)
                            Exit Sub
                        End If
                        mblnChk_Cancel = False
                        txt商品.SelectAll()
                        objSyohin_select = Nothing

                    End If
                End With
            Else
                ' Generic lookup for the master kind in intHome, with both range conditions
                ' switched off.
                Dim objSelect As New frmMASTER_GET.mfrmMASTER_GET
                With objSelect
                    .mobjCmn = gobjCommDB
                    .mcnnMate = gobjCommDB.mcnnMate

                    .mblnInCond1_Flag = False
                    .mstrInCond1_Name = ""
                    .mlngInCond1_From = 0
                    .mlngInCond1_To = 0
                    .mblnInCond2_Flag = False
                    .mstrInCond2_Name = ""
                    .mlngInCond2_From = 0
                    .mlngInCond2_To = 0

                    .mintInMaster = intHome
                    .mintInKaisya = gintIni会社

                    mblnChk_Cancel = True

                    If .mblnInCond1_Flag Then
                        .Height = 500
                        If .mblnInCond2_Flag Then
                            .Height = 525
                        End If
                    End If

                    .ShowDialog()
                    .Dispose()
                    Call Me.Refresh()

                    If .mblnOutFlag Then
                        ' Acts on the master kind the dialog returns. A store fills both its code
                        ' and its name and moves focus on; a product fills its code and moves
                        ' focus to the function panel; other kinds write nothing back.
                        Select Case .mintInMaster
                            Case C_TENPO
                                Me.txt店舗.Text = Format(.mlngOutCD, "#0")
                                Me.lbl店舗名.Text = fncGetTenpoName(.mlngOutCD)
                                Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                            Case C_SYOHN
                                Me.txt商品.Text = Format(.mlngOutCD, "#############0")
                                CntFP.Focus()
                        End Select
                    Else
                        ' intTag 0 is the call made from subGetTanto. On cancel it only redraws
                        ' the function keys.
                        If intTag = 0 Then
                            '後処理を行ってからPrevioucControlへ返る"
                            CntFP.cntsubFP_Disp(FpAction.FKEY)
                        End If
                    End If
                    objSelect = Nothing
                End With
            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Clears the input memo, records the control now active in mconControl, and collapses the text
    ''' selection of the box being left.
    ''' </summary>
    Private Sub subTextBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Me.lblMemo1.Text = ""    ' "入力時のメッセージ"
            mconControl = Me.ActiveControl
            CType(sender, TextBox).SelectionLength = 0
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' A click on any box wired to this handler sends focus to txt商品.
    ''' </summary>
    Private Sub subTextBox_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Try
            Me.txt商品.Focus()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Sets company and code on the shared gobjTENPO and returns whatever name fncTENPO_Check
    ''' leaves in mstrTENPO_Name.
    ''' </summary>
    Private Function fncGetTenpoName(ByRef inTenpo As Integer) As String
        With gobjTENPO
            .mintKAISYA = gintIni会社
            .mintCD = inTenpo

            .fncTENPO_Check()
            Return .mstrTENPO_Name
        End With

    End Function

    ''' <summary>
    ''' Same pattern as the store lookup, using the shared gobjClass.
    ''' </summary>
    Private Function fncGetClassName(ByRef inClass As Integer) As String
        With gobjClass
            .mintKaisya = gintIni会社
            .mintCd = inClass
            .fncClass_Check()
            Return .mstrClass_Name
        End With
    End Function

    ''' <summary>
    ''' Returns the department name. It also resets mdecTax to 0 and then, when both the department
    ''' and its tax master are found, sets mdecTax and mintHasuu. If the department is missing,
    ''' mdecTax stays 0 and mintHasuu is left unchanged.
    ''' </summary>
    Private Function fncGetBumonName(ByRef inBumon As Integer) As String
        Dim strBumon As String = ""
        mdecTax = 0
        gobjBumon.mudtBUMON = New clsBUMON.mclsBUMON.Data(0) {}
        gobjBumon.mudtBUMON(0).mintKAISYA = gintIni会社
        gobjBumon.mudtBUMON(0).mintCD = inBumon
        If gobjBumon.fnc部門_get() Then
            strBumon = gobjBumon.mudtBUMON(0).mstrNM

            gobjTaxmf.mudtTAXMF = New clsTAXMF.mclsTAXMF.Data(0) {}
            gobjTaxmf.mudtTAXMF(0).mintKAISYA = gintIni会社
            gobjTaxmf.mudtTAXMF(0).mintCD = gobjBumon.mudtBUMON(0).mintTAXNO

            If gobjTaxmf.fnc税_get() Then
                gobjCommDB.pfcGetSysdate()

                ' A zero mintZDATE, or one later than today's system date, keeps RITU1. Once the
                ' system date reaches mintZDATE, RITU2 applies. For example, with mintZDATE 20 and
                ' mintSYSDATE 15 the rate is RITU1; at mintSYSDATE 20 it becomes RITU2.
                If gobjTaxmf.mudtTAXMF(0).mintZDATE = 0 Or gobjTaxmf.mudtTAXMF(0).mintZDATE > gobjCommDB.mintSYSDATE Then
                    mdecTax = gobjTaxmf.mudtTAXMF(0).mdecRITU1
                Else
                    mdecTax = gobjTaxmf.mudtTAXMF(0).mdecRITU2
                End If
                mintHasuu = gobjTaxmf.mudtTAXMF(0).mintHASU
            End If
        End If
        Return strBumon
    End Function

    ''' <summary>
    ''' Same lookup pattern through the shared gobjMaker.
    ''' </summary>
    Private Function fncGetMakerName(ByRef inMaker As Integer) As String
        With gobjMaker
            .mintKaisya = gintIni会社
            .mintCd = inMaker

            .fncMaker_Check()
            Return .mstrMaker_Name
        End With
    End Function

    ''' <summary>
    ''' Same lookup pattern through the shared gobjSiire.
    ''' </summary>
    Private Function fncGetSiireName(ByVal SiireCd As Integer) As String
        With gobjSiire
            .mintKAISYA = gintIni会社
            .mintCD = SiireCd

            .fncSIIRE_Check()
            Return .mstrSIIRE_Name
        End With
    End Function

    '2011.09 发注在庫账信息获取 START
    Private Function fncGetEoscdCode(ByVal SiireCd As Integer) As String
        ' Writes into the existing first element of mudtEOSCD, so that array must already hold one
        ' element. The numeric mlngEOSCD is converted to String on return.
        With gobjEoscd
            .mudtEOSCD(0).mintKAISYA = gintIni会社
            .mudtEOSCD(0).mintTENPO = Val(Me.txt店舗.Text)
            .mudtEOSCD(0).mlngJAN = Val(Me.txt商品.Text)
            .mudtEOSCD(0).mintSIIRE = SiireCd

            .fnc仕入単品CD_get()
            Return .mudtEOSCD(0).mlngEOSCD
        End With
    End Function
    '2011.09 发注在庫账信息获取 END

    Private Function fncGetMixName(ByVal MixmtCd As Integer) As String
        ' Mix names are keyed by store as well as company and code; the store comes from txt店舗.
        With gobjMixmt
            .mintKAISYA = gintIni会社
            .mintTENPO = Val(Me.txt店舗.Text)
            .mintCD = MixmtCd

            .fncMixmt_Check()
            Return .mstrMixmt_Name
        End With
    End Function

    ''' <summary>
    ''' S_nameから付帯情報を
    ''' キーコードから取得する
    ''' </summary>
    Private Function fncGetSName(ByVal MainKey As Integer, ByVal SubKey As Integer) As String

        ' A zero sub key returns an empty name without querying.
        If SubKey = 0 Then
            Return ""
        End If

        With gobjSNAME
            .mintKaisya = gintIni会社
            .mintMain = MainKey
            .mlngSub = SubKey

            .fncSname_Check()
            Return .mstrSname_Name
        End With

    End Function

    ''' <summary>
    ''' Same lookup pattern through the shared gobjTanto.
    ''' </summary>
    Private Function fncGetTantoName(ByVal lngTanto As Long) As String
        With gobjTanto
            .mintKAISYA = gintIni会社
            .mlngCD = lngTanto

            .fncTANTO_Check()
            Return .mstrTANTO_Name
        End With
    End Function

    ''' <summary>
    ''' Runs only when both the maker and 品番 fields are marked valid. With base path P, maker 12 and
    ''' 品番 AB1, it tries P\12\AB1.jpg, then P\12\AB1.bmp, then P\NON_IMAGE.jpg.
    ''' </summary>
    Private Sub sub商品画像表示()
        If mbln有効(intIdx.メーカー) AndAlso mbln有効(intIdx.品番) Then
            '商品画像表示（保留商品は、表示対象外）
            Dim lngMaker As Integer
            Dim strNONImage As String
            Dim strImage1 As String
            Dim strImage2 As String
            Dim strHin As String

            If Trim(txtメーカー.Text) = vbNullString Then
                lngMaker = 0
            Else
                lngMaker = CInt(txtメーカー.Text)
            End If
            strHin = Trim(txt品番.Text)

            strImage1 = Trim(mudt項目Data(intIdx.画像パス).mstrMemo1) & "\" & _
                    Format(lngMaker, "#0") & "\" & strHin & ".jpg"
            strImage2 = Trim(mudt項目Data(intIdx.画像パス).mstrMemo1) & "\" & _
                Format(lngMaker, "#0") & "\" & strHin & ".bmp"
            strNONImage = Trim(mudt項目Data(intIdx.画像パス).mstrMemo1) & "\NON_IMAGE.jpg"

            ' mblnImage_Get gates PicImage_Click. The NON_IMAGE placeholder leaves it False, so
            ' clicking the placeholder opens nothing.
            mblnImage_Get = False
            PicImage.Visible = False

            'メーカー出荷品の可能性がある場合、その商品画像を表示
            If lngMaker <> 0 Then
                If strHin <> "" Then
                    mblnImage_Get = False
                    PicImage.Visible = True
                    If System.IO.File.Exists(strImage1) Then   '画像が存在していれば・・
                        ' The bytes are read into memory first, so Image.FromStream does not keep
                        ' the image file open.
                        Dim fsKokyaku1 As New IO.MemoryStream(IO.File.ReadAllBytes(strImage1))
                        PicImage.Image = System.Drawing.Image.FromStream(fsKokyaku1)
                        fsKokyaku1 = Nothing
                        mblnImage_Get = True
                    ElseIf System.IO.File.Exists(strImage2) Then
                        Dim fsKokyaku2 As New IO.MemoryStream(IO.File.ReadAllBytes(strImage2))
                        PicImage.Image = System.Drawing.Image.FromStream(fsKokyaku2)
                        fsKokyaku2 = Nothing
                        mblnImage_Get = True
                    ElseIf System.IO.File.Exists(strNONImage) Then
                        Dim fsKokyaku As New IO.MemoryStream(IO.File.ReadAllBytes(strNONImage))
                        PicImage.Image = System.Drawing.Image.FromStream(fsKokyaku)
                        fsKokyaku = Nothing
                    Else
                        PicImage.Visible = False
                        mblnImage_Get = True
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the enlarged viewer with the same Image object, then redraws the function keys once it
    ''' closes.
    ''' </summary>
    Private Sub PicImage_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PicImage.Click
        If mblnImage_Get = False Then
            Exit Sub
        End If
        Dim obj画像 As New FrmH5034MT_画像
        obj画像.PicImage.Image = Me.PicImage.Image
        obj画像.ShowDialog()
        obj画像 = Nothing

        Me.CntFP.cntsubFP_Disp(FpAction.FKEY)


    End Sub

    ''' <summary>
    ''' Takes the staff code from the header panel. If the code is found and blnCheck is set, a
    ''' nonzero stored password must match the one entered in gobjPassWord. An unknown code or a
    ''' wrong password opens the selection dialog through subHome_Key_Down(0).
    ''' </summary>
    Private Sub subGetTanto(ByVal blnCheck As Boolean)
        Dim lngTanto As Long = 0

        Try
            If mblnChk_Cancel = True Then
                GoTo Tanto_Skip
            End If


            lngTanto = Me.CntHP.mcntHP_NAME(HpAction.TANTO)
            gobjTanto.mintKAISYA = gintIni会社
            gobjTanto.mlngCD = lngTanto

            If gobjTanto.fncTANTO_Check Then
                If blnCheck = True Then
                    If gobjTanto.mintPassWord = 0 Then
                        Call subTANTO_OK(lngTanto)
                    Else

                        gobjPassWord.ShowDialog()

                        If gobjTanto.mintPassWord = gobjPassWord.mintPassWord Then
                            Call subTANTO_OK(lngTanto)
                        Else
                            MessageBox.Show("パスワードが違います。担当者入力できません", "確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)

                            Call subHome_Key_Down(0)
                        End If
                    End If
                Else
                    Call subTANTO_OK(lngTanto)
                End If
            Else
                Me.CntHP.mcntHP_NAME(HpAction.TANTO_NM) = "担当者未登録"
                Call subHome_Key_Down(0)
            End If

' Every path that does not throw ends here, redrawing the header and clearing mblnChk_Cancel.
Tanto_Skip:
            Me.CntHP.mcntHP_Disp()
            mblnChk_Cancel = False
            Exit Sub

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Shows the code padded to five digits (42 becomes "00042") with its name, and stores the code
    ''' and level in the globals. Focus goes to txt店舗, or to the next control after it when it is
    ''' disabled, before the screen items are set.
    ''' </summary>
    Private Sub subTANTO_OK(ByVal lngTanto As Long)
        Try
            Me.CntHP.mcntHP_NAME(HpAction.TANTO) = lngTanto.ToString("00000")
            Me.CntHP.mcntHP_NAME(HpAction.TANTO_NM) = gobjTanto.mstrTANTO_Name

            glngIni担当者 = lngTanto
            gintIni担当Level = gobjTanto.mintLevel

            If Me.txt店舗.Enabled Then
                Me.txt店舗.Focus()
            Else
                Me.SelectNextControl(Me.txt店舗, True, True, True, True)
            End If

            sub画面項目セット処理()

            Exit Sub
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Owner-draw handler for tabs. The selected tab gets red text over a transparent fill, and the
    ''' others get gray text on white; the text is centred both ways in the tab bounds.
    ''' </summary>
    Public Sub TabCon_Draw(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs)
        Dim tc As TabControl = CType(sender, TabControl)
        Dim foreColor_ As Brush
        Dim textBrush As Brush
        Dim strText As String = tc.TabPages(e.Index).Text
        Dim sf As New StringFormat
        Dim r As Rectangle = New Rectangle(e.Bounds.X, e.Bounds.Y, e.Bounds.Width, e.Bounds.Height)
        sf.Alignment = StringAlignment.Center
        sf.LineAlignment = StringAlignment.Center

        If e.State = DrawItemState.Selected Then
            '選択されている時は赤文字
            textBrush = Brushes.Red
            foreColor_ = Brushes.Transparent
        Else
            '選択されていない時は灰色
            textBrush = Brushes.Gray
            foreColor_ = Brushes.White
        End If
        'タブの背景色を白色にする
        e.Graphics.FillRectangle(foreColor_, e.Bounds)
        '描画する
        e.Graphics.DrawString(strText, e.Font, textBrush, r, sf)
    End Sub

    ''' <summary>
    ''' Every tab change returns focus to the product box.
    ''' </summary>
    Private Sub Tab商品_SelectedIndexChanged(sender As Object, e As EventArgs)
        'タブカーソル設定
        Me.txt商品.Focus()
    End Sub

    Private Sub Mrsセット物一覧_Enter(sender As Object, e As EventArgs)
        Me.txt商品.Focus()
    End Sub

    ''' <summary>
    ''' Stores the inclusive price with commas removed ("1,100" becomes 1100). It fills the
    ''' exclusive box only while that box is 0 or blank. Tax type 2 copies the value unchanged; any
    ''' other type derives it with mdecTax and the rounding mode mintHasuu, at 0 decimal places.
    ''' </summary>
    Private Sub txt税込売単価1_LostFocus(sender As Object, e As EventArgs) Handles txt税込売単価1.LostFocus
        mobjTax.mdecTAXInData = Val(Replace(Me.txt税込売単価1.Text, ",", ""))
        If CDec(Val(Replace(Me.txt税抜売単価1.Text, ",", ""))) <> 0 Then Exit Sub
        If CInt(Me.txt税区分売上.Text) = 2 Then
            Me.txt税抜売単価1.Text = Me.txt税込売単価1.Text
        Else
            mobjTax.mintTAX = mdecTax
            mobjTax.mintInType = mintHasuu
            mobjTax.mintInKeta = 0
            Call mobjTax.subTAXOut()
            Me.txt税抜売単価1.Text = Format(mobjTax.mdecTAXOutData, "#,##0")
        End If
    End Sub

    ''' <summary>
    ''' Mirror of the inclusive handler: derives the inclusive price through subTAXIN only while the
    ''' inclusive box is 0 or blank.
    ''' </summary>
    Private Sub txt税抜売単価1_LostFocus(sender As Object, e As EventArgs) Handles txt税抜売単価1.LostFocus
        mobjTax.mdecTAXOutData = Val(Replace(Me.txt税抜売単価1.Text, ",", ""))
        If CDec(Val(Replace(Me.txt税込売単価1.Text, ",", ""))) <> 0 Then Exit Sub
        If CInt(Me.txt税区分売上.Text) = 2 Then
            Me.txt税込売単価1.Text = Me.txt税抜売単価1.Text
        Else
            mobjTax.mintTAX = mdecTax
            mobjTax.mintInType = mintHasuu
            mobjTax.mintInKeta = 0
            Call mobjTax.subTAXIN()
            Me.txt税込売単価1.Text = Format(mobjTax.mdecTAXInData, "#,##0")
        End If
    End Sub

#End Region

#Region "スポット処理"

    ''' <summary>
    ''' Dispatches on 10 (stock display), 11 (register) and 12 (stock inquiry). Any other value does
    ''' nothing.
    ''' </summary>
    Private Sub subExecution(ByVal intButtonKubn As Integer)

        Select Case intButtonKubn
            Case 10
                'F4 在庫表示
                Dim objStock As New frmH5034MT_DisplayZaiko(mstrGazouPath)
                objStock.ShowDialog()
                If objStock IsNot Nothing Then
                    objStock.Dispose()
                End If
                Me.txt商品.Focus()

            Case 11
                'F11 実行（登録）
                Dim strMSG As String

                '部門チェック
                gobjBumon.mudtBUMON = New clsBUMON.mclsBUMON.Data(0) {}
                ' The department is checked only while txt部門 is visible. The error text strips
                ' "*", ":" and the full-width "：" from the label, so "*部門：" becomes "部門".
                gobjBumon.mudtBUMON(0).mintKAISYA = gintIni会社
                gobjBumon.mudtBUMON(0).mintCD = Val(Me.txt部門.Text)
                If Me.txt部門.Visible = True Then
                    If gobjBumon.fnc部門_get() = False Then
                        strMSG = Me.lbl部門.Text.Replace("*", "")
                        strMSG = strMSG.Replace(":", "")
                        strMSG = strMSG.Replace("：", "")
                        strMSG = strMSG & " " & Me.txt部門.Text & "  はマスターに登録されていません。" & vbNewLine & _
                                 "                      処理を中止します。"
                        MessageBox.Show(strMSG, "エラー", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Me.txt部門.Focus()
                        Exit Sub
                    End If
                End If

                ' When gintCheck差額 is positive, a True result from Check_TaxPrice cancels the
                ' registration.
                If gintCheck差額 > 0 Then
                    If Check_TaxPrice(Me.txt税込売単価1, Me.txt税抜売単価1, Me.txt税区分売上.Text) Then Exit Sub
                End If

                ' The Yes/No confirmation is asked only when gblnIni実行chk is set.
                If gblnIni実行chk = True Then
                    Dim MsgRtn As DialogResult
                    MsgRtn = MessageBox.Show("変更登録　を実行してもよろしいですか。", "確認", MessageBoxButtons.YesNo)
                    If MsgRtn = Windows.Forms.DialogResult.No Then
                        Exit Sub
                    End If
                End If

                ' Screen changes are gathered before the save. The screen is reset to フリー mode
                ' only when the save commits.
                Call sub変更データ取得()

                If Fnc変更処理() Then
                    '初期化処理
                    Call subInitializationScreen(intButtonKubn)
                    mintMode = Mode.フリー
                    Call subSetScreenInfo()
                    Me.txt商品.Focus()

                End If

            Case 12
                'F12 商品在庫情報
                If gobjSyohn.mudtSYOHN(0).mlngCD = 0 Then
                    gobjSyohn.mudtSYOHN(0).mlngCD = gobjSyohn.mlngCd
                End If

                Dim objStock As New frmH5034MT_InquiryZaiko()
                objStock.ShowDialog()
                If objStock IsNot Nothing Then
                    objStock.Dispose()
                End If
                Me.txt商品.Focus()

        End Select

    End Sub


#End Region

#Region "変更処理"

    ''' <summary>
    ''' Returns True only after a commit. The keys are set both on gobjSyohn itself and on element
    ''' 0, because the update SQL and the history step read from it.
    ''' </summary>
    Private Function Fnc変更処理() As Boolean
        Dim blnFlag As Boolean = True
        '-----------------------------------------------------------------------
        Dim intTenpo As Integer
        Dim strSQL As String

        intTenpo = Val(Me.txt店舗.Text)
        strSQL = ""

        ' The update, the change history and the send-file record all run on this one transaction
        ' through gobjSyohn.mtrnOracle. Commit happens only when all three succeed; a False or an
        ' exception from any of them rolls it back.
        gtrnOracle = gobjCommDB.mcnnMate.BeginTransaction

        gobjSyohn.mtrnOracle = gtrnOracle

        '-----------------------------------------------------------------------
        With CntFP
            .mcntFPstrMsg = " データ登録 実行中・・・"
            .cntsubFP_Disp(FpAction.MESSAGE)
        End With
        Try
            With gobjSyohn
                .mintKaisya = gintIni会社
                .mintTenpo = intTenpo
                .mlngCd = CLng(Me.txt商品.Text)
                .mintTenpo_S = intTenpo

                .mudtSYOHN(0).mintKAISYA = gintIni会社
                .mudtSYOHN(0).mintTENPO = intTenpo
                .mudtSYOHN(0).mlngCD = CLng(Me.txt商品.Text)

                ' Slashes are removed from the delete date, so a yyyy/mm/dd entry becomes an
                ' eight-digit number and a blank entry becomes 0.
                .mudtSYOHN(0).mintDELDATE = Val(Trim(Me.txt削除日.Text).Replace("/", ""))

                Call .subSYOHN_UpDate_SQL(strSQL)

                If .FncSQL_write_Exec_No(strSQL) Then
                    '削除履歴
                    If Val(Trim(Me.txt削除日.Text)) = 0 Then
                        ' History mode 2 is used when there is no delete date and 4 when a delete
                        ' date is set.
                        .mintSyohnPR_Mode = 2
                    Else
                        .mintSyohnPR_Mode = 4
                    End If
                    If .Fnc商品変更履歴_処理(0) = True Then
                        If .Fnc送信商品ファイル処理(1) = True Then
                        Else
                            blnFlag = False
                        End If
                    Else
                        blnFlag = False
                    End If
                Else
                    blnFlag = False
                End If
            End With
        Catch ex As Exception
            blnFlag = False
        End Try

        '-----------------------------------------------------------------------
        If blnFlag Then
            '-----------------------------------------------------------------------
            gtrnOracle.Commit()
            '-----------------------------------------------------------------------
            gobjCommDB.FncGET_MSG(103, 110)
            ' The result line joins messages 103/110 with the store (shown as "###0") and the
            ' product code, then adds message 82 after a commit or 89 after a rollback. The log is
            ' written only after a commit.
            CntFP.mcntFPstrMsg = gobjCommDB.mstrMsg_1 & " : " & _
                                 Format(gobjSyohn.mudtSYOHN(0).mintTENPO, "###0") & _
                                 gobjCommDB.mstrMsg_2 & " : " & _
                                 Format(gobjSyohn.mudtSYOHN(0).mlngCD, "#############0")
            gobjCommDB.FncGET_MSG(82, 0)
            CntFP.mcntFPstrMsg = CntFP.mcntFPstrMsg & gobjCommDB.mstrMsg_1


            '-----------------------------------------------------------------------

            Call SubLOG_WRITE(gobjSyohn.mudtSYOHN(0).mintTENPO, gobjSyohn.mudtSYOHN(0).mlngCD)
            CntFP.cntsubFP_Disp(FpAction.MESSAGE)
        Else
            gtrnOracle.Rollback()
            '-----------------------------------------------------------------------
            gobjCommDB.FncGET_MSG(103, 110)
            CntFP.mcntFPstrMsg = gobjCommDB.mstrMsg_1 & " : " & _
                                 Format(gobjSyohn.mudtSYOHN(0).mintTENPO, "###0") & _
                                 gobjCommDB.mstrMsg_2 & " : " & _
                                 Format(gobjSyohn.mudtSYOHN(0).mlngCD, "#############0")
            gobjCommDB.FncGET_MSG(89, 0)
            CntFP.mcntFPstrMsg = CntFP.mcntFPstrMsg & gobjCommDB.mstrMsg_1

            CntFP.cntsubFP_Disp(FpAction.MESSAGE)
        End If
        ' The transaction is disposed on both paths. The caller resets the screen only when True
        ' is returned.
        gtrnOracle.Dispose()
        Return blnFlag
    End Function

#End Region

End Class
