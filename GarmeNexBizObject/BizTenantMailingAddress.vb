Public Class BizTenantMailingAddress
    Inherits BizObject

    Public Enum FieldEnum
        TenantMailingAddressId
        TenantId
        Address
        City
        State
        ZipCode
    End Enum

    ''' <summary>The forms pass True or False; the flag changes nothing here.</summary>
    Public Sub New(flag As Boolean)
        MyBase.New("TenantMailingAddress")
    End Sub
End Class
