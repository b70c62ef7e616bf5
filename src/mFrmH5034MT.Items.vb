' Declares the state for a form that shows a fixed set of 124 screen items, numbered 0–123. Each
' item has a data slot, an enabled flag, a text box and a label. The form also holds the objects
' used to read its screen definition from XML. The constructor runs the base form setup and then
' InitializeComponent, and by that point every field initializer here has already run. The text
' box fields declared WithEvents stay Nothing until something assigns them.
Imports System.Xml.Serialization
Imports System.Text

Partial Public Class mFrmH5034MT
    Inherits System.Windows.Forms.Form

    '■表示項目数。
    Private mudt項目Data(123) As 項目
    ''' <summary>
    ''' Must equal the upper bound of mudt項目Data and mbln有効, which is 123 and gives 124 entries. The
    ''' control arrays below take their size from this value.
    ''' </summary>
    Private mintMax項目 As Integer = 123                            '項目数 - 1

    '■画面定義体
    '20140407 変数名を変更
    Private mstr画面定義_File As String = "\INI\H5034MT_商品閲覧.xml"
    Private Shift_JIS As Encoding = Encoding.GetEncoding("Shift_JIS")
    Private mXml画面定義 As XmlData = New XmlData
    ''' <summary>
    ''' One serializer for the XmlData type is built per form instance and reused. mXml画面定義 starts
    ''' as an empty XmlData, so it is not Nothing before anything replaces it.
    ''' </summary>
    Dim serializer As XmlSerializer = New XmlSerializer(GetType(XmlData))

    '■項目毎の変数
    Dim cntTextBox() As NnsTextBox.NnsTextBox = New NnsTextBox.NnsTextBox(mintMax項目) {}     'TextBox
    Dim cntLabel() As Label = New Label(mintMax項目) {}                                        'Label
    Private mconControl As Control = New Control()                                                      '対象のControl
    Private mlbl処理区分 As New Label

    '■各画面が持つ項目を表すフラグ。項目追加時に True/False をセット。
    Private mbln有効(123) As Boolean

    Private mintSSTab顧客売価 As Integer = 0    '顧客売価 SSTab
    ''' <summary>
    ''' An upper bound of 5 gives six labels, indices 0 through 5.
    ''' </summary>
    Private mstrKikakuLabel(5) As String
    Private mintUseSname4KikakuFlag As Integer = 0  '規格/SNAME使用区分
    Private mintNmKanaLength As Integer = 0

    Private mintSSTab発注 As Integer = 0
    Private mintSSTabセット物 As Integer = 0

    ''' <summary>
    ''' Each component must stay within 0–255, or Color.FromArgb throws.
    ''' </summary>
    Private mcolName As Color = System.Drawing.Color.FromArgb(192, 192, 255)

    Private mobjTax As cls共通.mclsTAX = New cls共通.mclsTAX()

    '■Form 項目に持たせる税込／税抜き単価の表示フラグ
    Private mblnIsDispGenkaPres As Boolean = True

    Private mstrGazouPath As String = ""

    Public Sub New()
        ' Instance field initializers run right after this base call and before
        ' InitializeComponent, so the arrays and the serializer exist while the designer code
        ' runs.
        MyBase.New()
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' WithEvents lets Handles clauses attach to these fields. Assigning a different control to a
    ''' field moves its handlers to that new control.
    ''' </summary>
    Private WithEvents txt売上値引 As NnsTextBox.NnsTextBox
    Private WithEvents txt季節番号 As NnsTextBox.NnsTextBox
    Private WithEvents txtサイズ番号 As NnsTextBox.NnsTextBox
    Private WithEvents txtカラー番号 As NnsTextBox.NnsTextBox
    Private WithEvents txtサイズ As NnsTextBox.NnsTextBox
    Private WithEvents txtカラー As NnsTextBox.NnsTextBox
    Private WithEvents txt品番 As NnsTextBox.NnsTextBox
    Private WithEvents txtメーカー名 As NnsTextBox.NnsTextBox
    Private WithEvents txt緊急登録 As NnsTextBox.NnsTextBox
    Private WithEvents txtOpen1 As NnsTextBox.NnsTextBox
    Private WithEvents txtレポート As NnsTextBox.NnsTextBox
    Private WithEvents txt規格 As NnsTextBox.NnsTextBox
    Private WithEvents txt担当者 As NnsTextBox.NnsTextBox
    Private WithEvents txt税抜特原価 As NnsTextBox.NnsTextBox
    Private WithEvents txt税込特原価 As NnsTextBox.NnsTextBox
    Private WithEvents txt税抜特売価 As NnsTextBox.NnsTextBox
    Private WithEvents txt税込特売価 As NnsTextBox.NnsTextBox
    Private WithEvents txt税抜原単価3 As NnsTextBox.NnsTextBox
    Private WithEvents txt税抜原単価2 As NnsTextBox.NnsTextBox
    Private WithEvents txt税込原単価3 As NnsTextBox.NnsTextBox
    Private WithEvents txt税込原単価2 As NnsTextBox.NnsTextBox
    Private WithEvents txt税抜売単価3 As NnsTextBox.NnsTextBox
    Private WithEvents txt税抜売単価2 As NnsTextBox.NnsTextBox
    Private WithEvents txt税込売単価3 As NnsTextBox.NnsTextBox
    Private WithEvents txt税込売単価2 As NnsTextBox.NnsTextBox
    Private WithEvents txt仕入単品CD3 As NnsTextBox.NnsTextBox
    Private WithEvents txt仕入単品CD2 As NnsTextBox.NnsTextBox
    Private WithEvents txt仕入先名3 As NnsTextBox.NnsTextBox
    Private WithEvents txt仕入先3 As NnsTextBox.NnsTextBox
    Private WithEvents txt仕入先名2 As NnsTextBox.NnsTextBox
    Private WithEvents txt仕入先2 As NnsTextBox.NnsTextBox
    Private WithEvents txt税抜原単価1 As NnsTextBox.NnsTextBox
    Private WithEvents txt税込原単価1 As NnsTextBox.NnsTextBox
    Private WithEvents txt税抜売単価1 As NnsTextBox.NnsTextBox
    Private WithEvents txt税込売単価1 As NnsTextBox.NnsTextBox
    Private WithEvents txt仕入単品CD1 As NnsTextBox.NnsTextBox
    Private WithEvents txt仕入先名1 As NnsTextBox.NnsTextBox
    Private WithEvents txt仕入先1 As NnsTextBox.NnsTextBox
    Private WithEvents txt棚番号 As NnsTextBox.NnsTextBox
    Private WithEvents txtミックスマッチ As NnsTextBox.NnsTextBox
    Private WithEvents txtセット物区分 As NnsTextBox.NnsTextBox
    Private WithEvents txt委託区分 As NnsTextBox.NnsTextBox
    Private WithEvents txt税区分仕入 As NnsTextBox.NnsTextBox
    Private WithEvents txt税区分売上 As NnsTextBox.NnsTextBox
    Private WithEvents txt移動平均原価 As NnsTextBox.NnsTextBox
    Private WithEvents txt定価 As NnsTextBox.NnsTextBox
    Private WithEvents txtメーカー As NnsTextBox.NnsTextBox
    Private WithEvents txt部門 As NnsTextBox.NnsTextBox
    Private WithEvents txtクラス As NnsTextBox.NnsTextBox
    Private WithEvents txtカナ As NnsTextBox.NnsTextBox
    Private WithEvents txt商品名 As NnsTextBox.NnsTextBox
    Private WithEvents txtサブ商品 As NnsTextBox.NnsTextBox

End Class
