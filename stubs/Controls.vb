' Replacement for the maker's text box (NnsTextBox) and for the third-party multi-row grid
' (GrapeCity.Win.MultiRow), which a DataGridView stands in for here.
Imports System.ComponentModel

Namespace NnsTextBox

    ''' <summary>A TextBox that, while NnsExitCheck is on, refuses to be left holding a value out of its range or byte limit.</summary>
    Public Class NnsTextBox
        Inherits TextBox

        Public Property NnsExitCheck As Boolean
        Public Property NnsMinValue As Decimal
        Public Property NnsMaxValue As Decimal
        ''' <summary>Most bytes the text may take in Shift_JIS; 0 for no limit.</summary>
        Public Property NnsMaxByte As Integer
        ''' <summary>Shown when the text fails a check.</summary>
        Public Property NnsMsg As String = ""

        Protected Overrides Sub OnValidating(ByVal e As CancelEventArgs)
            If NnsExitCheck AndAlso Not fncCheck() Then
                If NnsMsg <> "" Then MessageBox.Show(NnsMsg, "入力値のチェック", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                e.Cancel = True
            End If
            MyBase.OnValidating(e)
        End Sub

        Private Function fncCheck() As Boolean
            If Text = "" Then Return True
            If NnsMaxByte > 0 AndAlso System.Text.Encoding.GetEncoding("Shift_JIS").GetByteCount(Text) > NnsMaxByte Then Return False
            If NnsMinValue = 0 AndAlso NnsMaxValue = 0 Then Return True
            Dim decValue As Decimal
            Return Decimal.TryParse(Text, decValue) AndAlso decValue >= NnsMinValue AndAlso decValue <= NnsMaxValue
        End Function
    End Class

End Namespace

Namespace GrapeCity.Win.MultiRow

    ''' <summary>The cells of one row, in order; the grid makes a column of each.</summary>
    Public Class Template
        Public ReadOnly Property Cells As New List(Of DataGridViewColumn)
    End Class

    Public Class GcMultiRow
        Inherits DataGridView

        Private mobjTemplate As Template

        Public Sub New()
            AllowUserToAddRows = False
            AllowUserToDeleteRows = False
            RowHeadersVisible = False
        End Sub

        Public Property Template As Template
            Get
                Return mobjTemplate
            End Get
            Set(ByVal value As Template)
                mobjTemplate = value
                Columns.Clear()
                For Each col As DataGridViewColumn In value.Cells
                    Columns.Add(CType(col.Clone(), DataGridViewColumn))
                Next
            End Set
        End Property

        ''' <summary>The cell named strCell of row intRow.</summary>
        Public Overloads Default ReadOnly Property Item(ByVal intRow As Integer, ByVal strCell As String) As DataGridViewCell
            Get
                Return Rows(intRow).Cells(strCell)
            End Get
        End Property

        ''' <summary>When on, the selected cells are drawn like the others.</summary>
        Public Property HideSelection As Boolean
            Get
                Return DefaultCellStyle.SelectionBackColor = DefaultCellStyle.BackColor
            End Get
            Set(ByVal value As Boolean)
                DefaultCellStyle.SelectionBackColor = If(value, DefaultCellStyle.BackColor, SystemColors.Highlight)
                DefaultCellStyle.SelectionForeColor = If(value, DefaultCellStyle.ForeColor, SystemColors.HighlightText)
            End Set
        End Property
    End Class

End Namespace
