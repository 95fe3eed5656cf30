' Lists tenant contact info records in a read-only grid and opens an edit form for one of them.
' Show All loads the list into the grid. Double-clicking a row reads that row's primary key and
' opens the editor as a maximized child of the same MDI parent, while New opens it with id 0.
Imports GarmeNexBizObject
Imports CPUFramework

Public Class frmTenantContactInfoLoad
    Private objContact As New BizTenantContactInfo(False)
    Private Sub btnShowAll_Click(sender As Object, e As EventArgs) Handles btnShowAll.Click
        ShowAll()
    End Sub
    Private Sub ShowAll()
        ' FormatGrid runs after each rebind so the friendly names and read-only settings apply to
        ' the freshly generated columns.
        gList.DataSource = objContact.List(False)
        FormatGrid()
    End Sub
    Private Sub FormatGrid()
        FormatGridWithFriendlyColmnNames(gList)
        FormatReadonlyGrid(gList)
    End Sub
    Private Sub gList_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles gList.CellDoubleClick
        Dim TenantContactInfoId As Int32 = GetPrimaryKeyValueFromGrid(gList, objContact.PrimaryKeyName, e.RowIndex)
        ShowTenantContactInfoId(TenantContactInfoId)
    End Sub

    Private Sub ShowTenantContactInfoId(TenantContactInfoId As Long)
        With New frmTenantContactInfoEdit
            .MdiParent = Me.MdiParent
            .WindowState = FormWindowState.Maximized
            .ShowForm(TenantContactInfoId)
        End With
    End Sub

    Private Sub btnNew_Click(sender As Object, e As EventArgs) Handles btnNew.Click
        ShowTenantContactInfoId(0)
    End Sub
End Class
