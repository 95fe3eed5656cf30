' Edits one tenant contact record by binding a tenant combo box and three text boxes to the
' contact business object's primary table. ShowForm creates or loads the record, then binds and
' shows the form, so bindings exist only after it runs. Save commits pending control edits,
' persists the record, then disables the inputs.
Imports GarmeNexBizObject
Public Class frmTenantContactInfoEdit
    Dim objContact As New BizTenantContactInfo(True)
    Dim objTxtList As New List(Of TextBox)

    Private Sub frmTenantContactInfoEdit_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Save walks this list to disable the text boxes, so it must be filled before any save.
        SetupLstTxt()
    End Sub

    Private Sub SetupLstTxt()
        With objTxtList
            .Add(txtContactName)
            .Add(txtPhoneNumber)
            .Add(txtEmail)
        End With
    End Sub

    Public Sub ShowForm(ByVal TenantContactInfoId As Int64)
        ' An id of 0 starts a new record; any other id loads the existing one.
        If TenantContactInfoId = 0 Then
            objContact.CreateNew()
        Else
            objContact.Load(TenantContactInfoId)
        End If
        SetupControls()
        Show()
    End Sub

    Private Sub SetupControls()
        Dim bizTenantObj As New GarmeNexBizObject.BizTenant(True)
        Dim sqlDataTable = bizTenantObj.LoadTenant()
        With lstTenantFullDescCombo
            .DataSource = sqlDataTable
            .DisplayMember = bizTenantObj.FieldName(bizTenantObj.FieldEnum.TenantFullDesc)
            .ValueMember = bizTenantObj.FieldName(bizTenantObj.FieldEnum.TenantId)
            ' Binding SelectedValue stores the chosen tenant's id in the contact's tenant field.
            .DataBindings.Add("SelectedValue", objContact.PrimaryTableObj, objContact.FieldName(objContact.FieldEnum.TenantId))
        End With

        txtContactName.DataBindings.Add("Text", objContact.PrimaryTableObj, objContact.FieldName(objContact.FieldEnum.ContactName))
        txtPhoneNumber.DataBindings.Add("Text", objContact.PrimaryTableObj, objContact.FieldName(objContact.FieldEnum.PhoneNumber))
        txtEmail.DataBindings.Add("Text", objContact.PrimaryTableObj, objContact.FieldName(objContact.FieldEnum.Email))

    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Save()
    End Sub

    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        objContact.Delete()
    End Sub

    Private Sub Save()
        ' Pushes values still held by the controls into the bound row, so the last edited field is
        ' included in the save.
        Me.BindingContext.Item(objContact.PrimaryTableObj).EndCurrentEdit()
        objContact.Save()

        For Each txt In objTxtList
            txt.Enabled = False
        Next
        lstTenantFullDescCombo.Enabled = False
    End Sub


End Class
