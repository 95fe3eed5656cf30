''' <summary>
''' Edits one tenant name record through a business object. ShowForm either creates a new record (id
''' 0) or loads an existing one, shows the form, and only then binds the textbox to the TenantName
''' field of the primary table. Save and Delete both disable the textbox afterwards.
''' </summary>
Public Class frmTenantNameEdit
    Private objt As New GarmeNexBizObject.BizTenantName(True)
    Public Sub ShowForm(TenantNameId As Object)

        If TenantNameId = 0 Then
            objt.CreateNew()
        Else
            objt.Load(TenantNameId)
        End If

        Me.Show()
        SetUpControl()
    End Sub

    Private Sub SetUpControl()
        ' Add Bindings here
        txtTenantName.DataBindings.Add("Text", objt.PrimaryTableObj, objt.FieldName(GarmeNexBizObject.BizTenantName.FieldEnum.TenantName))

    End Sub

    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        objt.Delete()
        txtTenantName.Enabled = False
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Save()
    End Sub
    Private Sub Save()
        ' Pushes the value being typed in the bound textbox into the underlying row, so the save
        ' does not miss the last edit.
        Me.BindingContext(objt.PrimaryTableObj).EndCurrentEdit()
        objt.Save()
        txtTenantName.Enabled = False
    End Sub
End Class
