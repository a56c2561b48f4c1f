' Checks and saves the settings form: the web-service login, an optional item added to every sale,
' the database and API connections, the image folder, locations and sale statuses. Only after
' these checks pass does it write location changes back to the service, copy every control into
' My.Settings, log the result and persist it. ValidateWebService replaces the shared MyWebService,
' which the later service calls in ValidateAndSave and LogSettings then use. The test button fills
' the two status combos from the service and enables OK. The OK handler closes the dialog only
' when ValidateAndSave returns True.
Imports System.Configuration
Imports RalbeTix.ws

Partial Public Class frmSettings
    Inherits Form

    ''' <summary>
    ''' Returns False as soon as a check fails, after showing a message, and writes nothing to the
    ''' service until every check has passed. Values already assigned to My.Settings before a later
    ''' failure stay in memory, but only the Save call near the end persists them.
    ''' </summary>
    Public Function ValidateAndSave() As Boolean

        ' ValidateWebService also rebuilds MyWebService from the typed credentials, so every later
        ' service call here runs as that user.
        If ValidateWebService() = True Then
            My.Settings.WebServiceUsername = txtUser.Text
            ' The stored password goes through encryptString, but the service itself is given
            ' GetHashOfString of the same text.
            My.Settings.WebServicePassword = encryptString(txtPass.Text)

            If chkForceItem.Checked = True Then
                Dim objItem As ws.Item

                Try
                    ' Builds a fresh service object with the same credentials to look up the item
                    ' entered in numForceItemID.
                    MyWebService = New WebService(txtUser.Text, GetHashOfString(txtPass.Text))
                    objItem = MyWebService.PelleNia.GetItemByID(numForceItemID.Value)

                    ' An item that exists but is not Active is rejected in the same way as a
                    ' missing one.
                    If objItem Is Nothing OrElse objItem.Status <> ws.Status.Active Then
                        MsgBox("The Item ID specified for including on all sales added to Fishbowl, does not exist.", MsgBoxStyle.Exclamation, "PelleNia")
                        Return False
                    Else
                        My.Settings.ForceItemID = numForceItemID.Value
                        My.Settings.ForceItemPrice = numForceItemPrice.Value
                        My.Settings.ForceItemQty = numForceItemQty.Value

                        ' A price threshold of 0 is written when the checkbox is off, the same
                        ' value the unchecked force-item branch uses.
                        If chkForceItemPriceUnder.Checked = True Then
                            My.Settings.ForceItemPriceUnder = numForceItemPriceUnder.Value
                        Else
                            My.Settings.ForceItemPriceUnder = 0
                        End If
                    End If
                Catch ex As Exception
                    ' Any exception from the lookup, such as a network or login failure, is
                    ' reported with its message and stops the save.
                    MsgBox("Exception while validating the item specified for including on all sales added to Fishbowl: " & ex.Message, MsgBoxStyle.Exclamation, "PelleNia")
                    Return False
                End Try
            Else
                ' With the option off, all four force-item settings are zeroed, so no earlier
                ' values survive.
                My.Settings.ForceItemID = 0
                My.Settings.ForceItemPrice = 0
                My.Settings.ForceItemQty = 0
                My.Settings.ForceItemPriceUnder = 0
            End If

            If rbFDB.Checked = True Then
                ' Fishbowl Firebird
                If MyFishbowl.TestFirebirdConnection(txtFishbowlServer.Text, txtFishbowlDatabase.Text) = False Then
                    MsgBox("Could not connect to the Fishbowl database.  Check that the server name and database path are correct.", MsgBoxStyle.Critical, "PelleNia")
                    Return False
                End If
            Else
                ' Fishbowl MySQL
                If txtMySQLDatabase.Text.Length = 0 Or txtMySQLPort.Text.Length = 0 Or txtMySQLServer.Text.Length = 0 Or txtMySQLUser.Text.Length = 0 Or txtMySQLPass.Text.Length = 0 Then
                    MsgBox("Please fill in the MySQL details for your Fishbowl database.", MsgBoxStyle.Critical, "PelleNia")
                    Return False
                End If
                If MyFishbowl.TestMySQLConnection(txtMySQLServer.Text, txtMySQLPort.Text, txtMySQLDatabase.Text, txtMySQLUser.Text, txtMySQLPass.Text) = False Then
                    MsgBox("Could not connect to the Fishbowl database (MySQL).  Check that the server name and database path are correct.", MsgBoxStyle.Critical, "PelleNia")
                    Return False
                End If
            End If

            Dim strAPIError As String
            ' TestAPIConnection returns an empty string on success and an error text otherwise;
            ' any non-empty result aborts.
            strAPIError = MyFishbowl.TestAPIConnection(txtFishbowlUser.Text, txtFishbowlPass.Text, txtFishbowlServer.Text, txtFishbowlPort.Text, numFishbowlTimeout.Value, False)

            If strAPIError.Length > 0 Then
                MsgBox("Could not connect to the Fishbowl API - " & strAPIError, MsgBoxStyle.Critical, "PelleNia")
                Return False
            End If

            ' An empty image path is allowed and skips the existence check.
            If txtFishbowlImages.Text.Length > 0 Then
                If IO.Directory.Exists(txtFishbowlImages.Text) = False Then
                    MsgBox("The path specified for images does not exist.", MsgBoxStyle.Critical, "PelleNia")
                    Return False
                End If
            End If

            If lbLocations.CheckedItems.Count = 0 Then
                MsgBox("You must have at least one Location Group selected before you can save your settings.", MsgBoxStyle.Critical, "PelleNia")
                Return False
            End If

            ' Both sale statuses must be chosen. FillJobStatusIDs selects none when the service has
            ' no status named Open or Closed and the saved IDs are not in its list.
            If cmbGetStatusID.SelectedItem Is Nothing OrElse cmbSetStatusID.SelectedItem Is Nothing Then
                MsgBox("You must choose the status of sales to import and the status to set them to before you can save your settings.", MsgBoxStyle.Critical, "PelleNia")
                Return False
            End If

            ' All locations are fetched once before the loop, and each checked or unchecked entry
            ' is matched against this array by ID.
            Dim allLocations As ItemLocation() = MyWebService.PelleNia.GetItemLocations()

            ' This loop has to run before the ID list is built further down, because newly
            ' inserted locations only get their IDs here.
            For intLoop = 0 To lbLocations.Items.Count - 1
                Dim lItem As ClListItem = lbLocations.Items(intLoop)

                If lbLocations.GetItemCheckState(intLoop) = CheckState.Checked Then
                    ' A Nothing ID marks a list entry that has no location on the service yet;
                    ' checking it creates one as Active.
                    If lItem.ID Is Nothing Then
                        ' Not previously enabled
                        Dim newLocation As New ws.ItemLocation

                        newLocation.Name = lItem.Text
                        newLocation.Remote_Code = lItem.Text2
                        newLocation.Status = ws.Status.Active

                        ' The ID the service returns is stored back on the list entry, so the join
                        ' below includes it.
                        lItem.ID = MyWebService.PelleNia.InsertItemLocation(newLocation)
                    Else
                        ' If the ID is not in the fetched array, nothing is sent for this entry.
                        Dim existingLocation As ws.ItemLocation = allLocations.Where(Function(itm) itm.ID = lItem.ID).FirstOrDefault

                        If existingLocation IsNot Nothing Then
                            If existingLocation.Status = ws.Status.Inactive Then
                                ' Re-enable
                                existingLocation.Status = ws.Status.Active
                                MyWebService.PelleNia.UpdateItemLocation(existingLocation)
                            End If
                        End If
                    End If
                Else
                    ' Unchecking an entry that has an ID sets the service location to Inactive
                    ' rather than removing it; an entry with no ID needs no action.
                    If lItem.ID IsNot Nothing Then
                        ' Disable
                        Dim existingLocation As ws.ItemLocation = allLocations.Where(Function(itm) itm.ID = lItem.ID).FirstOrDefault

                        If existingLocation IsNot Nothing Then
                            If existingLocation.Status = ws.Status.Active Then
                                existingLocation.Status = ws.Status.Inactive
                                MyWebService.PelleNia.UpdateItemLocation(existingLocation)
                            End If
                        End If
                    End If
                End If

                MyWebService.Reload()
            Next

            ' When the list is empty, strItemLocationIDs keeps the value it already had, and that
            ' value is what gets saved further down.
            If lbLocations.Items.Count > 0 Then
                Dim itemLocationIDs As New List(Of String)

                For Each lItem As ClListItem In lbLocations.CheckedItems
                    itemLocationIDs.Add(lItem.ID)
                Next

                If itemLocationIDs.Count > 0 Then
                    ' Checked entries with IDs "3" and "7" give "3,7".
                    strItemLocationIDs = Join(itemLocationIDs.ToArray, ",")
                Else
                    strItemLocationIDs = ""
                End If
            End If

            ' Works the same way as the location IDs: checked group IDs are joined with commas,
            ' and an empty list leaves strCustomerAccountGroups unchanged.
            If lbCustomerAccountGroups.Items.Count > 0 Then
                Dim accountGroupIDs As New List(Of String)

                For Each lItem As ClListItem In lbCustomerAccountGroups.CheckedItems
                    accountGroupIDs.Add(lItem.ID)
                Next

                If accountGroupIDs.Count > 0 Then
                    strCustomerAccountGroups = Join(accountGroupIDs.ToArray, ",")
                Else
                    strCustomerAccountGroups = ""
                End If
            End If

            ' Only the selected database mode keeps its values. In the rbFDB mode the other mode's
            ' database name, port and server are blanked; otherwise the database path is blanked.
            If rbFDB.Checked = True Then
                My.Settings.FishbowlDatabase = txtFishbowlDatabase.Text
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
            My.Settings.FishbowlImagesPath = txtFishbowlImages.Text
            My.Settings.FishbowlUser = txtFishbowlUser.Text
            My.Settings.FishbowlPass = encryptString(txtFishbowlPass.Text)
            My.Settings.FishbowlServer = txtFishbowlServer.Text
            My.Settings.FishbowlPort = txtFishbowlPort.Text
            My.Settings.FishbowlTimeout = numFishbowlTimeout.Value

            My.Settings.ItemLocationIDs = strItemLocationIDs
            My.Settings.CustomerAccountGroupIDs = strCustomerAccountGroups
            ' Both schedules are reset first, so a scheduler that is off, or a run mode that is
            ' not chosen, ends with interval 0 and the earliest Date value.
            My.Settings.ScheduleFullInterval = 0
            My.Settings.ScheduleFullIntervalDateTime = #12:00:00 AM#
            My.Settings.ScheduleDownloadsInterval = 0
            My.Settings.ScheduleDownloadsIntervalDateTime = #12:00:00 AM#

            If chkFullScheduler.Checked = True Then
                If rbFullRunEvery.Checked = True Then
                    My.Settings.ScheduleFullInterval = numIntervalFull.Value
                End If
                If rbFullRunAt.Checked = True Then
                    Dim extraDay As Integer = 0
                    ' Picks the next time of day to run. At 14:30 with a run time of 09:00,
                    ' today's 09:00 has already passed, so extraDay is 1 and tomorrow at 09:00 is
                    ' stored; a run time of 16:00 stores today at 16:00.
                    If Now >= New Date(Now.Year, Now.Month, Now.Day, dtpFullRunAt.Value.Hour, dtpFullRunAt.Value.Minute, dtpFullRunAt.Value.Second) Then
                        extraDay = 1
                    End If
                    My.Settings.ScheduleFullIntervalDateTime = New Date(Now.Year, Now.Month, Now.Day, dtpFullRunAt.Value.Hour, dtpFullRunAt.Value.Minute, dtpFullRunAt.Value.Second).AddDays(extraDay)
                End If
            End If
            If chkJobsScheduler.Checked = True Then
                If rbJobsRunEvery.Checked = True Then
                    My.Settings.ScheduleDownloadsInterval = numIntervalDownloadOnly.Value
                End If
                If rbJobsRunAt.Checked = True Then
                    Dim extraDay As Integer = 0
                    ' Works the same way as the full-run calculation above, but for the
                    ' download-only schedule.
                    If Now >= New Date(Now.Year, Now.Month, Now.Day, dtpJobsRunAt.Value.Hour, dtpJobsRunAt.Value.Minute, dtpJobsRunAt.Value.Second) Then
                        extraDay = 1
                    End If
                    My.Settings.ScheduleDownloadsIntervalDateTime = New Date(Now.Year, Now.Month, Now.Day, dtpJobsRunAt.Value.Hour, dtpJobsRunAt.Value.Minute, dtpJobsRunAt.Value.Second).AddDays(extraDay)
                End If
            End If
            ' Scheduling counts as enabled when either scheduler is checked.
            My.Settings.ScheduleEnabled = chkFullScheduler.Checked OrElse chkJobsScheduler.Checked

            ' If neither option is checked, CustomerJSUsers keeps its previous value; the same
            ' holds for the other option groups below.
            If optCustomerJSUsersNone.Checked = True Then
                My.Settings.CustomerJSUsers = 0
            End If
            If optCustomerJSUsersLinked.Checked = True Then
                My.Settings.CustomerJSUsers = 1
            End If

            If optStockAvailable.Checked = True Then
                My.Settings.InStock = 1
            End If
            If optStockOnHand.Checked = True Then
                My.Settings.InStock = 0
            End If

            My.Settings.EmailAddress = txtEmail.Text
            My.Settings.FishbowlUser = txtFishbowlUser.Text
            My.Settings.FishbowlPass = encryptString(txtFishbowlPass.Text)
            ' Both status combos have a selected item here: the check before the service writes
            ' above makes sure of it.
            My.Settings.Get_JobStatusID = DirectCast(cmbGetStatusID.SelectedItem, ClListItem).ID
            My.Settings.Set_JobStatusID = DirectCast(cmbSetStatusID.SelectedItem, ClListItem).ID

            If optInvoiceSybiz.Checked = True Then
                My.Settings.InvoiceNumbering = 0
            End If

            If optInvoiceJobSync.Checked = True Then
                My.Settings.InvoiceNumbering = 1
            End If

            My.Settings.IncludeJobComments = chkIncludeJobComments.Checked
            My.Settings.AppendJobItemComments = chkAppendJobItemComments.Checked

            If optCreditFreeze.Checked Then
                My.Settings.CreditHold = 0
            End If
            If optCreditHold.Checked Then
                My.Settings.CreditHold = 1
            End If
            If optCreditNone.Checked Then
                My.Settings.CreditHold = 2
            End If

            ' Only these two status texts are mapped, to 10 and 20; any other text leaves
            ' FishbowlSalesOrderStatus unchanged.
            If cmbFBSalesOrderStatus.Text = "Estimate" Then
                My.Settings.FishbowlSalesOrderStatus = 10
            End If

            If cmbFBSalesOrderStatus.Text = "Issuing" Then
                My.Settings.FishbowlSalesOrderStatus = 20
            End If

            ' Maps the four combo texts to 0 through 3; other text leaves SalesOrderDefaultEmail
            ' unchanged.
            Select Case cmbSalesOrderEmail.Text
                Case "None"
                    My.Settings.SalesOrderDefaultEmail = 0
                Case "Customer Main email"
                    My.Settings.SalesOrderDefaultEmail = 1
                Case "SalesOrder Billing email"
                    My.Settings.SalesOrderDefaultEmail = 2
                Case "SalesOrder Delivery email"
                    My.Settings.SalesOrderDefaultEmail = 3
            End Select

            If chkUploadInvoices.Checked = True Then
                ' Only the date part is kept, so the stored value is midnight of the chosen day.
                My.Settings.UploadInvoices = New Date(dtUploadInvoices.Value.Year, dtUploadInvoices.Value.Month, dtUploadInvoices.Value.Day)
            Else
                ' Upload switched off is stored as the earliest Date value, the same one used for
                ' the cleared schedules.
                My.Settings.UploadInvoices = #12:00:00 AM#
            End If

            My.Settings.DeleteLanriViaCustomersNoRemoteCode = chkRemoveCustomers.Checked
            My.Settings.SkipItemsNotInLocations = chkSkipLocationStock.Checked
            My.Settings.UseCustomerParentAddress = optCustomerParentAddress.Checked
            My.Settings.SkipItemDiscounts = chkSkipItemDiscounts.Checked
            My.Settings.SkipItemImages = chkSkipItemImages.Checked
            My.Settings.UseTaxInclusivePricing = chkTaxInclusive.Checked
            My.Settings.OverwritePelleNiaBaseUnitQTy = chkOverwritePelleNiaBaseUnit.Checked
            My.Settings.PelleNiaPrefix = salePrefix.Text
            If rdSaleCreatedDate.Checked Then
                My.Settings.UseSaleCreatedDate = True
            Else
                My.Settings.UseSaleCreatedDate = False
            End If

            ' Every save from this form switches debug mode off.
            My.Settings.DebugMode = False

            ' Logged before Save, so the log shows the new in-memory values.
            LogSettings()

            My.Settings.Save()

            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Sends the settings about to be saved to the web service log, passwords masked. The setup
    ''' wizard logs its save the same way.
    ''' </summary>
    Friend Shared Sub LogSettings()
        ' Builds one "Name = value" line per setting. Any setting whose name contains "Pass" or
        ' "Pw", in any case (for example WebServicePassword or MySQLPw), is logged as asterisks.
        Dim strSettings As String = ""

        For Each setting As SettingsProperty In My.Settings.Properties
            If setting.Name.IndexOf("Pass", StringComparison.OrdinalIgnoreCase) >= 0 OrElse setting.Name.IndexOf("Pw", StringComparison.OrdinalIgnoreCase) >= 0 Then
                strSettings &= setting.Name & " = ********" & vbNewLine
            Else
                ' A setting whose value is Nothing is logged as an empty string instead of causing
                ' an exception in ToString.
                strSettings &= setting.Name & " = " & If(My.Settings.Item(setting.Name), "").ToString & vbNewLine
            End If
        Next

        ' Uses the shared MyWebService, so a valid login must have been made earlier; both callers
        ' here run after ValidateWebService has succeeded.
        MyWebService.PelleNia.InsertLogAsync("Integration Settings", strSettings, My.Computer.Name, MyWebService.UserID)
    End Sub

    ''' <summary>
    ''' Handles btnOK. On failure the form stays open with the user's input, and on success the new
    ''' settings are reloaded before the modal dialog closes with OK.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        If ValidateAndSave() Then

            MyFishbowl.LoadAllCredentialsFromSettings()

            Me.DialogResult = DialogResult.OK
        End If
    End Sub

    ''' <summary>
    ''' Shared by both scheduler checkboxes, so either change refreshes both panels.
    ''' </summary>
    Private Sub chkSchedule_CheckedChanged(sender As Object, e As EventArgs) Handles chkFullScheduler.CheckedChanged, chkJobsScheduler.CheckedChanged

        pnlFullScheduler.Enabled = chkFullScheduler.Checked
        pnlJobsScheduler.Enabled = chkJobsScheduler.Checked

    End Sub

    ''' <summary>
    ''' OK is enabled only after a successful test, which also fills the two status combos.
    ''' </summary>
    Private Sub btnTestWebService_Click(sender As Object, e As EventArgs) Handles btnTestWebService.Click
        If ValidateWebService() Then
            FillJobStatusIDs()
            MsgBox("Successfully connected to PelleNia web service!", MsgBoxStyle.Information, "PelleNia")
            btnOK.Enabled = True
        Else
            btnOK.Enabled = False
        End If
    End Sub

    Private Sub FillJobStatusIDs()
        Dim intGetDefault As Integer = 0
        Dim intSetDefault As Integer = 0

        ' Uses its own service object, leaving the shared MyWebService as it is.
        Dim objWS As WebService = New WebService(txtUser.Text, GetHashOfString(txtPass.Text))

        ' Both combos are cleared first, so a failed login leaves them empty and the check in
        ' ValidateAndSave then blocks saving.
        cmbGetStatusID.Items.Clear()
        cmbSetStatusID.Items.Clear()

        ' A non-zero UserID counts as a successful login, the same test ValidateWebService makes
        ' against 0.
        If objWS.UserID Then
            Dim objStatuses As OrderStatus() = objWS.PelleNia.GetOrderStatuses()

            For Each objStatus As OrderStatus In objStatuses
                Dim item As New ClListItem With {.ID = objStatus.ID, .Text = objStatus.Name}

                ' The status named "Open" becomes the fallback selection for statuses to import;
                ' with no such status the fallback ID stays 0.
                If item.Text = "Open" Then intGetDefault = item.ID

                cmbGetStatusID.Items.Add(item)
            Next

            ' The saved ID is tried first; the "Open" default is used only when the saved ID is
            ' not in the list.
            If Not FindComboListItem(cmbGetStatusID, My.Settings.Get_JobStatusID) Then
                FindComboListItem(cmbGetStatusID, intGetDefault)
            End If

            For Each objStatus As OrderStatus In objStatuses
                Dim item As New ClListItem With {.ID = objStatus.ID, .Text = objStatus.Name}

                ' Same as the first list, but "Closed" is the fallback for the status to set.
                If item.Text = "Closed" Then intSetDefault = item.ID

                cmbSetStatusID.Items.Add(item)
            Next

            If Not FindComboListItem(cmbSetStatusID, My.Settings.Set_JobStatusID) Then
                FindComboListItem(cmbSetStatusID, intSetDefault)
            End If
        End If
    End Sub

    Private Function ValidateWebService() As Boolean
        If txtUser.Text.Length = 0 Or txtPass.Text.Length = 0 Then
            MsgBox("You must fill in the PelleNia Web Service Username and Password fields.", MsgBoxStyle.Exclamation, "PelleNia")
            Return False
        Else
            ' Replaces the shared MyWebService even when the login then turns out to be wrong.
            MyWebService = New WebService(txtUser.Text, GetHashOfString(txtPass.Text))

            ' A UserID of 0 means the service did not accept the username and password.
            If MyWebService.UserID = 0 Then
                MsgBox("PelleNia Web Service Username and/or password is incorrect.", MsgBoxStyle.Exclamation, "PelleNia")
                Return False
            End If
            Return True
        End If
    End Function

    Private Sub chkForceItem_CheckedChanged(sender As Object, e As EventArgs) Handles chkForceItem.CheckedChanged
        pnlForceItem.Enabled = chkForceItem.Checked
    End Sub

    Private Sub btnBrowse_Click(sender As Object, e As EventArgs) Handles btnBrowse.Click
        Dim frmBrowse As New OpenFileDialog

        frmBrowse.DefaultExt = "*.fdb"
        frmBrowse.Filter = "Fishbowl Database (*.fdb)|*.fdb"

        ' Picking a database file also fills in the image path from GetDefaultImagePath, but only
        ' when the path box is empty.
        If frmBrowse.ShowDialog() = DialogResult.OK Then
            txtFishbowlDatabase.Text = frmBrowse.FileName

            If txtFishbowlImages.Text.Length = 0 Then
                txtFishbowlImages.Text = GetDefaultImagePath()
            End If
        End If
    End Sub

    Private Sub Button1_Click_1(sender As Object, e As EventArgs) Handles Button1.Click
        Dim frmFolder As New FolderBrowserDialog

        ' A cancelled folder dialog leaves the current image path unchanged.
        If frmFolder.ShowDialog() = DialogResult.OK Then
            txtFishbowlImages.Text = frmFolder.SelectedPath
        End If
    End Sub

    Private Sub chkForceItemPriceUnder_CheckedChanged(sender As Object, e As EventArgs) Handles chkForceItemPriceUnder.CheckedChanged
        numForceItemPriceUnder.Enabled = chkForceItemPriceUnder.Checked
    End Sub

    Private Sub chkUploadInvoices_CheckedChanged(sender As Object, e As EventArgs) Handles chkUploadInvoices.CheckedChanged
        dtUploadInvoices.Enabled = chkUploadInvoices.Checked
    End Sub

    ''' <summary>
    ''' Both radio buttons share this handler, so exactly the panel for the checked mode is visible.
    ''' </summary>
    Private Sub rbFDB_CheckedChanged(sender As Object, e As EventArgs) Handles rbFDB.CheckedChanged, rbMySQL.CheckedChanged
        pnlFDB.Visible = rbFDB.Checked
        pnlMySQL.Visible = rbMySQL.Checked
    End Sub

End Class
