' Replacement for the maker's shared library (cls共通): the tax calculator, the password dialog
' and the JAN code manager, which this program only constructs.
Namespace cls共通

    ''' <summary>Gross and net prices at rate mintTAX percent, rounded by mintInType to mintInKeta decimals.</summary>
    Public Class mclsTAX
        Public mintTAX As Integer
        ''' <summary>Rounding kind, as TAXMF.HASU holds it: 0 truncate, 1 round half up, 2 round up.</summary>
        Public mintInType As Integer
        Public mintInKeta As Integer
        Public mdecTAXInData As Decimal
        Public mdecTAXOutData As Decimal

        ''' <summary>Gross price from the net price.</summary>
        Public Sub subTAXIN()
            mdecTAXInData = fncRound(mdecTAXOutData * (100 + mintTAX) / 100)
        End Sub

        ''' <summary>Net price from the gross price.</summary>
        Public Sub subTAXOut()
            mdecTAXOutData = fncRound(mdecTAXInData * 100 / (100 + mintTAX))
        End Sub

        Private Function fncRound(ByVal decValue As Decimal) As Decimal
            Dim decScale As Decimal = CDec(10 ^ mintInKeta)
            Select Case mintInType
                Case 1
                    Return Math.Round(decValue * decScale, MidpointRounding.AwayFromZero) / decScale
                Case 2
                    Return Math.Ceiling(decValue * decScale) / decScale
                Case Else
                    Return Math.Truncate(decValue * decScale) / decScale
            End Select
        End Function
    End Class

    ''' <summary>Asks for a password; mintPassWord holds what was typed when it closes.</summary>
    Public Class mFrmPassWord
        Inherits Form

        Public mintPassWord As Integer
        Private ReadOnly txtPassWord As New TextBox With {.Name = "txtPassWord", .PasswordChar = "*"c, .Location = New Point(20, 36), .Width = 200}

        Public Sub New()
            Text = "パスワード"
            ClientSize = New Size(240, 80)
            FormBorderStyle = FormBorderStyle.FixedDialog
            StartPosition = FormStartPosition.CenterScreen
            KeyPreview = True
            Controls.Add(New Label With {.Text = "パスワードを入力してください。", .Location = New Point(20, 12), .AutoSize = True})
            Controls.Add(txtPassWord)
        End Sub

        Protected Overrides Sub OnShown(ByVal e As EventArgs)
            txtPassWord.Text = ""
            txtPassWord.Focus()
            MyBase.OnShown(e)
        End Sub

        Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
            If e.KeyCode = Keys.Enter OrElse e.KeyCode = Keys.Escape Then Close()
            MyBase.OnKeyDown(e)
        End Sub

        Protected Overrides Sub OnFormClosing(ByVal e As FormClosingEventArgs)
            mintPassWord = CInt(Val(txtPassWord.Text))
            MyBase.OnFormClosing(e)
        End Sub
    End Class

    Public Class mClsＪＡＮ管理
    End Class

End Namespace
