Imports RalbeTix
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The program's start, setup wizard and settings dialog through its own forms, against the
''' stand-ins that scripts/test.sh starts (web service, Fishbowl API and database). The settings
''' live under the $HOME the script gives this run.
''' </summary>
Public Class StartTests
    Inherits ProgramTests

    <Fact>
    Public Sub SavedSettingsLogInAndReachTheTray()
        UseWorkingSettings()
        Dim main As frmImport = Nothing
        Assert.Empty(ClosingDialogs(Sub() main = New frmImport()))
        Try
            Assert.True(main.NotifyIcon1.Visible)
            Assert.NotEqual(0, MyWebService.UserID)
        Finally
            main.NotifyIcon1.Dispose()
            main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub WrongWebServicePasswordOpensTheSettingsDialog()
        UseWorkingSettings()
        Settings.WebServicePassword = encryptString("not-the-password")
        Dim main As frmImport = Nothing
        Dim closed = ClosingDialogs(Sub() main = New frmImport())
        Try
            Assert.Contains("frmSettings", closed)
            Assert.False(main.NotifyIcon1.Visible)
            Assert.Equal(0, MyWebService.UserID)
        Finally
            main.NotifyIcon1.Dispose()
            main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub SetupWizardSavesTheConnectionAfterItsChecks()
        ' The cleared settings are saved, so the Reload at the end can only find values that the
        ' wizard saved.
        Settings.WebServiceUsername = ""
        Settings.WebServicePassword = ""
        Settings.FishbowlServer = ""
        Settings.Save()
        Using wizard As New frmSetupWizard()
            wizard.txtUser.Text = WebServiceUser
            wizard.txtPass.Text = ""
            wizard.txtFishbowlServer.Text = "127.0.0.1"
            wizard.txtFishbowlPort.Text = "28192"
            wizard.txtFishbowlUser.Text = "admin"
            wizard.txtFishbowlPass.Text = "wrong"
            wizard.rbMySQL.Checked = True
            wizard.txtMySQLServer.Text = "127.0.0.1"
            wizard.txtMySQLPort.Text = "33061"
            wizard.txtMySQLDatabase.Text = "fishbowl"
            wizard.txtMySQLUser.Text = "gone"
            wizard.txtMySQLPass.Text = "fishbowl"

            ' The checks run in order: the web service credentials first, then the Fishbowl API
            ' login. A failed check returns its message and saves nothing, as the empty username
            ' shows.
            Assert.Equal("You must fill in the PelleNia Web Service Username and Password fields.", wizard.CheckAndSave())
            wizard.txtPass.Text = WebServicePassword
            Assert.Equal("Could not connect to the Fishbowl API - The username and/or password is incorrect.", wizard.CheckAndSave())
            Assert.Equal("", Settings.WebServiceUsername)

            wizard.txtFishbowlPass.Text = "admin"
            Assert.Equal("", wizard.CheckAndSave())
        End Using
        ' Reload reads the file again, so the values shown here were written to disk. The password
        ' is stored encrypted and decrypts back to what was typed.
        Settings.Reload()
        Assert.Equal(WebServiceUser, Settings.WebServiceUsername)
        Assert.NotEqual(WebServicePassword, Settings.WebServicePassword)
        Assert.Equal(WebServicePassword, decryptString(Settings.WebServicePassword))
        Assert.Equal("127.0.0.1", Settings.FishbowlServer)
        Assert.Equal("admin", decryptString(Settings.FishbowlPass))
        Assert.Equal(33061, Settings.MySQLPort)
    End Sub

    <Fact>
    Public Sub SettingsDialogListsFishbowlAndWebServiceDataAndSaves()
        UseWorkingSettings()
        Dim dialog As frmSettings = Nothing
        Assert.Empty(ClosingDialogs(Sub() dialog = New frmSettings()))
        Using dialog
            Assert.Equal({"Main Warehouse", "Showroom"}, dialog.lbLocations.Items.Cast(Of ClListItem)().Select(Function(i) i.Text).ToArray())
            Assert.NotEmpty(dialog.lbCustomerAccountGroups.Items)
            Assert.Equal("Open", dialog.cmbGetStatusID.Text)
            Assert.Equal("Closed", dialog.cmbSetStatusID.Text)

            ' Every location is checked so that ItemLocationIDs ends up with both IDs.
            For i = 0 To dialog.lbLocations.Items.Count - 1
                dialog.lbLocations.SetItemChecked(i, True)
            Next
            Dim saves As Boolean
            Dim chosen = dialog.cmbGetStatusID.SelectedIndex
            ' Clearing the status choice makes the save fail with a message box. Restoring it lets
            ' the save go through without one.
            dialog.cmbGetStatusID.SelectedIndex = -1
            Assert.Equal({"You must choose the status of sales to import and the status to set them to before you can save your settings."},
                         ClosingDialogs(Sub() saves = dialog.ValidateAndSave()))
            Assert.False(saves)
            dialog.cmbGetStatusID.SelectedIndex = chosen
            Assert.Empty(ClosingDialogs(Sub() saves = dialog.ValidateAndSave()))
            Assert.True(saves)
        End Using
        ' The saved IDs are joined by commas, with no empty entry.
        Dim saved = Settings.ItemLocationIDs.Split(","c)
        Assert.Equal(2, saved.Length)
        Assert.DoesNotContain("", saved)
    End Sub

    <Fact>
    Public Sub SettingsDialogWarnsWhenTheDatabaseCannotBeOpened()
        UseWorkingSettings()
        ' Port 1 cannot be reached, so the lists stay empty and the warnings show. The dialog is
        ' shown and its tab selected because Visible reports False for a control whose parent is
        ' not shown.
        Settings.MySQLPort = 1
        Dim dialog As frmSettings = Nothing
        Assert.Empty(ClosingDialogs(Sub() dialog = New frmSettings()))
        Using dialog
            dialog.Show()
            dialog.TabControl1.SelectedTab = dialog.TabPage5
            Assert.Empty(dialog.lbLocations.Items)
            Assert.Empty(dialog.lbCustomerAccountGroups.Items)
            Assert.True(dialog.lblLocationWarning.Visible)
            Assert.True(dialog.lblCustomerGroupWarning.Visible)
        End Using
    End Sub
End Class
