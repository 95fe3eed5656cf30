' Stand-in for the CPUFramework library: the grid and form helpers that the list screens use.
Imports System.Text.RegularExpressions

Public Module mdWindowsUtility
    ''' <summary>Each column's header becomes its name split into words (CompanyName: Company Name).</summary>
    Public Sub FormatGridWithFriendlyColmnNames(grid As DataGridView)
        For Each column As DataGridViewColumn In grid.Columns
            column.HeaderText = Regex.Replace(column.Name, "(?<=[a-z0-9])(?=[A-Z])", " ")
        Next
    End Sub

    Public Sub FormatReadonlyGrid(grid As DataGridView)
        grid.ReadOnly = True
        grid.AllowUserToAddRows = False
        grid.SelectionMode = DataGridViewSelectionMode.FullRowSelect
    End Sub

    ''' <summary>The key of the row at rowIndex; 0 for a column header (rowIndex -1), as for a new record.</summary>
    Public Function GetPrimaryKeyValueFromGrid(grid As DataGridView, primaryKeyName As String, rowIndex As Integer) As Integer
        If rowIndex < 0 Then Return 0
        Return CInt(grid.Rows(rowIndex).Cells(primaryKeyName).Value)
    End Function

    ''' <summary>
    ''' When a form of frm's type showing id is already open, frm becomes that form, brought
    ''' forward; otherwise frm is marked with id for the next call.
    ''' </summary>
    Public Sub GetOpenForm(ByRef frm As Form, id As Integer)
        For Each openForm As Form In Application.OpenForms
            If openForm.GetType() Is frm.GetType() AndAlso Equals(openForm.Tag, id) Then
                frm.Dispose()
                frm = openForm
                frm.Activate()
                Return
            End If
        Next
        frm.Tag = id
    End Sub
End Module
