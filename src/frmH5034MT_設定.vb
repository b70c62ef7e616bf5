''' <summary>
''' Shows a settings screen that only opens past a password check. When the form is first shown, it
''' initializes the header and function-key panels and sets the screen title. It then labels and
''' colors F1 as end, F3 as cancel and F12 as execute, draws them, and only then runs the password
''' check. Physical F1–F12 presses are turned into key numbers 1–12 and passed to CntFP, which
''' raises cntFkey_Down back into this form. F1 closes the form, while F3 and F12 return without
''' further work.
''' </summary>
Public Class frmH5034MT_設定

    '********************************************
    '　フォーム表示
    '*******************************************
    Private Sub frmH5034MT_設定_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        Try
            '初期表示
            Me.CntHP.mcntHP_Init()
            Me.CntFP.mcntFP_Init()

            Me.CntHP.mcntHP_NAME(HpAction.SCREEN_TITLE) = "商品閲覧設定"
            ' The title is stored by HpAction index beforehand and appears when mcntHP_Disp runs.
            Call Me.CntHP.mcntHP_Disp()

            Me.CntFP.mcntFPintF_FUNC(0) = True

            Me.CntFP.mcntFPintF_FUNC(1) = True
            Me.CntFP.mcntFPstrL_NAME(1) = "F1"
            Me.CntFP.mcntFPstrB_NAME(1) = "終了"
            Me.CntFP.mcntFPcolBColor(1) = System.Drawing.Color.LightCoral
            Me.CntFP.mcntFPcolFColor(1) = System.Drawing.Color.Black

            Me.CntFP.mcntFPintF_FUNC(3) = True
            Me.CntFP.mcntFPstrL_NAME(3) = "F3"
            Me.CntFP.mcntFPstrB_NAME(3) = "中止"
            Me.CntFP.mcntFPcolBColor(3) = System.Drawing.Color.LightPink
            Me.CntFP.mcntFPcolFColor(3) = System.Drawing.Color.Red

            Me.CntFP.mcntFPintF_FUNC(12) = True
            Me.CntFP.mcntFPstrL_NAME(12) = "F12"
            Me.CntFP.mcntFPstrB_NAME(12) = "実行"
            Me.CntFP.mcntFPcolBColor(12) = System.Drawing.Color.WhiteSmoke
            Me.CntFP.mcntFPcolFColor(12) = System.Drawing.Color.DarkGreen

            ' The key slots assigned above are drawn by this call, so they must be set before it.
            Call Me.CntFP.cntsubFP_Disp(FpAction.FKEY)

            Call sub処理開始()

        Catch ex As Exception
        End Try

    End Sub

    '***********************************
    'FｷｰのChk
    Private Sub frmH5034MT_設定_KeyDown(sender As Object, _
                           e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode >= Keys.F1 And e.KeyCode <= Keys.F12 Then
                ' Keys.F1 is 112 and Keys.F12 is 123, so subtracting 111 maps the key to 1–12, the
                ' slot numbers set in the Shown handler; for example F3 (114) becomes 3.
                Call Me.CntFP.cntFkey_Down_Chk(e.KeyCode - 111)
            End If

        Catch ex As Exception
        End Try

    End Sub
    '*******************************************
    '　イベント発生
    '*******************************************
    Private Sub CntFP_cntFkey_Down(ByVal e As Integer) Handles CntFP.cntFkey_Down

        Try

            If e = 1 Then
                '終了
                Me.Close()
            ElseIf e = 3 Then
                '中止
                Exit Sub
            ElseIf e = 12 Then
                '実行          

            End If
            Exit Sub

        Catch ex As Exception

        End Try


    End Sub
    Private Sub sub処理開始()

        Try
            ' ShowDialog blocks until the password form closes, so mintPassWord is read only after
            ' entry.
            Call gobjPassWord.ShowDialog()
            ' The form stays open only when the entered number exactly equals the INI super
            ' password; any other value closes it.
            If gobjPassWord.mintPassWord <> gintIniSuperPassWord Then
                MessageBox.Show("パスワードが違います。処理を終了します。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Me.Close()
            End If

        Catch ex As Exception
        End Try

    End Sub

End Class
