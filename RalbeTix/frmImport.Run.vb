' Runs the Fishbowl and PelleNia synchronisation on a BackgroundWorker and shows its progress on
' this form. DoWork checks that the integration version is supported, opens the Fishbowl API and
' database connections and downloads jobs. Unless the worker argument is True, it then uploads
' customers, categories, products, prices, discounts and invoices. Status messages travel as
' ProgressUpdate objects that ProgressChanged applies to the log box, status label or progress
' bar. RunWorkerCompleted restores the menu, clears isRunning and re-arms Timer1, whose tick calls
' the run menu handler only while isRunning is False.
Imports FB = CALDERIX.Fishbowl
Imports SI = CALDERIX.Fishbowl.PelleNia

Partial Public Class frmImport
    Inherits System.Windows.Forms.Form

    Private Sub BackgroundWorker1_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Dim LastRunOrder1 As Date
        ' Taken before any work, so both last-run settings below record when this run started, not
        ' when it finished.
        LastRunOrder1 = Now

        MyWebService.PelleNia.InsertLog("Started", "Commenced operation with v" & My.Application.Info.Description, My.Computer.Name, MyWebService.UserID)
        MyWebService.Reload()

        BackgroundWorker1.ReportProgress(0, New ProgressUpdate(ProgressType.AppendLogText, "==================================="))
        BackgroundWorker1.ReportProgress(0, New ProgressUpdate(ProgressType.AppendLogText, "Commenced operation: " & Now))
        BackgroundWorker1.ReportProgress(0, New ProgressUpdate(ProgressType.AppendLogText, "Opening Fishbowl connections"))

        ' The check is passed the executing assembly's file name without extension. A False result
        ' ends the run before any Fishbowl credentials are loaded or connections opened.
        If MyWebService.PelleNia.TestIntegration(System.IO.Path.GetFileNameWithoutExtension(System.Reflection.Assembly.GetExecutingAssembly().GetName().CodeBase)) = False Then
            MsgBox("This version of PelleNia Integration is no longer supported. Please install the latest version, or contact PelleNia support for assistance.", MsgBoxStyle.Critical, "PelleNia")
            BackgroundWorker1.ReportProgress(0, New ProgressUpdate(ProgressType.AppendLogText, "This version of PelleNia Integration is no longer supported. Please install the latest version, or contact PelleNia support for assistance."))
            Exit Sub
        End If

        Try
            MyFishbowl.LoadAllCredentialsFromSettings()

            Dim errorMsg As String = ""
            ' errorMsg is filled by reference on failure and reused in the log text and the alert
            ' email below.
            If MyFishbowl.OpenAPIConnection(errorMsg, False) = False Then
                BackgroundWorker1.ReportProgress(0, New ProgressUpdate(ProgressType.AppendLogText, "Could not open Fishbowl API connection - " & errorMsg))
                MyWebService.PelleNia.InsertLog("Error", "Could not open Fishbowl API connection - " & errorMsg, My.Computer.Name, MyWebService.UserID)
                MyWebService.Reload()
                ' The alert email is sent only when all three hold: the message reports the
                ' server's login limit, scheduling is on, and an email address is set.
                If errorMsg.Contains("The login limit has been reached for the server's key") AndAlso My.Settings.ScheduleEnabled AndAlso My.Settings.EmailAddress.Length > 0 Then
                    SendAlertEmail("Alert: Could not open Fishbowl API connection", "Hello, unfortunately the automated Fishbowl integration with PelleNia failed to start as the Fishbowl connection could not be opened." & vbCrLf & vbCrLf & errorMsg)
                End If
                Exit Sub
            End If
            If MyFishbowl.OpenConnection() = False Then
                BackgroundWorker1.ReportProgress(0, New ProgressUpdate(ProgressType.AppendLogText, "Could not open Fishbowl database connection"))
                MyWebService.PelleNia.InsertLog("Error", "Could not open Fishbowl database connection", My.Computer.Name, MyWebService.UserID)
                MyWebService.Reload()
                Exit Sub
            Else
                BackgroundWorker1.ReportProgress(0, New ProgressUpdate(ProgressType.AppendLogText, "Connected to Fishbowl database"))

                Try
                    ' Jobs are downloaded in both modes. A True worker argument means
                    ' download-only and skips every upload step.
                    DownloadJobs()

                    If Not e.Argument = True Then
                        UploadCustomers()

                        UploadItemCategories()

                        ' The database connection is closed here, before GetProducts and the
                        ' price, discount and invoice steps run.
                        MyFishbowl.CloseConnection()

                        GetProducts()

                        If Not My.Settings.SkipItemDiscounts Then
                            UploadItemPrices()
                            UploadDiscounts()
                        End If

                        ' Comparing with Nothing tests the setting against its type's default
                        ' value, so invoices upload only when the setting holds something other
                        ' than that default.
                        If Not My.Settings.UploadInvoices = Nothing Then
                            UploadInvoices()
                        End If
                    End If
                Catch ex As Exception
                    ' An exception in any download or upload step skips the remaining steps. The
                    ' last-run times below are still saved and the finish is still logged.
                    Log.AddError(ex, MyWebService, "BackgroundWorker1_DoWork failed")
                End Try

                ' A full run stamps both LastRun and LastRunDownloadOnly. A download-only run
                ' stamps only LastRunDownloadOnly, so LastRun keeps the start time of the previous
                ' full run.
                If Not e.Argument = True Then
                    My.Settings.LastRun = LastRunOrder1
                    My.Settings.LastRunDownloadOnly = LastRunOrder1
                Else
                    My.Settings.LastRunDownloadOnly = LastRunOrder1
                End If

                My.Settings.Save()

                BackgroundWorker1.ReportProgress(0, New ProgressUpdate(ProgressType.StatusLabel, ""))
                BackgroundWorker1.ReportProgress(0, New ProgressUpdate(ProgressType.AppendLogText, "Finished operation: " & Now))
                MyWebService.PelleNia.InsertLog("Finished", "Finished operation", My.Computer.Name, MyWebService.UserID)
                BackgroundWorker1.ReportProgress(0, New ProgressUpdate(ProgressType.ProgressBarValue, CStr(0)))

                MyWebService.Reload()

                MyFishbowl.CloseConnection()
            End If

        Catch ex As Exception
            ' Also catches failures from loading credentials or opening the connections, and
            ' closes the connection in case it was opened.
            Log.AddError(ex, MyWebService, "Fishbowl Integration Error for company" & MyWebService.CompanyID)
            MyFishbowl.CloseConnection()
        End Try
    End Sub

    ''' <summary>
    ''' DoWork always reports 0 as the percentage; the real payload is the ProgressUpdate in
    ''' UserState, and its Type picks which control changes.
    ''' </summary>
    Private Sub BackgroundWorker1_ProgressChanged(sender As Object, e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorker1.ProgressChanged
        If TypeOf e.UserState Is ProgressUpdate Then
            Select Case DirectCast(e.UserState, ProgressUpdate).ProgressType
                Case RalbeTix.ProgressType.AppendLogText

                    txtLog.Text += vbCrLf & DirectCast(e.UserState, ProgressUpdate).Value

                    txtLog.SelectionStart = txtLog.TextLength
                    txtLog.ScrollToCaret()
                    txtLog.Refresh()

                Case RalbeTix.ProgressType.StatusLabel

                    lblStatus.Text = DirectCast(e.UserState, ProgressUpdate).Value
                    lblStatus.Refresh()

                Case RalbeTix.ProgressType.ProgressBarMax

                    ' The value arrives as a string, so CInt parses it. For example, "250" sets
                    ' the bar's Maximum to 250.
                    PB.Maximum = CInt(DirectCast(e.UserState, ProgressUpdate).Value)

                Case RalbeTix.ProgressType.ProgressBarValue

                    ' A value above Maximum is ignored rather than assigned. For example,
                    ' with Maximum 100, a value of 101 leaves the bar where it was.
                    If CDbl(DirectCast(e.UserState, ProgressUpdate).Value) <= PB.Maximum Then
                        PB.Value = CInt(DirectCast(e.UserState, ProgressUpdate).Value)
                    End If

            End Select
        End If
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted

        AccountSettingsToolStripMenuItem.Enabled = True
        DownloadOrdersOnlyToolStripMenuItem.Visible = True
        RunFullIntegrationToolStripMenuItem.Visible = True
        ExitToolStripMenuItem.Visible = True
        NotifyIcon1.ShowBalloonTip(5000, "PelleNia Integration", "Completed data synchronisation with Fishbowl.", ToolTipIcon.Info)
        lblHeader.Text = "Not currently running."
        isRunning = False

        ' The timer is re-armed only when scheduling is enabled, so a manual run with scheduling
        ' off leaves it stopped.
        Timer1.Enabled = My.Settings.ScheduleEnabled

    End Sub

    Private Sub ExitToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        ' Set before Application.Exit, so the flag is already True while the form is closing.
        allowExit = True
        ' Under Mono a tray icon left for the finalizer can crash the exit after a balloon tip.
        NotifyIcon1.Dispose()
        Application.Exit()
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Stopping the timer during the tick prevents a second tick from entering while the menu
        ' handler runs. It is switched back on at the end whichever branch was taken.
        Timer1.Enabled = False

        If Not isRunning Then
            If RunFullIntegration Then
                fromSchedule = True
                ' The two branches differ only in the sender passed: Nothing for a full run, the
                ' menu item for download-only. fromSchedule is True only for the length of that
                ' call.
                DownloadOrdersOnlyToolStripMenuItem_Click(Nothing, New EventArgs)
                fromSchedule = False
            ElseIf RunDownloadJobsOnlyScheduler Then
                fromSchedule = True
                DownloadOrdersOnlyToolStripMenuItem_Click(DownloadOrdersOnlyToolStripMenuItem, New EventArgs)
                fromSchedule = False
            End If
        End If

        Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' The first word becomes First_Name and the rest becomes Last_Name. For example, " Mary Ann
    ''' Smith" splits into "Mary", "Ann", "", "Smith", which gives "Mary" and "Ann  Smith", keeping
    ''' the double space. Empty input returns two empty strings.
    ''' </summary>
    Private Sub GetFirstAndLastName(ByVal FullName As String, ByRef First_Name As String, ByRef Last_Name As String)
        FullName = Trim(FullName)
        First_Name = ""
        Last_Name = ""

        If FullName.Length = 0 Then
            Exit Sub
        End If

        Dim words() As String = Split(FullName, " ")

        First_Name = words(0)

        If words.Length > 1 Then
            For i = 1 To words.Length - 1
                Last_Name = Last_Name & words(i) & " "
            Next i
        End If

        First_Name = Trim(First_Name)
        Last_Name = Trim(Last_Name)
    End Sub

    ''' <summary>
    ''' Returns the first address that is default, of the requested type and active. It returns
    ''' Nothing when no address matches or when the customer has no address list.
    ''' </summary>
    Private Function GetDefaultCustomerAddress(ByRef Customer As ws.Customer, ByVal AddressType As ws.Address_Type) As ws.Address
        If Customer.Addresses Is Nothing Then Return Nothing

        For i As Integer = 0 To Customer.Addresses.Count - 1
            If Customer.Addresses(i).IsDefault = True AndAlso Customer.Addresses(i).Address_Type = AddressType AndAlso Customer.Addresses(i).Status = ws.Status.Active Then
                Return Customer.Addresses(i)
            End If
        Next

        Return Nothing
    End Function

    ''' <summary>
    ''' Returns the first customer whose Remote_Code equals the given code, or Nothing when none
    ''' matches or the list is empty.
    ''' </summary>
    Private Function GetCustomerByRemoteCode(ByRef customers As List(Of ws.Customer), ByVal remote_code As String) As ws.Customer
        For Each customer As ws.Customer In customers
            If customer.Remote_Code = remote_code Then
                Return customer
            End If
        Next

        Return Nothing
    End Function

End Class
