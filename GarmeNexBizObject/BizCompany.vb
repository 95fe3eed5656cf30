Public Class BizCompany
    Inherits BizObject

    Public Enum FieldEnum
        CompanyId
        CompanyName
    End Enum

    ''' <summary>The forms pass True or False; the flag changes nothing here.</summary>
    Public Sub New(flag As Boolean)
        MyBase.New("Company")
    End Sub
End Class
