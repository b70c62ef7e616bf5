' Replacement for the maker's screen parts: the function key bar (cntFkeyPanel, and
' cntFkeyPanel86, the same bar under the name the smaller forms use) and the header
' (cntHaedPanel.cntHeadPanel, and cntHaedPanel86.cntHeadPanel86).
Namespace cntFkeyPanel

    ''' <summary>
    ''' Twelve buttons and a message line. Functions 1 to 24 are shown twelve at a time: set 1 holds
    ''' functions 1 to 12 and set 2 (while Shift is held) functions 13 to 24.
    ''' </summary>
    Public Class cntFkeyPanel
        Inherits UserControl

        Public Event cntFkey_Down(ByVal intFunc As Integer)
        Public Event cntFkey_Mouse(ByVal blnDown As Boolean, ByVal intFunc As Integer)

        ''' <summary>(0) turns the bar on, (1) to (24) each function.</summary>
        Public mcntFPintF_FUNC(24) As Boolean
        Public mcntFPstrL_NAME(24) As String
        Public mcntFPstrB_NAME(24) As String
        Public mcntFPcolBColor(24) As Color
        Public mcntFPcolFColor(24) As Color
        Public mcntFPstrMsg As String = ""

        Private ReadOnly mbtnKey(11) As Button
        Private ReadOnly lblMsg As New Label With {.Name = "lblMsg", .Dock = DockStyle.Top, .Height = 28, .TextAlign = ContentAlignment.MiddleLeft,
                                                   .BorderStyle = BorderStyle.Fixed3D, .BackColor = Color.White}
        Private mintSet As Integer = 1

        Public Sub New()
            For i As Integer = 0 To 11
                Dim intKey As Integer = i + 1
                mbtnKey(i) = New Button With {.Name = "btn" & intKey.ToString("00"), .Enabled = False}
                AddHandler mbtnKey(i).Click, Sub() cntFkey_Down_Chk(intKey)
                AddHandler mbtnKey(i).MouseDown, Sub() RaiseEvent cntFkey_Mouse(True, fncFunc(intKey))
                AddHandler mbtnKey(i).MouseUp, Sub() RaiseEvent cntFkey_Mouse(False, fncFunc(intKey))
            Next
            Controls.AddRange(mbtnKey)
            Controls.Add(lblMsg)
        End Sub

        Public ReadOnly Property btn03 As Button
            Get
                Return mbtnKey(2)
            End Get
        End Property

        Protected Overrides Sub OnLayout(ByVal e As LayoutEventArgs)
            MyBase.OnLayout(e)
            Dim intWidth As Integer = ClientSize.Width \ 12
            For i As Integer = 0 To 11
                mbtnKey(i).SetBounds(i * intWidth + 1, lblMsg.Bottom + 2, intWidth - 2, ClientSize.Height - lblMsg.Bottom - 4)
            Next
        End Sub

        ''' <summary>Clears every function, name, colour and the message.</summary>
        Public Sub mcntFP_Init()
            Array.Clear(mcntFPintF_FUNC, 0, 25)
            Array.Clear(mcntFPstrL_NAME, 0, 25)
            Array.Clear(mcntFPstrB_NAME, 0, 25)
            Array.Clear(mcntFPcolBColor, 0, 25)
            Array.Clear(mcntFPcolFColor, 0, 25)
            mcntFPstrMsg = ""
            cntsubFP_Disp(1)
            cntsubFP_Disp(5)
        End Sub

        ''' <summary>1 shows functions 1 to 12, 2 functions 13 to 24, 5 the message.</summary>
        Public Sub cntsubFP_Disp(ByVal intAction As Integer)
            If intAction = 5 Then
                lblMsg.Text = mcntFPstrMsg
                Exit Sub
            End If
            mintSet = intAction
            For i As Integer = 0 To 11
                Dim intFunc As Integer = fncFunc(i + 1)
                With mbtnKey(i)
                    .Text = mcntFPstrL_NAME(intFunc) & vbCrLf & mcntFPstrB_NAME(intFunc)
                    .BackColor = If(mcntFPcolBColor(intFunc).IsEmpty, SystemColors.Control, mcntFPcolBColor(intFunc))
                    .ForeColor = If(mcntFPcolFColor(intFunc).IsEmpty, SystemColors.ControlText, mcntFPcolFColor(intFunc))
                    .Enabled = mcntFPintF_FUNC(0) AndAlso mcntFPintF_FUNC(intFunc)
                End With
            Next
        End Sub

        ''' <summary>Raises cntFkey_Down with the function of key intKey on the set shown, when it is on.</summary>
        Public Sub cntFkey_Down_Chk(ByVal intKey As Integer)
            Dim intFunc As Integer = fncFunc(intKey)
            If mcntFPintF_FUNC(0) AndAlso mcntFPintF_FUNC(intFunc) Then RaiseEvent cntFkey_Down(intFunc)
        End Sub

        Private Function fncFunc(ByVal intKey As Integer) As Integer
            Return If(intKey <= 12 AndAlso mintSet = 2, intKey + 12, intKey)
        End Function
    End Class

End Namespace

Namespace cntFkeyPanel86
    Public Class cntFkeyPanel86
        Inherits cntFkeyPanel.cntFkeyPanel
    End Class
End Namespace

Namespace cntHaedPanel

    ''' <summary>
    ''' The header: (0) title, (1) program id, (2) version, (3)/(4) store caption and value,
    ''' (5)/(6) terminal caption and value, (7) staff caption, (8) staff code, (9) staff name.
    ''' </summary>
    Public Class cntHeadPanel
        Inherits UserControl

        Public mcntHP_NAME(9) As String
        Private ReadOnly mlblName(9) As Label

        Public Sub New()
            BackColor = Color.MidnightBlue
            Dim intLeft() As Integer = {8, 560, 680, 8, 90, 180, 262, 350, 420, 490}
            For i As Integer = 0 To 9
                mlblName(i) = New Label With {.Name = "lblName" & i, .AutoSize = True, .ForeColor = Color.White,
                                              .Location = New Point(intLeft(i), If(i = 0, 6, If(i < 3, 10, 48)))}
                Controls.Add(mlblName(i))
            Next
            mlblName(0).Font = New Font(Font.FontFamily, 18, FontStyle.Bold)
        End Sub

        Public Sub mcntHP_Init()
            Array.Clear(mcntHP_NAME, 0, 10)
            mcntHP_Disp()
        End Sub

        Public Sub mcntHP_Disp()
            For i As Integer = 0 To 9
                mlblName(i).Text = mcntHP_NAME(i)
            Next
        End Sub
    End Class

End Namespace

Namespace cntHaedPanel86
    Public Class cntHeadPanel86
        Inherits cntHaedPanel.cntHeadPanel
    End Class
End Namespace
