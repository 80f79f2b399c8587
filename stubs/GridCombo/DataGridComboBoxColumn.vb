' Stand-in for the outside GridCombo library: a DataGrid column that shows the display member of
' its list for the stored value member, and edits it with a ComboBox.
Namespace Global.GridCombo.Forms
    Public Class DataGridComboBoxColumn
        Inherits DataGridColumnStyle

        Private ReadOnly source As DataView
        Private ReadOnly displayMember As String
        Private ReadOnly valueMember As String
        Private WithEvents combo As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Visible = False}
        Private editSource As CurrencyManager
        Private editRow As Integer

        Public Sub New(ByVal dataSource As DataView, ByVal display As String, ByVal value As String)
            source = dataSource
            displayMember = display
            valueMember = value
            combo.DataSource = dataSource
            combo.DisplayMember = display
            combo.ValueMember = value
        End Sub

        Private Function DisplayText(ByVal value As Object) As String
            For Each row As DataRowView In source
                If Not IsDBNull(value) AndAlso CStr(row(valueMember)) = CStr(value) Then Return CStr(row(displayMember))
            Next
            Return ""
        End Function

        Protected Overrides Sub SetDataGridInColumn(ByVal value As DataGrid)
            MyBase.SetDataGridInColumn(value)
            If combo.Parent IsNot Nothing Then combo.Parent.Controls.Remove(combo)
            If value IsNot Nothing Then value.Controls.Add(combo)
        End Sub

        Protected Overloads Overrides Sub Edit(ByVal source As CurrencyManager, ByVal rowNum As Integer, ByVal bounds As Rectangle, ByVal [readOnly] As Boolean, ByVal displayText As String, ByVal cellIsVisible As Boolean)
            editSource = source
            editRow = rowNum
            combo.Bounds = bounds
            combo.SelectedValue = GetColumnValueAtRow(source, rowNum)
            combo.Enabled = Not [readOnly] AndAlso Not Me.ReadOnly
            combo.Visible = cellIsVisible
            If cellIsVisible Then combo.Focus()
        End Sub

        Protected Overrides Function Commit(ByVal dataSource As CurrencyManager, ByVal rowNum As Integer) As Boolean
            If combo.Visible AndAlso combo.SelectedValue IsNot Nothing Then
                SetColumnValueAtRow(dataSource, rowNum, combo.SelectedValue)
            End If
            combo.Visible = False
            Return True
        End Function

        Protected Overrides Sub Abort(ByVal rowNum As Integer)
            combo.Visible = False
        End Sub

        Private Sub combo_SelectionChangeCommitted(ByVal sender As Object, ByVal e As EventArgs) Handles combo.SelectionChangeCommitted
            ColumnStartedEditing(combo)
        End Sub

        Protected Overrides Function GetPreferredSize(ByVal g As Graphics, ByVal value As Object) As Size
            Return New Size(Width, combo.PreferredHeight)
        End Function

        Protected Overrides Function GetMinimumHeight() As Integer
            Return combo.PreferredHeight
        End Function

        Protected Overrides Function GetPreferredHeight(ByVal g As Graphics, ByVal value As Object) As Integer
            Return combo.PreferredHeight
        End Function

        Protected Overloads Overrides Sub Paint(ByVal g As Graphics, ByVal bounds As Rectangle, ByVal source As CurrencyManager, ByVal rowNum As Integer)
            Paint(g, bounds, source, rowNum, False)
        End Sub

        Protected Overloads Overrides Sub Paint(ByVal g As Graphics, ByVal bounds As Rectangle, ByVal source As CurrencyManager, ByVal rowNum As Integer, ByVal alignToRight As Boolean)
            Paint(g, bounds, source, rowNum, Brushes.White, Brushes.Black, alignToRight)
        End Sub

        Protected Overloads Overrides Sub Paint(ByVal g As Graphics, ByVal bounds As Rectangle, ByVal source As CurrencyManager, ByVal rowNum As Integer, ByVal backBrush As Brush, ByVal foreBrush As Brush, ByVal alignToRight As Boolean)
            g.FillRectangle(backBrush, bounds)
            g.DrawString(DisplayText(GetColumnValueAtRow(source, rowNum)), DataGridTableStyle.DataGrid.Font, foreBrush, RectangleF.op_Implicit(bounds))
        End Sub
    End Class
End Namespace
