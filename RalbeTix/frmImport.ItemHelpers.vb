' Helpers for the import form that read inventory data from the database reached through
' FishbowlAPI and reconcile it with records held by the ws web service. Each database helper
' creates its own FishbowlAPI, loads credentials from settings and, when it queries, opens a
' connection and closes it at the end, so the helpers share no connection and can be called in any
' order. GetItemByID and GetRelatedItemIds retry web-service reads. The Has...Changed comparers
' let callers skip update calls when a newly mapped record equals an earlier copy.
' GetFishbowlDefaultTaxRate joins both sides by mapping the database default tax rate onto a
' ws.TaxCode, inserting or updating it as needed.
Partial Public Class frmImport
    Inherits Form

    ''' <summary>
    ''' Returns True when a table whose name matches the argument exists in the connected database,
    ''' and False when there is no match or when the connection type is Firebird.
    ''' </summary>
    Private Function DoesMySQLTableExist(table As String) As Boolean
        Dim myFishbowlAPI As New FishbowlAPI
        myFishbowlAPI.LoadAllCredentialsFromSettings()
        ' The Firebird branch returns before any connection is opened, so callers get False there
        ' whether or not the table exists.
        If myFishbowlAPI.FishbowlConnectionType = FishbowlAPI.FishbowlConnection.Firebird Then
            Return False
        Else
            myFishbowlAPI.OpenConnection()
            Dim cmd As IDbCommand = myFishbowlAPI.Connection.CreateCommand
            ' SHOW TABLES LIKE is MySQL syntax, which is why it only runs on the non-Firebird
            ' branch. The name is bound as a parameter, and any single returned row counts as a
            ' match.
            cmd.CommandText = "SHOW TABLES LIKE @table"
            Dim tableParameter As IDbDataParameter = cmd.CreateParameter
            tableParameter.ParameterName = "@table"
            tableParameter.Value = table
            cmd.Parameters.Add(tableParameter)
            Dim dbreader As IDataReader = cmd.ExecuteReader
            Dim boolReturn As Boolean = False
            If dbreader.Read Then boolReturn = True
            dbreader.Close()
            dbreader.Dispose()
            cmd.Dispose()
            myFishbowlAPI.CloseConnection()
            Return boolReturn
        End If
    End Function

    ''' <summary>
    ''' Looks up a product picture in the folder named by the FishbowlImagesPath setting. It returns
    ''' Nothing when the setting is empty, the folder is missing, neither file exists, or the file
    ''' cannot be loaded.
    ''' </summary>
    Private Function GetImageFromFileSystem(itemRemoteCode As Integer) As Image
        Dim imagesPath As String = My.Settings.FishbowlImagesPath
        If imagesPath.Length > 0 AndAlso IO.Directory.Exists(imagesPath) Then

            ' The full image is tried first, then the thumbnail. For remote code 42 the lookup is
            ' 42.jpg, then 42t.jpg.
            Dim imageFile As String = IO.Path.Combine(imagesPath, itemRemoteCode & ".jpg")
            If Not IO.File.Exists(imageFile) Then
                'maybe thumbnail exists but not the full image
                imageFile = IO.Path.Combine(imagesPath, itemRemoteCode & "t.jpg")
                If Not IO.File.Exists(imageFile) Then
                    Return Nothing
                End If
            End If

            ' Image.FromFile keeps the file open for the life of the returned image, so the caller
            ' owns the image and should dispose it. An unreadable or non-image file is turned into
            ' Nothing rather than an exception.
            Try
                Return Image.FromFile(imageFile)
            Catch ex As Exception
                Return Nothing
            End Try
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Reads the full-size image stored against a product record and decodes it from base64 text
    ''' into a Bitmap. It returns Nothing when there is no row, the column is null or empty, or
    ''' decoding fails.
    ''' </summary>
    Private Function GetImageFromDatabase(itemRemoteCode As Integer) As Image
        Dim imageData As String = Nothing
        Dim myFishbowlAPI As New FishbowlAPI
        myFishbowlAPI.LoadAllCredentialsFromSettings()
        myFishbowlAPI.OpenConnection()
        Dim cmd As IDbCommand = myFishbowlAPI.Connection.CreateCommand
        ' Images are looked up by the product's record id, restricted to rows whose tableName is
        ' 'Product'.
        cmd.CommandText = "SELECT imageFull FROM image WHERE recordId = " & itemRemoteCode & " AND tableName = 'Product'"
        Dim dbreader As IDataReader = cmd.ExecuteReader
        ' Only the first row is used. A DBNull value leaves imageData as Nothing, which later
        ' yields Nothing.
        If dbreader.Read AndAlso Not IsDBNull(dbreader(0)) Then imageData = dbreader(0)
        dbreader.Close()
        dbreader.Dispose()
        cmd.Dispose()
        myFishbowlAPI.CloseConnection()
        ' The Try covers only decoding. Connection or query errors above it still reach the
        ' caller.
        Try
            If imageData IsNot Nothing AndAlso imageData.Length > 0 Then
                Dim ms As New IO.MemoryStream(Convert.FromBase64String(imageData))
                Dim streamImage As Image = Image.FromStream(ms)
                ' Image.FromStream needs its stream kept open for the image's lifetime. Copying
                ' into a new Bitmap detaches the result, so the source image and the MemoryStream
                ' can be released here.
                Dim imageFromDB As Image = New Bitmap(streamImage)
                streamImage.Dispose()
                ms.Close()
                Return imageFromDB
            Else
                Return Nothing
            End If
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Copies one custom-field value from the database onto the property of Item whose name equals
    ''' PelleNiaCustomFieldName. The value is found by walking CustomField to CustomFieldType to
    ''' TABLEREFERENCE, which gives the table that holds the INFO value for this field and record.
    ''' If any step finds nothing, or no property has that name, Item is left unchanged.
    ''' </summary>
    Private Sub MapItemCustomField(ByRef Item As ws.Item, PelleNiaCustomFieldName As String, FishbowlCustomFieldID As Integer, FishbowlItemID As Integer)
        Dim myFishbowlAPI As New FishbowlAPI
        myFishbowlAPI.LoadAllCredentialsFromSettings()
        myFishbowlAPI.OpenConnection()
        Dim cmd As IDbCommand = myFishbowlAPI.Connection.CreateCommand
        ' The three lookups reuse one command object, and each reader is closed before CommandText
        ' is changed and the next query runs.
        cmd.CommandText = "SELECT CustomFieldTypeID FROM CustomField WHERE ID = " & FishbowlCustomFieldID
        Dim dbreader As IDataReader = cmd.ExecuteReader
        Dim intCustomFieldTypeID As Integer = 0
        If dbreader.Read Then intCustomFieldTypeID = dbreader(0)
        dbreader.Close()
        ' A missing row leaves the id at 0, and a 0 id ends the chain without querying further.
        If intCustomFieldTypeID <> 0 Then
            cmd.CommandText = "SELECT TABLEID FROM CustomFieldType WHERE ID = " & intCustomFieldTypeID
            Dim intTableID As Integer = 0
            dbreader = cmd.ExecuteReader
            If dbreader.Read Then intTableID = dbreader(0)
            dbreader.Close()
            If intTableID <> 0 Then
                cmd.CommandText = "SELECT TABLEREFNAME FROM TABLEREFERENCE WHERE TABLEID = " & intTableID
                dbreader = cmd.ExecuteReader
                Dim strTABLEREFNAME As String = ""
                If dbreader.Read Then strTABLEREFNAME = dbreader(0)
                dbreader.Close()
                ' The table name comes from TABLEREFNAME, so the query reads INFO from whichever
                ' table the type's TABLEID points to.
                cmd.CommandText = "SELECT INFO FROM " & strTABLEREFNAME & " WHERE CustomFieldID = " & FishbowlCustomFieldID & " AND RecordID = " & FishbowlItemID
                dbreader = cmd.ExecuteReader
                If dbreader.Read Then
                    ' The property is found by exact, case-sensitive name. The loop stops at the
                    ' first match.
                    Dim PropsColl() As System.Reflection.PropertyInfo = Item.GetType.GetProperties
                    For i As Integer = 0 To PropsColl.Length - 1
                        If PropsColl(i).Name = PelleNiaCustomFieldName Then
                            ' Custom_List properties hold a ws.Data_List rather than plain text,
                            ' so the raw value is wrapped as its Text, and its Code is left unset.
                            If PelleNiaCustomFieldName.Contains("Custom_List") Then
                                Dim data_List As New ws.Data_List
                                data_List.Text = dbreader(0)
                                PropsColl(i).SetValue(Item, data_List)
                            Else
                                PropsColl(i).SetValue(Item, dbreader(0))
                            End If
                            Exit For
                        End If
                    Next
                End If
                dbreader.Close()
            End If
        End If
        ' Disposal happens here whichever branch ran. When the chain stopped early, the reader was
        ' already closed after its first query.
        dbreader.Dispose()
        cmd.Dispose()
        myFishbowlAPI.CloseConnection()
    End Sub

    ''' <summary>
    ''' Returns the SYSVALUE stored under the 'QBVersion' key in SYSPROPERTIES, or an empty string
    ''' when the key is absent.
    ''' </summary>
    Private Function GetQuickBooksEdition() As String
        Dim myFishbowlAPI As New FishbowlAPI
        myFishbowlAPI.LoadAllCredentialsFromSettings()
        myFishbowlAPI.OpenConnection()
        Dim cmd As IDbCommand = myFishbowlAPI.Connection.CreateCommand
        cmd.CommandText = "SELECT SYSVALUE FROM SYSPROPERTIES WHERE SYSKEY = 'QBVersion'"
        Dim dbreader As IDataReader = cmd.ExecuteReader
        Dim strQBV As String = ""
        If dbreader.Read Then strQBV = dbreader(0)
        dbreader.Close()
        cmd.Dispose()
        myFishbowlAPI.CloseConnection()
        Return strQBV
    End Function

    ''' <summary>
    ''' Reads CountryID from the Address row with ID 1 and returns True only when it equals 2. A
    ''' missing row gives False.
    ''' </summary>
    Private Function IsFishbowlCompanyCountryUS() As Boolean
        Dim myFishbowlAPI As New FishbowlAPI
        myFishbowlAPI.LoadAllCredentialsFromSettings()
        myFishbowlAPI.OpenConnection()
        Dim cmd As IDbCommand = myFishbowlAPI.Connection.CreateCommand
        cmd.CommandText = "SELECT CountryID FROM Address WHERE ID = 1"
        Dim dbreader As IDataReader = cmd.ExecuteReader
        Dim boolUSYes As Boolean = False
        If dbreader.Read Then
            If dbreader(0) = 2 Then
                boolUSYes = True
            End If
        End If
        dbreader.Close()
        cmd.Dispose()
        myFishbowlAPI.CloseConnection()
        Return boolUSYes
    End Function


    ''' <summary>
    ''' Maps the database's default tax rate onto a ws.TaxCode. If no default exists, it returns the
    ''' none code from JTaxCodes. Otherwise it finds the matching code by remote code, inserting it
    ''' on the web service and adding it to JTaxCodes when absent, or updating name and percentage
    ''' when they differ.
    ''' </summary>
    Private Function GetFishbowlDefaultTaxRate(ByRef JTaxCodes As List(Of ws.TaxCode)) As ws.TaxCode
        Dim myFishbowlAPI As New FishbowlAPI
        myFishbowlAPI.LoadAllCredentialsFromSettings()
        myFishbowlAPI.OpenConnection()
        Dim cmd As IDbCommand = myFishbowlAPI.Connection.CreateCommand
        cmd.CommandText = "SELECT * FROM TaxRate WHERE DefaultFlag = 1"
        Dim dbreader As IDataReader = cmd.ExecuteReader
        Dim fishbowlTaxRate As New ws.TaxCode
        If dbreader.Read Then
            fishbowlTaxRate.Name = dbreader("code")
            ' The database stores the rate as a fraction while TaxCode.Percentage holds a percent,
            ' so a rate of 0.0825 becomes 8.25.
            fishbowlTaxRate.Percentage = dbreader("rate") * 100
            fishbowlTaxRate.Remote_Code = dbreader("id")
        End If
        dbreader.Close()
        cmd.Dispose()
        myFishbowlAPI.CloseConnection()
        ' Remote_Code is only set when a default row was read, so an empty value means there is no
        ' default rate.
        If fishbowlTaxRate.Remote_Code Is Nothing OrElse fishbowlTaxRate.Remote_Code = "" Then
            Return GetNoneTaxCode(JTaxCodes)
        Else
            Dim pelleNiaTaxCode As ws.TaxCode = GetTaxCodeByRemoteCode(JTaxCodes, fishbowlTaxRate.Remote_Code)
            ' An ID of 0 is treated the same as not found, so such an entry causes a new insert.
            If pelleNiaTaxCode Is Nothing OrElse pelleNiaTaxCode.ID = 0 Then
                pelleNiaTaxCode = New ws.TaxCode
                pelleNiaTaxCode.Name = fishbowlTaxRate.Name
                pelleNiaTaxCode.Percentage = fishbowlTaxRate.Percentage
                pelleNiaTaxCode.Status = ws.Status.Active
                pelleNiaTaxCode.Modified = Now.ToUniversalTime
                pelleNiaTaxCode.Remote_Code = fishbowlTaxRate.Remote_Code
                pelleNiaTaxCode.ID = MyWebService.PelleNia.InsertTaxCode(pelleNiaTaxCode)
                ' The code fetched back after the insert is appended so later lookups in the same
                ' JTaxCodes list find it. The returned object is the local one, carrying the newly
                ' assigned ID.
                JTaxCodes.Add(MyWebService.PelleNia.GetTaxCodeByID(pelleNiaTaxCode.ID))
            Else
                ' The clone keeps the values as they were before Name and Percentage are
                ' overwritten, so HasTaxCodeChanged can compare old with new and avoid a needless
                ' UpdateTaxCode call.
                Dim sourceTaxCode = DeepCloneHelper.DeepClone(Of ws.TaxCode)(pelleNiaTaxCode)
                pelleNiaTaxCode.Name = fishbowlTaxRate.Name
                pelleNiaTaxCode.Percentage = fishbowlTaxRate.Percentage
                If HasTaxCodeChanged(sourceTaxCode, pelleNiaTaxCode) Then
                    MyWebService.PelleNia.UpdateTaxCode(pelleNiaTaxCode)
                End If
            End If
            Return pelleNiaTaxCode
        End If
    End Function

    ''' <summary>
    ''' Tries the web-service call up to six times (i = 0 to 5), swallowing each exception. It
    ''' returns Nothing only after all six attempts fail.
    ''' </summary>
    Private Function GetRelatedItemIds(ItemID As Integer) As Integer()
        For i As Integer = 0 To 5
            Try
                Return MyWebService.PelleNia.GetRelatedItemIDs(ItemID)
            Catch ex As Exception
            End Try
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Uses the same six-attempt retry as GetRelatedItemIds. Nothing means every attempt threw an
    ''' exception.
    ''' </summary>
    Private Function GetItemByID(ByVal ID As Integer) As ws.Item
        For i As Integer = 0 To 5
            Try
                Return MyWebService.PelleNia.GetItemByID(ID)
            Catch ex As Exception
            End Try
        Next
        Return Nothing
    End Function


    ''' <summary>
    ''' Records a stock movement of difference against the item for the current company and user.
    ''' itemId is only read, even though it is passed ByRef.
    ''' </summary>
    Private Sub InsertItemStockHistory(ByRef itemId As Integer, difference As Double)
        'add stock history record for main item
        Dim itemStockHistory As New ws.ItemStockHistory
        itemStockHistory.ItemID = itemId
        itemStockHistory.Quantity = difference
        itemStockHistory.CompanyID = MyWebService.CompanyID
        itemStockHistory.ModifiedUserID = MyWebService.UserID
        itemStockHistory.Status = ws.Status.Active
        MyWebService.PelleNia.InsertItemStockHistory(itemStockHistory)
        ' Reload is called after every single insert, so cached web-service data reflects the new
        ' history row.
        MyWebService.Reload()
    End Sub

    ''' <summary>
    ''' Picks the product-tree group for a product. It prefers the first group, in ProductToTree ID
    ''' order, that has an active PricingRule matching it, and otherwise falls back to the first
    ''' group found. It returns 0 when the product has no rows.
    ''' </summary>
    Private Function GetFishbowlGroupId(ProductID As Integer) As Integer
        Dim myFishbowlAPI As New FishbowlAPI
        myFishbowlAPI.LoadAllCredentialsFromSettings()
        myFishbowlAPI.OpenConnection()
        Dim cmd As IDbCommand = myFishbowlAPI.Connection.CreateCommand
        cmd.CommandText = "SELECT * FROM ProductToTree WHERE ProductID = " & ProductID & " ORDER BY ID"
        Dim dbreader As IDataReader = cmd.ExecuteReader
        Dim Group_ID As Integer = 0
        Dim Group_ID_Checked As Integer = 0
        While dbreader.Read
            If Group_ID = 0 Then Group_ID = dbreader("ProductTreeID")
            ' The count query runs on a second FishbowlAPI connection, opened and closed for each
            ' row, while the outer reader is still open on the first connection.
            Dim myFishbowlAPI2 As New FishbowlAPI
            myFishbowlAPI2.LoadAllCredentialsFromSettings()
            myFishbowlAPI2.OpenConnection()
            Dim cmd2 As IDbCommand = myFishbowlAPI2.Connection.CreateCommand
            cmd2.CommandText = "SELECT Count(*) FROM PricingRule WHERE PRODUCTINCLTYPEID = 3 AND PRODUCTINCLID = " & dbreader("ProductTreeID") & " AND ISActive = 1 AND PAApplies = 1"
            Dim iCount As Integer = cmd2.ExecuteScalar
            cmd2.Dispose()
            myFishbowlAPI2.CloseConnection()
            If iCount > 0 Then
                Group_ID_Checked = dbreader("ProductTreeID")
                Exit While
            End If
        End While
        dbreader.Close()
        cmd.Dispose()
        myFishbowlAPI.CloseConnection()
        ' For example, groups 7, 12 and 15 with a matching rule only on 12 return 12. With no
        ' matching rule they return 7.
        If Group_ID_Checked = 0 Then
            Return Group_ID
        Else
            Return Group_ID_Checked
        End If
    End Function

    ''' <summary>
    ''' Returns True on the first of Remote_Code, Name or Status that differs. With VB's &lt;&gt;
    ''' operator on strings, Nothing and "" compare as equal.
    ''' </summary>
    Private Function HasItemLocationChanged(ByVal SourceItemLocation As ws.ItemLocation, ByVal DestItemLocation As ws.ItemLocation) As Boolean
        If SourceItemLocation.Remote_Code <> DestItemLocation.Remote_Code Then
            Return True
        ElseIf SourceItemLocation.Name <> DestItemLocation.Name Then
            Return True
        ElseIf SourceItemLocation.Status <> DestItemLocation.Status Then
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Same first-difference check for categories, also covering Description and ParentID.
    ''' </summary>
    Private Function HasItemCategoryChanged(ByVal SourceItemCategory As ws.ItemCategory, ByVal DestItemCategory As ws.ItemCategory) As Boolean
        If SourceItemCategory.Remote_Code <> DestItemCategory.Remote_Code Then
            Return True
        ElseIf SourceItemCategory.Name <> DestItemCategory.Name Then
            Return True
        ElseIf SourceItemCategory.Description <> DestItemCategory.Description Then
            Return True
        ElseIf SourceItemCategory.ParentID <> DestItemCategory.ParentID Then
            Return True
        ElseIf SourceItemCategory.Status <> DestItemCategory.Status Then
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Same first-difference check for payment terms, covering Days and End_Of_Month.
    ''' </summary>
    Private Function HasPaymentTermsChanged(ByVal SourcePaymentTerms As ws.PaymentTerms, ByVal DestPaymentTerms As ws.PaymentTerms) As Boolean
        If SourcePaymentTerms.Remote_Code <> DestPaymentTerms.Remote_Code Then
            Return True
        ElseIf SourcePaymentTerms.Name <> DestPaymentTerms.Name Then
            Return True
        ElseIf SourcePaymentTerms.Days <> DestPaymentTerms.Days Then
            Return True
        ElseIf SourcePaymentTerms.End_Of_Month <> DestPaymentTerms.End_Of_Month Then
            Return True
        ElseIf SourcePaymentTerms.Status <> DestPaymentTerms.Status Then
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Used to decide whether an item needs updating. It stops at the first differing field. Core
    ''' fields use &lt;&gt;, where Nothing and "" count as equal, while the later fields use
    ''' String.Equals, Object.Equals or IsSame.
    ''' </summary>
    Private Function HasItemChanged(ByVal SourceItem As ws.Item, ByVal DestItem As ws.Item) As Boolean
        If SourceItem.Remote_Code <> DestItem.Remote_Code Then
            Return True
        ElseIf SourceItem.Code <> DestItem.Code Then
            Return True
        ElseIf SourceItem.Name <> DestItem.Name Then
            Return True
        ElseIf SourceItem.Barcode <> DestItem.Barcode Then
            Return True
        ElseIf SourceItem.Description <> DestItem.Description Then
            Return True
        ElseIf SourceItem.TaxCodeID <> DestItem.TaxCodeID Then
            Return True
        ElseIf SourceItem.Sales_Unit_Price <> DestItem.Sales_Unit_Price Then
            Return True
        ElseIf SourceItem.Sales_Units <> DestItem.Sales_Units Then
            Return True
        ElseIf SourceItem.Unit_Of_Sale <> DestItem.Unit_Of_Sale Then
            Return True
        ElseIf SourceItem.ItemCategoryID <> DestItem.ItemCategoryID Then
            Return True
        ElseIf SourceItem.Status <> DestItem.Status Then
            Return True
        ElseIf Not String.Equals(SourceItem.WatchoutNotes, DestItem.WatchoutNotes) Then
            Return True
        ElseIf Not String.Equals(SourceItem.Custom_Text_1, DestItem.Custom_Text_1) Then
            Return True
        ElseIf Not String.Equals(SourceItem.Custom_Text_2, DestItem.Custom_Text_2) Then
            Return True
        ElseIf Not String.Equals(SourceItem.Custom_Text_3, DestItem.Custom_Text_3) Then
            Return True
        ElseIf Not String.Equals(SourceItem.Custom_Text_4, DestItem.Custom_Text_4) Then
            Return True
        ElseIf Not String.Equals(SourceItem.Custom_Text_5, DestItem.Custom_Text_5) Then
            Return True
        ElseIf Not String.Equals(SourceItem.Custom_Text_6, DestItem.Custom_Text_6) Then
            Return True
        ElseIf Not String.Equals(SourceItem.Custom_Text_7, DestItem.Custom_Text_7) Then
            Return True
        ElseIf Not String.Equals(SourceItem.Custom_Text_8, DestItem.Custom_Text_8) Then
            Return True
        ElseIf Not String.Equals(SourceItem.Custom_Text_9, DestItem.Custom_Text_9) Then
            Return True
        ElseIf Not String.Equals(SourceItem.Custom_Text_10, DestItem.Custom_Text_10) Then
            Return True
        ElseIf Not Object.Equals(SourceItem.Custom_Bit_1, DestItem.Custom_Bit_1) Then
            Return True
        ElseIf Not Object.Equals(SourceItem.Custom_Bit_2, DestItem.Custom_Bit_2) Then
            Return True
        ElseIf Not Object.Equals(SourceItem.Custom_Bit_3, DestItem.Custom_Bit_3) Then
            Return True
        ElseIf Not Object.Equals(SourceItem.Custom_Bit_4, DestItem.Custom_Bit_4) Then
            Return True
        ElseIf Not Object.Equals(SourceItem.Custom_Bit_5, DestItem.Custom_Bit_5) Then
            Return True
        ElseIf Not Object.Equals(SourceItem.Custom_Bit_6, DestItem.Custom_Bit_6) Then
            Return True
        ElseIf Not Object.Equals(SourceItem.Custom_Bit_7, DestItem.Custom_Bit_7) Then
            Return True
        ElseIf Not Object.Equals(SourceItem.Custom_Bit_8, DestItem.Custom_Bit_8) Then
            Return True
        ElseIf Not Object.Equals(SourceItem.Custom_Bit_9, DestItem.Custom_Bit_9) Then
            Return True
        ElseIf Not Object.Equals(SourceItem.Custom_Bit_10, DestItem.Custom_Bit_10) Then
            Return True
        ElseIf Not Object.Equals(SourceItem.Custom_Float_1, DestItem.Custom_Float_1) Then
            Return True
        ElseIf Not Object.Equals(SourceItem.Custom_Float_2, DestItem.Custom_Float_2) Then
            Return True
        ElseIf Not Object.Equals(SourceItem.Custom_Float_3, DestItem.Custom_Float_3) Then
            Return True
        ElseIf Not Object.Equals(SourceItem.Custom_Float_4, DestItem.Custom_Float_4) Then
            Return True
        ElseIf Not Object.Equals(SourceItem.Custom_Float_5, DestItem.Custom_Float_5) Then
            Return True
        ElseIf Not Object.Equals(SourceItem.Custom_Float_6, DestItem.Custom_Float_6) Then
            Return True
        ElseIf Not Object.Equals(SourceItem.Custom_Float_7, DestItem.Custom_Float_7) Then
            Return True
        ElseIf Not Object.Equals(SourceItem.Custom_Float_8, DestItem.Custom_Float_8) Then
            Return True
        ElseIf Not Object.Equals(SourceItem.Custom_Float_9, DestItem.Custom_Float_9) Then
            Return True
        ElseIf Not Object.Equals(SourceItem.Custom_Float_10, DestItem.Custom_Float_10) Then
            Return True
        ElseIf Not Object.Equals(SourceItem.Custom_DateTime_1, DestItem.Custom_DateTime_1) Then
            Return True
        ElseIf Not Object.Equals(SourceItem.Custom_DateTime_2, DestItem.Custom_DateTime_2) Then
            Return True
        ElseIf Not Object.Equals(SourceItem.Custom_DateTime_3, DestItem.Custom_DateTime_3) Then
            Return True
        ElseIf Not Object.Equals(SourceItem.Custom_DateTime_4, DestItem.Custom_DateTime_4) Then
            Return True
        ElseIf Not Object.Equals(SourceItem.Custom_DateTime_5, DestItem.Custom_DateTime_5) Then
            Return True
        ElseIf Not Object.Equals(SourceItem.Custom_DateTime_6, DestItem.Custom_DateTime_6) Then
            Return True
        ElseIf Not Object.Equals(SourceItem.Custom_DateTime_7, DestItem.Custom_DateTime_7) Then
            Return True
        ElseIf Not Object.Equals(SourceItem.Custom_DateTime_8, DestItem.Custom_DateTime_8) Then
            Return True
        ElseIf Not Object.Equals(SourceItem.Custom_DateTime_9, DestItem.Custom_DateTime_9) Then
            Return True
        ElseIf Not Object.Equals(SourceItem.Custom_DateTime_10, DestItem.Custom_DateTime_10) Then
            Return True
        ElseIf Not IsSame(SourceItem.Custom_List_1, DestItem.Custom_List_1) Then
            Return True
        ElseIf Not IsSame(SourceItem.Custom_List_2, DestItem.Custom_List_2) Then
            Return True
        ElseIf Not IsSame(SourceItem.Custom_List_3, DestItem.Custom_List_3) Then
            Return True
        ElseIf Not IsSame(SourceItem.Custom_List_4, DestItem.Custom_List_4) Then
            Return True
        ElseIf Not IsSame(SourceItem.Custom_List_5, DestItem.Custom_List_5) Then
            Return True
        ElseIf Not IsSame(SourceItem.Custom_List_6, DestItem.Custom_List_6) Then
            Return True
        ElseIf Not IsSame(SourceItem.Custom_List_7, DestItem.Custom_List_7) Then
            Return True
        ElseIf Not IsSame(SourceItem.Custom_List_8, DestItem.Custom_List_8) Then
            Return True
        ElseIf Not IsSame(SourceItem.Custom_List_9, DestItem.Custom_List_9) Then
            Return True
        ElseIf Not IsSame(SourceItem.Custom_List_10, DestItem.Custom_List_10) Then
            Return True
        ElseIf Not Object.Equals(SourceItem.In_Stock, DestItem.In_Stock) Then
            Return True
        ElseIf Not Object.Equals(SourceItem.Cost, DestItem.Cost) Then
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Two Nothing lists count as the same. Exactly one Nothing counts as different. Otherwise both
    ''' Text and Code must match with String.Equals.
    ''' </summary>
    Private Function IsSame(ByVal source As ws.Data_List, ByVal dest As ws.Data_List) As Boolean
        If source IsNot Nothing AndAlso dest IsNot Nothing Then
            Return String.Equals(source.Text, dest.Text) AndAlso String.Equals(source.Code, dest.Code)
        ElseIf source Is Nothing AndAlso dest IsNot Nothing Then
            Return False
        ElseIf source IsNot Nothing AndAlso dest Is Nothing Then
            Return False
        Else
            Return True
        End If
    End Function


    ''' <summary>
    ''' Same first-difference pattern for tax codes. This is what lets GetFishbowlDefaultTaxRate
    ''' skip UpdateTaxCode when nothing changed.
    ''' </summary>
    Private Function HasTaxCodeChanged(ByVal SourceTax As ws.TaxCode, ByVal DestTax As ws.TaxCode) As Boolean
        If SourceTax.Remote_Code <> DestTax.Remote_Code Then
            Return True
        ElseIf SourceTax.Name <> DestTax.Name Then
            Return True
        ElseIf SourceTax.Description <> DestTax.Description Then
            Return True
        ElseIf SourceTax.Percentage <> DestTax.Percentage Then
            Return True
        ElseIf SourceTax.Status <> DestTax.Status Then
            Return True
        End If
        Return False
    End Function


    ''' <summary>
    ''' Returns the ID of the first item location named "default" in any letter case, or -1 when
    ''' there is none. It fetches the location list from the web service on every call.
    ''' </summary>
    Private Function DefaultItemLocationID() As Integer
        For Each myItemLocation In MyWebService.PelleNia.GetItemLocations
            If myItemLocation.Name.ToLower = "default" Then
                Return myItemLocation.ID
            End If
        Next
        Return -1
    End Function

    ''' <summary>
    ''' True when QTYONHAND has at least one row for this part and location group.
    ''' </summary>
    Function IsPartInLocationGroup(partID As Integer, locationGroupID As Integer) As Boolean
        Dim myFishbowlAPI As New FishbowlAPI
        myFishbowlAPI.LoadAllCredentialsFromSettings()
        myFishbowlAPI.OpenConnection()
        Dim cmd As IDbCommand = myFishbowlAPI.Connection.CreateCommand
        cmd.CommandText = "SELECT COUNT(*) FROM QTYONHAND WHERE PartId = " & partID & " AND LocationGroupId = " & locationGroupID
        Dim itemCount As Integer = cmd.ExecuteScalar
        cmd.Dispose()
        myFishbowlAPI.CloseConnection()
        Return itemCount <> 0
    End Function

    ''' <summary>
    ''' Reads Qty for the part in the location group. When no row matches, ExecuteScalar gives
    ''' Nothing and CDbl turns it into 0, so the nullable result is never Nothing.
    ''' </summary>
    Function GetStockOnHand(partID As Integer, locationGroupID As Integer) As Double?

        Dim myFishbowlAPI As New FishbowlAPI
        myFishbowlAPI.LoadAllCredentialsFromSettings()
        myFishbowlAPI.OpenConnection()
        Dim cmd As IDbCommand = myFishbowlAPI.Connection.CreateCommand
        cmd.CommandText = "SELECT Qty FROM QTYONHAND WHERE PartId = " & partID & " AND LocationGroupId = " & locationGroupID
        Dim stockOnHand As Object = cmd.ExecuteScalar
        cmd.Dispose()
        myFishbowlAPI.CloseConnection()

        Return CDbl(stockOnHand)
    End Function

    ''' <summary>
    ''' Computes sellable stock as quantity on hand minus every allocated, unavailable and drop-ship
    ''' quantity in the first matching QTYINVENTORY row. No row gives 0.
    ''' </summary>
    Function GetStockAvailableToSell(partID As Integer, locationGroupID As Integer) As Double?

        Dim stockAvailableToSell As Decimal = 0

        Dim myFishbowlAPI As New FishbowlAPI
        myFishbowlAPI.LoadAllCredentialsFromSettings()
        myFishbowlAPI.OpenConnection()
        Dim cmd As IDbCommand = myFishbowlAPI.Connection.CreateCommand

        cmd.CommandText = "SELECT * FROM QTYINVENTORY WHERE PartId = " & partID & " AND LocationGroupId = " & locationGroupID
        Dim dbreader As IDataReader = cmd.ExecuteReader
        If dbreader.Read Then
            ' Example: 100 on hand with 10 allocated on POs, 20 on SOs, 5 not available and 0
            ' elsewhere leaves 65. The result can go negative when allocations exceed stock.
            stockAvailableToSell = dbreader("QTYONHAND")
            stockAvailableToSell -= dbreader("QTYALLOCATEDPO")
            stockAvailableToSell -= dbreader("QTYALLOCATEDSO")
            stockAvailableToSell -= dbreader("QTYALLOCATEDMO")
            stockAvailableToSell -= dbreader("QTYALLOCATEDTO")
            stockAvailableToSell -= dbreader("QTYNOTAVAILABLE")
            stockAvailableToSell -= dbreader("QTYDROPSHIP")
        End If
        dbreader.Close()

        cmd.Dispose()
        myFishbowlAPI.CloseConnection()

        Return CDbl(stockAvailableToSell)
    End Function


End Class
