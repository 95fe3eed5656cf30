''' <summary>
''' Drives the company screens, and the mailing-address and contact-info create-new editors, through
''' the main window's menus as a user would. Each test seeds records through the business objects
''' with Add or AddTenant. It opens forms with Opens, which yields the one new child, and reads the
''' list grid back with Values after Show All reloads it.
''' </summary>
<Collection("App")>
Public Class CompanyTests
    Inherits AppTest

    Public Sub New(app As AppFixture)
        ' The base constructor closes every child of the main window, so each test starts with
        ' none open.
        MyBase.New(app)
    End Sub

    <Fact>
    Public Sub CompanyList_ListsReadOnly_OpensByDoubleClick_AndOpensOnce()
        app.OnUi(Sub()
                     Add(New BizCompany(False), "Listed Company")
                     ' Opens fails unless the menu click adds exactly one new frmCompanyLoad.
                     Dim list = Opens(Of frmCompanyLoad)(AddressOf Main.mnuCompanyList.PerformClick)
                     list.btnShowAll.PerformClick()
                     Assert.Equal("Company Name", list.gList.Columns("CompanyName").HeaderText)
                     Assert.True(list.gList.ReadOnly)
                     Assert.False(list.gList.AllowUserToAddRows)
                     ' The row is found by name because the grid can hold other companies ahead of
                     ' this one.
                     Dim row = Values(list.gList, "CompanyName").IndexOf("Listed Company")
                     Assert.Equal("Listed Company", Opens(Of frmCompanyEdit)(Sub() DoubleClick(list, row)).txtCompanyName.Text)
                     ' Row -1 is the column header; it opens a second, blank editor that is a new
                     ' child distinct from the one above.
                     Assert.Equal("", Opens(Of frmCompanyEdit)(Sub() DoubleClick(list, -1)).txtCompanyName.Text)

                     Assert.IsType(Of frmCompanyEdit)(Main.ActiveMdiChild)
                     Main.mnuCompanyList.PerformClick()
                     ' Single shows the second menu click opened no other list, and Same shows the
                     ' one open is the first, now brought forward.
                     Assert.Same(list, Main.MdiChildren.OfType(Of frmCompanyLoad)().Single())
                     Assert.Same(list, Main.ActiveMdiChild)
                 End Sub)
    End Sub

    <Fact>
    Public Sub CompanyEdit_SavesOneRow_ChangesIt_AndDeletesIt()
        app.OnUi(Sub()
                     Dim edit = Opens(Of frmCompanyEdit)(AddressOf Main.mnuCompanyCreateNew.PerformClick)
                     Type(edit.txtCompanyName, "New Company")
                     Click(edit.btnSave)
                     ' Saving twice must leave one row: Assert.Single below fails if the second
                     ' click inserted the company again.
                     Click(edit.btnSave)

                     Dim list = Opens(Of frmCompanyLoad)(AddressOf Main.mnuCompanyList.PerformClick)
                     list.btnShowAll.PerformClick()
                     Dim names = Values(list.gList, "CompanyName")
                     Assert.Single(names, "New Company")
                     Dim again = Opens(Of frmCompanyEdit)(Sub() DoubleClick(list, names.IndexOf("New Company")))
                     Type(again.txtCompanyName, "Renamed Company")
                     Click(again.btnSave)
                     list.btnShowAll.PerformClick()
                     ' An unchanged row count shows the rename updated the row rather than adding
                     ' one.
                     Assert.Equal(names.Count, list.gList.Rows.Count)
                     Assert.Contains("Renamed Company", Values(list.gList, "CompanyName"))
                     Assert.DoesNotContain("New Company", Values(list.gList, "CompanyName"))

                     Click(again.btnDelete)
                     list.btnShowAll.PerformClick()
                     Assert.DoesNotContain("Renamed Company", Values(list.gList, "CompanyName"))
                 End Sub)
    End Sub

    <Fact>
    Public Sub MailingAddressAndContactInfoCreateNew_OpenBlankEditorsThatSaveNewRecords()
        app.OnUi(Sub()
                     Dim tenantId = AddTenant("Joined")
                     Dim address = Opens(Of frmTenantMailingAddressEdit)(AddressOf Main.CreateNewToolStripMenuItem2.PerformClick)
                     Assert.Equal("", address.txtAddress.Text)
                     Type(address.lstTenantFullDescCombo, tenantId)
                     Type(address.txtAddress, "1 Joined Road")
                     Click(address.btnSave)

                     Dim contact = Opens(Of frmTenantContactInfoEdit)(AddressOf Main.ContactCreateNewToolStripMenu.PerformClick)
                     Assert.Equal("", contact.txtContactName.Text)
                     Type(contact.lstTenantFullDescCombo, tenantId)
                     Type(contact.txtContactName, "Joined Contact")
                     Click(contact.btnSave)

                     ' These are read back through the business objects' List tables, since no
                     ' list form is open.
                     Assert.Contains("1 Joined Road", Values(New BizTenantMailingAddress(False).List(False), "Address"))
                     Assert.Contains("Joined Contact", Values(New BizTenantContactInfo(False).List(False), "ContactName"))
                 End Sub)
    End Sub
End Class
