' Holds the declarations for a Windows Forms form: its designer-managed controls and its private
' state. The controls are two custom panel controls, a tab control and two tab pages, a GrapeCity
' MultiRow grid with its template, a group box, a picture box, a check box and many labels. The
' private state covers the start-up mode, the path to an XML screen definition, load and cancel
' flags, an Oracle transaction, a set of integer field-number markers, a DataTable for set-item
' rows, a tax rate, a rounding category, a lock setting and an image-loaded flag. Because the
' fields carry no initialisers, each one starts at its .NET default.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class mFrmH5034MT
    Inherits System.Windows.Forms.Form

#Region "メンバー変数"
    ''' <summary>
    ''' Container for components owned by the form, typed only as IContainer.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' WithEvents lets methods attach to this panel's events through Handles clauses; the same
    ''' applies to every WithEvents field below.
    ''' </summary>
    Friend WithEvents CntFP As cntFkeyPanel.cntFkeyPanel
    Friend WithEvents CntHP As cntHaedPanel.cntHeadPanel
    Friend WithEvents lbl処理区分 As System.Windows.Forms.Label
    ''' <summary>
    ''' Tab control on the form; tabメイン and Tab顧客売価 below are typed as TabPage.
    ''' </summary>
    Friend WithEvents Tab商品 As System.Windows.Forms.TabControl
    Friend WithEvents tabメイン As System.Windows.Forms.TabPage
    Friend WithEvents lbl売上値引 As System.Windows.Forms.Label
    Friend WithEvents lbl季節名 As System.Windows.Forms.Label
    Friend WithEvents lblサイズ名 As System.Windows.Forms.Label
    Friend WithEvents lblカラー名 As System.Windows.Forms.Label
    Friend WithEvents lbl季節番号 As System.Windows.Forms.Label
    Friend WithEvents lblサイズ番号 As System.Windows.Forms.Label
    Friend WithEvents lblカラー番号 As System.Windows.Forms.Label
    Friend WithEvents lblサイズ As System.Windows.Forms.Label
    Friend WithEvents lblカラー As System.Windows.Forms.Label
    Friend WithEvents lbl品番 As System.Windows.Forms.Label
    Friend WithEvents lbl緊急登録ｺﾒﾝﾄ As System.Windows.Forms.Label
    Friend WithEvents lbl緊急登録 As System.Windows.Forms.Label
    Friend WithEvents lblOpen1 As System.Windows.Forms.Label
    Friend WithEvents lbl規格 As System.Windows.Forms.Label
    Friend WithEvents lbl担当者名 As System.Windows.Forms.Label
    Friend WithEvents lbl担当者 As System.Windows.Forms.Label
    Friend WithEvents lbl特売価格 As System.Windows.Forms.Label
    Friend WithEvents lblセット物区分コメント As System.Windows.Forms.Label
    Friend WithEvents lbl委託区分コメント As System.Windows.Forms.Label
    Friend WithEvents lbl税区分仕入コメント As System.Windows.Forms.Label
    Friend WithEvents lbl税区分売上コメント As System.Windows.Forms.Label
    Friend WithEvents lblミックスマッチ名 As System.Windows.Forms.Label
    Friend WithEvents lbl部門名 As System.Windows.Forms.Label
    Friend WithEvents lblクラス名 As System.Windows.Forms.Label
    Friend WithEvents lbl税抜原単価 As System.Windows.Forms.Label
    Friend WithEvents lbl税込原単価 As System.Windows.Forms.Label
    Friend WithEvents lbl税抜売単価 As System.Windows.Forms.Label
    Friend WithEvents lbl税込売単価 As System.Windows.Forms.Label
    Friend WithEvents lbl仕入単品CD As System.Windows.Forms.Label
    Friend WithEvents lbl仕入先名 As System.Windows.Forms.Label
    Friend WithEvents lbl仕入先 As System.Windows.Forms.Label
    Friend WithEvents lbl移動平均原価 As System.Windows.Forms.Label
    Friend WithEvents lbl棚番号 As System.Windows.Forms.Label
    Friend WithEvents lblミックスマッチ As System.Windows.Forms.Label
    Friend WithEvents lblセット物区分 As System.Windows.Forms.Label
    Friend WithEvents lbl委託区分 As System.Windows.Forms.Label
    Friend WithEvents lbl税区分仕入 As System.Windows.Forms.Label
    Friend WithEvents lbl顧客販売単価３ As System.Windows.Forms.Label
    Friend WithEvents lbl顧客販売単価２ As System.Windows.Forms.Label
    Friend WithEvents lbl顧客販売単価１ As System.Windows.Forms.Label
    Friend WithEvents lblポイント倍数 As System.Windows.Forms.Label
    Friend WithEvents lbl値引対象２ As System.Windows.Forms.Label
    Friend WithEvents lbl値引対象１ As System.Windows.Forms.Label
    Friend WithEvents lbl部門名その他 As System.Windows.Forms.Label
    Friend WithEvents lbl商品名その他 As System.Windows.Forms.Label
    ''' <summary>
    ''' Tab顧客売価 is a TabPage, not a TabControl, even though it shares the Tab prefix with Tab商品.
    ''' </summary>
    Friend WithEvents Tab顧客売価 As System.Windows.Forms.TabPage
    ''' <summary>
    ''' Ten labels suffixed 1 to 10, declared from 10 down to 1; the suffix is the only thing that
    ''' tells them apart.
    ''' </summary>
    Friend WithEvents lbl顧客売価10 As System.Windows.Forms.Label
    Friend WithEvents lbl顧客売価9 As System.Windows.Forms.Label
    Friend WithEvents lbl顧客売価8 As System.Windows.Forms.Label
    Friend WithEvents lbl顧客売価7 As System.Windows.Forms.Label
    Friend WithEvents lbl顧客売価6 As System.Windows.Forms.Label
    Friend WithEvents lbl顧客売価5 As System.Windows.Forms.Label
    Friend WithEvents lbl顧客売価4 As System.Windows.Forms.Label
    Friend WithEvents lbl顧客売価3 As System.Windows.Forms.Label
    Friend WithEvents lbl顧客売価2 As System.Windows.Forms.Label
    Friend WithEvents lbl顧客売価1 As System.Windows.Forms.Label
    Friend WithEvents lblTAXOn As System.Windows.Forms.Label
    Friend WithEvents lblTaxOFF As System.Windows.Forms.Label
    ''' <summary>
    ''' GrapeCity MultiRow grid; its rows take their layout from a template, and Template11 below
    ''' has the H5034MT.Template1 type.
    ''' </summary>
    Friend WithEvents Mrsセット物一覧 As GrapeCity.Win.MultiRow.GcMultiRow
    Friend WithEvents Template11 As H5034MT.Template1
    Friend WithEvents FrmKey As System.Windows.Forms.GroupBox
    Friend WithEvents PicImage As System.Windows.Forms.PictureBox
    Friend WithEvents chkUseLabel As System.Windows.Forms.CheckBox
    Friend WithEvents lbl在庫数 As System.Windows.Forms.Label
    Friend WithEvents lblCopyTenpo As System.Windows.Forms.Label
    Friend WithEvents lbl削除日 As System.Windows.Forms.Label
    Friend WithEvents lbl最終買上日 As System.Windows.Forms.Label
    Friend WithEvents lbl登録日 As System.Windows.Forms.Label
    Friend WithEvents lbl商品コメント As System.Windows.Forms.Label
    Friend WithEvents lbl商品 As System.Windows.Forms.Label
    Friend WithEvents lbl店舗名 As System.Windows.Forms.Label
    Friend WithEvents lbl店舗 As System.Windows.Forms.Label

    ''' <summary>
    ''' Integer with no initialiser, so it reads 0 until assigned.
    ''' </summary>
    Private mintMode As Integer                              '画面起動モード
    Private mstrXml画面定義_File As String                   '画面定義情報（XMLファイル）
    ''' <summary>
    ''' Boolean fields start as False, so this flag is off until code sets it.
    ''' </summary>
    Private mblnChk_Cancel As Boolean                        'チェックステータス
    Private mblnIni_Get As Boolean                           'INI 初期設定を読込済み
    '商品マスタデータ
    Private mTranOracle As Oracle.DataAccess.Client.OracleTransaction
    ''' <summary>
    ''' In a class body, Dim declares a Private field, so these markers have the same access as the
    ''' Private fields around them. Each starts at 0.
    ''' </summary>
    Dim mintSetmfCount As Integer       'Insert処理用先頭項目番号(あらかじめインクリメントしておく為)
    Dim mintLastFieldOfMain As Integer  '処理モード別先頭項目番号
    Dim mintLastFieldOfHatyu As Integer
    Dim mintLastFieldOfSetmf As Integer
    Dim mintLastFieldOfEtc As Integer
    Dim mintLastFieldOfHukin As Integer
    'セット物データ保持用Table宣言
    Private mdtbSetMF As DataTable

    ''' <summary>
    ''' Decimal that starts at 0 until code assigns a tax value to it.
    ''' </summary>
    Private mdecTax As Decimal

    ''' <summary>
    ''' Declared with Dim, so it is Private like the fields around it, and it starts at 0.
    ''' </summary>
    Dim mintHasuu As Integer '端数処理区分
    Private mintSyohnTenpoLock As Integer

    ''' <summary>
    ''' Starts as False, which matches the pattern of mblnIni_Get for a value that has not yet been
    ''' loaded.
    ''' </summary>
    Private mblnImage_Get As Boolean

#End Region
End Class
