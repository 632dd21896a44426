Imports System.Data.SqlClient
''' <summary>
''' Login dialog that MainMenu shows before the menu. OK reads the connection settings of the
''' program's config file into Configuration, builds the connection string from them and checks
''' the user ID and password against the user table. The dialog result tells MainMenu whether to
''' show the menu (OK) or end the program (anything else).
''' </summary>
Public Class LoginForm

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Configuration.CFDataSource = My.Settings.DataSource
        Configuration.CFDatabase = My.Settings.Database
        Configuration.CFUser = My.Settings.DBUser
        Configuration.CFPasswd = My.Settings.DBPassword
        Configuration.ConnectionStr = "Data Source=" & CFDataSource & ";Initial Catalog=" & CFDatabase & _
                                      ";User ID=" & CFUser & ";Password=" & CFPasswd

        ' A wrong password or a database error closes the dialog with Cancel, so the program ends.
        Dim result As DialogResult = Windows.Forms.DialogResult.Cancel
        Try
            Using sqlconn As New SqlConnection(Configuration.GetSqlConnString)
                sqlconn.Open()
                Dim cmd As SqlCommand = sqlconn.CreateCommand
                cmd.CommandText = "SELECT COUNT(*) FROM [SYS_USER] WHERE [USER_ID] = @USER_ID AND [USER_PASSWORD] = @PASSWORD"
                cmd.Parameters.AddWithValue("@USER_ID", TbxUserID.Text.Trim)
                cmd.Parameters.AddWithValue("@PASSWORD", TbxPassword.Text)
                If CInt(cmd.ExecuteScalar()) > 0 Then
                    Configuration.LoginUser = TbxUserID.Text.Trim
                    result = Windows.Forms.DialogResult.OK
                Else
                    MsgBox("รหัสผู้ใช้หรือรหัสผ่านไม่ถูกต้อง")
                End If
            End Using
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Me.DialogResult = result
    End Sub

End Class
