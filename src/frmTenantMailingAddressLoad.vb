' Shows tenant mailing addresses in a read-only grid and opens an edit form for a chosen row.
' Double-clicking a row reads that row's key from the grid and passes it to the edit form. The New
' button passes 0 instead.
Imports CPUFramework

Public Class frmTenantMailingAddressLoad


    Dim objMailingAddress As New GarmeNexBizObject.BizTenantMailingAddress(True)

    Private Sub btnShowAll_Click(sender As Object, e As EventArgs) Handles btnShowAll.Click
        ShowAll()
    End Sub

    Private Sub ShowAll()
        ' Formatting is reapplied after each rebinding of the grid.
        gList.DataSource = objMailingAddress.List(False)
        FormatGrid()
    End Sub

    Private Sub FormatGrid()
        mdWindowsUtility.FormatGridWithFriendlyColmnNames(gList)
        mdWindowsUtility.FormatReadonlyGrid(gList)
    End Sub

    Private Sub gList_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles gList.CellDoubleClick
        ' The key column is looked up by the business object's PrimaryKeyName.
        Dim intPrimaryKey As Integer = mdWindowsUtility.GetPrimaryKeyValueFromGrid(gList, objMailingAddress.PrimaryKeyName, e.RowIndex)
        ShowTenantMailingAddressId(intPrimaryKey)
    End Sub

    Private Sub ShowTenantMailingAddressId(TenantMailingAddressId As Long)
        ' Each call builds a fresh edit form under this form's MDI parent.
        With New frmTenantMailingAddressEdit
            .MdiParent = Me.MdiParent
            .WindowState = FormWindowState.Maximized
            .ShowForm(TenantMailingAddressId)
        End With
    End Sub

    Private Sub btnNew_Click(sender As Object, e As EventArgs) Handles btnNew.Click
        ShowTenantMailingAddressId(0)
    End Sub
End Class
