Partial Public Class frmSettings
    Inherits Form

    ''' <summary>
    ''' Lists Fishbowl's active location groups. Text is the group's name, Text2 its Fishbowl id
    ''' (the web service location's Remote_Code) and ID the web service location's ID, or Nothing
    ''' when the group has no location there yet. Groups whose location ID is saved are checked.
    ''' When the database cannot be opened the list stays empty and the warning shows.
    ''' </summary>
    Private Sub LoadLocationGroups()
        lbLocations.Items.Clear()
        Dim savedIDs As String() = Split(strItemLocationIDs, ",")
        Dim locations As ws.ItemLocation() = MyWebService.PelleNia.GetItemLocations()
        MyWebService.Reload()

        Dim ok As Boolean = ReadFishbowlList("SELECT id, name FROM LocationGroup WHERE activeFlag = 1 ORDER BY name",
            Sub(id As String, name As String)
                Dim location As ws.ItemLocation = locations.FirstOrDefault(Function(l) l.Remote_Code = id)
                Dim item As New ClListItem With {.Text = name, .Text2 = id, .ID = If(location Is Nothing, Nothing, CStr(location.ID))}
                lbLocations.Items.Add(item, item.ID IsNot Nothing AndAlso savedIDs.Contains(item.ID))
            End Sub)
        lblLocationWarning.Visible = Not ok
    End Sub

    ''' <summary>
    ''' Lists Fishbowl's customer groups, checking those whose id is saved.
    ''' </summary>
    Private Sub LoadCustomerAccountGroups()
        lbCustomerAccountGroups.Items.Clear()
        Dim savedIDs As String() = Split(strCustomerAccountGroups, ",")

        Dim ok As Boolean = ReadFishbowlList("SELECT id, name FROM AccountGroup ORDER BY name",
            Sub(id As String, name As String)
                lbCustomerAccountGroups.Items.Add(New ClListItem With {.ID = id, .Text = name}, savedIDs.Contains(id))
            End Sub)
        lblCustomerGroupWarning.Visible = Not ok
    End Sub

    ''' <summary>
    ''' Runs an (id, name) query on the Fishbowl database named by the saved settings; False when
    ''' the database cannot be opened or read.
    ''' </summary>
    Private Function ReadFishbowlList(ByVal query As String, ByVal add As Action(Of String, String)) As Boolean
        Dim fishbowl As New FishbowlAPI
        fishbowl.LoadAllCredentialsFromSettings()
        If Not fishbowl.OpenConnection() Then Return False
        Try
            For Each row As Dictionary(Of String, Object) In fishbowl.ReadRows(query)
                add(CStr(row("id")), CStr(row("name")))
            Next
            Return True
        Catch ex As Exception
            Return False
        Finally
            fishbowl.CloseConnection()
        End Try
    End Function

    ''' <summary>
    ''' The "images" folder beside the chosen database file; "" when no database file is chosen or
    ''' there is no such folder, since a path that does not exist cannot be saved.
    ''' </summary>
    Private Function GetDefaultImagePath() As String
        If txtFishbowlDatabase.Text.Length = 0 Then Return ""
        Dim folder As String = IO.Path.Combine(IO.Path.GetDirectoryName(txtFishbowlDatabase.Text), "images")
        Return If(IO.Directory.Exists(folder), folder, "")
    End Function

    ''' <summary>
    ''' Selects the entry whose ID is id; False when there is none.
    ''' </summary>
    Private Function FindComboListItem(ByVal cmb As ComboBox, ByVal id As Integer) As Boolean
        For Each item As ClListItem In cmb.Items
            If item.ID = CStr(id) Then
                cmb.SelectedItem = item
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' Cancel: closes the dialog without saving, so what it changed in memory is dropped too.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        My.Settings.Reload()
        Close()
    End Sub

    Private Sub optInvoiceJobSync_CheckedChanged(sender As Object, e As EventArgs) Handles optInvoiceJobSync.CheckedChanged
        salePrefix.Enabled = optInvoiceJobSync.Checked
    End Sub

    ''' <summary>
    ''' "Set Field Mapping": the mapping dialog of the button's table, on a database connection made
    ''' from the saved settings. The dialog writes the mapping into My.Settings; OK saves it.
    ''' </summary>
    Private Sub btnCustomFields_Click(sender As Object, e As EventArgs) Handles btnCustomFields.Click, btnCustomerCustomFields.Click, btnSalesCustomFields.Click
        Dim table As frmCustomFields.PelleNiaCFTable = frmCustomFields.PelleNiaCFTable.Item
        If sender Is btnCustomerCustomFields Then table = frmCustomFields.PelleNiaCFTable.Customer
        If sender Is btnSalesCustomFields Then table = frmCustomFields.PelleNiaCFTable.Sales

        Dim fishbowl As New FishbowlAPI
        fishbowl.LoadAllCredentialsFromSettings()
        If Not fishbowl.OpenConnection() Then
            MsgBox(lblLocationWarning.Text, MsgBoxStyle.Exclamation, "PelleNia")
            Exit Sub
        End If
        Try
            Using mapping As New frmCustomFields(fishbowl, MyWebService, table)
                mapping.ShowDialog(Me)
            End Using
        Finally
            fishbowl.CloseConnection()
        End Try
    End Sub

    ''' <summary>
    ''' "Clear Custom Field Info": an empty mapping, not Nothing, since the readers count it.
    ''' </summary>
    Private Sub btnClearCustomFields_Click(sender As Object, e As EventArgs) Handles btnClearCustomFields.Click, btnCustomerClrCustomFields.Click, btnSalesClrCustomFields.Click
        If sender Is btnCustomerClrCustomFields Then
            My.Settings.CustomerCustomFieldMapping = New Specialized.StringCollection
        ElseIf sender Is btnSalesClrCustomFields Then
            My.Settings.SalesCustomFieldMapping = New Specialized.StringCollection
        Else
            My.Settings.CustomFieldMapping = New Specialized.StringCollection
        End If
    End Sub

    ''' <summary>
    ''' Checks every customer group, and on the next click unchecks them.
    ''' </summary>
    Private Sub btnSelectAllNone_Click(sender As Object, e As EventArgs) Handles btnSelectAllNone.Click
        Dim check As Boolean = btnSelectAllNone.Text = "Select All"
        For i As Integer = 0 To lbCustomerAccountGroups.Items.Count - 1
            lbCustomerAccountGroups.SetItemChecked(i, check)
        Next
        btnSelectAllNone.Text = If(check, "Select None", "Select All")
    End Sub

End Class
