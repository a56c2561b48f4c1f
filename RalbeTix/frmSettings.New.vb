' Fills the settings form from the saved application settings when it is created. Stored passwords
' are decrypted, and numeric setting codes are turned into radio button, checkbox and combo box
' choices. After each group of controls is set, the matching CheckedChanged handler is called
' directly with Nothing arguments, so dependent controls follow the loaded values. Lookup lists
' are loaded and OK is enabled only when the web service validates. The four fields are filled
' from settings before the constructor body runs.
Partial Public Class frmSettings
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Field initialisers run before the constructor body, so this holds the ID string as it was
    ''' saved when the form was created.
    ''' </summary>
    Dim strCustomerAccountGroups As String = My.Settings.CustomerAccountGroupIDs
    Dim DontCheckCustomerAccount As Boolean = False
    Dim strItemLocationIDs As String = My.Settings.ItemLocationIDs
    Dim DontCheckItemLocation As Boolean = False

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        pnlMySQL.Location = pnlFDB.Location

        Label23.Text = "PelleNia Integration Version: " & My.Application.Info.Description

        txtUser.Text = My.Settings.WebServiceUsername
        txtPass.Text = decryptString(My.Settings.WebServicePassword)

        txtFishbowlServer.Text = My.Settings.FishbowlServer
        txtFishbowlUser.Text = My.Settings.FishbowlUser
        txtFishbowlPass.Text = decryptString(My.Settings.FishbowlPass)
        txtFishbowlPort.Text = My.Settings.FishbowlPort

        numFishbowlTimeout.Value = My.Settings.FishbowlTimeout

        ' A non-empty MySQL server name selects MySQL mode. With an empty name, only the Fishbowl
        ' database field is filled.
        If My.Settings.MySQLServer.Length > 0 Then
            txtMySQLServer.Text = My.Settings.MySQLServer
            txtMySQLPort.Text = My.Settings.MySQLPort
            txtMySQLDatabase.Text = My.Settings.MySQLDatabaseName
            txtMySQLUser.Text = My.Settings.MySQLUser
            txtMySQLPass.Text = decryptString(My.Settings.MySQLPw)
            rbMySQL.Checked = True
        Else
            txtFishbowlDatabase.Text = My.Settings.FishbowlDatabase
            rbFDB.Checked = True
        End If
        ' The handler is called directly because setting Checked to its current value raises no
        ' CheckedChanged event, so the panels might otherwise not reflect the loaded mode.
        rbFDB_CheckedChanged(Nothing, Nothing)

        chkFullScheduler.Checked = False
        ' The scheduler counts as enabled when either a positive interval or a fixed time other
        ' than Date.MinValue is stored. If both are stored, rbFullRunAt is checked last, so it
        ' ends up selected when the two buttons share a group.
        If My.Settings.ScheduleFullInterval > 0 OrElse My.Settings.ScheduleFullIntervalDateTime <> Date.MinValue Then
            chkFullScheduler.Checked = True

            If My.Settings.ScheduleFullInterval > 0 Then
                rbFullRunEvery.Checked = True
                numIntervalFull.Value = My.Settings.ScheduleFullInterval
            End If

            If My.Settings.ScheduleFullIntervalDateTime <> Date.MinValue Then
                rbFullRunAt.Checked = True
                dtpFullRunAt.Value = My.Settings.ScheduleFullIntervalDateTime
            End If
        End If

        chkJobsScheduler.Checked = False
        ' Uses the same either-or rule as the full scheduler above, this time applied to the
        ' downloads-only interval and time.
        If My.Settings.ScheduleDownloadsInterval > 0 OrElse My.Settings.ScheduleDownloadsIntervalDateTime <> Date.MinValue Then
            chkJobsScheduler.Checked = True

            If My.Settings.ScheduleDownloadsInterval > 0 Then
                rbJobsRunEvery.Checked = True
                numIntervalDownloadOnly.Value = My.Settings.ScheduleDownloadsInterval
            End If

            If My.Settings.ScheduleDownloadsIntervalDateTime <> Date.MinValue Then
                rbJobsRunAt.Checked = True
                dtpJobsRunAt.Value = My.Settings.ScheduleDownloadsIntervalDateTime
            End If
        End If
        chkSchedule_CheckedChanged(Nothing, Nothing)

        ' A code of 0 selects the Sybiz numbering and disables the prefix box. Any other value
        ' selects JobSync and lets the prefix be edited.
        If My.Settings.InvoiceNumbering = 0 Then
            optInvoiceSybiz.Checked = True
            optInvoiceJobSync.Checked = False
            salePrefix.Enabled = False
        Else
            optInvoiceSybiz.Checked = False
            optInvoiceJobSync.Checked = True
            salePrefix.Enabled = True
        End If
        txtEmail.Text = My.Settings.EmailAddress

        ' A code of 0 checks None and 1 checks Linked. Any other value leaves both options
        ' unchecked.
        If My.Settings.CustomerJSUsers = 0 Then
            optCustomerJSUsersNone.Checked = True
        Else
            optCustomerJSUsersNone.Checked = False
        End If

        If My.Settings.CustomerJSUsers = 1 Then
            optCustomerJSUsersLinked.Checked = True
        Else
            optCustomerJSUsersLinked.Checked = False
        End If

        ' A ForceItemID of 0 means the feature is off, and its price and quantity are then not
        ' loaded. The price-under limit is loaded only when it is nonzero.
        If My.Settings.ForceItemID = 0 Then
            chkForceItem.Checked = False
        Else
            chkForceItem.Checked = True
            numForceItemID.Value = My.Settings.ForceItemID
            numForceItemPrice.Value = My.Settings.ForceItemPrice
            numForceItemQty.Value = My.Settings.ForceItemQty
            If My.Settings.ForceItemPriceUnder <> 0 Then
                chkForceItemPriceUnder.Checked = True
                numForceItemPriceUnder.Value = My.Settings.ForceItemPriceUnder
            End If
        End If
        chkForceItemPriceUnder_CheckedChanged(Nothing, Nothing)

        chkIncludeJobComments.Checked = My.Settings.IncludeJobComments
        chkAppendJobItemComments.Checked = My.Settings.AppendJobItemComments

        ' All three options are cleared first, so a CreditHold value outside 0 to 2 leaves none of
        ' them selected.
        optCreditFreeze.Checked = False
        optCreditHold.Checked = False
        optCreditNone.Checked = False
        If My.Settings.CreditHold = 0 Then optCreditFreeze.Checked = True
        If My.Settings.CreditHold = 1 Then optCreditHold.Checked = True
        If My.Settings.CreditHold = 2 Then optCreditNone.Checked = True

        optStockAvailable.Checked = False
        optStockOnHand.Checked = False
        ' InStock 1 means available stock and 0 means on-hand stock. Other values leave both
        ' unchecked.
        If My.Settings.InStock = 1 Then optStockAvailable.Checked = True
        If My.Settings.InStock = 0 Then optStockOnHand.Checked = True

        ' Only status code 10 shows Estimate. For example, a stored 20 or 0 shows Issuing.
        If My.Settings.FishbowlSalesOrderStatus = 10 Then
            cmbFBSalesOrderStatus.Text = "Estimate"
        Else
            cmbFBSalesOrderStatus.Text = "Issuing"
        End If

        ' Codes 0 to 3 map to the four email choices. Any other code leaves the combo text as it
        ' was.
        Select Case My.Settings.SalesOrderDefaultEmail
            Case 0
                cmbSalesOrderEmail.Text = "None"
            Case 1
                cmbSalesOrderEmail.Text = "Customer Main email"
            Case 2
                cmbSalesOrderEmail.Text = "SalesOrder Billing email"
            Case 3
                cmbSalesOrderEmail.Text = "SalesOrder Delivery email"
        End Select

        ' The job status, location group and customer account group lists are loaded only after
        ' the web service validates. Without that, OK stays disabled so the settings cannot be
        ' saved.
        If ValidateWebService() = True Then
            FillJobStatusIDs()
            LoadLocationGroups()
            LoadCustomerAccountGroups()
            btnOK.Enabled = True
        Else
            btnOK.Enabled = False
        End If
        chkForceItem_CheckedChanged(Nothing, Nothing)

        ' An empty stored path falls back to GetDefaultImagePath.
        If My.Settings.FishbowlImagesPath.Length = 0 Then
            txtFishbowlImages.Text = GetDefaultImagePath()
        Else
            txtFishbowlImages.Text = My.Settings.FishbowlImagesPath
        End If

        ' Date.MinValue stands for no invoice upload date, which leaves the checkbox unchecked.
        If My.Settings.UploadInvoices = Date.MinValue Then
            chkUploadInvoices.Checked = False
        Else
            chkUploadInvoices.Checked = True
            dtUploadInvoices.Value = My.Settings.UploadInvoices
        End If
        chkUploadInvoices_CheckedChanged(Nothing, Nothing)

        chkRemoveCustomers.Checked = My.Settings.DeleteLanriViaCustomersNoRemoteCode

        chkSkipLocationStock.Checked = My.Settings.SkipItemsNotInLocations

        ' The two address options are always set as opposites of the one Boolean setting.
        optCustomerParentAddress.Checked = My.Settings.UseCustomerParentAddress
        optCustomerAddress.Checked = Not My.Settings.UseCustomerParentAddress

        chkSkipItemDiscounts.Checked = My.Settings.SkipItemDiscounts

        chkSkipItemImages.Checked = My.Settings.SkipItemImages

        chkTaxInclusive.Checked = My.Settings.UseTaxInclusivePricing

        chkOverwritePelleNiaBaseUnit.Checked = My.Settings.OverwritePelleNiaBaseUnitQTy

        salePrefix.Text = My.Settings.PelleNiaPrefix

        rdSaleCreatedDate.Checked = False
        rdSaleDeliveryDate.Checked = False
        If My.Settings.UseSaleCreatedDate Then
            rdSaleCreatedDate.Checked = True
        Else
            rdSaleDeliveryDate.Checked = True
        End If

        If My.Settings.DebugMode = Nothing Then My.Settings.DebugMode = False

    End Sub


End Class
