<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.mnuMain = New System.Windows.Forms.MenuStrip()
        Me.mnuCompany = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCompanyList = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCompanyCreateNew = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTenantName = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTenantNameList = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuToolStripTenantNameList = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTenantNameCreateToolStrip = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTenantCompany = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuToolTenantCompanyList = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuToolCompanyTenantCreateNew = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAddress = New System.Windows.Forms.ToolStripMenuItem()
        Me.TenantMailingListToolStrip = New System.Windows.Forms.ToolStripMenuItem()
        Me.CreateNewToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TenantContactInfoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mmnuReports = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContactListToolStrip = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContactCreateNewToolStripMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'mnuMain
        '
        Me.mnuMain.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuMain.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.mnuMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuCompany, Me.mnuTenantName, Me.mmnuReports})
        Me.mnuMain.Location = New System.Drawing.Point(0, 0)
        Me.mnuMain.Name = "mnuMain"
        Me.mnuMain.Size = New System.Drawing.Size(1015, 53)
        Me.mnuMain.TabIndex = 4
        '
        'mnuCompany
        '
        Me.mnuCompany.Checked = True
        Me.mnuCompany.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuCompany.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuCompanyList, Me.mnuCompanyCreateNew})
        Me.mnuCompany.Name = "mnuCompany"
        Me.mnuCompany.Size = New System.Drawing.Size(167, 49)
        Me.mnuCompany.Text = "Company"
        '
        'mnuCompanyList
        '
        Me.mnuCompanyList.Name = "mnuCompanyList"
        Me.mnuCompanyList.Size = New System.Drawing.Size(289, 50)
        Me.mnuCompanyList.Text = "List"
        '
        'mnuCompanyCreateNew
        '
        Me.mnuCompanyCreateNew.Name = "mnuCompanyCreateNew"
        Me.mnuCompanyCreateNew.Size = New System.Drawing.Size(289, 50)
        Me.mnuCompanyCreateNew.Text = "Create New"
        '
        'mnuTenantName
        '
        Me.mnuTenantName.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTenantNameList, Me.mnuTenantCompany, Me.mnuAddress, Me.TenantContactInfoToolStripMenuItem})
        Me.mnuTenantName.Name = "mnuTenantName"
        Me.mnuTenantName.Size = New System.Drawing.Size(126, 49)
        Me.mnuTenantName.Text = "Tenant"
        '
        'mnuTenantNameList
        '
        Me.mnuTenantNameList.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuToolStripTenantNameList, Me.mnuTenantNameCreateToolStrip})
        Me.mnuTenantNameList.Name = "mnuTenantNameList"
        Me.mnuTenantNameList.Size = New System.Drawing.Size(457, 50)
        Me.mnuTenantNameList.Text = "Tenant Name"
        '
        'mnuToolStripTenantNameList
        '
        Me.mnuToolStripTenantNameList.Name = "mnuToolStripTenantNameList"
        Me.mnuToolStripTenantNameList.Size = New System.Drawing.Size(289, 50)
        Me.mnuToolStripTenantNameList.Text = "List"
        '
        'mnuTenantNameCreateToolStrip
        '
        Me.mnuTenantNameCreateToolStrip.Name = "mnuTenantNameCreateToolStrip"
        Me.mnuTenantNameCreateToolStrip.Size = New System.Drawing.Size(289, 50)
        Me.mnuTenantNameCreateToolStrip.Text = "Create New"
        '
        'mnuTenantCompany
        '
        Me.mnuTenantCompany.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuToolTenantCompanyList, Me.mnuToolCompanyTenantCreateNew})
        Me.mnuTenantCompany.Name = "mnuTenantCompany"
        Me.mnuTenantCompany.Size = New System.Drawing.Size(457, 50)
        Me.mnuTenantCompany.Text = "Tenant Company"
        '
        'MnuToolTenantCompanyList
        '
        Me.MnuToolTenantCompanyList.Name = "MnuToolTenantCompanyList"
        Me.MnuToolTenantCompanyList.Size = New System.Drawing.Size(324, 50)
        Me.MnuToolTenantCompanyList.Text = "List"
        '
        'mnuToolCompanyTenantCreateNew
        '
        Me.mnuToolCompanyTenantCreateNew.Name = "mnuToolCompanyTenantCreateNew"
        Me.mnuToolCompanyTenantCreateNew.Size = New System.Drawing.Size(324, 50)
        Me.mnuToolCompanyTenantCreateNew.Text = "Create New"
        '
        'mnuAddress
        '
        Me.mnuAddress.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TenantMailingListToolStrip, Me.CreateNewToolStripMenuItem2})
        Me.mnuAddress.Name = "mnuAddress"
        Me.mnuAddress.Size = New System.Drawing.Size(457, 50)
        Me.mnuAddress.Text = "Tenant Mailing Address"
        '
        'TenantMailingListToolStrip
        '
        Me.TenantMailingListToolStrip.Name = "TenantMailingListToolStrip"
        Me.TenantMailingListToolStrip.Size = New System.Drawing.Size(324, 50)
        Me.TenantMailingListToolStrip.Text = "List"
        '
        'CreateNewToolStripMenuItem2
        '
        Me.CreateNewToolStripMenuItem2.Name = "CreateNewToolStripMenuItem2"
        Me.CreateNewToolStripMenuItem2.Size = New System.Drawing.Size(324, 50)
        Me.CreateNewToolStripMenuItem2.Text = "Create New"
        '
        'TenantContactInfoToolStripMenuItem
        '
        Me.TenantContactInfoToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ContactListToolStrip, Me.ContactCreateNewToolStripMenu})
        Me.TenantContactInfoToolStripMenuItem.Name = "TenantContactInfoToolStripMenuItem"
        Me.TenantContactInfoToolStripMenuItem.Size = New System.Drawing.Size(457, 50)
        Me.TenantContactInfoToolStripMenuItem.Text = "Tenant Contact Info"
        '
        'mmnuReports
        '
        Me.mmnuReports.Name = "mmnuReports"
        Me.mmnuReports.Size = New System.Drawing.Size(127, 49)
        Me.mmnuReports.Text = "Report"
        '
        'ContactListToolStrip
        '
        Me.ContactListToolStrip.Name = "ContactListToolStrip"
        Me.ContactListToolStrip.Size = New System.Drawing.Size(324, 50)
        Me.ContactListToolStrip.Text = "List"
        '
        'ContactCreateNewToolStripMenu
        '
        Me.ContactCreateNewToolStripMenu.Name = "ContactCreateNewToolStripMenu"
        Me.ContactCreateNewToolStripMenu.Size = New System.Drawing.Size(324, 50)
        Me.ContactCreateNewToolStripMenu.Text = "Create New"
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(12.0!, 25.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1015, 720)
        Me.Controls.Add(Me.mnuMain)
        Me.IsMdiContainer = True
        Me.Name = "frmMain"
        Me.Text = "frmMain"
        Me.mnuMain.ResumeLayout(False)
        Me.mnuMain.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents mnuMain As MenuStrip
    Friend WithEvents mnuCompany As ToolStripMenuItem
    Friend WithEvents mnuCompanyList As ToolStripMenuItem
    Friend WithEvents mnuCompanyCreateNew As ToolStripMenuItem
    Friend WithEvents mnuTenantName As ToolStripMenuItem
    Friend WithEvents mnuTenantNameList As ToolStripMenuItem
    Friend WithEvents mnuTenantCompany As ToolStripMenuItem
    Friend WithEvents mmnuReports As ToolStripMenuItem
    Friend WithEvents mnuToolStripTenantNameList As ToolStripMenuItem
    Friend WithEvents mnuTenantNameCreateToolStrip As ToolStripMenuItem
    Friend WithEvents MnuToolTenantCompanyList As ToolStripMenuItem
    Friend WithEvents mnuToolCompanyTenantCreateNew As ToolStripMenuItem
    Friend WithEvents mnuAddress As ToolStripMenuItem
    Friend WithEvents TenantMailingListToolStrip As ToolStripMenuItem
    Friend WithEvents CreateNewToolStripMenuItem2 As ToolStripMenuItem
    Friend WithEvents TenantContactInfoToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ContactListToolStrip As ToolStripMenuItem
    Friend WithEvents ContactCreateNewToolStripMenu As ToolStripMenuItem
End Class
