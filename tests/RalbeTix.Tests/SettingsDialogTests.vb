Imports System.Collections.Specialized
Imports RalbeTix
Imports Xunit

''' <summary>
''' The settings dialog's buttons and options through frmSettings' own handlers, the mapping it
''' saves as the import reads it, and the Firebird (.fdb) database choice.
''' </summary>
Public Class SettingsDialogTests
    Inherits ProgramTests

    ''' <summary>
    ''' The dialog must open with no dialog of its own. It is shown and then switched to the tab
    ''' with the controls the test uses; the caller disposes it.
    ''' </summary>
    Private Function OpenDialog(tab As Func(Of frmSettings, TabPage)) As frmSettings
        Dim dialog As frmSettings = Nothing
        Assert.Empty(ClosingDialogs(Sub() dialog = New frmSettings()))
        dialog.Show()
        dialog.TabControl1.SelectedTab = tab(dialog)
        Return dialog
    End Function

    ''' <summary>
    ''' The sales import's custom fields for an order whose Delivery Notes (Custom_Text_2) are set,
    ''' through frmImport's own reader.
    ''' </summary>
    Private Function SalesCustomFields(main As frmImport) As Dictionary(Of String, Object)
        ' Passing the parameter types picks the overload that takes a ws.Order. The reflected call
        ' returns Object, which is converted to the dictionary on return.
        Dim reader = GetType(frmImport).GetMethod("createCustomFieldInfoForImport", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance, Nothing, {GetType(ws.Order)}, Nothing)
        Return reader.Invoke(main, {New ws.Order With {.Custom_Text_2 = "Leave at the gate"}})
    End Function

    <Fact>
    Public Sub SalesFieldMappingIsSavedReadByTheImportClearedAndCancelled()
        UseWorkingSettings()
        ' An empty mapping to start with, so the only entry afterwards is the one chosen below.
        Settings.SalesCustomFieldMapping = New StringCollection
        Dim main As frmImport = Nothing
        Assert.Empty(ClosingDialogs(Sub() main = New frmImport()))
        Using dialog = OpenDialog(Function(d) d.TabPage2)
            Dim offered As String() = Nothing
            Dim mapping As frmCustomFields = Nothing
            ' The click opens the mapping form as a modal dialog. The callback fills it only the
            ' first time it sees it: it chooses a field for Delivery Notes and clicks OK, which
            ' closes it. It returns True only for that form, so the timer cancels any other
            ' dialog, and an empty list means none opened.
            Assert.Empty(ClosingDialogs(Sub() dialog.btnSalesCustomFields.PerformClick(),
                Function(f)
                    If mapping Is Nothing AndAlso TypeOf f Is frmCustomFields Then
                        mapping = f
                        Dim row = mapping.DG.Rows.Cast(Of DataGridViewRow)().Single(Function(r) r.Cells(0).Value = "Delivery Notes")
                        Dim cell = DirectCast(row.Cells(1), DataGridViewComboBoxCell)
                        offered = cell.Items.Cast(Of String)().ToArray()
                        cell.Value = "PelleNia Job No"
                        mapping.btnOK.PerformClick()
                    End If
                    Return f Is mapping
                End Function))
            ' The combo box offers a blank choice and the one field.
            Assert.Equal({"", "PelleNia Job No"}, offered)
            Assert.Equal({"7,12"}, Settings.SalesCustomFieldMapping.Cast(Of String)().ToArray())
            Assert.Equal("Leave at the gate", SalesCustomFields(main)("PelleNia Job No"))
            ' An unreachable database fails the reader rather than leave the sale's fields out.
            Settings.MySQLPort = 1
            ' Reflection wraps the reader's exception in TargetInvocationException.
            Assert.Throws(Of Reflection.TargetInvocationException)(Function() SalesCustomFields(main))
            Settings.MySQLPort = 33061
            ' The working port is restored and saved before the next step.
            Settings.Save()

            ' Clearing leaves an empty collection rather than Nothing, and the reader then returns
            ' no fields.
            dialog.btnSalesClrCustomFields.PerformClick()
            Assert.NotNull(Settings.SalesCustomFieldMapping)
            Assert.Empty(SalesCustomFields(main))

            ' After Button2 the saved mapping is "7,12" again, so the clear was not kept.
            dialog.Button2.PerformClick()
            Assert.Equal({"7,12"}, Settings.SalesCustomFieldMapping.Cast(Of String)().ToArray())
        End Using
        ' Main is disposed by hand, tray icon first, because it sits outside the Using block.
        main.NotifyIcon1.Dispose()
        main.Dispose()
    End Sub

    <Fact>
    Public Sub OptionsEnableTheirControlsAndSelectAllToggles()
        UseWorkingSettings()
        Using dialog = OpenDialog(Function(d) d.TabPage5)
            ' Each pair is an option and the control it enables; ticking it enables the control
            ' and unticking disables it.
            For Each pair In {(dialog.chkFullScheduler, CType(dialog.pnlFullScheduler, Control)), (dialog.chkJobsScheduler, dialog.pnlJobsScheduler), (dialog.chkUploadInvoices, dialog.dtUploadInvoices)}
                pair.Item1.Checked = True
                Assert.True(pair.Item2.Enabled)
                pair.Item1.Checked = False
                Assert.False(pair.Item2.Enabled)
            Next
            dialog.optInvoiceJobSync.Checked = True
            Assert.True(dialog.salePrefix.Enabled)
            dialog.optInvoiceSybiz.Checked = True
            Assert.False(dialog.salePrefix.Enabled)

            Dim groups = dialog.lbCustomerAccountGroups
            ' At least one group starts unchecked, so the first click really changes every item to
            ' checked.
            Assert.NotEqual(groups.Items.Count, groups.CheckedItems.Count)
            dialog.btnSelectAllNone.PerformClick()
            Assert.Equal(groups.Items.Count, groups.CheckedItems.Count)
            Assert.Equal("Select None", dialog.btnSelectAllNone.Text)
            dialog.btnSelectAllNone.PerformClick()
            Assert.Empty(groups.CheckedItems)
            Assert.Equal("Select All", dialog.btnSelectAllNone.Text)
        End Using
    End Sub

    <Fact>
    Public Sub FirebirdDatabaseListsLocationsAndIsTestedOnSave()
        ' An empty MySQL server with a saved .fdb path makes the dialog open with the Firebird
        ' choice selected.
        UseWorkingSettings()
        Settings.MySQLServer = ""
        Settings.FishbowlDatabase = FirebirdDatabase
        Settings.Save()
        Using dialog = OpenDialog(Function(d) d.TabPage1)
            Assert.True(dialog.rbFDB.Checked)
            Assert.Equal({"Main Warehouse", "Showroom"}, dialog.lbLocations.Items.Cast(Of ClListItem)().Select(Function(i) i.Text).ToArray())
            ' Both stay checked: an unchecked location is disabled on the service for the tests after this one.
            dialog.lbLocations.SetItemChecked(0, True)
            dialog.lbLocations.SetItemChecked(1, True)

            Dim saves As Boolean
            ' A reachable database saves without opening a dialog.
            Assert.Empty(ClosingDialogs(Sub() saves = dialog.ValidateAndSave()))
            Assert.True(saves)

            ' An unreachable path raises this message box, and ValidateAndSave returns False.
            dialog.txtFishbowlDatabase.Text = "/tmp/no-such-database.fdb"
            Assert.Equal({"Could not connect to the Fishbowl database.  Check that the server name and database path are correct."},
                         ClosingDialogs(Sub() saves = dialog.ValidateAndSave()))
            Assert.False(saves)
        End Using
        ' Reloading from disk shows that the failed save did not overwrite the working path.
        Settings.Reload()
        Assert.Equal(FirebirdDatabase, Settings.FishbowlDatabase)
    End Sub
End Class
