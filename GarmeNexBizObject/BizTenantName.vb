Public Class BizTenantName
    Inherits BizObject

    Public Enum FieldEnum
        TenantNameId
        TenantName
    End Enum

    ''' <summary>The forms pass True or False; the flag changes nothing here.</summary>
    Public Sub New(flag As Boolean)
        MyBase.New("TenantName")
    End Sub
End Class
