' Loads a screen layout definition from an XML file read as Shift_JIS and turns it into per-item
' definition data before the screen items are arranged. subXml_画面定義_Read chooses the file path,
' deserializes the file into mXml画面定義, and then calls subXml_to_項目Data and sub画面項目セット処理 in that
' order. subXml_to_項目Data splits each comma-separated string property of the deserialized XmlData
' and passes it, with its intIdx slot, to sub各項目定義変換処理, which fills mudt項目Data. The methods share
' state only through form fields: mstrXml画面定義_File, mXml画面定義, mudt項目Data and mintSSTab顧客売価.
Imports System.Xml.Serialization
Imports System.IO

Partial Public Class mFrmH5034MT
    Inherits Form

#Region "機能：XML定義データクラス "
    Private Const C_LineInterval As Integer = 22

    ''' <summary>
    ''' Resolves the path, deserializes the file, converts the result into item data, and then runs
    ''' the screen item setup. The setup runs only after mudt項目Data has been filled from the XML.
    ''' Once the reader is open, any exception closes it and shows the message fetched by
    ''' FncGET_MSG. The method then returns normally without rethrowing.
    ''' </summary>
    Private Sub subXml_画面定義_Read()

        ' Declared outside the Try so that both the success path and the Catch can close the same
        ' reader.
        Dim objStreamReaderW As StreamReader

        ' 機能：XMLデータを読出し、ディシリアルしメモリ上に展開
        '引数：
        '戻値：

        'XMLファイル存在確認
        With gobjCommDB
            ' When gintSYS_TYPE is 1, the copy in the system directory is used if it exists, and
            ' the application path copy is used otherwise. For any other value, only the
            ' application path is used. The parts are joined by plain string concatenation, so
            ' both directory values must already end with a path separator.
            If .gintSYS_TYPE = 1 Then

                mstrXml画面定義_File = .mstrSYSTEM_DIR & mstr画面定義_File
                If File.Exists(mstrXml画面定義_File) = False Then
                    ' No existence check follows this fallback, so a file missing from both places
                    ' only shows up when the StreamReader below tries to open it.
                    mstrXml画面定義_File = gstrAPL_PATH & mstr画面定義_File
                End If
            Else
                mstrXml画面定義_File = gstrAPL_PATH & mstr画面定義_File
            End If

        End With

        '2016/11/02 サーバ上XMLファイル用に文字コード指定追加
        objStreamReaderW = New StreamReader(mstrXml画面定義_File, Shift_JIS)

        ' Only the steps from deserialization onward are inside the Try. An error raised while
        ' opening the file in the StreamReader constructor above is not caught here and reaches
        ' the caller.
        Try

            ' The serializer's output is cast to XmlData. A malformed document, or a result of
            ' another type, throws into the Catch, and the assignment does not happen, so mXml画面定義
            ' keeps its earlier value.
            mXml画面定義 = CType(serializer.Deserialize(objStreamReaderW), XmlData)
            ' Closed before the conversion so the file is released while the remaining steps run.
            ' If one of those steps throws, the Catch calls Close again, which StreamReader
            ' tolerates.
            objStreamReaderW.Close()
            'XmlからmudtItem項目データに変換
            subXml_to_項目Data()

            '画面項目のセット処理
            sub画面項目セット処理()

        Catch ex As Exception
            ' Reached for failures in deserialization, item conversion and screen setup alike, so
            ' the message shown does not say which step failed.
            objStreamReaderW.Close()
            ' The message box appears only when FncGET_MSG returns True. Otherwise the failure
            ' passes silently, and the form keeps whatever item data was filled before the
            ' exception.
            If gobjCommDB.FncGET_MSG(90, 90) Then
                MsgBox(gobjCommDB.mstrMsg_1)
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Walks the item properties of mXml画面定義 in a fixed order and splits each comma-separated value
    ''' into a parameter array. Each array is handed, with its intIdx slot, to sub各項目定義変換処理, which
    ''' fills that slot of mudt項目Data. The method also rebuilds mintSSTab顧客売価 from the customer
    ''' price slots. mXml画面定義 must already hold a deserialized object, because every step reads its
    ''' properties.
    ''' </summary>
    Private Sub subXml_to_項目Data()
        Dim intIndex As Integer
        Dim strScreenParam() As String

        ' 機能：メモリ上のXmlデータより項目入力データへ逆シリアル化
        '引数：
        '戻値：

        With mudt項目Data(0)
            ' Set before any per-item conversion runs, and it is the only field of slot 0 assigned
            ' directly in this method.
            .mintHome = C_TANTO
        End With


        '【変換】 会社
        strScreenParam = Split(mXml画面定義.Xml会社, ",")
        ' From here through 品番区分2, every property is split and converted with no Nothing check,
        ' unlike the items from OPEN1 onward. Split on "," gives one array element per field: for
        ' example, "1,10,20" becomes three strings. The meaning of each position is decided by
        ' sub各項目定義変換処理.
        Call sub各項目定義変換処理(strScreenParam, intIdx.会社)
        '【変換】 店舗
        strScreenParam = Split(mXml画面定義.Xml店舗, ",")
        Call sub各項目定義変換処理(strScreenParam, intIdx.店舗)
        '【変換】 商品
        strScreenParam = Split(mXml画面定義.Xml商品, ",")
        Call sub各項目定義変換処理(strScreenParam, intIdx.商品)
        '【変換】 登録日
        strScreenParam = Split(mXml画面定義.Xml登録日, ",")
        Call sub各項目定義変換処理(strScreenParam, intIdx.登録日)
        '【変換】 最終買上日
        strScreenParam = Split(mXml画面定義.Xml最終買上日, ",")
        Call sub各項目定義変換処理(strScreenParam, intIdx.最終買上日)
        '【変換】 削除日
        strScreenParam = Split(mXml画面定義.Xml削除日, ",")
        Call sub各項目定義変換処理(strScreenParam, intIdx.削除日)

        '【変換】 サブ商品
        strScreenParam = Split(mXml画面定義.Xmlサブ商品, ",")
        Call sub各項目定義変換処理(strScreenParam, intIdx.サブ商品)

        '【変換】 商品名
        strScreenParam = Split(mXml画面定義.Xml商品名, ",")
        Call sub各項目定義変換処理(strScreenParam, intIdx.商品名)

        '2016/11/01 設定できる項目を追加
        '【変換】 カナ
        strScreenParam = Split(mXml画面定義.Xmlカナ, ",")
        Call sub各項目定義変換処理(strScreenParam, intIdx.カナ)

        '【変換】 規格
        strScreenParam = Split(mXml画面定義.Xml規格, ",")
        Call sub各項目定義変換処理(strScreenParam, intIdx.規格)
        '【変換】 クラス
        strScreenParam = Split(mXml画面定義.Xmlクラス, ",")
        Call sub各項目定義変換処理(strScreenParam, intIdx.クラス)

        '【変換】 部門
        strScreenParam = Split(mXml画面定義.Xml部門, ",")
        Call sub各項目定義変換処理(strScreenParam, intIdx.部門)
        '【変換】 メーカー
        strScreenParam = Split(mXml画面定義.Xmlメーカー, ",")
        Call sub各項目定義変換処理(strScreenParam, intIdx.メーカー)
        '【変換】 定価
        strScreenParam = Split(mXml画面定義.Xml定価, ",")
        Call sub各項目定義変換処理(strScreenParam, intIdx.定価)
        '【変換】 移動平均原価
        strScreenParam = Split(mXml画面定義.Xml移動平均原価, ",")
        Call sub各項目定義変換処理(strScreenParam, intIdx.移動平均原価)
        '【変換】 税区分売上
        strScreenParam = Split(mXml画面定義.Xml税区分売上, ",")
        Call sub各項目定義変換処理(strScreenParam, intIdx.税区分売上)
        '【変換】 税区分仕入
        strScreenParam = Split(mXml画面定義.Xml税区分仕入, ",")
        Call sub各項目定義変換処理(strScreenParam, intIdx.税区分仕入)
        '【変換】 委託区分
        strScreenParam = Split(mXml画面定義.Xml委託区分, ",")
        Call sub各項目定義変換処理(strScreenParam, intIdx.委託区分)
        '【変換】 セット物区分
        strScreenParam = Split(mXml画面定義.Xmlセット物区分, ",")
        Call sub各項目定義変換処理(strScreenParam, intIdx.セット物区分)
        '【変換】 ミックスマッチ
        strScreenParam = Split(mXml画面定義.Xmlミックスマッチ, ",")
        Call sub各項目定義変換処理(strScreenParam, intIdx.ミックスマッチ)
        '【変換】 棚番号
        strScreenParam = Split(mXml画面定義.Xml棚番号, ",")
        Call sub各項目定義変換処理(strScreenParam, intIdx.棚番号)


        '2016/11/07 設定できる項目を追加
        '【変換】 酒級
        strScreenParam = Split(mXml画面定義.Xml酒級, ",")
        Call sub各項目定義変換処理(strScreenParam, intIdx.酒級)
        '【変換】 度数
        strScreenParam = Split(mXml画面定義.Xml度数, ",")
        Call sub各項目定義変換処理(strScreenParam, intIdx.度数)
        '【変換】 容量
        strScreenParam = Split(mXml画面定義.Xml容量, ",")
        Call sub各項目定義変換処理(strScreenParam, intIdx.容量)
        '【変換】 入り数
        strScreenParam = Split(mXml画面定義.Xml入り数, ",")
        Call sub各項目定義変換処理(strScreenParam, intIdx.入り数)
        '【変換】 単位
        strScreenParam = Split(mXml画面定義.Xml単位, ",")
        Call sub各項目定義変換処理(strScreenParam, intIdx.単位)

        '【変換】 担当者
        strScreenParam = Split(mXml画面定義.Xml担当者, ",")
        Call sub各項目定義変換処理(strScreenParam, intIdx.担当者)

        '【変換】 レポート
        strScreenParam = Split(mXml画面定義.Xmlレポート, ",")
        Call sub各項目定義変換処理(strScreenParam, intIdx.レポート)

        '【変換】 仕入先1
        strScreenParam = Split(mXml画面定義.Xml仕入先1, ",")
        Call sub各項目定義変換処理(strScreenParam, intIdx.仕入先1)
        '【変換】 仕入先名1
        strScreenParam = Split(mXml画面定義.Xml仕入先名1, ",")
        Call sub各項目定義変換処理(strScreenParam, intIdx.仕入先名1)
        '【変換】 仕入単品CD1
        strScreenParam = Split(mXml画面定義.Xml仕入単品CD1, ",")
        Call sub各項目定義変換処理(strScreenParam, intIdx.仕入単品CD1)
        '【変換】 税込売単価1
        strScreenParam = Split(mXml画面定義.Xml税込売単価1, ",")
        Call sub各項目定義変換処理(strScreenParam, intIdx.税込売単価1)
        '【変換】 税抜売単価1
        strScreenParam = Split(mXml画面定義.Xml税抜売単価1, ",")
        Call sub各項目定義変換処理(strScreenParam, intIdx.税抜売単価1)
        '【変換】 税込原単価1
        strScreenParam = Split(mXml画面定義.Xml税込原単価1, ",")
        Call sub各項目定義変換処理(strScreenParam, intIdx.税込原単価1)
        '【変換】 税抜原単価1
        strScreenParam = Split(mXml画面定義.Xml税抜原単価1, ",")
        Call sub各項目定義変換処理(strScreenParam, intIdx.税抜原単価1)
        '【変換】 税込特売単価1
        strScreenParam = Split(mXml画面定義.Xml税込特売価, ",")
        ' The headings above say 特売単価, but the property and slot used are Xml税込特売価 and
        ' intIdx.税込特売価. Match these by the code, not by the heading text.
        Call sub各項目定義変換処理(strScreenParam, intIdx.税込特売価)
        '【変換】 税抜特売単価1
        strScreenParam = Split(mXml画面定義.Xml税抜特売価, ",")
        Call sub各項目定義変換処理(strScreenParam, intIdx.税抜特売価)
        '2012/07/04 標準措置(特売原価対応) ADD ----------------------------------------------->>>>
        '【変換】 税込特売原価1
        strScreenParam = Split(mXml画面定義.Xml税込特原価, ",")
        ' Xml税込特原価 feeds the intIdx.税込特売原価 slot, and the same pattern applies to the tax-exclusive
        ' pair below. The property names are shorter than the index names.
        Call sub各項目定義変換処理(strScreenParam, intIdx.税込特売原価)
        '【変換】 税抜特売原価1
        strScreenParam = Split(mXml画面定義.Xml税抜特原価, ",")
        Call sub各項目定義変換処理(strScreenParam, intIdx.税抜特売原価)
        '2012/07/04 標準措置(特売原価対応) ADD -----------------------------------------------<<<<
        '【変換】 仕入先2
        strScreenParam = Split(mXml画面定義.Xml仕入先2, ",")
        ' Supplier blocks 2 and 3 repeat the seven fields of block 1. The special price and
        ' special cost entries exist only once, after block 1.
        Call sub各項目定義変換処理(strScreenParam, intIdx.仕入先2)
        '【変換】 仕入先名2
        strScreenParam = Split(mXml画面定義.Xml仕入先名2, ",")
        Call sub各項目定義変換処理(strScreenParam, intIdx.仕入先名2)
        '【変換】 仕入単品CD2
        strScreenParam = Split(mXml画面定義.Xml仕入単品CD2, ",")
        Call sub各項目定義変換処理(strScreenParam, intIdx.仕入単品CD2)
        '【変換】 税込売単価2
        strScreenParam = Split(mXml画面定義.Xml税込売単価2, ",")
        Call sub各項目定義変換処理(strScreenParam, intIdx.税込売単価2)
        '【変換】 税抜売単価2
        strScreenParam = Split(mXml画面定義.Xml税抜売単価2, ",")
        Call sub各項目定義変換処理(strScreenParam, intIdx.税抜売単価2)
        '【変換】 税込原単価2
        strScreenParam = Split(mXml画面定義.Xml税込原単価2, ",")
        Call sub各項目定義変換処理(strScreenParam, intIdx.税込原単価2)
        '【変換】 税抜原単価2
        strScreenParam = Split(mXml画面定義.Xml税抜原単価2, ",")
        Call sub各項目定義変換処理(strScreenParam, intIdx.税抜原単価2)

        '【変換】 仕入先3
        strScreenParam = Split(mXml画面定義.Xml仕入先3, ",")
        Call sub各項目定義変換処理(strScreenParam, intIdx.仕入先3)
        '【変換】 仕入先名3
        strScreenParam = Split(mXml画面定義.Xml仕入先名3, ",")
        Call sub各項目定義変換処理(strScreenParam, intIdx.仕入先名3)
        '【変換】 仕入単品CD3
        strScreenParam = Split(mXml画面定義.Xml仕入単品CD3, ",")
        Call sub各項目定義変換処理(strScreenParam, intIdx.仕入単品CD3)
        '【変換】 税込売単価3
        strScreenParam = Split(mXml画面定義.Xml税込売単価3, ",")
        Call sub各項目定義変換処理(strScreenParam, intIdx.税込売単価3)
        '【変換】 税抜売単価3
        strScreenParam = Split(mXml画面定義.Xml税抜売単価3, ",")
        Call sub各項目定義変換処理(strScreenParam, intIdx.税抜売単価3)
        '【変換】 税込原単価3
        strScreenParam = Split(mXml画面定義.Xml税込原単価3, ",")
        Call sub各項目定義変換処理(strScreenParam, intIdx.税込原単価3)
        '【変換】 税抜原単価3
        strScreenParam = Split(mXml画面定義.Xml税抜原単価3, ",")
        Call sub各項目定義変換処理(strScreenParam, intIdx.税抜原単価3)
        '【変換】 商品名発注
        strScreenParam = Split(mXml画面定義.Xml商品名発注, ",")
        ' Item name and department name are each kept as separate slots for the order, set product
        ' and other contexts, and each slot is converted from its own property.
        Call sub各項目定義変換処理(strScreenParam, intIdx.商品名発注)
        '【変換】 部門名発注
        strScreenParam = Split(mXml画面定義.Xml部門名発注, ",")
        Call sub各項目定義変換処理(strScreenParam, intIdx.部門名発注)

        '【変換】 発注区分
        strScreenParam = Split(mXml画面定義.Xml発注区分, ",")
        Call sub各項目定義変換処理(strScreenParam, intIdx.発注区分)
        '【変換】 発注点
        strScreenParam = Split(mXml画面定義.Xml発注点, ",")
        Call sub各項目定義変換処理(strScreenParam, intIdx.発注点)
        '【変換】発注単位数
        strScreenParam = Split(mXml画面定義.Xml発注単位数, ",")
        Call sub各項目定義変換処理(strScreenParam, intIdx.発注単位数)
        '【変換】適正在庫
        strScreenParam = Split(mXml画面定義.Xml適正在庫, ",")
        Call sub各項目定義変換処理(strScreenParam, intIdx.適正在庫)
        '【変換】 発注停止日
        strScreenParam = Split(mXml画面定義.Xml発注停止日, ",")
        Call sub各項目定義変換処理(strScreenParam, intIdx.発注停止日)
        '【変換】 前回発注日
        strScreenParam = Split(mXml画面定義.Xml前回発注日, ",")
        Call sub各項目定義変換処理(strScreenParam, intIdx.前回発注日)
        '【変換】 商品名：セット物
        strScreenParam = Split(mXml画面定義.Xml商品名セット物, ",")
        Call sub各項目定義変換処理(strScreenParam, intIdx.商品名セット物)
        '【変換】 部門名：セット物
        strScreenParam = Split(mXml画面定義.Xml部門名セット物, ",")
        Call sub各項目定義変換処理(strScreenParam, intIdx.部門名セット物)
        '【変換】 数量計
        strScreenParam = Split(mXml画面定義.Xml数量計, ",")
        Call sub各項目定義変換処理(strScreenParam, intIdx.数量計)
        '【変換】 原価計
        strScreenParam = Split(mXml画面定義.Xml原価計, ",")
        Call sub各項目定義変換処理(strScreenParam, intIdx.原価計)
        '【変換】 売価計
        strScreenParam = Split(mXml画面定義.Xml売価計, ",")
        Call sub各項目定義変換処理(strScreenParam, intIdx.売価計)
        '【変換】 商品名：その他
        strScreenParam = Split(mXml画面定義.Xml商品名その他, ",")
        Call sub各項目定義変換処理(strScreenParam, intIdx.商品名その他)
        '【変換】 部門名：その他
        strScreenParam = Split(mXml画面定義.Xml部門名その他, ",")
        Call sub各項目定義変換処理(strScreenParam, intIdx.部門名その他)
        '【変換】 品番
        strScreenParam = Split(mXml画面定義.Xml品番, ",")
        Call sub各項目定義変換処理(strScreenParam, intIdx.品番)
        '【変換】 カラー
        strScreenParam = Split(mXml画面定義.Xmlカラー, ",")
        Call sub各項目定義変換処理(strScreenParam, intIdx.カラー)
        '【変換】 サイズ
        strScreenParam = Split(mXml画面定義.Xmlサイズ, ",")
        Call sub各項目定義変換処理(strScreenParam, intIdx.サイズ)
        '【変換】 色番号
        strScreenParam = Split(mXml画面定義.Xmlカラー番号, ",")
        ' The heading says 色番号, but the property and slot used are Xmlカラー番号 and intIdx.カラー番号.
        Call sub各項目定義変換処理(strScreenParam, intIdx.カラー番号)
        '【変換】 サイズ番号
        strScreenParam = Split(mXml画面定義.Xmlサイズ番号, ",")
        Call sub各項目定義変換処理(strScreenParam, intIdx.サイズ番号)
        '【変換】 季節番号
        strScreenParam = Split(mXml画面定義.Xml季節番号, ",")
        Call sub各項目定義変換処理(strScreenParam, intIdx.季節番号)
        '【変換】 原価
        strScreenParam = Split(mXml画面定義.Xml原価, ",")
        Call sub各項目定義変換処理(strScreenParam, intIdx.原価)
        '【変換】 プレス検品金額　2017/11/24 設定できる項目を追加
        strScreenParam = Split(mXml画面定義.Xmlプレス検品金額, ",")
        Call sub各項目定義変換処理(strScreenParam, intIdx.プレス検品金額)

        '2014/10/08 ADD START 値引対象 ---------------------------------------------------------->>>>
        '【変換】 値引対象1
        strScreenParam = Split(mXml画面定義.Xml値引対象1, ",")
        ' The two discount target entries are independent slots, each converted from its own
        ' property.
        Call sub各項目定義変換処理(strScreenParam, intIdx.値引対象1)
        '【変換】 値引対象2
        strScreenParam = Split(mXml画面定義.Xml値引対象2, ",")
        Call sub各項目定義変換処理(strScreenParam, intIdx.値引対象2)
        '2014/10/08 ADD END   -------------------------------------------------------------------<<<<

        '【変換】 ポイント倍数
        strScreenParam = Split(mXml画面定義.Xmlポイント倍数, ",")
        Call sub各項目定義変換処理(strScreenParam, intIdx.ポイント倍数)

        '2019/04/23 Add Start
        '企画コード1
        strScreenParam = Split(mXml画面定義.Xml企画コード1, ",")
        Call sub各項目定義変換処理(strScreenParam, intIdx.企画コード1)
        '企画コード2
        strScreenParam = Split(mXml画面定義.Xml企画コード2, ",")
        Call sub各項目定義変換処理(strScreenParam, intIdx.企画コード2)
        '企画コード3
        strScreenParam = Split(mXml画面定義.Xml企画コード3, ",")
        Call sub各項目定義変換処理(strScreenParam, intIdx.企画コード3)
        '企画コード4
        strScreenParam = Split(mXml画面定義.Xml企画コード4, ",")
        Call sub各項目定義変換処理(strScreenParam, intIdx.企画コード4)
        '企画コード5
        strScreenParam = Split(mXml画面定義.Xml企画コード5, ",")
        Call sub各項目定義変換処理(strScreenParam, intIdx.企画コード5)
        '企画コード6
        strScreenParam = Split(mXml画面定義.Xml企画コード6, ",")
        Call sub各項目定義変換処理(strScreenParam, intIdx.企画コード6)
        '2019/04/23 Add End

        '顧客販売単価1
        strScreenParam = Split(mXml画面定義.Xml顧客販売単価1, ",")
        ' The three customer selling price entries are converted unconditionally here. They are
        ' different slots from the twenty 顧客売価 entries handled further down.
        Call sub各項目定義変換処理(strScreenParam, intIdx.顧客販売単価1)
        '顧客販売単価2
        strScreenParam = Split(mXml画面定義.Xml顧客販売単価2, ",")
        Call sub各項目定義変換処理(strScreenParam, intIdx.顧客販売単価2)
        '顧客販売単価3
        strScreenParam = Split(mXml画面定義.Xml顧客販売単価3, ",")
        Call sub各項目定義変換処理(strScreenParam, intIdx.顧客販売単価3)

        '2019/03/26 Add Start
        '品番区分1
        strScreenParam = Split(mXml画面定義.Xml品番区分1, ",")
        Call sub各項目定義変換処理(strScreenParam, intIdx.品番区分1)
        '品番区分2
        strScreenParam = Split(mXml画面定義.Xml品番区分2, ",")
        Call sub各項目定義変換処理(strScreenParam, intIdx.品番区分2)
        '2019/03/26 Add End

        'OPEN1
        If mXml画面定義.XmlOPEN1 IsNot Nothing Then
            strScreenParam = Split(mXml画面定義.XmlOPEN1, ",")
            Call sub各項目定義変換処理(strScreenParam, intIdx.OPEN1)
        End If

        '最初仕入 2017/08/10
        If mXml画面定義.Xml最初仕入 IsNot Nothing Then
            strScreenParam = Split(mXml画面定義.Xml最初仕入, ",")
            Call sub各項目定義変換処理(strScreenParam, intIdx.最初仕入)
        End If

        '最終仕入 2017/08/10
        If mXml画面定義.Xml最終仕入 IsNot Nothing Then
            strScreenParam = Split(mXml画面定義.Xml最終仕入, ",")
            Call sub各項目定義変換処理(strScreenParam, intIdx.最終仕入)
        End If

        '緊急登録 2017/08/15
        If mXml画面定義.Xml緊急登録 IsNot Nothing Then
            strScreenParam = Split(mXml画面定義.Xml緊急登録, ",")
            Call sub各項目定義変換処理(strScreenParam, intIdx.緊急登録)
        End If

        '在庫数 2018/11/08
        If mXml画面定義.Xml在庫数 IsNot Nothing Then
            strScreenParam = Split(mXml画面定義.Xml在庫数, ",")
            Call sub各項目定義変換処理(strScreenParam, intIdx.在庫数)
        End If

        '決済日付 2020/01/15
        If mXml画面定義.Xml決済日付 IsNot Nothing Then
            strScreenParam = Split(mXml画面定義.Xml決済日付, ",")
            Call sub各項目定義変換処理(strScreenParam, intIdx.決済日付)
        End If

        '顧客売価表示項目
        mintSSTab顧客売価 = 0

        '顧客売価1
        If mXml画面定義.Xml顧客売価1 IsNot Nothing Then
            ' The twenty customer price slots, 顧客売価1 to 10 and 1S to 10S, are converted here and
            ' totalled after the last one. The counter was reset to 0 just above, so repeated
            ' loads do not accumulate.
            strScreenParam = Split(mXml画面定義.Xml顧客売価1, ",")
            Call sub各項目定義変換処理(strScreenParam, intIdx.顧客売価1)
        End If
        '顧客売価2
        If mXml画面定義.Xml顧客売価2 IsNot Nothing Then
            strScreenParam = Split(mXml画面定義.Xml顧客売価2, ",")
            Call sub各項目定義変換処理(strScreenParam, intIdx.顧客売価2)
        End If
        '顧客売価3
        If mXml画面定義.Xml顧客売価3 IsNot Nothing Then
            strScreenParam = Split(mXml画面定義.Xml顧客売価3, ",")
            Call sub各項目定義変換処理(strScreenParam, intIdx.顧客売価3)
        End If
        '顧客売価4
        If mXml画面定義.Xml顧客売価4 IsNot Nothing Then
            strScreenParam = Split(mXml画面定義.Xml顧客売価4, ",")
            Call sub各項目定義変換処理(strScreenParam, intIdx.顧客売価4)
        End If
        '顧客売価5
        If mXml画面定義.Xml顧客売価5 IsNot Nothing Then
            strScreenParam = Split(mXml画面定義.Xml顧客売価5, ",")
            Call sub各項目定義変換処理(strScreenParam, intIdx.顧客売価5)
        End If
        '顧客売価6
        If mXml画面定義.Xml顧客売価6 IsNot Nothing Then
            strScreenParam = Split(mXml画面定義.Xml顧客売価6, ",")
            Call sub各項目定義変換処理(strScreenParam, intIdx.顧客売価6)
        End If
        '顧客売価7
        If mXml画面定義.Xml顧客売価7 IsNot Nothing Then
            strScreenParam = Split(mXml画面定義.Xml顧客売価7, ",")
            Call sub各項目定義変換処理(strScreenParam, intIdx.顧客売価7)
        End If
        '顧客売価8
        If mXml画面定義.Xml顧客売価8 IsNot Nothing Then
            strScreenParam = Split(mXml画面定義.Xml顧客売価8, ",")
            Call sub各項目定義変換処理(strScreenParam, intIdx.顧客売価8)
        End If
        '顧客売価9
        If mXml画面定義.Xml顧客売価9 IsNot Nothing Then
            strScreenParam = Split(mXml画面定義.Xml顧客売価9, ",")
            Call sub各項目定義変換処理(strScreenParam, intIdx.顧客売価9)
        End If
        '顧客売価10
        If mXml画面定義.Xml顧客売価10 IsNot Nothing Then
            strScreenParam = Split(mXml画面定義.Xml顧客売価10, ",")
            Call sub各項目定義変換処理(strScreenParam, intIdx.顧客売価10)
        End If

        '顧客売価1S
        If mXml画面定義.Xml顧客売価1S IsNot Nothing Then
            ' The S variants follow the same guarded pattern and fall in the same intIdx range
            ' that the loop below sums.
            strScreenParam = Split(mXml画面定義.Xml顧客売価1S, ",")
            Call sub各項目定義変換処理(strScreenParam, intIdx.顧客売価1S)
        End If
        '顧客売価2S
        If mXml画面定義.Xml顧客売価2S IsNot Nothing Then
            strScreenParam = Split(mXml画面定義.Xml顧客売価2S, ",")
            Call sub各項目定義変換処理(strScreenParam, intIdx.顧客売価2S)
        End If
        '顧客売価3S
        If mXml画面定義.Xml顧客売価3S IsNot Nothing Then
            strScreenParam = Split(mXml画面定義.Xml顧客売価3S, ",")
            Call sub各項目定義変換処理(strScreenParam, intIdx.顧客売価3S)
        End If
        '顧客売価4S
        If mXml画面定義.Xml顧客売価4S IsNot Nothing Then
            strScreenParam = Split(mXml画面定義.Xml顧客売価4S, ",")
            Call sub各項目定義変換処理(strScreenParam, intIdx.顧客売価4S)
        End If
        '顧客売価5S
        If mXml画面定義.Xml顧客売価5S IsNot Nothing Then
            strScreenParam = Split(mXml画面定義.Xml顧客売価5S, ",")
            Call sub各項目定義変換処理(strScreenParam, intIdx.顧客売価5S)
        End If
        '顧客売価6S
        If mXml画面定義.Xml顧客売価6S IsNot Nothing Then
            strScreenParam = Split(mXml画面定義.Xml顧客売価6S, ",")
            Call sub各項目定義変換処理(strScreenParam, intIdx.顧客売価6S)
        End If
        '顧客売価7S
        If mXml画面定義.Xml顧客売価7S IsNot Nothing Then
            strScreenParam = Split(mXml画面定義.Xml顧客売価7S, ",")
            Call sub各項目定義変換処理(strScreenParam, intIdx.顧客売価7S)
        End If
        '顧客売価8S
        If mXml画面定義.Xml顧客売価8S IsNot Nothing Then
            strScreenParam = Split(mXml画面定義.Xml顧客売価8S, ",")
            Call sub各項目定義変換処理(strScreenParam, intIdx.顧客売価8S)
        End If
        '顧客売価9S
        If mXml画面定義.Xml顧客売価9S IsNot Nothing Then
            strScreenParam = Split(mXml画面定義.Xml顧客売価9S, ",")
            Call sub各項目定義変換処理(strScreenParam, intIdx.顧客売価9S)
        End If
        '顧客売価10S
        If mXml画面定義.Xml顧客売価10S IsNot Nothing Then
            strScreenParam = Split(mXml画面定義.Xml顧客売価10S, ",")
            Call sub各項目定義変換処理(strScreenParam, intIdx.顧客売価10S)
        End If


        ' Adds mintLevel for every slot whose intIdx value lies between 顧客売価1 and 顧客売価10S
        ' inclusive. This relies on those members being contiguous in the enum, so any member
        ' placed between them is counted too. For example, if only 顧客売価1 and 顧客売価2S have mintLevel
        ' 1 and the rest have 0, the total is 2. Slots skipped above because their element was
        ' absent still add whatever mintLevel they already held.
        For intIndex = intIdx.顧客売価1 To intIdx.顧客売価10S
            mintSSTab顧客売価 = mintSSTab顧客売価 + mudt項目Data(intIndex).mintLevel
        Next

        '発売日     2019/02/05 Add
        If mXml画面定義.Xml発売日 IsNot Nothing Then
            ' Converted after the customer price total is taken, so the values set here for 発売日
            ' and 締切日 do not enter mintSSTab顧客売価.
            strScreenParam = Split(mXml画面定義.Xml発売日, ",")
            Call sub各項目定義変換処理(strScreenParam, intIdx.発売日)
        End If

        '締切日      2019/02/05 Add
        If mXml画面定義.Xml締切日 IsNot Nothing Then
            strScreenParam = Split(mXml画面定義.Xml締切日, ",")
            Call sub各項目定義変換処理(strScreenParam, intIdx.締切日)
        End If


        '画像　追加
        If mXml画面定義.Xml画像 IsNot Nothing Then
            ' The XML property is named Xml画像, but it fills the intIdx.画像パス slot.
            strScreenParam = Split(mXml画面定義.Xml画像, ",")
            Call sub各項目定義変換処理(strScreenParam, intIdx.画像パス)
        End If

        'メモ　追加
        If mXml画面定義.Xmlメモ IsNot Nothing Then
            ' Like the other guarded items, a definition without a memo element leaves the
            ' intIdx.メモ slot as it was.
            strScreenParam = Split(mXml画面定義.Xmlメモ, ",")
            Call sub各項目定義変換処理(strScreenParam, intIdx.メモ)
        End If

        '2017/11/10 設定できる項目を追加
        '【変換】 売上値引
        '2018/01/05 項目を追加
        If mXml画面定義.Xml売上値引 IsNot Nothing Then
            ' Sales discount is guarded like the items above, so definitions without this element
            ' still load.
            strScreenParam = Split(mXml画面定義.Xml売上値引, ",")
            Call sub各項目定義変換処理(strScreenParam, intIdx.売上値引)
        End If
        'V4.0.0.0-40
        '【変換】 最小発注
        If mXml画面定義.Xml最小発注 IsNot Nothing Then
            ' Minimum and maximum order quantities are checked separately, so either one can be
            ' present without the other.
            strScreenParam = Split(mXml画面定義.Xml最小発注, ",")
            Call sub各項目定義変換処理(strScreenParam, intIdx.最小発注)
        End If
        '【変換】 最大発注
        If mXml画面定義.Xml最大発注 IsNot Nothing Then
            strScreenParam = Split(mXml画面定義.Xml最大発注, ",")
            Call sub各項目定義変換処理(strScreenParam, intIdx.最大発注)
        End If

    End Sub


#End Region

End Class
