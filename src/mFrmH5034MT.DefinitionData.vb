' Holds part of the mFrmH5034MT form: the XmlData structure of product attributes, plus helpers
' for choosing the target stores for a copy and for parsing item definitions. The copy-target
' helpers share the gobj店舗選択 store-selection object and the lblCopyTenpo label. Whichever helper
' runs last decides the label text. fncコピー先店舗数 counts the selected stores other than the given
' one. SubTenpo_Set_All clears the selection count and reloads every store for the company.
' sub各項目定義変換処理 turns one split definition line into the mudt項目Data entry at the given index.
Option Explicit On

Partial Public Class mFrmH5034MT
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every member is a String, so prices, dates, counts and codes held here stay in text form and
    ''' must be converted before any arithmetic or comparison.
    ''' </summary>
    Public Structure XmlData
        Dim Xml会社 As String
        Dim Xml店舗 As String
        Dim Xml商品 As String
        Dim Xml登録日 As String
        Dim Xml最終買上日 As String
        Dim Xml削除日 As String
        Dim Xmlサブ商品 As String
        Dim Xml商品名 As String
        Dim Xmlカナ As String
        Dim Xml規格 As String
        Dim Xmlクラス As String
        Dim Xml部門 As String
        Dim Xmlメーカー As String
        Dim Xml定価 As String
        Dim Xml移動平均原価 As String
        Dim Xml税区分売上 As String
        Dim Xml税区分仕入 As String
        Dim Xml委託区分 As String
        Dim Xmlミックスマッチ As String
        Dim Xmlセット物区分 As String
        Dim Xml棚番号 As String
        Dim Xml酒級 As String
        Dim Xml度数 As String
        Dim Xml容量 As String
        Dim Xml入り数 As String
        Dim Xml単位 As String
        Dim Xml担当者 As String
        Dim Xmlレポート As String
        ''' <summary>
        ''' Suppliers come in three numbered slots, each with a code, name, item code and
        ''' tax-inclusive and tax-exclusive sell and cost prices. The special-sale prices follow
        ''' slot 1 only.
        ''' </summary>
        Dim Xml仕入先1 As String
        Dim Xml仕入先名1 As String
        Dim Xml仕入単品CD1 As String
        Dim Xml税込売単価1 As String
        Dim Xml税抜売単価1 As String
        Dim Xml税込原単価1 As String
        Dim Xml税抜原単価1 As String
        Dim Xml税込特売価 As String
        Dim Xml税抜特売価 As String
        Dim Xml税込特原価 As String
        Dim Xml税抜特原価 As String
        Dim Xml仕入先2 As String
        Dim Xml仕入先名2 As String
        Dim Xml仕入単品CD2 As String
        Dim Xml税込売単価2 As String
        Dim Xml税抜売単価2 As String
        Dim Xml税込原単価2 As String
        Dim Xml税抜原単価2 As String
        Dim Xml仕入先3 As String
        Dim Xml仕入先名3 As String
        Dim Xml仕入単品CD3 As String
        Dim Xml税込売単価3 As String
        Dim Xml税抜売単価3 As String
        Dim Xml税込原単価3 As String
        Dim Xml税抜原単価3 As String
        Dim Xml商品名発注 As String
        Dim Xml部門名発注 As String
        Dim Xml発注区分 As String
        Dim Xml発注点 As String
        Dim Xml発注単位数 As String
        Dim Xml適正在庫 As String
        Dim Xml発注停止日 As String
        Dim Xml前回発注日 As String
        Dim Xml商品名セット物 As String
        Dim Xml部門名セット物 As String
        Dim Xml数量計 As String
        Dim Xml原価計 As String
        Dim Xml売価計 As String
        Dim Xml商品名その他 As String
        Dim Xml部門名その他 As String
        Dim Xml品番 As String
        Dim Xmlカラー As String
        Dim Xmlサイズ As String
        Dim Xmlカラー番号 As String
        Dim Xmlサイズ番号 As String
        Dim Xml季節番号 As String
        Dim Xml原価 As String
        Dim Xmlプレス検品金額 As String
        Dim Xml値引対象1 As String
        Dim Xml値引対象2 As String
        Dim Xmlポイント倍数 As String
        Dim Xml企画コード1 As String
        Dim Xml企画コード2 As String
        Dim Xml企画コード3 As String
        Dim Xml企画コード4 As String
        Dim Xml企画コード5 As String
        Dim Xml企画コード6 As String
        Dim Xml顧客販売単価1 As String
        Dim Xml顧客販売単価2 As String
        Dim Xml顧客販売単価3 As String
        Dim Xml品番区分1 As String
        Dim Xml品番区分2 As String
        Dim XmlOPEN1 As String
        Dim Xml最初仕入 As String
        Dim Xml最終仕入 As String
        Dim Xml緊急登録 As String
        Dim Xml在庫数 As String
        Dim Xml決済日付 As String
        Dim Xml顧客売価1 As String
        Dim Xml顧客売価2 As String
        Dim Xml顧客売価3 As String
        Dim Xml顧客売価4 As String
        Dim Xml顧客売価5 As String
        Dim Xml顧客売価6 As String
        Dim Xml顧客売価7 As String
        Dim Xml顧客売価8 As String
        Dim Xml顧客売価9 As String
        Dim Xml顧客売価10 As String
        ''' <summary>
        ''' Customer prices run 1 to 10, followed by a parallel 1S to 10S set.
        ''' </summary>
        Dim Xml顧客売価1S As String
        Dim Xml顧客売価2S As String
        Dim Xml顧客売価3S As String
        Dim Xml顧客売価4S As String
        Dim Xml顧客売価5S As String
        Dim Xml顧客売価6S As String
        Dim Xml顧客売価7S As String
        Dim Xml顧客売価8S As String
        Dim Xml顧客売価9S As String
        Dim Xml顧客売価10S As String
        Dim Xml発売日 As String
        Dim Xml締切日 As String
        Dim Xml画像 As String
        Dim Xmlメモ As String
        Dim Xml売上値引 As String
        Dim Xml最小発注 As String
        Dim Xml最大発注 As String
    End Structure

    ''' <summary>
    ''' Counts stores in gobj店舗選択 that are selected and whose code differs from inttenpo, then sets
    ''' the label to match. For example, with mintTenpo_Max 3, codes 1, 2 and 3 all selected, and
    ''' inttenpo 2, it returns 2 and the label reads "対象は設定店舗＋ 2 店舗です。".
    ''' </summary>
    Private Function fncコピー先店舗数(ByVal inttenpo As Integer) As Integer

        Dim intCnt As Integer
        Dim i As Integer

        With gobj店舗選択
            i = 0
            ' 対象店舗セットの場合
            If .mintTenpo_Max <> 0 Then
                For intCnt = 0 To .mintTenpo_Max - 1

                    ' 選択選択がされていた場合コピー先と店舗数をカウントする
                    If .mudtTENPO_SET(intCnt).intCd <> inttenpo AndAlso .mudtTENPO_SET(intCnt).blnTSEL = True Then
                        i = i + 1
                    End If
                Next
            End If
        End With
        If i = 0 Then
            lblCopyTenpo.Text = "対象は設定店舗のみです。"
        Else
            ' The "#0" format always prints at least one digit, with no thousands separator.
            lblCopyTenpo.Text = "対象は設定店舗＋ " & Format(i, "#0") & " 店舗です。"
        End If
        Return i

    End Function

    Private Sub SubTenpo_Set_All()

        ' 対象店舗変数を初期化し、SELECTされた店舗を登録

        With gobj店舗選択
            ' The count is reset before the load. If Fnc商品メンテ_Tenpo_All returns False, the label
            ' keeps whatever text it had before.
            .mintTenpo_Max = 0
            If .Fnc商品メンテ_Tenpo_All(gintIni会社) = True Then
                lblCopyTenpo.Text = "対象は全店舗です。"
            End If
        End With
    End Sub

    ''' <summary>
    ''' strData must hold at least 14 elements, indices 0 to 13. Each CInt throws on text that is
    ''' not numeric, and nothing here catches it, so the error reaches the caller.
    ''' </summary>
    Private Sub sub各項目定義変換処理(ByVal strData() As String, ByVal intI As Integer)
        With mudt項目Data(intI)
            .mstrName = Trim(strData(0))
            .mintLevel = CInt(strData(1))
            .mintTag = CInt(strData(2))
            .mintLine = CInt(strData(3))
            .mintPos1 = CInt(strData(4))
            .mintPos2 = CInt(strData(5))
            .mintPos3 = CInt(strData(6))
            .mintPos4 = CInt(strData(7))
            .mintIndex = CInt(strData(8))
            ' The tab-stop field is read only for entries 2 and 3. Every other entry gets 0
            ' whatever strData(9) contains.
            If intI = 2 OrElse intI = 3 Then
                .mintTabStop = CInt(strData(9))
            Else
                .mintTabStop = 0
            End If
            .mintHome = CInt(strData(10))
            ' Unlike the name, the new-set value and both memos are stored without Trim, so
            ' surrounding spaces are kept.
            .mstrNewSet = strData(11)
            .mstrMemo1 = strData(12)
            .mstrMemo2 = strData(13)
        End With
    End Sub

End Class
