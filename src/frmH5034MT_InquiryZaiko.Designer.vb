Option Explicit On

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmH5034MT_InquiryZaiko
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.CntFP = New cntFkeyPanel86.cntFkeyPanel86()
        Me.CntHP = New cntHaedPanel86.cntHeadPanel86()
        Me.lbl在庫数 = New System.Windows.Forms.Label()
        Me.dgvZaiko = New System.Windows.Forms.DataGridView()
        CType(Me.dgvZaiko, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CntFP
        '
        Me.CntFP.Location = New System.Drawing.Point(0, 480)
        Me.CntFP.Name = "CntFP"
        Me.CntFP.Size = New System.Drawing.Size(796, 99)
        Me.CntFP.TabIndex = 0
        '
        'CntHP
        '
        Me.CntHP.Location = New System.Drawing.Point(0, 0)
        Me.CntHP.Name = "CntHP"
        Me.CntHP.Size = New System.Drawing.Size(800, 80)
        Me.CntHP.TabIndex = 1
        '
        ' lbl在庫数
        '
        Me.lbl在庫数.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl在庫数.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl在庫数.Font = New System.Drawing.Font("ＭＳ ゴシック", 35.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl在庫数.Location = New System.Drawing.Point(114, 103)
        Me.lbl在庫数.Name = "lbl在庫数"
        Me.lbl在庫数.Size = New System.Drawing.Size(551, 51)
        Me.lbl在庫数.TabIndex = 50
        Me.lbl在庫数.Text = "速報在庫数"
        Me.lbl在庫数.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl在庫数.Visible = False
        '
        ' dgvZaiko
        '
        Me.dgvZaiko.AllowUserToAddRows = False
        Me.dgvZaiko.AllowUserToDeleteRows = False
        Me.dgvZaiko.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvZaiko.Location = New System.Drawing.Point(114, 157)
        Me.dgvZaiko.Name = "dgvZaiko"
        Me.dgvZaiko.ReadOnly = True
        Me.dgvZaiko.RowTemplate.Height = 21
        Me.dgvZaiko.Size = New System.Drawing.Size(551, 290)
        Me.dgvZaiko.TabIndex = 51
        '
        'frmH5034MT_InquiryZaiko
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 573)
        Me.Controls.Add(Me.dgvZaiko)
        Me.Controls.Add(Me.lbl在庫数)
        Me.Controls.Add(Me.CntHP)
        Me.Controls.Add(Me.CntFP)
        Me.KeyPreview = True
        Me.Name = "frmH5034MT_InquiryZaiko"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Frm設定"
        CType(Me.dgvZaiko, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CntFP As cntFkeyPanel86.cntFkeyPanel86
    Friend WithEvents CntHP As cntHaedPanel86.cntHeadPanel86
    Friend WithEvents lbl在庫数 As Label
    Friend WithEvents dgvZaiko As DataGridView
End Class
