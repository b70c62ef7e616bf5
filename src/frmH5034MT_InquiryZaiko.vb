''' <summary>
''' Lists the stock count per store for the product currently held in gobjSyohn. On Shown it turns
''' on KeyPreview, sets up the header title and the F1 "return" key, and takes the product code from
''' the first entry of gobjSyohn.mudtSYOHN. It then clears gobjSyohn, sets the company and code
''' again, fetches every stock row into a DataTable, sorts it by TENPO and binds it to dgvZaiko. F1
''' to F12 are mapped to 1 to 12 for CntFP, and number 1 closes the form. Any exception is caught
''' and discarded silently.
''' </summary>
Public Class frmH5034MT_InquiryZaiko
    Private Sub frmH5034MT_InquiryZaiko_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Try
            ' キーイベントをフォームで処理するために必要
            Me.KeyPreview = True

            ' 初期処理
            CntHP.mcntHP_Init()
            CntFP.mcntFP_Init()

            ' ヘッダー初期処理
            CntHP.mcntHP_NAME(HpAction.SCREEN_TITLE) = "在庫照会"
            CntHP.mcntHP_Disp()
            ' ファンクションパネル初期処理
            CntFP.mcntFPintF_FUNC(0) = True ' 機能有効
            CntFP.mcntFPintF_FUNC(1) = True ' 機能有効
            CntFP.mcntFPstrL_NAME(1) = "F1" ' L_NAME
            CntFP.mcntFPstrB_NAME(1) = "戻る" ' B_NAME
            CntFP.mcntFPcolBColor(1) = System.Drawing.Color.LightCoral ' BackColor
            CntFP.mcntFPcolFColor(1) = System.Drawing.Color.Black ' ForeColor
            ' Func1の表示をDisableにする場合して下さい
            CntFP.cntsubFP_Disp(FpAction.FKEY)
            lbl在庫数.Visible = True
            ' 在庫テーブル用データテーブル
            Dim dt As New DataTable
            Dim lng商品CD As Long

            ' The code is read here, before sub商品_Clear_All runs, and written back into mlngCd
            ' after the clear so the stock lookup still targets this product.
            lng商品CD = gobjSyohn.mudtSYOHN(0).mlngCD

            With gobjSyohn
                .sub商品_Clear_All() ' 変数情報クリア
                .mintKaisya = gintIni会社
                .mlngCd = lng商品CD
                ' When the fetch returns False, the grid gets no data source and has no columns.
                ' The Columns.Item(0) access below then throws, and the Catch swallows it, so the
                ' header setup is skipped.
                If .Fnc在庫取得_ALL(dt) = True Then
                    ' ソート
                    Call modH5034MT_Main.gsubSortDataTable("TENPO", dt)
                    dgvZaiko.DataSource = dt
                End If

            End With
            ' These headers assume the fetched table has store code, store name and stock count as
            ' its first three columns, in that order.
            dgvZaiko.Columns.Item(0).HeaderText = "店舗コード"
            dgvZaiko.Columns.Item(1).HeaderText = "店舗名"
            dgvZaiko.Columns.Item(2).HeaderText = "在庫数"
            dgvZaiko.Columns.Item(0).Width = 100
            dgvZaiko.Columns.Item(1).Width = 190
            dgvZaiko.Columns.Item(2).Width = 200

        Catch ex As Exception
        End Try
    End Sub

    Private Sub frmH5034MT_InquiryZaiko_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try
            ' KeysをInteger型にキャストした値でF1～F12に該当するか調べる
            If e.KeyCode >= Keys.F1 And e.KeyCode <= Keys.F12 Then
                ' As in the other forms, subtracting 111 from the key code turns F1 (112) into 1
                ' and F12 (123) into 12.
                Call CntFP.cntFkey_Down_Chk(e.KeyCode - 111)
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub CntFP_cntFkey_Down(ByVal e As Integer) Handles CntFP.cntFkey_Down
        Try

            Select Case e
                Case 1 ' Func1
                    ' 戻る
                    Me.Close()
                Case 3
                    Return
                Case 12 ' Func12
            End Select

        Catch ex As Exception
        End Try
    End Sub

    Private Sub frmH5034MT_InquiryZaiko_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' 閉じるボタンを使用不可とする
        Me.ControlBox = False
        ' 対象画面のタイトルを非表示とする
        Me.Text = " "
        ' サイズ変更グリップを非表示とする
        Me.SizeGripStyle = SizeGripStyle.Hide
        ' 画面の端をドラッグすることによる変更を不可とする
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
    End Sub
End Class
