' Replacement for the maker's lookup dialogs (frmMASTER_GET, frmSYOHN_SELECT) and the store set
' (Frm店舗選択): lists read from the database, a row chosen with Enter or a double click.
Imports Oracle.DataAccess.Client

Namespace frmMASTER_GET

    ''' <summary>A list dialog: Enter or a double click chooses the current row, Esc closes without one.</summary>
    Public MustInherit Class mfrmList
        Inherits Form

        Protected ReadOnly dgvList As New DataGridView With {.Name = "dgvList", .Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False,
                                                             .RowHeadersVisible = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect,
                                                             .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill}

        Protected Sub New()
            ClientSize = New Size(480, 400)
            StartPosition = FormStartPosition.CenterScreen
            KeyPreview = True
            Controls.Add(dgvList)
            AddHandler dgvList.CellDoubleClick, Sub() subChoose()
        End Sub

        ''' <summary>Takes the current row's values and closes.</summary>
        Protected MustOverride Sub subTake(ByVal drw As DataRow)

        Protected Sub subChoose()
            If dgvList.CurrentRow Is Nothing Then Exit Sub
            subTake(CType(dgvList.CurrentRow.DataBoundItem, DataRowView).Row)
            Close()
        End Sub

        Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
            If keyData = Keys.Escape Then
                Close()
                Return True
            End If
            If keyData = Keys.Enter AndAlso dgvList.Focused Then
                subChoose()
                Return True
            End If
            Return MyBase.ProcessCmdKey(msg, keyData)
        End Function
    End Class

    ''' <summary>Code and name of master mintInMaster (3 stores, 14 staff) of company mintInKaisya.</summary>
    Public Class mfrmMASTER_GET
        Inherits mfrmList

        Public mobjCmn As clsCommDB.mclsCommDB
        Public mcnnMate As OracleConnection
        Public mintInKaisya As Integer
        Public mintInMaster As Integer
        Public mblnInCond1_Flag As Boolean
        Public mstrInCond1_Name As String
        Public mlngInCond1_From As Long
        Public mlngInCond1_To As Long
        Public mblnInCond2_Flag As Boolean
        Public mstrInCond2_Name As String
        Public mlngInCond2_From As Long
        Public mlngInCond2_To As Long
        Public mblnOutFlag As Boolean
        Public mlngOutCD As Long

        Protected Overrides Sub OnShown(ByVal e As EventArgs)
            Dim strTable As String = If(mintInMaster = 3, "tenpo", "tanto")
            Text = If(mintInMaster = 3, "店舗", "担当者")
            mblnOutFlag = False
            dgvList.DataSource = mcnnMate.Query("SELECT cd AS ""コード"", nm AS ""名称"" FROM " & strTable & " WHERE kaisya = @p0" &
                                                If(mblnInCond1_Flag, " AND cd BETWEEN @p1 AND @p2", "") &
                                                If(mblnInCond2_Flag, " AND cd BETWEEN @p3 AND @p4", "") & " ORDER BY cd",
                                                mintInKaisya, mlngInCond1_From, mlngInCond1_To, mlngInCond2_From, mlngInCond2_To)
            dgvList.Focus()
            MyBase.OnShown(e)
        End Sub

        Protected Overrides Sub subTake(ByVal drw As DataRow)
            mlngOutCD = CLng(drw(0))
            mblnOutFlag = True
        End Sub
    End Class

End Namespace

Namespace frmSYOHN_SELECT

    ''' <summary>Products (code, name, store) of store mintInTENPO, or of every store when it is 99999.</summary>
    Public Class mFrmSYOHN_SELECT
        Inherits frmMASTER_GET.mfrmList

        Public Structure OutSYOHN
            Dim intTENPO As Integer
            Dim strTenpo As String
            Dim lngCD As Long
        End Structure

        Public mintInKaisya As Integer
        Public CommDB As clsCommDB.mclsCommDB
        Public mblnMultiSelect As Boolean
        Public mintInTENPO As Integer
        Public mintSyohnTenpoLock As Integer
        Public mbln初期表示 As Boolean
        Public mblnOutFlag As Boolean
        Public mudtOutSYOHN() As OutSYOHN = New OutSYOHN(0) {}

        Private ReadOnly txt商品名 As New TextBox With {.Name = "txt商品名", .Dock = DockStyle.Top}

        Public Sub New()
            Text = "商品選択"
            Controls.Add(txt商品名)
            AddHandler txt商品名.KeyDown, Sub(sender, e) If e.KeyCode = Keys.Enter Then subSearch()
        End Sub

        Protected Overrides Sub OnShown(ByVal e As EventArgs)
            mblnOutFlag = False
            If mbln初期表示 Then
                subSearch()
            Else
                txt商品名.Focus()
            End If
            MyBase.OnShown(e)
        End Sub

        ''' <summary>Lists the products whose name holds the typed text.</summary>
        Private Sub subSearch()
            dgvList.DataSource = CommDB.mcnnMate.Query("SELECT s.cd AS ""商品コード"", s.nm AS ""商品名"", s.tenpo AS ""店舗"", t.nm AS ""店舗名"" " &
                                                       "FROM syohn s JOIN tenpo t ON t.kaisya = s.kaisya AND t.cd = s.tenpo " &
                                                       "WHERE s.kaisya = @p0 AND (@p1 = 99999 OR s.tenpo = @p1) AND s.nm LIKE '%' || @p2 || '%' ORDER BY s.tenpo, s.cd",
                                                       mintInKaisya, mintInTENPO, txt商品名.Text)
            dgvList.Focus()
        End Sub

        Protected Overrides Sub subTake(ByVal drw As DataRow)
            mudtOutSYOHN(0).lngCD = CLng(drw(0))
            mudtOutSYOHN(0).intTENPO = CInt(drw(2))
            mudtOutSYOHN(0).strTenpo = CStr(drw(3))
            mblnOutFlag = True
        End Sub
    End Class

End Namespace

Namespace Frm店舗選択

    ''' <summary>The stores a product change is copied to.</summary>
    Public Class mFrm店舗選択
        Public Structure TENPO_SET
            Dim intCd As Integer
            Dim blnTSEL As Boolean
        End Structure

        Public mcnnMate As OracleConnection
        Public gobjcommDB As clsCommDB.mclsCommDB
        Public mintTenpo_Max As Integer
        Public mudtTENPO_SET() As TENPO_SET = New TENPO_SET(0) {}

        ''' <summary>Selects every store of the company; True when it has any.</summary>
        Public Function Fnc商品メンテ_Tenpo_All(ByVal intKaisya As Integer) As Boolean
            Dim dtb As DataTable = mcnnMate.Query("SELECT cd FROM tenpo WHERE kaisya = @p0 ORDER BY cd", intKaisya)
            mintTenpo_Max = dtb.Rows.Count
            ReDim mudtTENPO_SET(Math.Max(mintTenpo_Max - 1, 0))
            For i As Integer = 0 To mintTenpo_Max - 1
                mudtTENPO_SET(i).intCd = CInt(dtb.Rows(i)(0))
                mudtTENPO_SET(i).blnTSEL = True
            Next
            Return mintTenpo_Max > 0
        End Function
    End Class

End Namespace
