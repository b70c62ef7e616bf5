Partial Class mFrmH5034MT
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.CntFP = New cntFkeyPanel.cntFkeyPanel()
        Me.CntHP = New cntHaedPanel.cntHeadPanel()
        Me.lbl処理区分 = New System.Windows.Forms.Label()
        Me.Tab商品 = New System.Windows.Forms.TabControl()
        Me.tabメイン = New System.Windows.Forms.TabPage()
        Me.lbl売上値引 = New System.Windows.Forms.Label()
        Me.lbl季節名 = New System.Windows.Forms.Label()
        Me.lblサイズ名 = New System.Windows.Forms.Label()
        Me.lblカラー名 = New System.Windows.Forms.Label()
        Me.lbl季節番号 = New System.Windows.Forms.Label()
        Me.lblサイズ番号 = New System.Windows.Forms.Label()
        Me.lblカラー番号 = New System.Windows.Forms.Label()
        Me.lblサイズ = New System.Windows.Forms.Label()
        Me.lblカラー = New System.Windows.Forms.Label()
        Me.lbl品番 = New System.Windows.Forms.Label()
        Me.lbl緊急登録ｺﾒﾝﾄ = New System.Windows.Forms.Label()
        Me.lbl緊急登録 = New System.Windows.Forms.Label()
        Me.lblOpen1 = New System.Windows.Forms.Label()
        Me.lbl規格 = New System.Windows.Forms.Label()
        Me.lbl担当者名 = New System.Windows.Forms.Label()
        Me.lbl担当者 = New System.Windows.Forms.Label()
        Me.lbl特売価格 = New System.Windows.Forms.Label()
        Me.lblセット物区分コメント = New System.Windows.Forms.Label()
        Me.lbl委託区分コメント = New System.Windows.Forms.Label()
        Me.lbl税区分仕入コメント = New System.Windows.Forms.Label()
        Me.lbl税区分売上コメント = New System.Windows.Forms.Label()
        Me.lblミックスマッチ名 = New System.Windows.Forms.Label()
        Me.lbl部門名 = New System.Windows.Forms.Label()
        Me.lblクラス名 = New System.Windows.Forms.Label()
        Me.lbl税抜原単価 = New System.Windows.Forms.Label()
        Me.lbl税込原単価 = New System.Windows.Forms.Label()
        Me.lbl税抜売単価 = New System.Windows.Forms.Label()
        Me.lbl税込売単価 = New System.Windows.Forms.Label()
        Me.lbl仕入単品CD = New System.Windows.Forms.Label()
        Me.lbl仕入先名 = New System.Windows.Forms.Label()
        Me.lbl仕入先 = New System.Windows.Forms.Label()
        Me.lbl移動平均原価 = New System.Windows.Forms.Label()
        Me.lbl棚番号 = New System.Windows.Forms.Label()
        Me.lblミックスマッチ = New System.Windows.Forms.Label()
        Me.lblセット物区分 = New System.Windows.Forms.Label()
        Me.lbl委託区分 = New System.Windows.Forms.Label()
        Me.lbl税区分仕入 = New System.Windows.Forms.Label()
        Me.lbl顧客販売単価３ = New System.Windows.Forms.Label()
        Me.lbl顧客販売単価２ = New System.Windows.Forms.Label()
        Me.lbl顧客販売単価１ = New System.Windows.Forms.Label()
        Me.lblポイント倍数 = New System.Windows.Forms.Label()
        Me.lbl値引対象２ = New System.Windows.Forms.Label()
        Me.lbl値引対象１ = New System.Windows.Forms.Label()
        Me.lbl部門名その他 = New System.Windows.Forms.Label()
        Me.lbl商品名その他 = New System.Windows.Forms.Label()
        Me.Tab顧客売価 = New System.Windows.Forms.TabPage()
        Me.lbl顧客売価10 = New System.Windows.Forms.Label()
        Me.lbl顧客売価9 = New System.Windows.Forms.Label()
        Me.lbl顧客売価8 = New System.Windows.Forms.Label()
        Me.lbl顧客売価7 = New System.Windows.Forms.Label()
        Me.lbl顧客売価6 = New System.Windows.Forms.Label()
        Me.lbl顧客売価5 = New System.Windows.Forms.Label()
        Me.lbl顧客売価4 = New System.Windows.Forms.Label()
        Me.lbl顧客売価3 = New System.Windows.Forms.Label()
        Me.lbl顧客売価2 = New System.Windows.Forms.Label()
        Me.lbl顧客売価1 = New System.Windows.Forms.Label()
        Me.lblTAXOn = New System.Windows.Forms.Label()
        Me.lblTaxOFF = New System.Windows.Forms.Label()
        Me.Mrsセット物一覧 = New GrapeCity.Win.MultiRow.GcMultiRow()
        Me.Template11 = New H5034MT.Template1()
        Me.FrmKey = New System.Windows.Forms.GroupBox()
        Me.PicImage = New System.Windows.Forms.PictureBox()
        Me.chkUseLabel = New System.Windows.Forms.CheckBox()
        Me.lbl在庫数 = New System.Windows.Forms.Label()
        Me.lblCopyTenpo = New System.Windows.Forms.Label()
        Me.lbl削除日 = New System.Windows.Forms.Label()
        Me.lbl最終買上日 = New System.Windows.Forms.Label()
        Me.lbl登録日 = New System.Windows.Forms.Label()
        Me.lbl商品コメント = New System.Windows.Forms.Label()
        Me.lbl商品 = New System.Windows.Forms.Label()
        Me.lbl店舗名 = New System.Windows.Forms.Label()
        Me.lbl店舗 = New System.Windows.Forms.Label()
        Me.txt売上値引 = New NnsTextBox.NnsTextBox()
        Me.txt季節番号 = New NnsTextBox.NnsTextBox()
        Me.txtサイズ番号 = New NnsTextBox.NnsTextBox()
        Me.txtカラー番号 = New NnsTextBox.NnsTextBox()
        Me.txtサイズ = New NnsTextBox.NnsTextBox()
        Me.txtカラー = New NnsTextBox.NnsTextBox()
        Me.txt品番 = New NnsTextBox.NnsTextBox()
        Me.txtメーカー名 = New NnsTextBox.NnsTextBox()
        Me.txt緊急登録 = New NnsTextBox.NnsTextBox()
        Me.txtOpen1 = New NnsTextBox.NnsTextBox()
        Me.txtレポート = New NnsTextBox.NnsTextBox()
        Me.txt規格 = New NnsTextBox.NnsTextBox()
        Me.txt担当者 = New NnsTextBox.NnsTextBox()
        Me.txt税抜特原価 = New NnsTextBox.NnsTextBox()
        Me.txt税込特原価 = New NnsTextBox.NnsTextBox()
        Me.txt税抜特売価 = New NnsTextBox.NnsTextBox()
        Me.txt税込特売価 = New NnsTextBox.NnsTextBox()
        Me.txt税抜原単価3 = New NnsTextBox.NnsTextBox()
        Me.txt税抜原単価2 = New NnsTextBox.NnsTextBox()
        Me.txt税込原単価3 = New NnsTextBox.NnsTextBox()
        Me.txt税込原単価2 = New NnsTextBox.NnsTextBox()
        Me.txt税抜売単価3 = New NnsTextBox.NnsTextBox()
        Me.txt税抜売単価2 = New NnsTextBox.NnsTextBox()
        Me.txt税込売単価3 = New NnsTextBox.NnsTextBox()
        Me.txt税込売単価2 = New NnsTextBox.NnsTextBox()
        Me.txt仕入単品CD3 = New NnsTextBox.NnsTextBox()
        Me.txt仕入単品CD2 = New NnsTextBox.NnsTextBox()
        Me.txt仕入先名3 = New NnsTextBox.NnsTextBox()
        Me.txt仕入先3 = New NnsTextBox.NnsTextBox()
        Me.txt仕入先名2 = New NnsTextBox.NnsTextBox()
        Me.txt仕入先2 = New NnsTextBox.NnsTextBox()
        Me.txt税抜原単価1 = New NnsTextBox.NnsTextBox()
        Me.txt税込原単価1 = New NnsTextBox.NnsTextBox()
        Me.txt税抜売単価1 = New NnsTextBox.NnsTextBox()
        Me.txt税込売単価1 = New NnsTextBox.NnsTextBox()
        Me.txt仕入単品CD1 = New NnsTextBox.NnsTextBox()
        Me.txt仕入先名1 = New NnsTextBox.NnsTextBox()
        Me.txt仕入先1 = New NnsTextBox.NnsTextBox()
        Me.txt棚番号 = New NnsTextBox.NnsTextBox()
        Me.txtミックスマッチ = New NnsTextBox.NnsTextBox()
        Me.txtセット物区分 = New NnsTextBox.NnsTextBox()
        Me.txt委託区分 = New NnsTextBox.NnsTextBox()
        Me.txt税区分仕入 = New NnsTextBox.NnsTextBox()
        Me.txt税区分売上 = New NnsTextBox.NnsTextBox()
        Me.txt移動平均原価 = New NnsTextBox.NnsTextBox()
        Me.txt定価 = New NnsTextBox.NnsTextBox()
        Me.txtメーカー = New NnsTextBox.NnsTextBox()
        Me.txt部門 = New NnsTextBox.NnsTextBox()
        Me.txtクラス = New NnsTextBox.NnsTextBox()
        Me.txtカナ = New NnsTextBox.NnsTextBox()
        Me.txt商品名 = New NnsTextBox.NnsTextBox()
        Me.txtサブ商品 = New NnsTextBox.NnsTextBox()
        Me.txt顧客販売単価2 = New NnsTextBox.NnsTextBox()
        Me.txt顧客販売単価1 = New NnsTextBox.NnsTextBox()
        Me.txtポイント倍数 = New NnsTextBox.NnsTextBox()
        Me.txt値引対象２ = New NnsTextBox.NnsTextBox()
        Me.txt値引対象１ = New NnsTextBox.NnsTextBox()
        Me.txt顧客売価3S = New NnsTextBox.NnsTextBox()
        Me.txt顧客売価4S = New NnsTextBox.NnsTextBox()
        Me.txt顧客売価5S = New NnsTextBox.NnsTextBox()
        Me.txt顧客売価6S = New NnsTextBox.NnsTextBox()
        Me.txt顧客売価7S = New NnsTextBox.NnsTextBox()
        Me.txt顧客売価8S = New NnsTextBox.NnsTextBox()
        Me.txt顧客売価9S = New NnsTextBox.NnsTextBox()
        Me.txt顧客売価10S = New NnsTextBox.NnsTextBox()
        Me.txt顧客売価2S = New NnsTextBox.NnsTextBox()
        Me.txt顧客売価1S = New NnsTextBox.NnsTextBox()
        Me.txt顧客売価3 = New NnsTextBox.NnsTextBox()
        Me.txt顧客売価4 = New NnsTextBox.NnsTextBox()
        Me.txt顧客売価5 = New NnsTextBox.NnsTextBox()
        Me.txt顧客売価6 = New NnsTextBox.NnsTextBox()
        Me.txt顧客売価7 = New NnsTextBox.NnsTextBox()
        Me.txt顧客売価8 = New NnsTextBox.NnsTextBox()
        Me.txt顧客売価9 = New NnsTextBox.NnsTextBox()
        Me.txt顧客売価10 = New NnsTextBox.NnsTextBox()
        Me.txt顧客売価2 = New NnsTextBox.NnsTextBox()
        Me.txt顧客売価1 = New NnsTextBox.NnsTextBox()
        Me.txt在庫数 = New NnsTextBox.NnsTextBox()
        Me.txt削除日 = New NnsTextBox.NnsTextBox()
        Me.txt最終買上日 = New NnsTextBox.NnsTextBox()
        Me.txt登録日 = New NnsTextBox.NnsTextBox()
        Me.txt商品 = New NnsTextBox.NnsTextBox()
        Me.txt店舗 = New NnsTextBox.NnsTextBox()
        Me.lbl税区分売上 = New System.Windows.Forms.Label()
        Me.lbl定価 = New System.Windows.Forms.Label()
        Me.lblメーカー = New System.Windows.Forms.Label()
        Me.lbl部門 = New System.Windows.Forms.Label()
        Me.lblクラス = New System.Windows.Forms.Label()
        Me.lblカナ = New System.Windows.Forms.Label()
        Me.lbl商品名 = New System.Windows.Forms.Label()
        Me.lblサブ商品CD = New System.Windows.Forms.Label()
        Me.lblレポート = New System.Windows.Forms.Label()
        Me.lblRecipt = New System.Windows.Forms.Label()
        Me.tab発注 = New System.Windows.Forms.TabPage()
        Me.txt最大発注 = New NnsTextBox.NnsTextBox()
        Me.lbl最大発注 = New System.Windows.Forms.Label()
        Me.txt最小発注 = New NnsTextBox.NnsTextBox()
        Me.lbl最小発注 = New System.Windows.Forms.Label()
        Me.txt部門名発注 = New NnsTextBox.NnsTextBox()
        Me.txt商品名発注 = New NnsTextBox.NnsTextBox()
        Me.txt前回発注日 = New NnsTextBox.NnsTextBox()
        Me.lbl発注区分コメント = New System.Windows.Forms.Label()
        Me.txt発注停止日 = New NnsTextBox.NnsTextBox()
        Me.txt適正在庫 = New NnsTextBox.NnsTextBox()
        Me.txt発注単位数 = New NnsTextBox.NnsTextBox()
        Me.txt発注点 = New NnsTextBox.NnsTextBox()
        Me.txt発注区分 = New NnsTextBox.NnsTextBox()
        Me.lbl前回発注日 = New System.Windows.Forms.Label()
        Me.lbl発注停止日 = New System.Windows.Forms.Label()
        Me.lbl適正在庫 = New System.Windows.Forms.Label()
        Me.lbl発注単位数 = New System.Windows.Forms.Label()
        Me.lbl発注点 = New System.Windows.Forms.Label()
        Me.lbl発注区分 = New System.Windows.Forms.Label()
        Me.lbl部門名発注 = New System.Windows.Forms.Label()
        Me.lbl商品名発注 = New System.Windows.Forms.Label()
        Me.tabセット物 = New System.Windows.Forms.TabPage()
        Me.lblMemo1 = New System.Windows.Forms.Label()
        Me.txt数量計 = New NnsTextBox.NnsTextBox()
        Me.lbl売価差 = New System.Windows.Forms.Label()
        Me.lbl原価差 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txt売価計 = New NnsTextBox.NnsTextBox()
        Me.txt原価計 = New NnsTextBox.NnsTextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lbl商品売価 = New System.Windows.Forms.Label()
        Me.lbl商品原価 = New System.Windows.Forms.Label()
        Me.txt部門名セット物 = New NnsTextBox.NnsTextBox()
        Me.txt商品名セット物 = New NnsTextBox.NnsTextBox()
        Me.lbl部門名セット物 = New System.Windows.Forms.Label()
        Me.lbl商品名セット物 = New System.Windows.Forms.Label()
        Me.tabその他 = New System.Windows.Forms.TabPage()
        Me.txtメモ = New NnsTextBox.NnsTextBox()
        Me.lblメモ = New System.Windows.Forms.Label()
        Me.lbl単位名 = New System.Windows.Forms.Label()
        Me.lbl企画コード名6 = New System.Windows.Forms.Label()
        Me.lbl企画コード名5 = New System.Windows.Forms.Label()
        Me.lbl企画コード名4 = New System.Windows.Forms.Label()
        Me.lbl企画コード名3 = New System.Windows.Forms.Label()
        Me.lbl企画コード名2 = New System.Windows.Forms.Label()
        Me.lbl企画コード名1 = New System.Windows.Forms.Label()
        Me.lbl酒級名 = New System.Windows.Forms.Label()
        Me.txt単位 = New NnsTextBox.NnsTextBox()
        Me.txt入り数 = New NnsTextBox.NnsTextBox()
        Me.txt容量 = New NnsTextBox.NnsTextBox()
        Me.txt度数 = New NnsTextBox.NnsTextBox()
        Me.txt酒級 = New NnsTextBox.NnsTextBox()
        Me.lbl単位 = New System.Windows.Forms.Label()
        Me.lbl入り数 = New System.Windows.Forms.Label()
        Me.lbl容量 = New System.Windows.Forms.Label()
        Me.lbl度数 = New System.Windows.Forms.Label()
        Me.lbl酒級 = New System.Windows.Forms.Label()
        Me.txt締切日 = New NnsTextBox.NnsTextBox()
        Me.lbl締切日 = New System.Windows.Forms.Label()
        Me.txt発売日 = New NnsTextBox.NnsTextBox()
        Me.lbl発売日 = New System.Windows.Forms.Label()
        Me.txt決済日付 = New NnsTextBox.NnsTextBox()
        Me.lbl決済日付 = New System.Windows.Forms.Label()
        Me.lbl値引対象１コメント = New System.Windows.Forms.Label()
        Me.txt最終仕入 = New NnsTextBox.NnsTextBox()
        Me.lbl最終仕入 = New System.Windows.Forms.Label()
        Me.txt最初仕入 = New NnsTextBox.NnsTextBox()
        Me.lbl最初仕入 = New System.Windows.Forms.Label()
        Me.txt原価 = New NnsTextBox.NnsTextBox()
        Me.lbl原価 = New System.Windows.Forms.Label()
        Me.lbl品番区分名２ = New System.Windows.Forms.Label()
        Me.lbl品番区分名1 = New System.Windows.Forms.Label()
        Me.txt品番区分2 = New NnsTextBox.NnsTextBox()
        Me.txt品番区分1 = New NnsTextBox.NnsTextBox()
        Me.txt企画コード6 = New NnsTextBox.NnsTextBox()
        Me.txt企画コード5 = New NnsTextBox.NnsTextBox()
        Me.txt企画コード4 = New NnsTextBox.NnsTextBox()
        Me.txt企画コード3 = New NnsTextBox.NnsTextBox()
        Me.txt企画コード2 = New NnsTextBox.NnsTextBox()
        Me.txt企画コード1 = New NnsTextBox.NnsTextBox()
        Me.lbl品番区分2 = New System.Windows.Forms.Label()
        Me.lbl品番区分1 = New System.Windows.Forms.Label()
        Me.lbl企画コード6 = New System.Windows.Forms.Label()
        Me.lbl企画コード5 = New System.Windows.Forms.Label()
        Me.lbl企画コード4 = New System.Windows.Forms.Label()
        Me.lbl企画コード3 = New System.Windows.Forms.Label()
        Me.lbl企画コード2 = New System.Windows.Forms.Label()
        Me.lbl企画コード1 = New System.Windows.Forms.Label()
        Me.txtプレス検品金額 = New NnsTextBox.NnsTextBox()
        Me.lblプレス検品金額 = New System.Windows.Forms.Label()
        Me.txt部門名その他 = New NnsTextBox.NnsTextBox()
        Me.txt商品名その他 = New NnsTextBox.NnsTextBox()
        Me.lbl値引対象２コメント = New System.Windows.Forms.Label()
        Me.txt顧客販売単価3 = New NnsTextBox.NnsTextBox()
        Me.FrmKey.SuspendLayout()
        Me.Tab商品.SuspendLayout()
        Me.tabメイン.SuspendLayout()
        Me.tab発注.SuspendLayout()
        Me.tabセット物.SuspendLayout()
        Me.tabその他.SuspendLayout()
        Me.Tab顧客売価.SuspendLayout()
        Me.SuspendLayout()
        '
        'CntFP
        '
        Me.CntFP.Location = New System.Drawing.Point(0, 628)
        Me.CntFP.Name = "CntFP"
        Me.CntFP.Size = New System.Drawing.Size(1020, 100)
        '
        'CntHP
        '
        Me.CntHP.Location = New System.Drawing.Point(0, 0)
        Me.CntHP.Name = "CntHP"
        Me.CntHP.Size = New System.Drawing.Size(1020, 80)
        '
        'lbl処理区分
        '
        Me.lbl処理区分.Location = New System.Drawing.Point(600, 20)
        Me.lbl処理区分.Name = "lbl処理区分"
        Me.lbl処理区分.Size = New System.Drawing.Size(190, 20)
        Me.lbl処理区分.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Tab商品
        '
        Me.Tab商品.Controls.Add(Me.tabメイン)
        Me.Tab商品.Controls.Add(Me.tab発注)
        Me.Tab商品.Controls.Add(Me.tabセット物)
        Me.Tab商品.Controls.Add(Me.tabその他)
        Me.Tab商品.Controls.Add(Me.Tab顧客売価)
        Me.Tab商品.Location = New System.Drawing.Point(4, 140)
        Me.Tab商品.Name = "Tab商品"
        Me.Tab商品.Size = New System.Drawing.Size(1012, 484)
        Me.Tab商品.ItemSize = New System.Drawing.Size(250, 22)
        Me.Tab商品.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.Tab商品.TabIndex = 1
        '
        'tabメイン
        '
        Me.tabメイン.Name = "tabメイン"
        Me.tabメイン.Text = "メイン"
        '
        'lbl売上値引
        '
        Me.lbl売上値引.Name = "lbl売上値引"
        Me.lbl売上値引.AutoSize = True
        '
        'lbl季節名
        '
        Me.lbl季節名.Name = "lbl季節名"
        Me.lbl季節名.Size = New System.Drawing.Size(236, 20)
        Me.lbl季節名.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        '
        'lblサイズ名
        '
        Me.lblサイズ名.Name = "lblサイズ名"
        Me.lblサイズ名.Size = New System.Drawing.Size(236, 20)
        Me.lblサイズ名.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        '
        'lblカラー名
        '
        Me.lblカラー名.Name = "lblカラー名"
        Me.lblカラー名.Size = New System.Drawing.Size(236, 20)
        Me.lblカラー名.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        '
        'lbl季節番号
        '
        Me.lbl季節番号.Name = "lbl季節番号"
        Me.lbl季節番号.AutoSize = True
        '
        'lblサイズ番号
        '
        Me.lblサイズ番号.Name = "lblサイズ番号"
        Me.lblサイズ番号.AutoSize = True
        '
        'lblカラー番号
        '
        Me.lblカラー番号.Name = "lblカラー番号"
        Me.lblカラー番号.AutoSize = True
        '
        'lblサイズ
        '
        Me.lblサイズ.Name = "lblサイズ"
        Me.lblサイズ.AutoSize = True
        '
        'lblカラー
        '
        Me.lblカラー.Name = "lblカラー"
        Me.lblカラー.AutoSize = True
        '
        'lbl品番
        '
        Me.lbl品番.Name = "lbl品番"
        Me.lbl品番.AutoSize = True
        '
        'lbl緊急登録ｺﾒﾝﾄ
        '
        Me.lbl緊急登録ｺﾒﾝﾄ.Name = "lbl緊急登録ｺﾒﾝﾄ"
        Me.lbl緊急登録ｺﾒﾝﾄ.Size = New System.Drawing.Size(240, 20)
        Me.lbl緊急登録ｺﾒﾝﾄ.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl緊急登録ｺﾒﾝﾄ.Text = "0=通常 1=緊急登録"
        '
        'lbl緊急登録
        '
        Me.lbl緊急登録.Name = "lbl緊急登録"
        Me.lbl緊急登録.AutoSize = True
        '
        'lblOpen1
        '
        Me.lblOpen1.Name = "lblOpen1"
        Me.lblOpen1.AutoSize = True
        '
        'lbl規格
        '
        Me.lbl規格.Name = "lbl規格"
        Me.lbl規格.AutoSize = True
        '
        'lbl担当者名
        '
        Me.lbl担当者名.Name = "lbl担当者名"
        Me.lbl担当者名.Size = New System.Drawing.Size(220, 20)
        Me.lbl担当者名.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        '
        'lbl担当者
        '
        Me.lbl担当者.Name = "lbl担当者"
        Me.lbl担当者.AutoSize = True
        '
        'lbl特売価格
        '
        Me.lbl特売価格.Name = "lbl特売価格"
        Me.lbl特売価格.AutoSize = True
        '
        'lblセット物区分コメント
        '
        Me.lblセット物区分コメント.Name = "lblセット物区分コメント"
        Me.lblセット物区分コメント.Size = New System.Drawing.Size(240, 20)
        Me.lblセット物区分コメント.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblセット物区分コメント.Text = "0=単品 1=セット物"
        '
        'lbl委託区分コメント
        '
        Me.lbl委託区分コメント.Name = "lbl委託区分コメント"
        Me.lbl委託区分コメント.Size = New System.Drawing.Size(240, 20)
        Me.lbl委託区分コメント.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl委託区分コメント.Text = "0=買取 1=委託"
        '
        'lbl税区分仕入コメント
        '
        Me.lbl税区分仕入コメント.Name = "lbl税区分仕入コメント"
        Me.lbl税区分仕入コメント.Size = New System.Drawing.Size(240, 20)
        Me.lbl税区分仕入コメント.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl税区分仕入コメント.Text = "0=外税 1=内税 2=非課税"
        '
        'lbl税区分売上コメント
        '
        Me.lbl税区分売上コメント.Name = "lbl税区分売上コメント"
        Me.lbl税区分売上コメント.Size = New System.Drawing.Size(240, 20)
        Me.lbl税区分売上コメント.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl税区分売上コメント.Text = "0=外税 1=内税 2=非課税"
        '
        'lblミックスマッチ名
        '
        Me.lblミックスマッチ名.Name = "lblミックスマッチ名"
        Me.lblミックスマッチ名.Size = New System.Drawing.Size(220, 20)
        Me.lblミックスマッチ名.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        '
        'lbl部門名
        '
        Me.lbl部門名.Name = "lbl部門名"
        Me.lbl部門名.Size = New System.Drawing.Size(236, 20)
        Me.lbl部門名.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        '
        'lblクラス名
        '
        Me.lblクラス名.Name = "lblクラス名"
        Me.lblクラス名.Size = New System.Drawing.Size(236, 20)
        Me.lblクラス名.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        '
        'lbl税抜原単価
        '
        Me.lbl税抜原単価.Name = "lbl税抜原単価"
        Me.lbl税抜原単価.AutoSize = True
        '
        'lbl税込原単価
        '
        Me.lbl税込原単価.Name = "lbl税込原単価"
        Me.lbl税込原単価.AutoSize = True
        '
        'lbl税抜売単価
        '
        Me.lbl税抜売単価.Name = "lbl税抜売単価"
        Me.lbl税抜売単価.AutoSize = True
        '
        'lbl税込売単価
        '
        Me.lbl税込売単価.Name = "lbl税込売単価"
        Me.lbl税込売単価.AutoSize = True
        '
        'lbl仕入単品CD
        '
        Me.lbl仕入単品CD.Name = "lbl仕入単品CD"
        Me.lbl仕入単品CD.AutoSize = True
        '
        'lbl仕入先名
        '
        Me.lbl仕入先名.Name = "lbl仕入先名"
        Me.lbl仕入先名.AutoSize = True
        '
        'lbl仕入先
        '
        Me.lbl仕入先.Name = "lbl仕入先"
        Me.lbl仕入先.AutoSize = True
        '
        'lbl移動平均原価
        '
        Me.lbl移動平均原価.Name = "lbl移動平均原価"
        Me.lbl移動平均原価.AutoSize = True
        '
        'lbl棚番号
        '
        Me.lbl棚番号.Name = "lbl棚番号"
        Me.lbl棚番号.AutoSize = True
        '
        'lblミックスマッチ
        '
        Me.lblミックスマッチ.Name = "lblミックスマッチ"
        Me.lblミックスマッチ.AutoSize = True
        '
        'lblセット物区分
        '
        Me.lblセット物区分.Name = "lblセット物区分"
        Me.lblセット物区分.AutoSize = True
        '
        'lbl委託区分
        '
        Me.lbl委託区分.Name = "lbl委託区分"
        Me.lbl委託区分.AutoSize = True
        '
        'lbl税区分仕入
        '
        Me.lbl税区分仕入.Name = "lbl税区分仕入"
        Me.lbl税区分仕入.AutoSize = True
        '
        'lbl顧客販売単価３
        '
        Me.lbl顧客販売単価３.Name = "lbl顧客販売単価３"
        Me.lbl顧客販売単価３.AutoSize = True
        '
        'lbl顧客販売単価２
        '
        Me.lbl顧客販売単価２.Name = "lbl顧客販売単価２"
        Me.lbl顧客販売単価２.AutoSize = True
        '
        'lbl顧客販売単価１
        '
        Me.lbl顧客販売単価１.Name = "lbl顧客販売単価１"
        Me.lbl顧客販売単価１.AutoSize = True
        '
        'lblポイント倍数
        '
        Me.lblポイント倍数.Name = "lblポイント倍数"
        Me.lblポイント倍数.AutoSize = True
        '
        'lbl値引対象２
        '
        Me.lbl値引対象２.Name = "lbl値引対象２"
        Me.lbl値引対象２.AutoSize = True
        '
        'lbl値引対象１
        '
        Me.lbl値引対象１.Name = "lbl値引対象１"
        Me.lbl値引対象１.AutoSize = True
        '
        'lbl部門名その他
        '
        Me.lbl部門名その他.Name = "lbl部門名その他"
        Me.lbl部門名その他.AutoSize = True
        '
        'lbl商品名その他
        '
        Me.lbl商品名その他.Name = "lbl商品名その他"
        Me.lbl商品名その他.AutoSize = True
        '
        'Tab顧客売価
        '
        Me.Tab顧客売価.Name = "Tab顧客売価"
        Me.Tab顧客売価.Text = "顧客売価"
        '
        'lbl顧客売価10
        '
        Me.lbl顧客売価10.Name = "lbl顧客売価10"
        Me.lbl顧客売価10.AutoSize = True
        '
        'lbl顧客売価9
        '
        Me.lbl顧客売価9.Name = "lbl顧客売価9"
        Me.lbl顧客売価9.AutoSize = True
        '
        'lbl顧客売価8
        '
        Me.lbl顧客売価8.Name = "lbl顧客売価8"
        Me.lbl顧客売価8.AutoSize = True
        '
        'lbl顧客売価7
        '
        Me.lbl顧客売価7.Name = "lbl顧客売価7"
        Me.lbl顧客売価7.AutoSize = True
        '
        'lbl顧客売価6
        '
        Me.lbl顧客売価6.Name = "lbl顧客売価6"
        Me.lbl顧客売価6.AutoSize = True
        '
        'lbl顧客売価5
        '
        Me.lbl顧客売価5.Name = "lbl顧客売価5"
        Me.lbl顧客売価5.AutoSize = True
        '
        'lbl顧客売価4
        '
        Me.lbl顧客売価4.Name = "lbl顧客売価4"
        Me.lbl顧客売価4.AutoSize = True
        '
        'lbl顧客売価3
        '
        Me.lbl顧客売価3.Name = "lbl顧客売価3"
        Me.lbl顧客売価3.AutoSize = True
        '
        'lbl顧客売価2
        '
        Me.lbl顧客売価2.Name = "lbl顧客売価2"
        Me.lbl顧客売価2.AutoSize = True
        '
        'lbl顧客売価1
        '
        Me.lbl顧客売価1.Name = "lbl顧客売価1"
        Me.lbl顧客売価1.AutoSize = True
        '
        'lblTAXOn
        '
        Me.lblTAXOn.Location = New System.Drawing.Point(0, 0)
        Me.lblTAXOn.Name = "lblTAXOn"
        Me.lblTAXOn.Size = New System.Drawing.Size(100, 20)
        Me.lblTAXOn.Text = "税込"
        Me.lblTAXOn.Visible = False
        '
        'lblTaxOFF
        '
        Me.lblTaxOFF.Location = New System.Drawing.Point(0, 0)
        Me.lblTaxOFF.Name = "lblTaxOFF"
        Me.lblTaxOFF.Size = New System.Drawing.Size(100, 20)
        Me.lblTaxOFF.Text = "税抜"
        Me.lblTaxOFF.Visible = False
        '
        'Mrsセット物一覧
        '
        Me.Mrsセット物一覧.Location = New System.Drawing.Point(10, 40)
        Me.Mrsセット物一覧.Name = "Mrsセット物一覧"
        Me.Mrsセット物一覧.Size = New System.Drawing.Size(803, 270)
        Me.Mrsセット物一覧.Template = Me.Template11
        '
        'FrmKey
        '
        Me.FrmKey.Location = New System.Drawing.Point(4, 82)
        Me.FrmKey.Name = "FrmKey"
        Me.FrmKey.Size = New System.Drawing.Size(1012, 56)
        Me.FrmKey.TabIndex = 0
        '
        'PicImage
        '
        Me.PicImage.Location = New System.Drawing.Point(0, 0)
        Me.PicImage.Name = "PicImage"
        Me.PicImage.Size = New System.Drawing.Size(190, 120)
        Me.PicImage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PicImage.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PicImage.TabStop = False
        '
        'chkUseLabel
        '
        Me.chkUseLabel.Location = New System.Drawing.Point(800, 420)
        Me.chkUseLabel.Name = "chkUseLabel"
        Me.chkUseLabel.Size = New System.Drawing.Size(120, 20)
        Me.chkUseLabel.Text = "ラベル使用"
        '
        'lbl在庫数
        '
        Me.lbl在庫数.Name = "lbl在庫数"
        Me.lbl在庫数.AutoSize = True
        '
        'lblCopyTenpo
        '
        Me.lblCopyTenpo.Location = New System.Drawing.Point(800, 24)
        Me.lblCopyTenpo.Name = "lblCopyTenpo"
        Me.lblCopyTenpo.Size = New System.Drawing.Size(200, 20)
        '
        'lbl削除日
        '
        Me.lbl削除日.Name = "lbl削除日"
        Me.lbl削除日.AutoSize = True
        '
        'lbl最終買上日
        '
        Me.lbl最終買上日.Name = "lbl最終買上日"
        Me.lbl最終買上日.AutoSize = True
        '
        'lbl登録日
        '
        Me.lbl登録日.Name = "lbl登録日"
        Me.lbl登録日.AutoSize = True
        '
        'lbl商品コメント
        '
        Me.lbl商品コメント.Location = New System.Drawing.Point(800, 278)
        Me.lbl商品コメント.Name = "lbl商品コメント"
        Me.lbl商品コメント.Size = New System.Drawing.Size(190, 20)
        '
        'lbl商品
        '
        Me.lbl商品.Name = "lbl商品"
        Me.lbl商品.AutoSize = True
        '
        'lbl店舗名
        '
        Me.lbl店舗名.Name = "lbl店舗名"
        Me.lbl店舗名.Size = New System.Drawing.Size(200, 20)
        Me.lbl店舗名.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        '
        'lbl店舗
        '
        Me.lbl店舗.Name = "lbl店舗"
        Me.lbl店舗.AutoSize = True
        '
        'txt売上値引
        '
        Me.txt売上値引.Name = "txt売上値引"
        Me.txt売上値引.Size = New System.Drawing.Size(90, 20)
        '
        'txt季節番号
        '
        Me.txt季節番号.Name = "txt季節番号"
        Me.txt季節番号.Size = New System.Drawing.Size(56, 20)
        '
        'txtサイズ番号
        '
        Me.txtサイズ番号.Name = "txtサイズ番号"
        Me.txtサイズ番号.Size = New System.Drawing.Size(56, 20)
        '
        'txtカラー番号
        '
        Me.txtカラー番号.Name = "txtカラー番号"
        Me.txtカラー番号.Size = New System.Drawing.Size(56, 20)
        '
        'txtサイズ
        '
        Me.txtサイズ.Name = "txtサイズ"
        Me.txtサイズ.Size = New System.Drawing.Size(200, 20)
        '
        'txtカラー
        '
        Me.txtカラー.Name = "txtカラー"
        Me.txtカラー.Size = New System.Drawing.Size(200, 20)
        '
        'txt品番
        '
        Me.txt品番.Name = "txt品番"
        Me.txt品番.Size = New System.Drawing.Size(130, 20)
        '
        'txtメーカー名
        '
        Me.txtメーカー名.Name = "txtメーカー名"
        Me.txtメーカー名.Size = New System.Drawing.Size(236, 20)
        '
        'txt緊急登録
        '
        Me.txt緊急登録.Name = "txt緊急登録"
        Me.txt緊急登録.Size = New System.Drawing.Size(36, 20)
        '
        'txtOpen1
        '
        Me.txtOpen1.Name = "txtOpen1"
        Me.txtOpen1.Size = New System.Drawing.Size(300, 20)
        '
        'txtレポート
        '
        Me.txtレポート.Name = "txtレポート"
        Me.txtレポート.Size = New System.Drawing.Size(56, 20)
        '
        'txt規格
        '
        Me.txt規格.Name = "txt規格"
        Me.txt規格.Size = New System.Drawing.Size(300, 20)
        '
        'txt担当者
        '
        Me.txt担当者.Name = "txt担当者"
        Me.txt担当者.Size = New System.Drawing.Size(56, 20)
        '
        'txt税抜特原価
        '
        Me.txt税抜特原価.Name = "txt税抜特原価"
        Me.txt税抜特原価.Size = New System.Drawing.Size(100, 20)
        '
        'txt税込特原価
        '
        Me.txt税込特原価.Name = "txt税込特原価"
        Me.txt税込特原価.Size = New System.Drawing.Size(100, 20)
        '
        'txt税抜特売価
        '
        Me.txt税抜特売価.Name = "txt税抜特売価"
        Me.txt税抜特売価.Size = New System.Drawing.Size(90, 20)
        '
        'txt税込特売価
        '
        Me.txt税込特売価.Name = "txt税込特売価"
        Me.txt税込特売価.Size = New System.Drawing.Size(90, 20)
        '
        'txt税抜原単価3
        '
        Me.txt税抜原単価3.Name = "txt税抜原単価3"
        Me.txt税抜原単価3.Size = New System.Drawing.Size(100, 20)
        '
        'txt税抜原単価2
        '
        Me.txt税抜原単価2.Name = "txt税抜原単価2"
        Me.txt税抜原単価2.Size = New System.Drawing.Size(100, 20)
        '
        'txt税込原単価3
        '
        Me.txt税込原単価3.Name = "txt税込原単価3"
        Me.txt税込原単価3.Size = New System.Drawing.Size(100, 20)
        '
        'txt税込原単価2
        '
        Me.txt税込原単価2.Name = "txt税込原単価2"
        Me.txt税込原単価2.Size = New System.Drawing.Size(100, 20)
        '
        'txt税抜売単価3
        '
        Me.txt税抜売単価3.Name = "txt税抜売単価3"
        Me.txt税抜売単価3.Size = New System.Drawing.Size(90, 20)
        '
        'txt税抜売単価2
        '
        Me.txt税抜売単価2.Name = "txt税抜売単価2"
        Me.txt税抜売単価2.Size = New System.Drawing.Size(90, 20)
        '
        'txt税込売単価3
        '
        Me.txt税込売単価3.Name = "txt税込売単価3"
        Me.txt税込売単価3.Size = New System.Drawing.Size(90, 20)
        '
        'txt税込売単価2
        '
        Me.txt税込売単価2.Name = "txt税込売単価2"
        Me.txt税込売単価2.Size = New System.Drawing.Size(90, 20)
        '
        'txt仕入単品CD3
        '
        Me.txt仕入単品CD3.Name = "txt仕入単品CD3"
        Me.txt仕入単品CD3.Size = New System.Drawing.Size(120, 20)
        '
        'txt仕入単品CD2
        '
        Me.txt仕入単品CD2.Name = "txt仕入単品CD2"
        Me.txt仕入単品CD2.Size = New System.Drawing.Size(120, 20)
        '
        'txt仕入先名3
        '
        Me.txt仕入先名3.Name = "txt仕入先名3"
        Me.txt仕入先名3.Size = New System.Drawing.Size(200, 20)
        '
        'txt仕入先3
        '
        Me.txt仕入先3.Name = "txt仕入先3"
        Me.txt仕入先3.Size = New System.Drawing.Size(60, 20)
        '
        'txt仕入先名2
        '
        Me.txt仕入先名2.Name = "txt仕入先名2"
        Me.txt仕入先名2.Size = New System.Drawing.Size(200, 20)
        '
        'txt仕入先2
        '
        Me.txt仕入先2.Name = "txt仕入先2"
        Me.txt仕入先2.Size = New System.Drawing.Size(60, 20)
        '
        'txt税抜原単価1
        '
        Me.txt税抜原単価1.Name = "txt税抜原単価1"
        Me.txt税抜原単価1.Size = New System.Drawing.Size(100, 20)
        '
        'txt税込原単価1
        '
        Me.txt税込原単価1.Name = "txt税込原単価1"
        Me.txt税込原単価1.Size = New System.Drawing.Size(100, 20)
        '
        'txt税抜売単価1
        '
        Me.txt税抜売単価1.Name = "txt税抜売単価1"
        Me.txt税抜売単価1.Size = New System.Drawing.Size(90, 20)
        '
        'txt税込売単価1
        '
        Me.txt税込売単価1.Name = "txt税込売単価1"
        Me.txt税込売単価1.Size = New System.Drawing.Size(90, 20)
        '
        'txt仕入単品CD1
        '
        Me.txt仕入単品CD1.Name = "txt仕入単品CD1"
        Me.txt仕入単品CD1.Size = New System.Drawing.Size(120, 20)
        '
        'txt仕入先名1
        '
        Me.txt仕入先名1.Name = "txt仕入先名1"
        Me.txt仕入先名1.Size = New System.Drawing.Size(200, 20)
        '
        'txt仕入先1
        '
        Me.txt仕入先1.Name = "txt仕入先1"
        Me.txt仕入先1.Size = New System.Drawing.Size(60, 20)
        '
        'txt棚番号
        '
        Me.txt棚番号.Name = "txt棚番号"
        Me.txt棚番号.Size = New System.Drawing.Size(90, 20)
        '
        'txtミックスマッチ
        '
        Me.txtミックスマッチ.Name = "txtミックスマッチ"
        Me.txtミックスマッチ.Size = New System.Drawing.Size(56, 20)
        '
        'txtセット物区分
        '
        Me.txtセット物区分.Name = "txtセット物区分"
        Me.txtセット物区分.Size = New System.Drawing.Size(36, 20)
        '
        'txt委託区分
        '
        Me.txt委託区分.Name = "txt委託区分"
        Me.txt委託区分.Size = New System.Drawing.Size(36, 20)
        '
        'txt税区分仕入
        '
        Me.txt税区分仕入.Name = "txt税区分仕入"
        Me.txt税区分仕入.Size = New System.Drawing.Size(36, 20)
        '
        'txt税区分売上
        '
        Me.txt税区分売上.Name = "txt税区分売上"
        Me.txt税区分売上.Size = New System.Drawing.Size(36, 20)
        '
        'txt移動平均原価
        '
        Me.txt移動平均原価.Name = "txt移動平均原価"
        Me.txt移動平均原価.Size = New System.Drawing.Size(90, 20)
        '
        'txt定価
        '
        Me.txt定価.Name = "txt定価"
        Me.txt定価.Size = New System.Drawing.Size(90, 20)
        '
        'txtメーカー
        '
        Me.txtメーカー.Name = "txtメーカー"
        Me.txtメーカー.Size = New System.Drawing.Size(56, 20)
        '
        'txt部門
        '
        Me.txt部門.Name = "txt部門"
        Me.txt部門.Size = New System.Drawing.Size(56, 20)
        '
        'txtクラス
        '
        Me.txtクラス.Name = "txtクラス"
        Me.txtクラス.Size = New System.Drawing.Size(56, 20)
        '
        'txtカナ
        '
        Me.txtカナ.Name = "txtカナ"
        Me.txtカナ.Size = New System.Drawing.Size(300, 20)
        '
        'txt商品名
        '
        Me.txt商品名.Name = "txt商品名"
        Me.txt商品名.Size = New System.Drawing.Size(300, 20)
        '
        'txtサブ商品
        '
        Me.txtサブ商品.Name = "txtサブ商品"
        Me.txtサブ商品.Size = New System.Drawing.Size(130, 20)
        '
        'txt顧客販売単価2
        '
        Me.txt顧客販売単価2.Name = "txt顧客販売単価2"
        Me.txt顧客販売単価2.Size = New System.Drawing.Size(100, 20)
        '
        'txt顧客販売単価1
        '
        Me.txt顧客販売単価1.Name = "txt顧客販売単価1"
        Me.txt顧客販売単価1.Size = New System.Drawing.Size(100, 20)
        '
        'txtポイント倍数
        '
        Me.txtポイント倍数.Name = "txtポイント倍数"
        Me.txtポイント倍数.Size = New System.Drawing.Size(40, 20)
        '
        'txt値引対象２
        '
        Me.txt値引対象２.Name = "txt値引対象２"
        Me.txt値引対象２.Size = New System.Drawing.Size(36, 20)
        '
        'txt値引対象１
        '
        Me.txt値引対象１.Name = "txt値引対象１"
        Me.txt値引対象１.Size = New System.Drawing.Size(36, 20)
        '
        'txt顧客売価3S
        '
        Me.txt顧客売価3S.Name = "txt顧客売価3S"
        Me.txt顧客売価3S.Size = New System.Drawing.Size(100, 20)
        '
        'txt顧客売価4S
        '
        Me.txt顧客売価4S.Name = "txt顧客売価4S"
        Me.txt顧客売価4S.Size = New System.Drawing.Size(100, 20)
        '
        'txt顧客売価5S
        '
        Me.txt顧客売価5S.Name = "txt顧客売価5S"
        Me.txt顧客売価5S.Size = New System.Drawing.Size(100, 20)
        '
        'txt顧客売価6S
        '
        Me.txt顧客売価6S.Name = "txt顧客売価6S"
        Me.txt顧客売価6S.Size = New System.Drawing.Size(100, 20)
        '
        'txt顧客売価7S
        '
        Me.txt顧客売価7S.Name = "txt顧客売価7S"
        Me.txt顧客売価7S.Size = New System.Drawing.Size(100, 20)
        '
        'txt顧客売価8S
        '
        Me.txt顧客売価8S.Name = "txt顧客売価8S"
        Me.txt顧客売価8S.Size = New System.Drawing.Size(100, 20)
        '
        'txt顧客売価9S
        '
        Me.txt顧客売価9S.Name = "txt顧客売価9S"
        Me.txt顧客売価9S.Size = New System.Drawing.Size(100, 20)
        '
        'txt顧客売価10S
        '
        Me.txt顧客売価10S.Name = "txt顧客売価10S"
        Me.txt顧客売価10S.Size = New System.Drawing.Size(100, 20)
        '
        'txt顧客売価2S
        '
        Me.txt顧客売価2S.Name = "txt顧客売価2S"
        Me.txt顧客売価2S.Size = New System.Drawing.Size(100, 20)
        '
        'txt顧客売価1S
        '
        Me.txt顧客売価1S.Name = "txt顧客売価1S"
        Me.txt顧客売価1S.Size = New System.Drawing.Size(100, 20)
        '
        'txt顧客売価3
        '
        Me.txt顧客売価3.Name = "txt顧客売価3"
        Me.txt顧客売価3.Size = New System.Drawing.Size(100, 20)
        '
        'txt顧客売価4
        '
        Me.txt顧客売価4.Name = "txt顧客売価4"
        Me.txt顧客売価4.Size = New System.Drawing.Size(100, 20)
        '
        'txt顧客売価5
        '
        Me.txt顧客売価5.Name = "txt顧客売価5"
        Me.txt顧客売価5.Size = New System.Drawing.Size(100, 20)
        '
        'txt顧客売価6
        '
        Me.txt顧客売価6.Name = "txt顧客売価6"
        Me.txt顧客売価6.Size = New System.Drawing.Size(100, 20)
        '
        'txt顧客売価7
        '
        Me.txt顧客売価7.Name = "txt顧客売価7"
        Me.txt顧客売価7.Size = New System.Drawing.Size(100, 20)
        '
        'txt顧客売価8
        '
        Me.txt顧客売価8.Name = "txt顧客売価8"
        Me.txt顧客売価8.Size = New System.Drawing.Size(100, 20)
        '
        'txt顧客売価9
        '
        Me.txt顧客売価9.Name = "txt顧客売価9"
        Me.txt顧客売価9.Size = New System.Drawing.Size(100, 20)
        '
        'txt顧客売価10
        '
        Me.txt顧客売価10.Name = "txt顧客売価10"
        Me.txt顧客売価10.Size = New System.Drawing.Size(100, 20)
        '
        'txt顧客売価2
        '
        Me.txt顧客売価2.Name = "txt顧客売価2"
        Me.txt顧客売価2.Size = New System.Drawing.Size(100, 20)
        '
        'txt顧客売価1
        '
        Me.txt顧客売価1.Name = "txt顧客売価1"
        Me.txt顧客売価1.Size = New System.Drawing.Size(100, 20)
        '
        'txt在庫数
        '
        Me.txt在庫数.Name = "txt在庫数"
        Me.txt在庫数.Size = New System.Drawing.Size(100, 20)
        '
        'txt削除日
        '
        Me.txt削除日.Name = "txt削除日"
        Me.txt削除日.Size = New System.Drawing.Size(90, 20)
        '
        'txt最終買上日
        '
        Me.txt最終買上日.Name = "txt最終買上日"
        Me.txt最終買上日.Size = New System.Drawing.Size(90, 20)
        '
        'txt登録日
        '
        Me.txt登録日.Name = "txt登録日"
        Me.txt登録日.Size = New System.Drawing.Size(90, 20)
        '
        'txt商品
        '
        Me.txt商品.Name = "txt商品"
        Me.txt商品.Size = New System.Drawing.Size(120, 20)
        Me.txt商品.TabIndex = 3
        '
        'txt店舗
        '
        Me.txt店舗.Name = "txt店舗"
        Me.txt店舗.Size = New System.Drawing.Size(60, 20)
        Me.txt店舗.NnsExitCheck = True
        Me.txt店舗.NnsMinValue = 1
        Me.txt店舗.NnsMaxValue = 99999
        '
        'lbl税区分売上
        '
        Me.lbl税区分売上.Name = "lbl税区分売上"
        Me.lbl税区分売上.AutoSize = True
        '
        'lbl定価
        '
        Me.lbl定価.Name = "lbl定価"
        Me.lbl定価.AutoSize = True
        '
        'lblメーカー
        '
        Me.lblメーカー.Name = "lblメーカー"
        Me.lblメーカー.AutoSize = True
        '
        'lbl部門
        '
        Me.lbl部門.Name = "lbl部門"
        Me.lbl部門.AutoSize = True
        '
        'lblクラス
        '
        Me.lblクラス.Name = "lblクラス"
        Me.lblクラス.AutoSize = True
        '
        'lblカナ
        '
        Me.lblカナ.Name = "lblカナ"
        Me.lblカナ.AutoSize = True
        '
        'lbl商品名
        '
        Me.lbl商品名.Name = "lbl商品名"
        Me.lbl商品名.AutoSize = True
        '
        'lblサブ商品CD
        '
        Me.lblサブ商品CD.Name = "lblサブ商品CD"
        Me.lblサブ商品CD.AutoSize = True
        '
        'lblレポート
        '
        Me.lblレポート.Name = "lblレポート"
        Me.lblレポート.AutoSize = True
        '
        'lblRecipt
        '
        Me.lblRecipt.Location = New System.Drawing.Point(0, 0)
        Me.lblRecipt.Name = "lblRecipt"
        Me.lblRecipt.Size = New System.Drawing.Size(80, 12)
        Me.lblRecipt.Text = "レシート名"
        Me.lblRecipt.Font = New System.Drawing.Font("MS UI Gothic", 7.0!)
        Me.lblRecipt.Visible = False
        '
        'tab発注
        '
        Me.tab発注.Name = "tab発注"
        Me.tab発注.Text = "発注"
        '
        'txt最大発注
        '
        Me.txt最大発注.Name = "txt最大発注"
        Me.txt最大発注.Size = New System.Drawing.Size(90, 20)
        '
        'lbl最大発注
        '
        Me.lbl最大発注.Name = "lbl最大発注"
        Me.lbl最大発注.AutoSize = True
        '
        'txt最小発注
        '
        Me.txt最小発注.Name = "txt最小発注"
        Me.txt最小発注.Size = New System.Drawing.Size(90, 20)
        '
        'lbl最小発注
        '
        Me.lbl最小発注.Name = "lbl最小発注"
        Me.lbl最小発注.AutoSize = True
        '
        'txt部門名発注
        '
        Me.txt部門名発注.Name = "txt部門名発注"
        Me.txt部門名発注.Size = New System.Drawing.Size(200, 20)
        '
        'txt商品名発注
        '
        Me.txt商品名発注.Name = "txt商品名発注"
        Me.txt商品名発注.Size = New System.Drawing.Size(300, 20)
        '
        'txt前回発注日
        '
        Me.txt前回発注日.Name = "txt前回発注日"
        Me.txt前回発注日.Size = New System.Drawing.Size(90, 20)
        '
        'lbl発注区分コメント
        '
        Me.lbl発注区分コメント.Name = "lbl発注区分コメント"
        Me.lbl発注区分コメント.Size = New System.Drawing.Size(300, 20)
        Me.lbl発注区分コメント.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl発注区分コメント.Text = "0=発注可 1=発注不可"
        '
        'txt発注停止日
        '
        Me.txt発注停止日.Name = "txt発注停止日"
        Me.txt発注停止日.Size = New System.Drawing.Size(90, 20)
        '
        'txt適正在庫
        '
        Me.txt適正在庫.Name = "txt適正在庫"
        Me.txt適正在庫.Size = New System.Drawing.Size(90, 20)
        '
        'txt発注単位数
        '
        Me.txt発注単位数.Name = "txt発注単位数"
        Me.txt発注単位数.Size = New System.Drawing.Size(90, 20)
        '
        'txt発注点
        '
        Me.txt発注点.Name = "txt発注点"
        Me.txt発注点.Size = New System.Drawing.Size(90, 20)
        '
        'txt発注区分
        '
        Me.txt発注区分.Name = "txt発注区分"
        Me.txt発注区分.Size = New System.Drawing.Size(36, 20)
        '
        'lbl前回発注日
        '
        Me.lbl前回発注日.Name = "lbl前回発注日"
        Me.lbl前回発注日.AutoSize = True
        '
        'lbl発注停止日
        '
        Me.lbl発注停止日.Name = "lbl発注停止日"
        Me.lbl発注停止日.AutoSize = True
        '
        'lbl適正在庫
        '
        Me.lbl適正在庫.Name = "lbl適正在庫"
        Me.lbl適正在庫.AutoSize = True
        '
        'lbl発注単位数
        '
        Me.lbl発注単位数.Name = "lbl発注単位数"
        Me.lbl発注単位数.AutoSize = True
        '
        'lbl発注点
        '
        Me.lbl発注点.Name = "lbl発注点"
        Me.lbl発注点.AutoSize = True
        '
        'lbl発注区分
        '
        Me.lbl発注区分.Name = "lbl発注区分"
        Me.lbl発注区分.AutoSize = True
        '
        'lbl部門名発注
        '
        Me.lbl部門名発注.Name = "lbl部門名発注"
        Me.lbl部門名発注.AutoSize = True
        '
        'lbl商品名発注
        '
        Me.lbl商品名発注.Name = "lbl商品名発注"
        Me.lbl商品名発注.AutoSize = True
        '
        'tabセット物
        '
        Me.tabセット物.Name = "tabセット物"
        Me.tabセット物.Text = "セット物"
        '
        'lblMemo1
        '
        Me.lblMemo1.Location = New System.Drawing.Point(10, 410)
        Me.lblMemo1.Name = "lblMemo1"
        Me.lblMemo1.Size = New System.Drawing.Size(760, 20)
        '
        'txt数量計
        '
        Me.txt数量計.Location = New System.Drawing.Point(490, 318)
        Me.txt数量計.Name = "txt数量計"
        Me.txt数量計.Size = New System.Drawing.Size(80, 20)
        '
        'lbl売価差
        '
        Me.lbl売価差.Location = New System.Drawing.Point(670, 370)
        Me.lbl売価差.Name = "lbl売価差"
        Me.lbl売価差.Size = New System.Drawing.Size(100, 20)
        Me.lbl売価差.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl売価差.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl原価差
        '
        Me.lbl原価差.Location = New System.Drawing.Point(570, 370)
        Me.lbl原価差.Name = "lbl原価差"
        Me.lbl原価差.Size = New System.Drawing.Size(100, 20)
        Me.lbl原価差.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl原価差.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(380, 346)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(95, 20)
        Me.Label2.Text = "商品単価"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(380, 372)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(95, 20)
        Me.Label3.Text = "差額"
        '
        'txt売価計
        '
        Me.txt売価計.Location = New System.Drawing.Point(670, 318)
        Me.txt売価計.Name = "txt売価計"
        Me.txt売価計.Size = New System.Drawing.Size(100, 20)
        '
        'txt原価計
        '
        Me.txt原価計.Location = New System.Drawing.Point(570, 318)
        Me.txt原価計.Name = "txt原価計"
        Me.txt原価計.Size = New System.Drawing.Size(100, 20)
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(380, 320)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(95, 20)
        Me.Label4.Text = "合計"
        '
        'lbl商品売価
        '
        Me.lbl商品売価.Location = New System.Drawing.Point(670, 344)
        Me.lbl商品売価.Name = "lbl商品売価"
        Me.lbl商品売価.Size = New System.Drawing.Size(100, 20)
        Me.lbl商品売価.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl商品売価.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl商品原価
        '
        Me.lbl商品原価.Location = New System.Drawing.Point(570, 344)
        Me.lbl商品原価.Name = "lbl商品原価"
        Me.lbl商品原価.Size = New System.Drawing.Size(100, 20)
        Me.lbl商品原価.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl商品原価.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt部門名セット物
        '
        Me.txt部門名セット物.Location = New System.Drawing.Point(510, 10)
        Me.txt部門名セット物.Name = "txt部門名セット物"
        Me.txt部門名セット物.Size = New System.Drawing.Size(200, 20)
        '
        'txt商品名セット物
        '
        Me.txt商品名セット物.Location = New System.Drawing.Point(100, 10)
        Me.txt商品名セット物.Name = "txt商品名セット物"
        Me.txt商品名セット物.Size = New System.Drawing.Size(300, 20)
        '
        'lbl部門名セット物
        '
        Me.lbl部門名セット物.Location = New System.Drawing.Point(420, 12)
        Me.lbl部門名セット物.Name = "lbl部門名セット物"
        Me.lbl部門名セット物.Size = New System.Drawing.Size(80, 20)
        '
        'lbl商品名セット物
        '
        Me.lbl商品名セット物.Location = New System.Drawing.Point(10, 12)
        Me.lbl商品名セット物.Name = "lbl商品名セット物"
        Me.lbl商品名セット物.Size = New System.Drawing.Size(80, 20)
        '
        'tabその他
        '
        Me.tabその他.Name = "tabその他"
        Me.tabその他.Text = "その他"
        '
        'txtメモ
        '
        Me.txtメモ.Name = "txtメモ"
        Me.txtメモ.Size = New System.Drawing.Size(200, 20)
        '
        'lblメモ
        '
        Me.lblメモ.Name = "lblメモ"
        Me.lblメモ.AutoSize = True
        '
        'lbl単位名
        '
        Me.lbl単位名.Name = "lbl単位名"
        Me.lbl単位名.Size = New System.Drawing.Size(180, 20)
        Me.lbl単位名.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        '
        'lbl企画コード名6
        '
        Me.lbl企画コード名6.Name = "lbl企画コード名6"
        Me.lbl企画コード名6.Size = New System.Drawing.Size(200, 20)
        Me.lbl企画コード名6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        '
        'lbl企画コード名5
        '
        Me.lbl企画コード名5.Name = "lbl企画コード名5"
        Me.lbl企画コード名5.Size = New System.Drawing.Size(200, 20)
        Me.lbl企画コード名5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        '
        'lbl企画コード名4
        '
        Me.lbl企画コード名4.Name = "lbl企画コード名4"
        Me.lbl企画コード名4.Size = New System.Drawing.Size(200, 20)
        Me.lbl企画コード名4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        '
        'lbl企画コード名3
        '
        Me.lbl企画コード名3.Name = "lbl企画コード名3"
        Me.lbl企画コード名3.Size = New System.Drawing.Size(200, 20)
        Me.lbl企画コード名3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        '
        'lbl企画コード名2
        '
        Me.lbl企画コード名2.Name = "lbl企画コード名2"
        Me.lbl企画コード名2.Size = New System.Drawing.Size(200, 20)
        Me.lbl企画コード名2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        '
        'lbl企画コード名1
        '
        Me.lbl企画コード名1.Name = "lbl企画コード名1"
        Me.lbl企画コード名1.Size = New System.Drawing.Size(200, 20)
        Me.lbl企画コード名1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        '
        'lbl酒級名
        '
        Me.lbl酒級名.Name = "lbl酒級名"
        Me.lbl酒級名.Size = New System.Drawing.Size(180, 20)
        Me.lbl酒級名.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        '
        'txt単位
        '
        Me.txt単位.Name = "txt単位"
        Me.txt単位.Size = New System.Drawing.Size(40, 20)
        '
        'txt入り数
        '
        Me.txt入り数.Name = "txt入り数"
        Me.txt入り数.Size = New System.Drawing.Size(90, 20)
        '
        'txt容量
        '
        Me.txt容量.Name = "txt容量"
        Me.txt容量.Size = New System.Drawing.Size(90, 20)
        '
        'txt度数
        '
        Me.txt度数.Name = "txt度数"
        Me.txt度数.Size = New System.Drawing.Size(90, 20)
        '
        'txt酒級
        '
        Me.txt酒級.Name = "txt酒級"
        Me.txt酒級.Size = New System.Drawing.Size(40, 20)
        '
        'lbl単位
        '
        Me.lbl単位.Name = "lbl単位"
        Me.lbl単位.AutoSize = True
        '
        'lbl入り数
        '
        Me.lbl入り数.Name = "lbl入り数"
        Me.lbl入り数.AutoSize = True
        '
        'lbl容量
        '
        Me.lbl容量.Name = "lbl容量"
        Me.lbl容量.AutoSize = True
        '
        'lbl度数
        '
        Me.lbl度数.Name = "lbl度数"
        Me.lbl度数.AutoSize = True
        '
        'lbl酒級
        '
        Me.lbl酒級.Name = "lbl酒級"
        Me.lbl酒級.AutoSize = True
        '
        'txt締切日
        '
        Me.txt締切日.Name = "txt締切日"
        Me.txt締切日.Size = New System.Drawing.Size(90, 20)
        '
        'lbl締切日
        '
        Me.lbl締切日.Name = "lbl締切日"
        Me.lbl締切日.AutoSize = True
        '
        'txt発売日
        '
        Me.txt発売日.Name = "txt発売日"
        Me.txt発売日.Size = New System.Drawing.Size(90, 20)
        '
        'lbl発売日
        '
        Me.lbl発売日.Name = "lbl発売日"
        Me.lbl発売日.AutoSize = True
        '
        'txt決済日付
        '
        Me.txt決済日付.Name = "txt決済日付"
        Me.txt決済日付.Size = New System.Drawing.Size(90, 20)
        '
        'lbl決済日付
        '
        Me.lbl決済日付.Name = "lbl決済日付"
        Me.lbl決済日付.AutoSize = True
        '
        'lbl値引対象１コメント
        '
        Me.lbl値引対象１コメント.Name = "lbl値引対象１コメント"
        Me.lbl値引対象１コメント.Size = New System.Drawing.Size(190, 20)
        Me.lbl値引対象１コメント.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        '
        'txt最終仕入
        '
        Me.txt最終仕入.Name = "txt最終仕入"
        Me.txt最終仕入.Size = New System.Drawing.Size(90, 20)
        '
        'lbl最終仕入
        '
        Me.lbl最終仕入.Name = "lbl最終仕入"
        Me.lbl最終仕入.AutoSize = True
        '
        'txt最初仕入
        '
        Me.txt最初仕入.Name = "txt最初仕入"
        Me.txt最初仕入.Size = New System.Drawing.Size(90, 20)
        '
        'lbl最初仕入
        '
        Me.lbl最初仕入.Name = "lbl最初仕入"
        Me.lbl最初仕入.AutoSize = True
        '
        'txt原価
        '
        Me.txt原価.Name = "txt原価"
        Me.txt原価.Size = New System.Drawing.Size(90, 20)
        '
        'lbl原価
        '
        Me.lbl原価.Name = "lbl原価"
        Me.lbl原価.AutoSize = True
        Me.lbl原価.Text = "原価"
        '
        'lbl品番区分名２
        '
        Me.lbl品番区分名２.Name = "lbl品番区分名２"
        Me.lbl品番区分名２.Size = New System.Drawing.Size(200, 20)
        Me.lbl品番区分名２.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        '
        'lbl品番区分名1
        '
        Me.lbl品番区分名1.Name = "lbl品番区分名1"
        Me.lbl品番区分名1.Size = New System.Drawing.Size(200, 20)
        Me.lbl品番区分名1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        '
        'txt品番区分2
        '
        Me.txt品番区分2.Name = "txt品番区分2"
        Me.txt品番区分2.Size = New System.Drawing.Size(40, 20)
        '
        'txt品番区分1
        '
        Me.txt品番区分1.Name = "txt品番区分1"
        Me.txt品番区分1.Size = New System.Drawing.Size(40, 20)
        '
        'txt企画コード6
        '
        Me.txt企画コード6.Name = "txt企画コード6"
        Me.txt企画コード6.Size = New System.Drawing.Size(40, 20)
        '
        'txt企画コード5
        '
        Me.txt企画コード5.Name = "txt企画コード5"
        Me.txt企画コード5.Size = New System.Drawing.Size(40, 20)
        '
        'txt企画コード4
        '
        Me.txt企画コード4.Name = "txt企画コード4"
        Me.txt企画コード4.Size = New System.Drawing.Size(40, 20)
        '
        'txt企画コード3
        '
        Me.txt企画コード3.Name = "txt企画コード3"
        Me.txt企画コード3.Size = New System.Drawing.Size(40, 20)
        '
        'txt企画コード2
        '
        Me.txt企画コード2.Name = "txt企画コード2"
        Me.txt企画コード2.Size = New System.Drawing.Size(40, 20)
        '
        'txt企画コード1
        '
        Me.txt企画コード1.Name = "txt企画コード1"
        Me.txt企画コード1.Size = New System.Drawing.Size(40, 20)
        '
        'lbl品番区分2
        '
        Me.lbl品番区分2.Name = "lbl品番区分2"
        Me.lbl品番区分2.AutoSize = True
        '
        'lbl品番区分1
        '
        Me.lbl品番区分1.Name = "lbl品番区分1"
        Me.lbl品番区分1.AutoSize = True
        '
        'lbl企画コード6
        '
        Me.lbl企画コード6.Name = "lbl企画コード6"
        Me.lbl企画コード6.AutoSize = True
        '
        'lbl企画コード5
        '
        Me.lbl企画コード5.Name = "lbl企画コード5"
        Me.lbl企画コード5.AutoSize = True
        '
        'lbl企画コード4
        '
        Me.lbl企画コード4.Name = "lbl企画コード4"
        Me.lbl企画コード4.AutoSize = True
        '
        'lbl企画コード3
        '
        Me.lbl企画コード3.Name = "lbl企画コード3"
        Me.lbl企画コード3.AutoSize = True
        '
        'lbl企画コード2
        '
        Me.lbl企画コード2.Name = "lbl企画コード2"
        Me.lbl企画コード2.AutoSize = True
        '
        'lbl企画コード1
        '
        Me.lbl企画コード1.Name = "lbl企画コード1"
        Me.lbl企画コード1.AutoSize = True
        '
        'txtプレス検品金額
        '
        Me.txtプレス検品金額.Name = "txtプレス検品金額"
        Me.txtプレス検品金額.Size = New System.Drawing.Size(90, 20)
        '
        'lblプレス検品金額
        '
        Me.lblプレス検品金額.Name = "lblプレス検品金額"
        Me.lblプレス検品金額.AutoSize = True
        '
        'txt部門名その他
        '
        Me.txt部門名その他.Name = "txt部門名その他"
        Me.txt部門名その他.Size = New System.Drawing.Size(220, 20)
        '
        'txt商品名その他
        '
        Me.txt商品名その他.Name = "txt商品名その他"
        Me.txt商品名その他.Size = New System.Drawing.Size(220, 20)
        '
        'lbl値引対象２コメント
        '
        Me.lbl値引対象２コメント.Name = "lbl値引対象２コメント"
        Me.lbl値引対象２コメント.Size = New System.Drawing.Size(190, 20)
        Me.lbl値引対象２コメント.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        '
        'txt顧客販売単価3
        '
        Me.txt顧客販売単価3.Name = "txt顧客販売単価3"
        Me.txt顧客販売単価3.Size = New System.Drawing.Size(100, 20)
        '
        'FrmKey
        '
        Me.FrmKey.Controls.Add(Me.lbl処理区分)
        Me.FrmKey.Controls.Add(Me.lblCopyTenpo)
        Me.FrmKey.Controls.Add(Me.lbl商品)
        Me.FrmKey.Controls.Add(Me.lbl店舗名)
        Me.FrmKey.Controls.Add(Me.lbl店舗)
        Me.FrmKey.Controls.Add(Me.txt商品)
        Me.FrmKey.Controls.Add(Me.txt店舗)
        '
        'tabメイン
        '
        Me.tabメイン.Controls.Add(Me.lbl季節名)
        Me.tabメイン.Controls.Add(Me.lblサイズ名)
        Me.tabメイン.Controls.Add(Me.lblカラー名)
        Me.tabメイン.Controls.Add(Me.lbl季節番号)
        Me.tabメイン.Controls.Add(Me.lblサイズ番号)
        Me.tabメイン.Controls.Add(Me.lblカラー番号)
        Me.tabメイン.Controls.Add(Me.lblサイズ)
        Me.tabメイン.Controls.Add(Me.lblカラー)
        Me.tabメイン.Controls.Add(Me.lbl品番)
        Me.tabメイン.Controls.Add(Me.lbl緊急登録ｺﾒﾝﾄ)
        Me.tabメイン.Controls.Add(Me.lbl緊急登録)
        Me.tabメイン.Controls.Add(Me.lblOpen1)
        Me.tabメイン.Controls.Add(Me.lbl規格)
        Me.tabメイン.Controls.Add(Me.lbl担当者名)
        Me.tabメイン.Controls.Add(Me.lbl担当者)
        Me.tabメイン.Controls.Add(Me.lbl特売価格)
        Me.tabメイン.Controls.Add(Me.lblセット物区分コメント)
        Me.tabメイン.Controls.Add(Me.lbl委託区分コメント)
        Me.tabメイン.Controls.Add(Me.lbl税区分仕入コメント)
        Me.tabメイン.Controls.Add(Me.lbl税区分売上コメント)
        Me.tabメイン.Controls.Add(Me.lblミックスマッチ名)
        Me.tabメイン.Controls.Add(Me.lbl部門名)
        Me.tabメイン.Controls.Add(Me.lblクラス名)
        Me.tabメイン.Controls.Add(Me.lbl税抜原単価)
        Me.tabメイン.Controls.Add(Me.lbl税込原単価)
        Me.tabメイン.Controls.Add(Me.lbl税抜売単価)
        Me.tabメイン.Controls.Add(Me.lbl税込売単価)
        Me.tabメイン.Controls.Add(Me.lbl仕入単品CD)
        Me.tabメイン.Controls.Add(Me.lbl仕入先名)
        Me.tabメイン.Controls.Add(Me.lbl仕入先)
        Me.tabメイン.Controls.Add(Me.lbl移動平均原価)
        Me.tabメイン.Controls.Add(Me.lbl棚番号)
        Me.tabメイン.Controls.Add(Me.lblミックスマッチ)
        Me.tabメイン.Controls.Add(Me.lblセット物区分)
        Me.tabメイン.Controls.Add(Me.lbl委託区分)
        Me.tabメイン.Controls.Add(Me.lbl税区分仕入)
        Me.tabメイン.Controls.Add(Me.PicImage)
        Me.tabメイン.Controls.Add(Me.chkUseLabel)
        Me.tabメイン.Controls.Add(Me.lbl在庫数)
        Me.tabメイン.Controls.Add(Me.lbl削除日)
        Me.tabメイン.Controls.Add(Me.lbl最終買上日)
        Me.tabメイン.Controls.Add(Me.lbl登録日)
        Me.tabメイン.Controls.Add(Me.lbl商品コメント)
        Me.tabメイン.Controls.Add(Me.txt季節番号)
        Me.tabメイン.Controls.Add(Me.txtサイズ番号)
        Me.tabメイン.Controls.Add(Me.txtカラー番号)
        Me.tabメイン.Controls.Add(Me.txtサイズ)
        Me.tabメイン.Controls.Add(Me.txtカラー)
        Me.tabメイン.Controls.Add(Me.txt品番)
        Me.tabメイン.Controls.Add(Me.txtメーカー名)
        Me.tabメイン.Controls.Add(Me.txt緊急登録)
        Me.tabメイン.Controls.Add(Me.txtOpen1)
        Me.tabメイン.Controls.Add(Me.txtレポート)
        Me.tabメイン.Controls.Add(Me.txt規格)
        Me.tabメイン.Controls.Add(Me.txt担当者)
        Me.tabメイン.Controls.Add(Me.txt税抜特原価)
        Me.tabメイン.Controls.Add(Me.txt税込特原価)
        Me.tabメイン.Controls.Add(Me.txt税抜特売価)
        Me.tabメイン.Controls.Add(Me.txt税込特売価)
        Me.tabメイン.Controls.Add(Me.txt税抜原単価3)
        Me.tabメイン.Controls.Add(Me.txt税抜原単価2)
        Me.tabメイン.Controls.Add(Me.txt税込原単価3)
        Me.tabメイン.Controls.Add(Me.txt税込原単価2)
        Me.tabメイン.Controls.Add(Me.txt税抜売単価3)
        Me.tabメイン.Controls.Add(Me.txt税抜売単価2)
        Me.tabメイン.Controls.Add(Me.txt税込売単価3)
        Me.tabメイン.Controls.Add(Me.txt税込売単価2)
        Me.tabメイン.Controls.Add(Me.txt仕入単品CD3)
        Me.tabメイン.Controls.Add(Me.txt仕入単品CD2)
        Me.tabメイン.Controls.Add(Me.txt仕入先名3)
        Me.tabメイン.Controls.Add(Me.txt仕入先3)
        Me.tabメイン.Controls.Add(Me.txt仕入先名2)
        Me.tabメイン.Controls.Add(Me.txt仕入先2)
        Me.tabメイン.Controls.Add(Me.txt税抜原単価1)
        Me.tabメイン.Controls.Add(Me.txt税込原単価1)
        Me.tabメイン.Controls.Add(Me.txt税抜売単価1)
        Me.tabメイン.Controls.Add(Me.txt税込売単価1)
        Me.tabメイン.Controls.Add(Me.txt仕入単品CD1)
        Me.tabメイン.Controls.Add(Me.txt仕入先名1)
        Me.tabメイン.Controls.Add(Me.txt仕入先1)
        Me.tabメイン.Controls.Add(Me.txt棚番号)
        Me.tabメイン.Controls.Add(Me.txtミックスマッチ)
        Me.tabメイン.Controls.Add(Me.txtセット物区分)
        Me.tabメイン.Controls.Add(Me.txt委託区分)
        Me.tabメイン.Controls.Add(Me.txt税区分仕入)
        Me.tabメイン.Controls.Add(Me.txt税区分売上)
        Me.tabメイン.Controls.Add(Me.txt移動平均原価)
        Me.tabメイン.Controls.Add(Me.txt定価)
        Me.tabメイン.Controls.Add(Me.txtメーカー)
        Me.tabメイン.Controls.Add(Me.txt部門)
        Me.tabメイン.Controls.Add(Me.txtクラス)
        Me.tabメイン.Controls.Add(Me.txtカナ)
        Me.tabメイン.Controls.Add(Me.txt商品名)
        Me.tabメイン.Controls.Add(Me.txtサブ商品)
        Me.tabメイン.Controls.Add(Me.txt在庫数)
        Me.tabメイン.Controls.Add(Me.txt削除日)
        Me.tabメイン.Controls.Add(Me.txt最終買上日)
        Me.tabメイン.Controls.Add(Me.txt登録日)
        Me.tabメイン.Controls.Add(Me.lbl税区分売上)
        Me.tabメイン.Controls.Add(Me.lbl定価)
        Me.tabメイン.Controls.Add(Me.lblメーカー)
        Me.tabメイン.Controls.Add(Me.lbl部門)
        Me.tabメイン.Controls.Add(Me.lblクラス)
        Me.tabメイン.Controls.Add(Me.lblカナ)
        Me.tabメイン.Controls.Add(Me.lbl商品名)
        Me.tabメイン.Controls.Add(Me.lblサブ商品CD)
        Me.tabメイン.Controls.Add(Me.lblレポート)
        Me.tabメイン.Controls.Add(Me.lblRecipt)
        '
        'tab発注
        '
        Me.tab発注.Controls.Add(Me.txt部門名発注)
        Me.tab発注.Controls.Add(Me.txt商品名発注)
        Me.tab発注.Controls.Add(Me.txt前回発注日)
        Me.tab発注.Controls.Add(Me.lbl発注区分コメント)
        Me.tab発注.Controls.Add(Me.txt発注停止日)
        Me.tab発注.Controls.Add(Me.txt適正在庫)
        Me.tab発注.Controls.Add(Me.txt発注単位数)
        Me.tab発注.Controls.Add(Me.txt発注点)
        Me.tab発注.Controls.Add(Me.txt発注区分)
        Me.tab発注.Controls.Add(Me.lbl前回発注日)
        Me.tab発注.Controls.Add(Me.lbl発注停止日)
        Me.tab発注.Controls.Add(Me.lbl適正在庫)
        Me.tab発注.Controls.Add(Me.lbl発注単位数)
        Me.tab発注.Controls.Add(Me.lbl発注点)
        Me.tab発注.Controls.Add(Me.lbl発注区分)
        Me.tab発注.Controls.Add(Me.lbl部門名発注)
        Me.tab発注.Controls.Add(Me.lbl商品名発注)
        '
        'tabセット物
        '
        Me.tabセット物.Controls.Add(Me.Mrsセット物一覧)
        Me.tabセット物.Controls.Add(Me.lblMemo1)
        Me.tabセット物.Controls.Add(Me.txt数量計)
        Me.tabセット物.Controls.Add(Me.lbl売価差)
        Me.tabセット物.Controls.Add(Me.lbl原価差)
        Me.tabセット物.Controls.Add(Me.Label2)
        Me.tabセット物.Controls.Add(Me.Label3)
        Me.tabセット物.Controls.Add(Me.txt売価計)
        Me.tabセット物.Controls.Add(Me.txt原価計)
        Me.tabセット物.Controls.Add(Me.Label4)
        Me.tabセット物.Controls.Add(Me.lbl商品売価)
        Me.tabセット物.Controls.Add(Me.lbl商品原価)
        Me.tabセット物.Controls.Add(Me.txt部門名セット物)
        Me.tabセット物.Controls.Add(Me.txt商品名セット物)
        Me.tabセット物.Controls.Add(Me.lbl部門名セット物)
        Me.tabセット物.Controls.Add(Me.lbl商品名セット物)
        '
        'tabその他
        '
        Me.tabその他.Controls.Add(Me.lbl売上値引)
        Me.tabその他.Controls.Add(Me.lbl顧客販売単価３)
        Me.tabその他.Controls.Add(Me.lbl顧客販売単価２)
        Me.tabその他.Controls.Add(Me.lbl顧客販売単価１)
        Me.tabその他.Controls.Add(Me.lblポイント倍数)
        Me.tabその他.Controls.Add(Me.lbl値引対象２)
        Me.tabその他.Controls.Add(Me.lbl値引対象１)
        Me.tabその他.Controls.Add(Me.lbl部門名その他)
        Me.tabその他.Controls.Add(Me.lbl商品名その他)
        Me.tabその他.Controls.Add(Me.txt売上値引)
        Me.tabその他.Controls.Add(Me.txt顧客販売単価2)
        Me.tabその他.Controls.Add(Me.txt顧客販売単価1)
        Me.tabその他.Controls.Add(Me.txtポイント倍数)
        Me.tabその他.Controls.Add(Me.txt値引対象２)
        Me.tabその他.Controls.Add(Me.txt値引対象１)
        Me.tabその他.Controls.Add(Me.txt最大発注)
        Me.tabその他.Controls.Add(Me.lbl最大発注)
        Me.tabその他.Controls.Add(Me.txt最小発注)
        Me.tabその他.Controls.Add(Me.lbl最小発注)
        Me.tabその他.Controls.Add(Me.txtメモ)
        Me.tabその他.Controls.Add(Me.lblメモ)
        Me.tabその他.Controls.Add(Me.lbl単位名)
        Me.tabその他.Controls.Add(Me.lbl企画コード名6)
        Me.tabその他.Controls.Add(Me.lbl企画コード名5)
        Me.tabその他.Controls.Add(Me.lbl企画コード名4)
        Me.tabその他.Controls.Add(Me.lbl企画コード名3)
        Me.tabその他.Controls.Add(Me.lbl企画コード名2)
        Me.tabその他.Controls.Add(Me.lbl企画コード名1)
        Me.tabその他.Controls.Add(Me.lbl酒級名)
        Me.tabその他.Controls.Add(Me.txt単位)
        Me.tabその他.Controls.Add(Me.txt入り数)
        Me.tabその他.Controls.Add(Me.txt容量)
        Me.tabその他.Controls.Add(Me.txt度数)
        Me.tabその他.Controls.Add(Me.txt酒級)
        Me.tabその他.Controls.Add(Me.lbl単位)
        Me.tabその他.Controls.Add(Me.lbl入り数)
        Me.tabその他.Controls.Add(Me.lbl容量)
        Me.tabその他.Controls.Add(Me.lbl度数)
        Me.tabその他.Controls.Add(Me.lbl酒級)
        Me.tabその他.Controls.Add(Me.txt締切日)
        Me.tabその他.Controls.Add(Me.lbl締切日)
        Me.tabその他.Controls.Add(Me.txt発売日)
        Me.tabその他.Controls.Add(Me.lbl発売日)
        Me.tabその他.Controls.Add(Me.txt決済日付)
        Me.tabその他.Controls.Add(Me.lbl決済日付)
        Me.tabその他.Controls.Add(Me.lbl値引対象１コメント)
        Me.tabその他.Controls.Add(Me.txt最終仕入)
        Me.tabその他.Controls.Add(Me.lbl最終仕入)
        Me.tabその他.Controls.Add(Me.txt最初仕入)
        Me.tabその他.Controls.Add(Me.lbl最初仕入)
        Me.tabその他.Controls.Add(Me.txt原価)
        Me.tabその他.Controls.Add(Me.lbl原価)
        Me.tabその他.Controls.Add(Me.lbl品番区分名２)
        Me.tabその他.Controls.Add(Me.lbl品番区分名1)
        Me.tabその他.Controls.Add(Me.txt品番区分2)
        Me.tabその他.Controls.Add(Me.txt品番区分1)
        Me.tabその他.Controls.Add(Me.txt企画コード6)
        Me.tabその他.Controls.Add(Me.txt企画コード5)
        Me.tabその他.Controls.Add(Me.txt企画コード4)
        Me.tabその他.Controls.Add(Me.txt企画コード3)
        Me.tabその他.Controls.Add(Me.txt企画コード2)
        Me.tabその他.Controls.Add(Me.txt企画コード1)
        Me.tabその他.Controls.Add(Me.lbl品番区分2)
        Me.tabその他.Controls.Add(Me.lbl品番区分1)
        Me.tabその他.Controls.Add(Me.lbl企画コード6)
        Me.tabその他.Controls.Add(Me.lbl企画コード5)
        Me.tabその他.Controls.Add(Me.lbl企画コード4)
        Me.tabその他.Controls.Add(Me.lbl企画コード3)
        Me.tabその他.Controls.Add(Me.lbl企画コード2)
        Me.tabその他.Controls.Add(Me.lbl企画コード1)
        Me.tabその他.Controls.Add(Me.txtプレス検品金額)
        Me.tabその他.Controls.Add(Me.lblプレス検品金額)
        Me.tabその他.Controls.Add(Me.txt部門名その他)
        Me.tabその他.Controls.Add(Me.txt商品名その他)
        Me.tabその他.Controls.Add(Me.lbl値引対象２コメント)
        Me.tabその他.Controls.Add(Me.txt顧客販売単価3)
        '
        'Tab顧客売価
        '
        Me.Tab顧客売価.Controls.Add(Me.lbl顧客売価10)
        Me.Tab顧客売価.Controls.Add(Me.lbl顧客売価9)
        Me.Tab顧客売価.Controls.Add(Me.lbl顧客売価8)
        Me.Tab顧客売価.Controls.Add(Me.lbl顧客売価7)
        Me.Tab顧客売価.Controls.Add(Me.lbl顧客売価6)
        Me.Tab顧客売価.Controls.Add(Me.lbl顧客売価5)
        Me.Tab顧客売価.Controls.Add(Me.lbl顧客売価4)
        Me.Tab顧客売価.Controls.Add(Me.lbl顧客売価3)
        Me.Tab顧客売価.Controls.Add(Me.lbl顧客売価2)
        Me.Tab顧客売価.Controls.Add(Me.lbl顧客売価1)
        Me.Tab顧客売価.Controls.Add(Me.lblTAXOn)
        Me.Tab顧客売価.Controls.Add(Me.lblTaxOFF)
        Me.Tab顧客売価.Controls.Add(Me.txt顧客売価3S)
        Me.Tab顧客売価.Controls.Add(Me.txt顧客売価4S)
        Me.Tab顧客売価.Controls.Add(Me.txt顧客売価5S)
        Me.Tab顧客売価.Controls.Add(Me.txt顧客売価6S)
        Me.Tab顧客売価.Controls.Add(Me.txt顧客売価7S)
        Me.Tab顧客売価.Controls.Add(Me.txt顧客売価8S)
        Me.Tab顧客売価.Controls.Add(Me.txt顧客売価9S)
        Me.Tab顧客売価.Controls.Add(Me.txt顧客売価10S)
        Me.Tab顧客売価.Controls.Add(Me.txt顧客売価2S)
        Me.Tab顧客売価.Controls.Add(Me.txt顧客売価1S)
        Me.Tab顧客売価.Controls.Add(Me.txt顧客売価3)
        Me.Tab顧客売価.Controls.Add(Me.txt顧客売価4)
        Me.Tab顧客売価.Controls.Add(Me.txt顧客売価5)
        Me.Tab顧客売価.Controls.Add(Me.txt顧客売価6)
        Me.Tab顧客売価.Controls.Add(Me.txt顧客売価7)
        Me.Tab顧客売価.Controls.Add(Me.txt顧客売価8)
        Me.Tab顧客売価.Controls.Add(Me.txt顧客売価9)
        Me.Tab顧客売価.Controls.Add(Me.txt顧客売価10)
        Me.Tab顧客売価.Controls.Add(Me.txt顧客売価2)
        Me.Tab顧客売価.Controls.Add(Me.txt顧客売価1)
        '
        'mFrmH5034MT
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1020, 730)
        Me.Controls.Add(Me.CntFP)
        Me.Controls.Add(Me.CntHP)
        Me.Controls.Add(Me.Tab商品)
        Me.Controls.Add(Me.FrmKey)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.KeyPreview = True
        Me.Name = "mFrmH5034MT"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "商品閲覧"
        Me.tabメイン.ResumeLayout(False)
        Me.tab発注.ResumeLayout(False)
        Me.tabセット物.ResumeLayout(False)
        Me.tabその他.ResumeLayout(False)
        Me.Tab顧客売価.ResumeLayout(False)
        Me.Tab商品.ResumeLayout(False)
        Me.FrmKey.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
