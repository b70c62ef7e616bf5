''' <summary>
''' Shows a product picture loaded from the path given to the constructor, which is kept in
''' mstrGazouPath until the form is shown. On Shown the header panel CntHP and function panel CntFP
''' are initialised, the header gets its title, F1 is set up as a "return" key, and the picture box
''' loads the image in Zoom mode. KeyDown turns F1 to F12 into the numbers 1 to 12 and passes them
''' to CntFP.cntFkey_Down_Chk. The cntFkey_Down handler closes the form on number 1. Load fixes the
''' window frame so it cannot be resized or closed from its title bar. Any exception in these
''' handlers is caught and discarded without a message.
''' </summary>
Public Class frmH5034MT_DisplayZaiko
    Private mstrGazouPath As String = ""

    Public Sub New(ByVal strGazouPath As String)
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        mstrGazouPath = strGazouPath
    End Sub


    Private Sub frmH5034MT_DisplayZaiko_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Try
            ' 初期処理
            CntHP.mcntHP_Init()
            CntFP.mcntFP_Init()

            ' ヘッダー初期処理
            CntHP.mcntHP_NAME(HpAction.SCREEN_TITLE) = "商品画像"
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
            '-------------------------
            pbSyohn.SizeMode = PictureBoxSizeMode.Zoom
            ' The image is read from mstrGazouPath, so the path passed to the constructor is what
            ' gets displayed.
            pbSyohn.ImageLocation = mstrGazouPath

        Catch ex As Exception
        End Try
    End Sub

    Private Sub frmH5034MT_DisplayZaiko_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try
            ' KeysをInteger型にキャストした値でF1～F12に該当するか調べる
            If e.KeyCode >= Keys.F1 And e.KeyCode <= Keys.F12 Then
                ' Keys.F1 is 112, so subtracting 111 maps F1 to 1 and F12 to 12. For example,
                ' pressing F1 (112) sends 1, which the cntFkey_Down handler treats as "return".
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
                ' Numbers 3 and 12 have their own cases but do nothing, and any other number also
                ' falls through with no effect.
                Case 3
                    Return
                Case 12 ' Func12
            End Select

        Catch ex As Exception
        End Try
    End Sub

    Private Sub frmH5034MT_DisplayZaiko_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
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
