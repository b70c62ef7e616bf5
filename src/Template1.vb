''' <summary>
''' The set-item list's row: line, product code and name, quantity, cost and price, delete mark.
''' </summary>
Public Class Template1
    Inherits GrapeCity.Win.MultiRow.Template

    ''' <summary>
    ''' Cells are added in display order, left to right, and their widths add up to 800:
    ''' 40+130+300+80+100+100+50.
    ''' </summary>
    Public Sub New()
        Cells.Add(New DataGridViewTextBoxColumn With {.Name = "行", .HeaderText = "行", .Width = 40})
        Cells.Add(New DataGridViewTextBoxColumn With {.Name = "商品コード", .HeaderText = "商品コード", .Width = 130})
        Cells.Add(New DataGridViewTextBoxColumn With {.Name = "商品名称", .HeaderText = "商品名称", .Width = 300})
        Cells.Add(New DataGridViewTextBoxColumn With {.Name = "数量", .HeaderText = "数量", .Width = 80})
        Cells.Add(New DataGridViewTextBoxColumn With {.Name = "原単価", .HeaderText = "原単価", .Width = 100})
        Cells.Add(New DataGridViewTextBoxColumn With {.Name = "売単価", .HeaderText = "売単価", .Width = 100})
        ' The delete mark is the only check box column. The six columns before it are text
        ' columns.
        Cells.Add(New DataGridViewCheckBoxColumn With {.Name = "削除", .HeaderText = "削除", .Width = 50})
    End Sub
End Class
