Imports System.Collections.Specialized

Public Class frmCustomFields
    Private FB As FishbowlAPI
    Private WS As WebService

#Region "Public Custom Field Types"
    ''' <summary>
    ''' Sales matches website fields whose Table_Name is "Job", not "Sales"; Item and Customer match
    ''' their own names.
    ''' </summary>
    Public Enum PelleNiaCFTable
        Item
        Customer
        Sales
    End Enum
#End Region

    Public Sub New(ByRef FishbowlConnection As FishbowlAPI,
                   ByRef WebService As WebService,
                   ByVal CustomFieldTable As PelleNiaCFTable)
        InitializeComponent()

        FB = FishbowlConnection
        WS = WebService

        FillPelleNiaFields(CustomFieldTable)
        ' This must run after FillPelleNiaFields because it only walks the rows built there;
        ' earlier it would find no rows and restore nothing.
        LoadSavedSettings(CustomFieldTable)

        ' The hidden text box holds the table type so btnOK_Click can pick which setting to
        ' overwrite.
        txtCustomFieldType.Text = CustomFieldTable.ToString
    End Sub

    ''' <summary>
    ''' Fills the PelleNia details of the Custom Fields
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub FillPelleNiaFields(ByVal CustomFieldTable As PelleNiaCFTable)

        Dim CustomFields() As RalbeTix.ws.CustomFields = WS.PelleNia.GetCustomFieldsForSync(Nothing, New DateTime(2000, 1, 1))

        ''Fill in the PelleNia fields
        For x As Integer = 0 To CustomFields.Count - 1
            ''Skip if not relevant table type
            If CustomFields(x).Table_Name = "Item" OrElse CustomFieldTable <> PelleNiaCFTable.Item Then

                ''Skip if not relevant table type
                If (CustomFields(x).Table_Name = "Customer" OrElse CustomFieldTable <> PelleNiaCFTable.Customer) AndAlso
                    (CustomFields(x).Table_Name = "Job" OrElse CustomFieldTable <> PelleNiaCFTable.Sales) AndAlso
                    CustomFields(x).Display Then

                    ''Never Custom_Text_1, and for the Item table not Custom_Text_2 to 8
                    If Not (CustomFields(x).Name = "Custom_Text_1") AndAlso
                        Not (CustomFields(x).Name = "Custom_Text_2" AndAlso CustomFieldTable = PelleNiaCFTable.Item) AndAlso
                        Not (CustomFields(x).Name = "Custom_Text_3" AndAlso CustomFieldTable = PelleNiaCFTable.Item) AndAlso
                        Not (CustomFields(x).Name = "Custom_Text_4" AndAlso CustomFieldTable = PelleNiaCFTable.Item) AndAlso
                        Not (CustomFields(x).Name = "Custom_Text_5" AndAlso CustomFieldTable = PelleNiaCFTable.Item) AndAlso
                        Not (CustomFields(x).Name = "Custom_Text_6" AndAlso CustomFieldTable = PelleNiaCFTable.Item) AndAlso
                        Not (CustomFields(x).Name = "Custom_Text_7" AndAlso CustomFieldTable = PelleNiaCFTable.Item) AndAlso
                        Not (CustomFields(x).Name = "Custom_Text_8" AndAlso CustomFieldTable = PelleNiaCFTable.Item) Then
                        ' A row is only built for a field whose Table_Name matches the chosen
                        ' table, whose Display flag is set, and which is not one of the excluded
                        ' text fields.
                        Dim row As New DataGridViewRow()
                        row.CreateCells(DG)

                        row.Cells(0).Value = CustomFields(x).Display_Name
                        ' LoadSavedSettings and btnOK_Click both read this Tag as the key of a
                        ' pairing.
                        row.Cells(0).Tag = CustomFields(x).ID ''So we map by unique ID

                        ''Fill in the Fishbowl fields based on the Data Type
                        Dim CBX As DataGridViewComboBoxCell = DirectCast(row.Cells(1), DataGridViewComboBoxCell)

                        ' A data type not listed here leaves the combo box without a DataSource,
                        ' so that row offers no choices.
                        Select Case CustomFields(x).Data_Type
                            Case RalbeTix.ws.Data_Types.Text
                                CBX.DataSource = GetFishbowlFields("1,9", CustomFieldTable)
                            Case RalbeTix.ws.Data_Types.DateTime
                                CBX.DataSource = GetFishbowlFields("2", CustomFieldTable)
                            Case RalbeTix.ws.Data_Types.List
                                CBX.DataSource = GetFishbowlFields("7", CustomFieldTable)
                            Case RalbeTix.ws.Data_Types.Float
                                CBX.DataSource = GetFishbowlFields("3,4,5", CustomFieldTable)
                            Case RalbeTix.ws.Data_Types.Bit
                                CBX.DataSource = GetFishbowlFields("6", CustomFieldTable)
                        End Select
                        ' Mono's combo cell and its drop-down show their items and Value as they
                        ' are, so the cell lists the fields' names and keeps their table in Tag;
                        ' Save maps the chosen name back to the Fishbowl field ID.
                        If CBX.DataSource IsNot Nothing Then
                            CBX.Tag = CBX.DataSource
                            CBX.DataSource = Nothing
                            For Each fishbowlField As DataRow In DirectCast(CBX.Tag, DataTable).Rows
                                CBX.Items.Add(fishbowlField("Name"))
                            Next
                        End If

                        ''Add to the datagridview
                        DG.Rows.Add(row)

                    End If
                End If
            End If
        Next

        ' The message shows only when no website field passed the filters.
        If DG.Rows.Count = 0 Then
            lblNoCustomFields.Visible = True
        End If

    End Sub
    ''' <summary>
    ''' Gets the Fishbowl list of custom fields by types provided
    ''' </summary>
    ''' <param name="CustomFieldTypeIDs">CustomFieldTypeIDs</param>
    ''' <returns></returns>
    ''' <remarks>
    ''' Custom Field Type IDs are as follows -
    ''' 1 = Text,
    ''' 2 = Date,
    ''' 3 = Number,
    ''' 4 = Percent,
    ''' 5 = Currency,
    ''' 6 = Boolean,
    ''' 7 = Multi Select List,
    ''' 8 = Single Select List (being depreciated - will not being using),
    ''' 9 = Multi Line
    ''' </remarks>
    Private Function GetFishbowlFields(ByVal CustomFieldTypeIDs As String, ByVal CustomFieldType As PelleNiaCFTable) As DataTable
        ' Returns a blank row with ID -1 first, then the active Fishbowl fields of the given types
        ' in SortOrder.
        Dim dt As New DataTable()

        ''Get the table ID based on the type
        Dim TableID As String

        ' A new PelleNiaCFTable member needs its own case here as well as in FillPelleNiaFields and
        ' the settings code.
        Select Case CustomFieldType
            Case PelleNiaCFTable.Item
                TableID = 97022306
            Case PelleNiaCFTable.Customer
                TableID = 2142022944
            Case PelleNiaCFTable.Sales
                TableID = 1012013120
        End Select

        ''Get a connection to Fishbowl
        Dim cmd As IDbCommand = FB.Connection.CreateCommand
        ' CustomFieldTypeIDs goes into the IN list as written, so it must be a comma-separated
        ' list of type IDs, such as "3,4,5" for Float.
        cmd.CommandText = "SELECT ID, Name, CustomFieldTypeID FROM CustomField WHERE TableID = " & TableID & " AND ActiveFlag = 1 AND CustomFieldTypeID IN(" & CustomFieldTypeIDs & ") ORDER BY SortOrder"
        Dim DR As IDataReader = cmd.ExecuteReader()

        ''Loop through and create a datatable
        dt.Columns.Add("Name", GetType(String))
        dt.Columns.Add("ID", GetType(Integer))

        ''Add one dummy row so that we can return an empty space
        Dim newrow As DataRow = dt.NewRow
        newrow.Item("Name") = ""
        newrow.Item("ID") = -1
        dt.Rows.Add(newrow)

        While DR.Read
            Dim row As DataRow = dt.NewRow()
            row("Name") = DR("Name")
            row("ID") = DR("ID")
            dt.Rows.Add(row)
        End While

        ' The reader is closed before its command is disposed.
        DR.Close()
        cmd.Dispose()

        Return dt
    End Function
    ''' <summary>
    ''' Gets all of the CustomFieldMappings as a dictionary
    ''' </summary>
    ''' <param name="CustomFieldTable">The type of Custom Field Table (Item, Customer, Sales)</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetCustomFieldMappingDictionary(ByVal CustomFieldTable As PelleNiaCFTable) As Dictionary(Of Integer, Integer)
        ' Keys are website field IDs and values are Fishbowl field IDs. A saved entry "12,305"
        ' gives key 12 and value 305. Entries without a comma are skipped, and a repeated website
        ' ID makes Add throw.
        Dim dict As New Dictionary(Of Integer, Integer)

        ' Sales, and any other value, falls through to the last branch.
        If CustomFieldTable = PelleNiaCFTable.Item Then
            ''Validation
            If My.Settings.CustomFieldMapping Is Nothing Then Return dict
            If My.Settings.CustomFieldMapping.Count = 0 Then Return dict

            ''Add each one to the dictionary
            For x As Integer = 0 To My.Settings.CustomFieldMapping.Count - 1
                ''Should contain a comma between the two values
                If My.Settings.CustomFieldMapping(x).Contains(",") Then
                    ''Split it up
                    Dim SplitString As String() = Split(My.Settings.CustomFieldMapping(x), ",")

                    ''Add to the dictionary
                    dict.Add(CInt(SplitString(0).Trim()), CInt(SplitString(1).Trim()))
                End If
            Next

        ElseIf CustomFieldTable = PelleNiaCFTable.Customer Then
            ''Validation
            If My.Settings.CustomerCustomFieldMapping Is Nothing Then Return dict
            If My.Settings.CustomerCustomFieldMapping.Count = 0 Then Return dict

            ''Add each one to the dictionary
            For x As Integer = 0 To My.Settings.CustomerCustomFieldMapping.Count - 1
                ''Should contain a comma between the two values
                If My.Settings.CustomerCustomFieldMapping(x).Contains(",") Then
                    ''Split it up
                    Dim SplitString As String() = Split(My.Settings.CustomerCustomFieldMapping(x), ",")

                    ''Add to the dictionary
                    dict.Add(CInt(SplitString(0).Trim()), CInt(SplitString(1).Trim()))
                End If
            Next

        Else
            ''Validation
            If My.Settings.SalesCustomFieldMapping Is Nothing Then Return dict
            If My.Settings.SalesCustomFieldMapping.Count = 0 Then Return dict

            ''Add each one to the dictionary
            For x As Integer = 0 To My.Settings.SalesCustomFieldMapping.Count - 1
                ''Should contain a comma between the two values
                If My.Settings.SalesCustomFieldMapping(x).Contains(",") Then
                    ''Split it up
                    Dim SplitString As String() = Split(My.Settings.SalesCustomFieldMapping(x), ",")

                    ''Add to the dictionary
                    dict.Add(CInt(SplitString(0).Trim()), CInt(SplitString(1).Trim()))
                End If
            Next

        End If

        Return dict
    End Function
    ''' <summary>
    ''' Loads the saved settings based on what the user has selected before
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub LoadSavedSettings(ByVal CustomFieldTable As PelleNiaCFTable)
        ''Get the custom field saved settings as a dictionary
        Dim dict As Dictionary(Of Integer, Integer) = GetCustomFieldMappingDictionary(CustomFieldTable)

        For Each row As DataGridViewRow In DG.Rows
            ' Only rows with a saved pairing get a value; the rest keep the blank choice.
            If dict.ContainsKey(row.Cells(0).Tag) Then
                Dim CustomFieldSelected As Integer = dict(row.Cells(0).Tag)

                ''Set the value of the combobox to the saved field's name
                Dim cell As DataGridViewComboBoxCell = DirectCast(row.Cells(1), DataGridViewComboBoxCell)
                Dim found As DataRow() = DirectCast(cell.Tag, DataTable).Select("ID = " & CustomFieldSelected)
                If found.Length > 0 Then cell.Value = found(0)("Name")
            End If
        Next
    End Sub
    ''' <summary>
    ''' Save the results
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        Dim newMap As New StringCollection

        For Each row As DataGridViewRow In DG.Rows
            Dim cbx As DataGridViewComboBoxCell = DirectCast(row.Cells(1), DataGridViewComboBoxCell)

            ''We use the CustomFieldID as the primary identifier because we are only storing the
            ''ID and not the mapped value - reason being is that if the user changes the descriptive
            ''field name, we would then have a mismatched custom field and would no longer sync
            If cbx.Value IsNot Nothing AndAlso FishbowlFieldID(cbx) <> -1 Then
                ' Written as "websiteID,fishbowlID", the format GetCustomFieldMappingDictionary
                ' splits on.
                newMap.Add(row.Cells(0).Tag & "," & FishbowlFieldID(cbx))
            End If
        Next

        ' The whole collection for this table is replaced, so pairings for rows no longer shown
        ' are dropped. Sales, and any other text, falls to the last branch.
        If txtCustomFieldType.Text = PelleNiaCFTable.Item.ToString Then
            My.Settings.CustomFieldMapping = newMap
        ElseIf txtCustomFieldType.Text = PelleNiaCFTable.Customer.ToString Then
            My.Settings.CustomerCustomFieldMapping = newMap
        Else
            My.Settings.SalesCustomFieldMapping = newMap
        End If

        ''Once you've saved, exit the form
        DialogResult = Windows.Forms.DialogResult.OK
    End Sub
    ''' <summary>
    ''' The ID of the Fishbowl field that a combo cell holds by name; -1 for the blank choice.
    ''' </summary>
    Private Function FishbowlFieldID(ByVal cbx As DataGridViewComboBoxCell) As Integer
        For Each fishbowlField As DataRow In DirectCast(cbx.Tag, DataTable).Rows
            If fishbowlField("Name") = cbx.Value Then Return fishbowlField("ID")
        Next
        Return -1
    End Function
    ''' <summary>
    ''' Just exit
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
End Class
