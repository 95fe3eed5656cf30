' Stand-in for the CPUFramework library's login box: SQL Server authentication.
Imports System.Data.SqlClient

Public Class frmCPULogin
    Public Property ServerName As String
    Public Property Database As String
    Public Property UserName As String
    Public Property Password As String

    ''' <summary>Fills the box with the given values and shows it; True once a login succeeds.</summary>
    Public Function ShowForm(server As String, database As String, username As String, password As String) As Boolean
        txtServer.Text = server
        txtDatabase.Text = database
        txtUserName.Text = username
        txtPassword.Text = password
        Return ShowDialog() = DialogResult.OK
    End Function

    Private Sub btnLogin_Click(sender As Object, e As EventArgs) Handles btnLogin.Click
        Dim builder As New SqlConnectionStringBuilder With {
            .DataSource = txtServer.Text, .InitialCatalog = txtDatabase.Text,
            .UserID = txtUserName.Text, .Password = txtPassword.Text}
        Try
            Using conn As New SqlConnection(builder.ConnectionString)
                conn.Open()
            End Using
        Catch ex As Exception
            lblMessage.Text = ex.Message
            Return
        End Try
        ConnectionString = builder.ConnectionString
        ServerName = txtServer.Text
        Database = txtDatabase.Text
        UserName = txtUserName.Text
        Password = txtPassword.Text
        DialogResult = DialogResult.OK
    End Sub
End Class
