''' <summary>
''' Edits one tenant mailing address through a form whose controls are data-bound to a single
''' BizTenantMailingAddress object. ShowForm either starts a new record (id 0) or loads an existing
''' one, shows the form, then binds the tenant combo and the address textboxes to that object's
''' primary table. Save pushes pending control edits into the table, saves, and then locks every
''' control. Delete calls the object's Delete. The control lists are filled in the Load event and
''' are used only after a save.
''' </summary>
Public Class frmTenantMailingAddressEdit
    Dim objMailing As New GarmeNexBizObject.BizTenantMailingAddress(True)
    Dim objTLst As New List(Of TextBox)
    Dim objbtnLst As New List(Of Button)

    Private Sub frmTenantMailingAddressEdit_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        AddingLstofTxt()
        AddinglstofBtn()
    End Sub

    Public Sub ShowForm(ByVal TenantMailingAddressId As Long)
        ' An id of 0 means a new record: ShowForm(0) calls CreateNew, while ShowForm(42) loads
        ' record 42.
        If TenantMailingAddressId = 0 Then
            objMailing.CreateNew()
        Else
            objMailing.Load(TenantMailingAddressId)
        End If
        Me.Show()
        ' Bindings are attached only after the record is created or loaded, so the controls show
        ' that record's row.
        SetupControls()
    End Sub

    Private Sub AddingLstofTxt()
        With objTLst
            .Add(txtAddress)
            .Add(txtCity)
            .Add(txtState)
            .Add(txtZipcode)
        End With
    End Sub

    Private Sub AddinglstofBtn()
        With objbtnLst
            .Add(btnDelete)
            .Add(btnSave)
        End With
    End Sub

    Private Sub SetupControls()
        Dim objTenant As New GarmeNexBizObject.BizTenant(True)
        Dim dt As DataTable
        dt = objTenant.LoadTenant
        With lstTenantFullDescCombo
            .DataSource = dt
            .DisplayMember = objTenant.FieldName(GarmeNexBizObject.BizTenant.FieldEnum.TenantFullDesc)
            .ValueMember = objTenant.FieldName(GarmeNexBizObject.BizTenant.FieldEnum.TenantId)
            ' Binding SelectedValue to the address's TenantId column means picking a tenant writes
            ' that tenant's id into the address row.
            .DataBindings.Add("SelectedValue", objMailing.PrimaryTableObj, objMailing.FieldName(GarmeNexBizObject.BizTenantMailingAddress.FieldEnum.TenantId))
        End With
        'Setting Databinding for textbox
        txtAddress.DataBindings.Add("Text", objMailing.PrimaryTableObj, objMailing.FieldName(GarmeNexBizObject.BizTenantMailingAddress.FieldEnum.Address))
        txtCity.DataBindings.Add("Text", objMailing.PrimaryTableObj, objMailing.FieldName(GarmeNexBizObject.BizTenantMailingAddress.FieldEnum.City))
        txtState.DataBindings.Add("Text", objMailing.PrimaryTableObj, objMailing.FieldName(GarmeNexBizObject.BizTenantMailingAddress.FieldEnum.State))
        txtZipcode.DataBindings.Add("Text", objMailing.PrimaryTableObj, objMailing.FieldName(GarmeNexBizObject.BizTenantMailingAddress.FieldEnum.ZipCode))


    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Save()

    End Sub


    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        objMailing.Delete()
    End Sub

    Private Sub Save()
        ' Commits any value still being edited in a bound control to the data source, so it is
        ' included in the save.
        BindingContext.Item(objMailing.PrimaryTableObj).EndCurrentEdit()

        objMailing.Save()

        'Disabling the buttons after it has been saved so we wont save it again
        For Each iButton As Button In objbtnLst
            iButton.Enabled = False
        Next
        'Disabling textboxes after it has been saved. So users can not change the information inside the textbox
        For Each itxt As TextBox In objTLst
            itxt.Enabled = False
        Next

        lstTenantFullDescCombo.Enabled = False
    End Sub
End Class
