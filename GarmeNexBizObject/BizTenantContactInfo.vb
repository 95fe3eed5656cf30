Public Class BizTenantContactInfo
    Inherits BizObject

    Public Enum FieldEnum
        TenantContactInfoId
        TenantId
        ContactName
        PhoneNumber
        Email
    End Enum

    ''' <summary>The forms pass True or False; the flag changes nothing here.</summary>
    Public Sub New(flag As Boolean)
        MyBase.New("TenantContactInfo")
    End Sub
End Class
