''' <summary>
''' Drives the tenant-name, tenant, mailing-address and contact-info screens as a user would. Each
''' test seeds rows through Add or AddTenant, opens a list or editor with Opens, reloads the grid
''' with Show All and checks the values read with Values. Editors open from a menu, from a list's
''' New button, or by DoubleClick on a row or on the header (-1), which gives a blank editor. A
''' foreign key is picked by setting a combo's SelectedValue to a key that Add returned.
''' </summary>
<Collection("App")>
Public Class TenantTests
    Inherits AppTest

    Public Sub New(app As AppFixture)
        MyBase.New(app)
    End Sub

    <Fact>
    Public Sub TenantNameList_ListsReadOnly_AndOpensABlankEditorFromTheHeader()
        app.OnUi(Sub()
                     ' The key Add returns is not needed here; the name only has to show up in the
                     ' list.
                     Add(New BizTenantName(False), "Listed Name")
                     Dim list = Opens(Of frmTenantNameLoad)(AddressOf Main.mnuToolStripTenantNameList.PerformClick)
                     list.btnShowAll.PerformClick()
                     Assert.Equal("Tenant Name", list.gList.Columns("TenantName").HeaderText)
                     Assert.True(list.gList.ReadOnly)
                     Assert.Contains("Listed Name", Values(list.gList, "TenantName"))
                     ' Double-clicking the header, row -1, opens a blank editor even though a name
                     ' is listed.
                     Assert.Equal("", Opens(Of frmTenantNameEdit)(Sub() DoubleClick(list, -1)).txtTenantName.Text)
                 End Sub)
    End Sub

    <Fact>
    Public Sub TenantNameEdit_SavesOneRow_ChangesIt_AndDeletesIt()
        app.OnUi(Sub()
                     Dim edit = Opens(Of frmTenantNameEdit)(AddressOf Main.mnuTenantNameCreateToolStrip.PerformClick)
                     Type(edit.txtTenantName, "New Name")
                     Click(edit.btnSave)
                     ' Two saves come from one new editor, and Assert.Single below requires that
                     ' they leave one row, not two.
                     Click(edit.btnSave)

                     Dim list = Opens(Of frmTenantNameLoad)(AddressOf Main.mnuToolStripTenantNameList.PerformClick)
                     list.btnShowAll.PerformClick()
                     Dim names = Values(list.gList, "TenantName")
                     ' Assert.Single checks that the name occurs exactly once among all the rows.
                     Assert.Single(names, "New Name")
                     Dim again = Opens(Of frmTenantNameEdit)(Sub() DoubleClick(list, names.IndexOf("New Name")))
                     Assert.Equal("New Name", again.txtTenantName.Text)
                     Type(again.txtTenantName, "Renamed Name")
                     Click(again.btnSave)
                     list.btnShowAll.PerformClick()
                     ' The row count is the same after the rename, so the record was changed in
                     ' place.
                     Assert.Equal(names.Count, list.gList.Rows.Count)
                     Assert.Contains("Renamed Name", Values(list.gList, "TenantName"))

                     Click(again.btnDelete)
                     list.btnShowAll.PerformClick()
                     Assert.DoesNotContain("Renamed Name", Values(list.gList, "TenantName"))
                 End Sub)
    End Sub

    <Fact>
    Public Sub TenantList_ShowsCompanyAndTenantName_AndOpensABlankEditorFromTheHeader()
        app.OnUi(Sub()
                     ' Makes the company "Listed Tenant Company" and the tenant name "Listed
                     ' Tenant", then the tenant that joins them.
                     AddTenant("Listed Tenant")
                     Dim list = Opens(Of frmTenant)(AddressOf Main.MnuToolTenantCompanyList.PerformClick)
                     list.btnShowAll.PerformClick()
                     Assert.Equal("Company Name", list.gList.Columns("CompanyName").HeaderText)
                     Assert.True(list.gList.ReadOnly)
                     Dim row = Values(list.gList, "TenantName").IndexOf("Listed Tenant")
                     ' The grid joins each tenant to its company, so the company name sits on the
                     ' tenant name's row.
                     Assert.Equal("Listed Tenant Company", list.gList.Rows(row).Cells("CompanyName").Value)
                     ' A blank tenant editor has no company picked: its SelectedValue is Nothing.
                     Assert.Null(Opens(Of frmTenantEdit)(Sub() DoubleClick(list, -1)).lstCompanyCombo.SelectedValue)
                 End Sub)
    End Sub

    <Fact>
    Public Sub TenantEdit_ShowsARefusedSave_SavesThePickedCompanyAndName_ChangesThem_AndDeletesThem()
        app.OnUi(Sub()
                     ' Nothing picked: SQL Server refuses the row; the running program (its My.Application)
                     ' shows why and goes on.
                     Dim running = GarmeNex.My.Application
                     Dim blank = Opens(Of frmTenantEdit)(AddressOf Main.mnuToolCompanyTenantCreateNew.PerformClick)
                     Dim shown As Boolean
                     ' Catches the next modal form shown, records that it appeared and closes it
                     ' so that the test can go on.
                     app.AnswerBox(Function(f) f.Modal, Sub(message)
                                                             shown = True
                                                             message.Close()
                                                         End Sub)
                     Try
                         ' Whatever the refused save throws is caught here and passed on.
                         Click(blank.btnSave)
                     Catch ex As Exception
                         ' As WinForms hands on what a click's handler leaves unhandled.
                         Application.OnThreadException(ex)
                     End Try
                     Assert.True(shown)
                     ' After the message, the blank editor stays the active child and its company
                     ' combo stays usable, so the user can pick a company and try again.
                     Assert.Same(blank, Main.ActiveMdiChild)
                     Assert.True(blank.lstCompanyCombo.Enabled)

                     Dim firstCompany = Add(New BizCompany(True), "First Company")
                     Dim secondCompany = Add(New BizCompany(True), "Second Company")
                     Dim tenantName = Add(New BizTenantName(True), "Picked Name")
                     Dim edit = Opens(Of frmTenantEdit)(AddressOf Main.mnuToolCompanyTenantCreateNew.PerformClick)
                     ' The combos take the keys returned by Add, not display text.
                     Type(edit.lstCompanyCombo, firstCompany)
                     Type(edit.lstTenantNameCombo, tenantName)
                     Click(edit.btnSave)

                     Dim list = Opens(Of frmTenant)(AddressOf Main.MnuToolTenantCompanyList.PerformClick)
                     list.btnShowAll.PerformClick()
                     Dim row = Values(list.gList, "TenantName").IndexOf("Picked Name")
                     Assert.Equal("First Company", list.gList.Rows(row).Cells("CompanyName").Value)
                     ' This opens a new editor on the saved tenant, with its tenant name already
                     ' picked.
                     Dim again = Opens(Of frmTenantEdit)(Sub() DoubleClick(list, row))
                     Assert.Equal(tenantName, again.lstTenantNameCombo.SelectedValue)
                     Type(again.lstCompanyCombo, secondCompany)
                     Click(again.btnSave)
                     list.btnShowAll.PerformClick()
                     ' The row is looked up again after Show All reloads the grid, since its
                     ' position may have changed.
                     row = Values(list.gList, "TenantName").IndexOf("Picked Name")
                     Assert.Equal("Second Company", list.gList.Rows(row).Cells("CompanyName").Value)

                     ' This deletes from the editor used for the change, which is still open.
                     Click(again.btnDelete)
                     list.btnShowAll.PerformClick()
                     Assert.DoesNotContain("Picked Name", Values(list.gList, "TenantName"))
                 End Sub)
    End Sub

    <Fact>
    Public Sub MailingAddressList_ListsReadOnly_AndOpensABlankEditorFromTheHeader()
        app.OnUi(Sub()
                     ' AddTenant runs first. Its key fills the column after the address key,
                     ' followed by the address, city, state and zip in column order.
                     Add(New BizTenantMailingAddress(False), AddTenant("Addressed"), "2 Listed Street", "Springfield", "IL", "62701")
                     Dim list = Opens(Of frmTenantMailingAddressLoad)(AddressOf Main.TenantMailingListToolStrip.PerformClick)
                     list.btnShowAll.PerformClick()
                     ' The header text differs from the column name ZipCode.
                     Assert.Equal("Zip Code", list.gList.Columns("ZipCode").HeaderText)
                     Assert.True(list.gList.ReadOnly)
                     Assert.Contains("2 Listed Street", Values(list.gList, "Address"))
                     Assert.Equal("", Opens(Of frmTenantMailingAddressEdit)(Sub() DoubleClick(list, -1)).txtAddress.Text)
                 End Sub)
    End Sub

    <Fact>
    Public Sub MailingAddressEdit_SavesForThePickedTenant_ChangesIt_AndDeletesIt()
        app.OnUi(Sub()
                     Dim tenantId = AddTenant("Mailed")
                     Dim list = Opens(Of frmTenantMailingAddressLoad)(AddressOf Main.TenantMailingListToolStrip.PerformClick)
                     ' The list's New button opens an editor just as the menu does.
                     Dim edit = Opens(Of frmTenantMailingAddressEdit)(AddressOf list.btnNew.PerformClick)
                     ' The combo lists each tenant as its name, " - ", and its company's name.
                     Assert.Contains("Mailed - Mailed Company", Values(CType(edit.lstTenantFullDescCombo.DataSource, DataTable), "TenantFullDesc"))
                     Type(edit.lstTenantFullDescCombo, tenantId)
                     Type(edit.txtAddress, "3 Mail Lane")
                     Type(edit.txtCity, "Dover")
                     Type(edit.txtState, "DE")
                     Type(edit.txtZipcode, "19901")
                     Click(edit.btnSave)

                     list.btnShowAll.PerformClick()
                     Dim row = Values(list.gList, "Address").IndexOf("3 Mail Lane")
                     Dim again = Opens(Of frmTenantMailingAddressEdit)(Sub() DoubleClick(list, row))
                     Assert.Equal(tenantId, again.lstTenantFullDescCombo.SelectedValue)
                     Assert.Equal("19901", again.txtZipcode.Text)
                     ' Only the city changes; the other fields stay as they were loaded.
                     Type(again.txtCity, "Newark")
                     Click(again.btnSave)
                     list.btnShowAll.PerformClick()
                     ' City is read at the row index found before the edit.
                     Assert.Equal("Newark", list.gList.Rows(row).Cells("City").Value)

                     ' This deletes from a freshly opened editor instead of the one used for the
                     ' change.
                     Click(Opens(Of frmTenantMailingAddressEdit)(Sub() DoubleClick(list, row)).btnDelete)
                     list.btnShowAll.PerformClick()
                     Assert.DoesNotContain("3 Mail Lane", Values(list.gList, "Address"))
                 End Sub)
    End Sub

    <Fact>
    Public Sub ContactInfoList_ListsReadOnly_OpensTwoContactsInTurn_AndABlankEditorFromTheHeader()
        app.OnUi(Sub()
                     Dim tenantId = AddTenant("Contacted")
                     Add(New BizTenantContactInfo(False), tenantId, "First Contact", "555-0101", "first@example.com")
                     ' Two contacts of one tenant, so the list holds two rows for it.
                     Add(New BizTenantContactInfo(False), tenantId, "Second Contact", "555-0102", "second@example.com")
                     Dim list = Opens(Of frmTenantContactInfoLoad)(AddressOf Main.ContactListToolStrip.PerformClick)
                     list.btnShowAll.PerformClick()
                     Assert.Equal("Phone Number", list.gList.Columns("PhoneNumber").HeaderText)
                     Assert.True(list.gList.ReadOnly)
                     Dim names = Values(list.gList, "ContactName")
                     Assert.Equal("First Contact", Opens(Of frmTenantContactInfoEdit)(Sub() DoubleClick(list, names.IndexOf("First Contact"))).txtContactName.Text)
                     ' The second double-click opens a separate editor for the second contact
                     ' while the first stays open, since Opens requires a new child.
                     Assert.Equal("Second Contact", Opens(Of frmTenantContactInfoEdit)(Sub() DoubleClick(list, names.IndexOf("Second Contact"))).txtContactName.Text)
                     Assert.Equal("", Opens(Of frmTenantContactInfoEdit)(Sub() DoubleClick(list, -1)).txtContactName.Text)
                 End Sub)
    End Sub

    <Fact>
    Public Sub ContactInfoEdit_SavesForThePickedTenant_ChangesIt_AndDeletesIt()
        app.OnUi(Sub()
                     Dim tenantId = AddTenant("Reached")
                     Dim list = Opens(Of frmTenantContactInfoLoad)(AddressOf Main.ContactListToolStrip.PerformClick)
                     Dim edit = Opens(Of frmTenantContactInfoEdit)(AddressOf list.btnNew.PerformClick)
                     Type(edit.lstTenantFullDescCombo, tenantId)
                     Type(edit.txtContactName, "New Contact")
                     Type(edit.txtPhoneNumber, "555-0199")
                     Type(edit.txtEmail, "new@example.com")
                     Click(edit.btnSave)

                     list.btnShowAll.PerformClick()
                     Dim row = Values(list.gList, "ContactName").IndexOf("New Contact")
                     Dim again = Opens(Of frmTenantContactInfoEdit)(Sub() DoubleClick(list, row))
                     ' The reopened editor picks the saved tenant back in its combo.
                     Assert.Equal(tenantId, again.lstTenantFullDescCombo.SelectedValue)
                     Assert.Equal("555-0199", again.txtPhoneNumber.Text)
                     Type(again.txtEmail, "changed@example.com")
                     Click(again.btnSave)
                     list.btnShowAll.PerformClick()
                     ' Email is read at the row index found before the edit.
                     Assert.Equal("changed@example.com", list.gList.Rows(row).Cells("Email").Value)

                     ' This deletes from the editor that made the change.
                     Click(again.btnDelete)
                     list.btnShowAll.PerformClick()
                     Assert.DoesNotContain("New Contact", Values(list.gList, "ContactName"))
                 End Sub)
    End Sub
End Class
