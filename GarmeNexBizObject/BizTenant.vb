Public Class BizTenant
    Inherits BizObject

    Private Const FromTenant As String = " FROM Tenant t JOIN Company c ON c.CompanyId = t.CompanyId JOIN TenantName tn ON tn.TenantNameId = t.TenantNameId"

    Public Enum FieldEnum
        TenantId
        CompanyId
        TenantNameId
        TenantFullDesc
    End Enum

    ''' <summary>The forms pass True or False; the flag changes nothing here.</summary>
    Public Sub New(flag As Boolean)
        MyBase.New("Tenant", "SELECT t.TenantId, t.CompanyId, c.CompanyName, t.TenantNameId, tn.TenantName" & FromTenant)
    End Sub

    ''' <summary>Every tenant with its name and its company's name in one text, for the tenant combo boxes.</summary>
    Public Function LoadTenant() As DataTable
        Return GetDataTable("SELECT t.TenantId, CONCAT(tn.TenantName, ' - ', c.CompanyName) AS TenantFullDesc" & FromTenant)
    End Function
End Class
