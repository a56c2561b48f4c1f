''' <summary>
''' First-run set-up: the Connections fields of frmSettings on one page. Finish runs the same
''' checks frmSettings.ValidateAndSave runs for these fields and saves them the same way; Cancel
''' ends start-up.
''' </summary>
Public Class frmSetupWizard
    Inherits Form

    Friend WithEvents txtUser As New TextBox
    Friend WithEvents txtPass As New TextBox With {.PasswordChar = "*"c}
    Friend WithEvents txtFishbowlServer As New TextBox
    Friend WithEvents txtFishbowlPort As New TextBox
    Friend WithEvents txtFishbowlUser As New TextBox
    Friend WithEvents txtFishbowlPass As New TextBox With {.PasswordChar = "*"c}
    Friend WithEvents numFishbowlTimeout As New NumericUpDown With {.Maximum = 1000000}
    Friend WithEvents rbFDB As New RadioButton With {.Text = "FDB Database", .AutoSize = True}
    Friend WithEvents rbMySQL As New RadioButton With {.Text = "MySQL (Fishbowl 2017 or later)", .AutoSize = True}
    Friend WithEvents txtFishbowlDatabase As New TextBox
    Friend WithEvents txtMySQLServer As New TextBox
    Friend WithEvents txtMySQLPort As New TextBox
    Friend WithEvents txtMySQLDatabase As New TextBox
    Friend WithEvents txtMySQLUser As New TextBox
    Friend WithEvents txtMySQLPass As New TextBox With {.PasswordChar = "*"c}
    Friend WithEvents btnFinish As New Button With {.Text = "Finish"}
    ''' <summary>
    ''' Clicking Cancel or pressing Esc closes the modal dialog with Cancel through this
    ''' DialogResult, with no handler needed.
    ''' </summary>
    Friend WithEvents btnCancel As New Button With {.Text = "Cancel", .DialogResult = DialogResult.Cancel}

    ''' <summary>
    ''' Running top edge, in pixels, of the next row. AddHeading and AddField place their controls
    ''' at it and then add 26. With two headings and fifteen fields it ends at 12 + 17 × 26 = 454.
    ''' </summary>
    Private nextTop As Integer = 12

    Public Sub New()
        Text = "PelleNia Integration Setup"
        FormBorderStyle = FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        StartPosition = FormStartPosition.CenterScreen
        ' This height is only a placeholder. The real height is set once every row has been laid
        ' out and nextTop is final.
        ClientSize = New Size(530, 10)

        AddHeading("Connect to PelleNia Web Service as the following User:")
        AddField("Username", txtUser)
        AddField("Password", txtPass)
        AddHeading("Fishbowl")
        AddField("Fishbowl Server Name  eg. localhost", txtFishbowlServer)
        AddField("Port", txtFishbowlPort)
        AddField("Username", txtFishbowlUser)
        AddField("Password", txtFishbowlPass)
        AddField("Timeout (milliseconds, leave zero for none)", numFishbowlTimeout)
        AddField("Fishbowl Data Source", rbFDB)
        AddField("", rbMySQL)
        AddField("FDB Database Location", txtFishbowlDatabase)
        AddField("MySQL Server", txtMySQLServer)
        AddField("Port", txtMySQLPort)
        AddField("Database Name", txtMySQLDatabase)
        AddField("MYSQL Username", txtMySQLUser)
        AddField("MYSQL Password", txtMySQLPass)

        ' The buttons must be placed after the last AddField, because both read nextTop. With 454
        ' they sit at y 462, and the client area becomes 497 high.
        btnFinish.Location = New Point(362, nextTop + 8)
        btnCancel.Location = New Point(443, nextTop + 8)
        Controls.AddRange({btnFinish, btnCancel})
        ClientSize = New Size(530, nextTop + 43)
        ' Enter runs btnFinish_Click, so the same checks apply as for a mouse click.
        AcceptButton = btnFinish
        CancelButton = btnCancel

        ' The saved values are shown, as frmSettings shows them.
        txtUser.Text = My.Settings.WebServiceUsername
        txtPass.Text = decryptString(My.Settings.WebServicePassword)
        txtFishbowlServer.Text = My.Settings.FishbowlServer
        txtFishbowlPort.Text = My.Settings.FishbowlPort
        txtFishbowlUser.Text = My.Settings.FishbowlUser
        txtFishbowlPass.Text = decryptString(My.Settings.FishbowlPass)
        ' The saved value must lie between the default minimum of 0 and the Maximum of 1000000, or
        ' this assignment throws.
        numFishbowlTimeout.Value = My.Settings.FishbowlTimeout
        txtFishbowlDatabase.Text = My.Settings.FishbowlDatabase
        ' A non-empty saved MySQL server selects that source. CheckAndSave clears it when the
        ' other source is saved, so this test follows the last saved choice.
        If My.Settings.MySQLServer.Length > 0 Then
            txtMySQLServer.Text = My.Settings.MySQLServer
            txtMySQLPort.Text = My.Settings.MySQLPort
            txtMySQLDatabase.Text = My.Settings.MySQLDatabaseName
            txtMySQLUser.Text = My.Settings.MySQLUser
            txtMySQLPass.Text = decryptString(My.Settings.MySQLPw)
            rbMySQL.Checked = True
        Else
            rbFDB.Checked = True
        End If
        ' The handler is called directly so the enabled states match the loaded choice whether or
        ' not the Checked assignments above raised the event. It ignores its arguments, so Nothing
        ' is accepted.
        rbFDB_CheckedChanged(Nothing, Nothing)
    End Sub

    Private Sub AddHeading(ByVal text As String)
        Controls.Add(New Label With {.Text = text, .Location = New Point(12, nextTop + 4), .AutoSize = True, .Font = New Font(Font, FontStyle.Bold)})
        nextTop += 26
    End Sub

    Private Sub AddField(ByVal text As String, ByVal field As Control)
        Controls.Add(New Label With {.Text = text, .Location = New Point(12, nextTop + 3), .Size = New Size(300, 20)})
        field.Location = New Point(318, nextTop)
        ' Radio buttons keep their AutoSize width. Every other field is 200 wide and starts at x
        ' 318, to the right of its 300-wide label.
        If Not TypeOf field Is RadioButton Then field.Width = 200
        Controls.Add(field)
        nextTop += 26
    End Sub

    Private Sub rbFDB_CheckedChanged(sender As Object, e As EventArgs) Handles rbFDB.CheckedChanged, rbMySQL.CheckedChanged
        ' Only the boxes for the chosen source can be edited, which matches the boxes CheckAndSave
        ' reads for the database test.
        txtFishbowlDatabase.Enabled = rbFDB.Checked
        For Each field As TextBox In {txtMySQLServer, txtMySQLPort, txtMySQLDatabase, txtMySQLUser, txtMySQLPass}
            field.Enabled = rbMySQL.Checked
        Next
    End Sub

    Private Sub btnFinish_Click(sender As Object, e As EventArgs) Handles btnFinish.Click
        Dim message As String = CheckAndSave()
        ' An empty message means every check passed and the settings were saved. Setting
        ' DialogResult then closes the dialog with OK. On failure the dialog stays open with the
        ' entries kept.
        If message.Length > 0 Then
            MsgBox(message, MsgBoxStyle.Exclamation, "PelleNia")
        Else
            DialogResult = DialogResult.OK
        End If
    End Sub

    ''' <summary>
    ''' The checks of frmSettings.ValidateAndSave for these fields, in its order and with its
    ''' messages; "" once the settings are saved.
    ''' </summary>
    Friend Function CheckAndSave() As String
        If txtUser.Text.Length = 0 Or txtPass.Text.Length = 0 Then
            Return "You must fill in the PelleNia Web Service Username and Password fields."
        End If
        ' MyWebService is replaced before the check, so after a refused login it still holds the
        ' rejected credentials. A UserID of 0 counts as a refused login.
        MyWebService = New WebService(txtUser.Text, GetHashOfString(txtPass.Text))
        If MyWebService.UserID = 0 Then
            Return "PelleNia Web Service Username and/or password is incorrect."
        End If

        ' Only the selected data source gets a connection test. The API test below runs for either
        ' choice.
        If rbFDB.Checked = True Then
            If MyFishbowl.TestFirebirdConnection(txtFishbowlServer.Text, txtFishbowlDatabase.Text) = False Then
                Return "Could not connect to the Fishbowl database.  Check that the server name and database path are correct."
            End If
        Else
            ' All five MySQL boxes must be non-empty before any connection is tried.
            If txtMySQLDatabase.Text.Length = 0 Or txtMySQLPort.Text.Length = 0 Or txtMySQLServer.Text.Length = 0 Or txtMySQLUser.Text.Length = 0 Or txtMySQLPass.Text.Length = 0 Then
                Return "Please fill in the MySQL details for your Fishbowl database."
            End If
            If MyFishbowl.TestMySQLConnection(txtMySQLServer.Text, txtMySQLPort.Text, txtMySQLDatabase.Text, txtMySQLUser.Text, txtMySQLPass.Text) = False Then
                Return "Could not connect to the Fishbowl database (MySQL).  Check that the server name and database path are correct."
            End If
        End If

        ' The server, port, user, password and timeout boxes of the second section are tested
        ' here. A non-empty result is the error text, which is appended to the message.
        Dim strAPIError As String = MyFishbowl.TestAPIConnection(txtFishbowlUser.Text, txtFishbowlPass.Text, txtFishbowlServer.Text, txtFishbowlPort.Text, numFishbowlTimeout.Value, False)
        If strAPIError.Length > 0 Then
            Return "Could not connect to the Fishbowl API - " & strAPIError
        End If

        ' Settings are written only after every check has passed, so a failed Finish leaves the
        ' stored values unchanged.
        My.Settings.WebServiceUsername = txtUser.Text
        My.Settings.WebServicePassword = encryptString(txtPass.Text)
        If rbFDB.Checked = True Then
            My.Settings.FishbowlDatabase = txtFishbowlDatabase.Text
            ' Clearing the MySQL server here is what makes the constructor choose the first data
            ' source on the next start.
            My.Settings.MySQLDatabaseName = ""
            My.Settings.MySQLPort = 0
            My.Settings.MySQLServer = ""
        Else
            My.Settings.FishbowlDatabase = ""
            My.Settings.MySQLDatabaseName = txtMySQLDatabase.Text
            My.Settings.MySQLPort = txtMySQLPort.Text
            My.Settings.MySQLServer = txtMySQLServer.Text
            My.Settings.MySQLPw = encryptString(txtMySQLPass.Text)
            My.Settings.MySQLUser = txtMySQLUser.Text
        End If
        My.Settings.FishbowlUser = txtFishbowlUser.Text
        My.Settings.FishbowlPass = encryptString(txtFishbowlPass.Text)
        My.Settings.FishbowlServer = txtFishbowlServer.Text
        My.Settings.FishbowlPort = txtFishbowlPort.Text
        My.Settings.FishbowlTimeout = numFishbowlTimeout.Value
        frmSettings.LogSettings()
        ' The assignments above change only the in-memory settings until Save persists them.
        My.Settings.Save()
        Return ""
    End Function
End Class
