Imports GarmeNexBizObject
Imports CPUFramework

''' <summary>
''' Lists every company in a read-only grid and opens each one in its own maximized edit form under
''' the same MDI parent; a double-clicked row passes its key, and New passes 0 for a blank company.
''' </summary>
Public Class frmCompanyLoad
    Private objCompany As New BizCompany(False)
    Private Sub btnShowAll_Click(sender As Object, e As EventArgs) Handles btnShowAll.Click
        ShowAll()
    End Sub
    Private Sub ShowAll()
        gList.DataSource = objCompany.List(False)
        FormatGrid()
    End Sub
    Private Sub FormatGrid()
        FormatGridWithFriendlyColmnNames(gList)
        FormatReadonlyGrid(gList)
    End Sub
    Private Sub gList_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles gList.CellDoubleClick
        ' The key is read from the column that PrimaryKeyName gives, CompanyId for this object.
        ShowCompanyId(GetPrimaryKeyValueFromGrid(gList, objCompany.PrimaryKeyName, e.RowIndex))
    End Sub
    Private Sub ShowCompanyId(CompanyId As Long)
        With New frmCompanyEdit
            .MdiParent = Me.MdiParent
            .WindowState = FormWindowState.Maximized
            .ShowForm(CompanyId)
        End With
    End Sub

    Private Sub btnNew_Click(sender As Object, e As EventArgs) Handles btnNew.Click
        ShowCompanyId(0)
    End Sub
End Class
