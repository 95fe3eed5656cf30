''' <summary>
''' Edits one company: ShowForm loads its row, or a blank row when the key is 0, before binding the
''' name box to it, and Save and Delete then write that row back through BizCompany.
''' </summary>
Public Class frmCompanyEdit
    Private objCompany As New GarmeNexBizObject.BizCompany(True)
    Public Sub ShowForm(CompanyId As Long)
        If CompanyId = 0 Then
            objCompany.CreateNew()
        Else
            objCompany.Load(CompanyId)
        End If

        Me.Show()
        SetUpControl()
    End Sub

    Private Sub SetUpControl()
        txtCompanyName.DataBindings.Add("Text", objCompany.PrimaryTableObj, objCompany.FieldName(GarmeNexBizObject.BizCompany.FieldEnum.CompanyName))
    End Sub

    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        objCompany.Delete()
        txtCompanyName.Enabled = False
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        ' Pushes the text box's pending value into the bound row, so Save reads the typed name
        ' rather than the old one.
        Me.BindingContext(objCompany.PrimaryTableObj).EndCurrentEdit()
        objCompany.Save()
        txtCompanyName.Enabled = False
    End Sub
End Class
