' Lists every tenant name in a read-only grid and opens the edit form for the chosen row or for a
' new record. Show All fills the grid from List and formats it. A double-click reads the primary
' key of the clicked row, while New passes 0 so the edit form creates a record.
Imports GarmeNexBizObject
Imports CPUFramework

Public Class frmTenantNameLoad
    Private objTenantName As New BizTenantName(False)
    Private Sub btnShowAll_Click(sender As Object, e As EventArgs) Handles btnShowAll.Click
        ShowAll()
    End Sub
    Private Sub ShowAll()
        gList.DataSource = objTenantName.List(False)
        FormatGrid()
    End Sub
    Private Sub FormatGrid()
        FormatGridWithFriendlyColmnNames(gList)
        FormatReadonlyGrid(gList)
    End Sub
    Private Sub gList_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles gList.CellDoubleClick
        ' The Integer key widens to the Long parameter of ShowTenantNameId.
        Dim TenantNameId As Integer = GetPrimaryKeyValueFromGrid(gList, objTenantName.PrimaryKeyName, e.RowIndex)
        ShowTenantNameId(TenantNameId)
    End Sub
    Private Sub ShowTenantNameId(TenantNameId As Long)
        ' Each call builds a fresh edit form as a maximized child of this form's MDI parent, so
        ' several records can be open at once.
        With New frmTenantNameEdit
            .MdiParent = Me.MdiParent
            .WindowState = FormWindowState.Maximized
            .ShowForm(TenantNameId)
        End With
    End Sub

    Private Sub btnNew_Click(sender As Object, e As EventArgs) Handles btnNew.Click
        ShowTenantNameId(0)
    End Sub
End Class
