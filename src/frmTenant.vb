' Lists tenants in a read-only grid with friendly column names, and opens an edit form maximized
' inside this form's MDI parent. The form gets the double-clicked row's key, or id 0 from the New
' button.
Imports GarmeNexBizObject
Public Class frmTenant
    Dim objTenant As New BizTenant(True)


    Private Sub btnShowAll_Click(sender As Object, e As EventArgs) Handles btnShowAll.Click
        ShowAll()
    End Sub
    Private Sub ShowAll()
        gList.DataSource = objTenant.List(False)
        FormatGrid()
    End Sub


    Private Sub FormatGrid()
        CPUFramework.mdWindowsUtility.FormatGridWithFriendlyColmnNames(gList)
        CPUFramework.mdWindowsUtility.FormatReadonlyGrid(gList)
    End Sub

    Private Sub gList_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles gList.CellDoubleClick
        ' The key column is named by objTenant, so the grid and the business object must agree on
        ' it.
        Dim lTenantId As Integer = CPUFramework.mdWindowsUtility.GetPrimaryKeyValueFromGrid(gList, objTenant.PrimaryKeyName, e.RowIndex)
        ShowTenantId(lTenantId)
    End Sub
    Private Sub ShowTenantId(TenantId As Long)
        Dim frmForm As New frmTenantEdit
        With frmForm
            .MdiParent = Me.MdiParent
            .WindowState = FormWindowState.Maximized
            .ShowForm(TenantId)
        End With
    End Sub

    Private Sub btnNew_Click(sender As Object, e As EventArgs) Handles btnNew.Click
        ' Passes 0 rather than a key read from a grid row.
        ShowTenantId(0)
    End Sub
End Class
