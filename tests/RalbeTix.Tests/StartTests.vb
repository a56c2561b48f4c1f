Imports RalbeTix
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The program's start, setup wizard and settings dialog through its own forms, against the
''' stand-ins that scripts/test.sh starts (web service, Fishbowl API and database). The settings
''' live under the $HOME the script gives this run.
''' </summary>
Public Class StartTests
    Const WebServiceUser As String = "demo"
    Const WebServicePassword As String = "demo123"

    Private ReadOnly Settings As RalbeTix.My.MySettings = RalbeTix.My.MySettings.Default

    ''' <summary>
    ''' Points the program at the web-service stand-in, as the URL setting of its exe config does
    ''' when it runs on its own.
    ''' </summary>
    Public Sub New()
        Settings("LanriVia_Fishbowl_ws_Integration") = "http://127.0.0.1:" & If(Environment.GetEnvironmentVariable("WS_PORT"), "8077") & "/integration.asmx"
    End Sub

    ''' <summary>
    ''' Saved settings that reach every stand-in, stored as the program stores them.
    ''' </summary>
    Private Sub UseWorkingSettings()
        Settings.WebServiceUsername = WebServiceUser
        Settings.WebServicePassword = encryptString(WebServicePassword)
        Settings.FishbowlServer = "127.0.0.1"
        Settings.FishbowlPort = 28192
        Settings.FishbowlUser = "admin"
        Settings.FishbowlPass = encryptString("admin")
        Settings.FishbowlDatabase = ""
        Settings.MySQLServer = "127.0.0.1"
        Settings.MySQLPort = 33061
        Settings.MySQLDatabaseName = "fishbowl"
        Settings.MySQLUser = "gone"
        Settings.MySQLPw = encryptString("fishbowl")
        Settings.ItemLocationIDs = ""
        Settings.Save()
    End Sub

    ''' <summary>
    ''' Runs action while a timer closes every dialog that opens on this thread (message boxes and
    ''' frmSettings); returns the type names of the dialogs it closed.
    ''' </summary>
    Private Function ClosingDialogs(action As Action) As List(Of String)
        Dim closed As New List(Of String)
        Using timer As New Timer With {.Interval = 300}
            AddHandler timer.Tick, Sub()
                                       For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                           If f.Modal Then
                                               closed.Add(f.GetType().Name)
                                               f.DialogResult = DialogResult.Cancel
                                               f.Close()
                                           End If
                                       Next
                                   End Sub
            timer.Start()
            action()
        End Using
        Return closed
    End Function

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

            Assert.Equal("You must fill in the PelleNia Web Service Username and Password fields.", wizard.CheckAndSave())
            wizard.txtPass.Text = WebServicePassword
            Assert.Equal("Could not connect to the Fishbowl API - The username and/or password is incorrect.", wizard.CheckAndSave())
            Assert.Equal("", Settings.WebServiceUsername)

            wizard.txtFishbowlPass.Text = "admin"
            Assert.Equal("", wizard.CheckAndSave())
        End Using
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

            For i = 0 To dialog.lbLocations.Items.Count - 1
                dialog.lbLocations.SetItemChecked(i, True)
            Next
            Dim saves As Boolean
            Assert.Empty(ClosingDialogs(Sub() saves = dialog.ValidateAndSave()))
            Assert.True(saves)
        End Using
        Dim saved = Settings.ItemLocationIDs.Split(","c)
        Assert.Equal(2, saved.Length)
        Assert.DoesNotContain("", saved)
    End Sub

    <Fact>
    Public Sub SettingsDialogWarnsWhenTheDatabaseCannotBeOpened()
        UseWorkingSettings()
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
