' Edits one tenant record. ShowForm either creates a new record for id 0 or loads an existing one,
' shows the form, and then binds two combo boxes to company and tenant-name lookup lists. Each
' combo's SelectedValue is tied to the matching foreign key column of the tenant's primary table.
' Save commits pending binding edits before saving, and after a save or delete both combos are
' disabled.
Imports GarmeNexBizObject
Imports CPUFramework

Public Class frmTenantEdit
    Private objT As New BizTenant(True)

    Public Sub ShowForm(TenantId)
        If TenantId = 0 Then
            objT.CreateNew()
        Else
            objT.Load(TenantId)
        End If
        Show()
        SetupControls()
    End Sub

    Private Sub SetupControls()
        Dim objC As New BizCompany(True)
        Dim dtC As DataTable = objC.List(False)
        With lstCompanyCombo
            .DataSource = dtC
            .DisplayMember = objC.FieldName(BizCompany.FieldEnum.CompanyName)
            .ValueMember = objC.FieldName(BizCompany.FieldEnum.CompanyId)
            ' DisplayMember and ValueMember are set before this binding, so SelectedValue carries
            ' the lookup's id column rather than the displayed name.
            .DataBindings.Add("SelectedValue", objT.PrimaryTableObj, objT.FieldName(BizTenant.FieldEnum.CompanyId))
        End With

        Dim objTN As New BizTenantName(True)
        Dim dtTN As DataTable = objTN.List(False)
        With lstTenantNameCombo
            .DataSource = dtTN
            .DisplayMember = objTN.FieldName(BizTenantName.FieldEnum.TenantName)
            .ValueMember = objTN.FieldName(BizTenantName.FieldEnum.TenantNameId)
            .DataBindings.Add("SelectedValue", objT.PrimaryTableObj, objT.FieldName(BizTenant.FieldEnum.TenantNameId))
        End With
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Save()
    End Sub

    Private Sub Save()
        ' Pushes the pending combo selections into the bound row; without this, the last change
        ' may not reach the table before Save.
        BindingContext(objT.PrimaryTableObj).EndCurrentEdit()
        objT.Save()
        SetupCombo()
    End Sub

    Private Sub SetupCombo()
        lstCompanyCombo.Enabled = False
        lstTenantNameCombo.Enabled = False
    End Sub

    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        objT.Delete()
        SetupCombo()
    End Sub
End Class
