' Hosts the program's menu as an MDI parent and opens a child window for each menu choice. Each
' click handler calls a helper, or builds the form inline, that creates a new list or edit form,
' makes this form its MdiParent and maximizes it. List forms open with Show. Edit forms get a
' record id through their own ShowForm method, and every create-new handler passes 0. Handlers
' share no state.
Imports CPUFramework

Public Class frmMain
    Private Sub frmMain_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Login runs inside the Load handler, so it runs before this form first appears.
        Login()
    End Sub

    ' Company
    Private Sub mnuCompanyList_Click(sender As Object, e As EventArgs) Handles mnuCompanyList.Click
        ShowCompanyList()
    End Sub
    Private Sub mnuCompanyCreateNew_Click(sender As Object, e As EventArgs) Handles mnuCompanyCreateNew.Click
        ' The create-new handlers for company, tenant name and tenant pass 0 as the id; these
        ' helpers have no other callers here.
        showCompanyId(0)
    End Sub

    ' Tenant Name
    Private Sub mnuToolStripTenantNameList_Click(sender As Object, e As EventArgs) Handles mnuToolStripTenantNameList.Click
        ShowTenantNameList()
    End Sub
    Private Sub mnuTenantNameCreateToolStrip_Click(sender As Object, e As EventArgs) Handles mnuTenantNameCreateToolStrip.Click
        ShowTenantNameId(0)
    End Sub

    ' Tenant Company
    Private Sub MnuToolTenantCompanyList_Click(sender As Object, e As EventArgs) Handles MnuToolTenantCompanyList.Click
        ShowTenantList()
    End Sub
    Private Sub mnuCompanyTenantCreateNew_Click(sender As Object, e As EventArgs) Handles mnuToolCompanyTenantCreateNew.Click
        ShowTenantId(0)
    End Sub

    ' Mailing Address
    Private Sub TenantMailingListToolStrip_Click(sender As Object, e As EventArgs) Handles TenantMailingListToolStrip.Click
        TenantMailingAddress()
    End Sub
    Private Sub CreateNewToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles CreateNewToolStripMenuItem2.Click
        ' Mailing address and contact create-new build their edit forms inline instead of through
        ' a helper, with the same parent, maximize and ShowForm steps.
        With New frmTenantMailingAddressEdit
            .MdiParent = Me
            .WindowState = FormWindowState.Maximized
            .ShowForm(0)
        End With
    End Sub

    ' Contact Info
    Private Sub ContactListToolStrip_Click(sender As Object, e As EventArgs) Handles ContactListToolStrip.Click
        TenantContactInfo()
    End Sub
    Private Sub ContactCreateNewToolStripMenu_Click(sender As Object, e As EventArgs) Handles ContactCreateNewToolStripMenu.Click
        With New frmTenantContactInfoEdit
            .MdiParent = Me
            .WindowState = FormWindowState.Maximized
            .ShowForm(0)
        End With
    End Sub

    ' Company
    Private Sub ShowCompanyList()
        Dim frm As New frmCompanyLoad

        ' The company list is the only form passed to GetOpenForm, and this happens before its
        ' parent and window state are set.
        GetOpenForm(frm, 0)
        With frm
            .MdiParent = Me
            .Show()
            ' Here WindowState is set after Show, while the mailing address and contact lists set
            ' it before Show.
            .WindowState = FormWindowState.Maximized
        End With
    End Sub

    ''' <summary>
    ''' CompanyId goes unchanged to frmCompanyEdit.ShowForm.
    ''' </summary>
    Private Sub showCompanyId(CompanyId As Int64)
        With New frmCompanyEdit
            .MdiParent = Me
            .WindowState = FormWindowState.Maximized
            .ShowForm(CompanyId)
        End With
    End Sub

    ' Tenant Name
    Private Sub ShowTenantNameList()
        With New frmTenantNameLoad
            .MdiParent = Me
            .Show()
            .WindowState = FormWindowState.Maximized
        End With
    End Sub
    Private Sub ShowTenantNameId(TenantNameId As Int64)
        With New frmTenantNameEdit
            .MdiParent = Me
            .WindowState = FormWindowState.Maximized
            .ShowForm(TenantNameId)
        End With
    End Sub

    ' Tenant
    Private Sub ShowTenantList()
        ' No existing window is reused, so each click opens another frmTenant child.
        With New frmTenant
            .MdiParent = Me
            .Show()
            .WindowState = FormWindowState.Maximized
        End With
    End Sub
    Private Sub ShowTenantId(TenantId As Int64)
        With New frmTenantEdit
            .MdiParent = Me
            .WindowState = FormWindowState.Maximized
            .ShowForm(TenantId)
        End With
    End Sub

    ' Address
    Private Sub TenantMailingAddress()
        ' Maximizing before Show means the child is already maximized when first displayed.
        With New frmTenantMailingAddressLoad
            .MdiParent = Me
            .WindowState = FormWindowState.Maximized
            .Show()
        End With
    End Sub

    ' Contact
    Private Sub TenantContactInfo()
        With New frmTenantContactInfoLoad
            .MdiParent = Me
            .WindowState = FormWindowState.Maximized
            .Show()
        End With
    End Sub

End Class
