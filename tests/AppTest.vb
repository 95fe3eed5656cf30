Imports System.Reflection

''' <summary>What the tests share: the main window with no child open, and ways to drive it.</summary>
Public MustInherit Class AppTest
    Protected ReadOnly app As AppFixture

    Protected Sub New(app As AppFixture)
        Me.app = app
        app.OnUi(Sub()
                     For Each child In app.Main.MdiChildren
                         child.Close()
                     Next
                 End Sub)
    End Sub

    Protected ReadOnly Property Main As frmMain
        Get
            Return app.Main
        End Get
    End Property

    ''' <summary>The new child of the main window that action opens.</summary>
    Protected Function Opens(Of T As Form)(action As Action) As T
        Dim before = Main.MdiChildren.ToList()
        action()
        Return Main.MdiChildren.OfType(Of T)().Single(Function(f) Not before.Contains(f))
    End Function

    ''' <summary>As a user types: the control has the focus while its value changes.</summary>
    Protected Shared Sub Type(control As Control, change As Action)
        control.Focus()
        change()
    End Sub

    Protected Shared Sub Type(box As TextBox, text As String)
        Type(box, Sub() box.Text = text)
    End Sub

    Protected Shared Sub Type(combo As ComboBox, value As Object)
        Type(combo, Sub() combo.SelectedValue = value)
    End Sub

    ''' <summary>As a user clicks: the button takes the focus, which validates the control that had it.</summary>
    Protected Shared Sub Click(button As Button)
        button.Focus()
        button.PerformClick()
    End Sub

    ''' <summary>
    ''' Runs the list's double-click handler for a row, or for the column header (-1), as the
    ''' grid does on Windows; Mono's grid raises no double-click for a header.
    ''' </summary>
    Protected Shared Sub DoubleClick(list As Form, rowIndex As Integer)
        list.GetType().GetMethod("gList_CellDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(list, {Nothing, New DataGridViewCellEventArgs(0, rowIndex)})
    End Sub

    Protected Shared Function Values(grid As DataGridView, column As String) As List(Of Object)
        Return grid.Rows.Cast(Of DataGridViewRow)().Select(Function(row) row.Cells(column).Value).ToList()
    End Function

    Protected Shared Function Values(table As DataTable, column As String) As List(Of Object)
        Return table.Rows.Cast(Of DataRow)().Select(Function(row) row(column)).ToList()
    End Function

    ''' <summary>Saves a new record with these values in the columns after the key; gives its key.</summary>
    Protected Shared Function Add(biz As BizObject, ParamArray values As Object()) As Integer
        biz.CreateNew()
        Dim row = biz.PrimaryTableObj.Rows(0)
        For i = 0 To values.Length - 1
            row(i + 1) = values(i)
        Next
        biz.Save()
        Return row(0)
    End Function

    ''' <summary>A tenant named name of a company named name &amp; " Company"; gives its key.</summary>
    Protected Shared Function AddTenant(name As String) As Integer
        Return Add(New BizTenant(True), Add(New BizCompany(True), name & " Company"), Add(New BizTenantName(True), name))
    End Function
End Class
