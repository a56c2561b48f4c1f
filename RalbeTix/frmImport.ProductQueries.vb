' Reads product data from a MySQL database through MyConnectionString and passes it on to the web
' service reached through MyWebService.PelleNia. The data covers part ids, custom fields, stock
' per location group, several cost figures and product images. Each query method opens its own
' connection and builds its SQL. On failure, most methods log through InsertLog, call
' MyWebService.Reload and return whatever value they had gathered, which is usually 0 or an empty
' or partial result. The cost and stock queries turn part-unit figures into product-unit figures
' using the uomconversion row from the part's unit to the product's unit, with the ratio multiply
' / factor. Image upload reports progress through BackgroundWorker1 and either inserts or updates
' each item image. DeleteItemInRemovedLocations marks items in inactive locations as inactive.
Imports CALDERIX.Fishbowl.Import
Imports CALDERIX.Fishbowl.Models
Imports MySql.Data.MySqlClient
Imports FirebirdSql.Data.FirebirdClient
Imports System.IO
Imports System.Xml.XPath
Imports System.Media
Imports System.Data.SqlClient
Imports System.Text
Imports System.ComponentModel
Imports Newtonsoft.Json
Imports System.Security.Cryptography


Partial Public Class frmImport
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Finds a custom field's stored value through a chain of lookups. CustomField gives a type id,
    ''' CustomFieldType gives a table id, and TABLEREFERENCE gives a table name. INFO is then read
    ''' from that table for the field and record. A zero id or empty name at any step ends the
    ''' method with Item unchanged. There is no Catch, so a query error reaches the caller after
    ''' Finally closes the connection.
    ''' </summary>
    Private Sub MapItemCustomFieldMYSQL(ByRef Item As ws.Item, ByVal PelleNiaCustomFieldName As String, ByVal FishbowlCustomFieldID As Integer, ByVal FishbowlItemID As Integer)
        Dim sConnection As New MySqlConnection
        sConnection.ConnectionString = MyConnectionString
        ' Open runs before the Try, so a failed Open goes straight to the caller with no Finally
        ' to run.
        sConnection.Open()
        Try

            Dim sCommand As String = "SELECT CustomFieldTypeID FROM CustomField WHERE ID = " & FishbowlCustomFieldID
            Dim commTypeID As New MySqlCommand(sCommand, sConnection)

            Dim readerTypeID As MySqlDataReader = commTypeID.ExecuteReader

            ' 0 stands for "no CustomField row". The first column is converted to Integer
            ' implicitly, so a non-numeric value would throw.
            Dim customFieldTypeID As Integer = 0
            If readerTypeID.Read Then
                customFieldTypeID = readerTypeID(0)
            End If
            readerTypeID.Close()
            ' The same command object serves all four queries by swapping CommandText. Each reader
            ' must be closed before the next ExecuteReader, because a MySQL connection allows only
            ' one open reader at a time.
            commTypeID.Dispose()

            If customFieldTypeID <> 0 Then
                Dim tableID As Integer = 0
                commTypeID.CommandText = "SELECT TABLEID FROM CustomFieldType WHERE ID = " & customFieldTypeID
                readerTypeID = commTypeID.ExecuteReader
                If readerTypeID.Read Then
                    tableID = readerTypeID(0)
                End If
                readerTypeID.Close()
                commTypeID.Dispose()

                If tableID <> 0 Then
                    Dim tableName As String = ""
                    commTypeID.CommandText = "SELECT TABLEREFNAME FROM TABLEREFERENCE WHERE TABLEID = " & tableID
                    readerTypeID = commTypeID.ExecuteReader
                    If readerTypeID.Read Then
                        tableName = readerTypeID(0)
                    End If
                    readerTypeID.Close()
                    commTypeID.Dispose()

                    If tableName <> "" Then
                        ' The table name read from TABLEREFERENCE is joined into the SQL as an
                        ' identifier, so that table must have INFO, CustomFieldID and RecordID
                        ' columns. Only the first matching row is used.
                        commTypeID.CommandText = "SELECT INFO FROM " & tableName & " WHERE CustomFieldID = " & FishbowlCustomFieldID & " AND RecordID = " & FishbowlItemID

                        readerTypeID = commTypeID.ExecuteReader
                        If readerTypeID.Read Then

                            ' The property name must match PelleNiaCustomFieldName exactly. With no match,
                            ' nothing is set.
                            Dim itemProps = Item.GetType().GetProperties()
                            For i = 0 To itemProps.Length - 1
                                If itemProps(i).Name = PelleNiaCustomFieldName Then
                                    ' Any property name containing "Custom_List" gets the value
                                    ' wrapped in a ws.Data_List with its Text set. Any other
                                    ' property gets the raw database value, so that property's
                                    ' type must accept it, or SetValue throws.
                                    If PelleNiaCustomFieldName.Contains("Custom_List") Then
                                        Dim dlItem As New ws.Data_List
                                        dlItem.Text = readerTypeID(0)
                                        itemProps(i).SetValue(Item, dlItem)
                                    Else
                                        itemProps(i).SetValue(Item, readerTypeID(0))
                                    End If
                                    Exit For
                                End If
                            Next
                        End If

                        readerTypeID.Close()
                        readerTypeID.Dispose()
                    End If
                    commTypeID.Dispose()

                    sConnection.Close()

                End If
            End If

        Finally
            sConnection.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Returns the partid of the given product row. A NULL partid becomes 0. If no row matches,
    ''' ExecuteScalar gives Nothing, which VB converts to 0 when assigned to the Integer.
    ''' </summary>
    Public Function GetPartIdForProduct(ByVal ProductId As Integer) As Integer
        Dim sCommand As String = "SELECT partid from product where id = " & ProductId

        ' create a new MYSQL connection class.
        Dim oMyCon As New MySqlConnection
        oMyCon.ConnectionString = MyConnectionString
        Dim PartId As Integer
        Try
            oMyCon.Open()
            Dim mysqlComm As MySqlCommand = New MySqlCommand(sCommand, oMyCon)
            Dim partIdObj As Object = mysqlComm.ExecuteScalar()
            If IsDBNull(partIdObj) Then
                partIdObj = 0
            End If
            PartId = partIdObj
            oMyCon.Close()
            oMyCon.Dispose()
            Return PartId
        Catch ex As Exception
            ' On failure the result is whatever PartId held, which is 0 unless the error came
            ' after the assignment.
            MyWebService.PelleNia.InsertLog("Error - GetPartId", "ProductId " & ProductId & " || " & ex.Message & " || " & ex.StackTrace, My.Computer.Name, MyWebService.UserID)
            MyWebService.Reload()
            Return PartId
        End Try
    End Function

    ''' <summary>
    ''' Builds a dictionary keyed "ProductId,PelleNiaLocationId" holding available and on-hand
    ''' quantities for each requested product in each active location group. Only location groups
    ''' whose ids appear as keys of PelleNiaLocationDictionary are included, and that dictionary
    ''' maps each one to its PelleNia location id.
    ''' </summary>
    Public Function GetFishbowlInventoryInLocations(ByVal ProductIds As List(Of Integer), ByVal LocationGroupIds As String, ByVal PelleNiaLocationDictionary As Dictionary(Of String, Integer)) As Dictionary(Of String, FishbowlProductInLocation)
        Dim ProductInLocationDictionary As New Dictionary(Of String, FishbowlProductInLocation)
        ' With no product ids the IN list is empty, the SQL fails, and the error is logged. An
        ' empty dictionary is then returned. The same happens when PelleNiaLocationDictionary has
        ' no keys.
        Dim ProductIdString As String = String.Join(Of Integer)(",", ProductIds.ToList)
        Dim PelleNiaLocationKeys As List(Of String) = PelleNiaLocationDictionary.Keys.ToList
        ' Location ids are bound as @loc0, @loc1 and so on, in the order of PelleNiaLocationKeys.
        ' The loop that adds the parameters must use the same order and count. Product ids are
        ' joined straight into the SQL text.
        Dim PelleNiaLocationIdString As String = String.Join(",", PelleNiaLocationKeys.Select(Function(k, idx) "@loc" & idx))
        ' Every product is paired with every active location group, and the totals are
        ' left-joined, so a pair with no QtyInventoryTotals row still comes back with 0. Available
        ' is onhand - notAvailable + dropShip - allocated. For example, 10 - 1 + 0 - 3 = 6. When
        ' the part and product units differ, the result is multiplied by multiply / factor, so
        ' with multiply 1 and factor 12 it becomes 0.5. A missing conversion row makes the
        ' quantity 0.
        Dim sCommand As String = "select part.id as PartId,
                                         part.uomId As PartUom,
                                         product.id as ProductId,
                                         product.uomid As ProductUom,
                                         pdctuom.code As ProductUomCode,
                                         product.num as ProductNum,
                                          LocationGroup.name As locationGroup,
                                          LocationGroup.id AS locationGroupId,
                                          Case when (part.uomid = product.uomid) then
	                                         COALESCE(
                                             COALESCE(QtyInventoryTotals.qtyOnhand, 0) -
                                             COALESCE(QtyInventoryTotals.qtyNotAvailable, 0) +
                                             COALESCE(QtyInventoryTotals.qtyDropShip, 0) -
                                             COALESCE(QtyInventoryTotals.qtyAllocated, 0), 0)
                                          Else
                                             COALESCE(
                                             COALESCE(QtyInventoryTotals.qtyOnhand, 0) -
                                             COALESCE(QtyInventoryTotals.qtyNotAvailable, 0) +
                                             COALESCE(QtyInventoryTotals.qtyDropShip, 0) -
                                             COALESCE(QtyInventoryTotals.qtyAllocated, 0),0) * COALESCE(multiplier.multiply / multiplier.factor, 0)
                                          End As available,
                                          Case when (part.uomid = product.uomid) then
                                            COALESCE(QtyInventoryTotals.qtyOnhand, 0)
                                          Else
                                             COALESCE(QtyInventoryTotals.qtyOnhand, 0) * COALESCE(multiplier.multiply / multiplier.factor, 0)
                                          End As onhand
                                         From product
                                        Join part On part.id = product.partid
                                        INNER Join LocationGroup ON LocationGroup.activeFlag = 1
                                        Left Join QtyInventoryTotals ON Part.id = QtyInventoryTotals.partId And QtyInventoryTotals.locationGroupId = LocationGroup.id
                                        Left Join uom PdctUom on PdctUom.id = product.uomId
                                        Left Join uomconversion multiplier on multiplier.id = (Select id from uomconversion where fromuomid = part.uomid And touomid = product.uomid)
                                        where product.id in (" & ProductIdString & ") and locationgroup.id in (" & PelleNiaLocationIdString & ")"

        Dim oMyCon As New MySqlConnection
        oMyCon.ConnectionString = MyConnectionString

        Try
            oMyCon.Open()

            Dim oFbCom As MySqlCommand = New MySqlCommand(sCommand, oMyCon)
            ' 480 seconds, since the cross join with location groups can make a large result.
            oFbCom.CommandTimeout = 480
            For idx = 0 To PelleNiaLocationKeys.Count - 1
                ' Each key string is bound to the matching @loc placeholder, and MySQL compares it
                ' with the numeric locationgroup.id.
                oFbCom.Parameters.AddWithValue("@loc" & idx, PelleNiaLocationKeys(idx))
            Next
            Dim oFbReader As MySqlDataReader = oFbCom.ExecuteReader

            While oFbReader.Read
                Dim PiL As New FishbowlProductInLocation
                ' These ordinals follow the SELECT list: 2 ProductId, 4 ProductUomCode, 6 location
                ' group name, 7 location group id, 8 available, 9 onhand. They must change if that
                ' list is reordered.
                PiL.ProductId = oFbReader(2)
                PiL.LocationGroupId = oFbReader(7)
                PiL.LocationGroupName = oFbReader(6)
                PiL.QtyOnHand = oFbReader(9)
                PiL.QtyAvailable = oFbReader(8)
                PiL.UnitOfMeasure = oFbReader(4)
                ' This throws if a returned location group id is not a key of
                ' PelleNiaLocationDictionary. The error is logged and a partial dictionary is
                ' returned.
                PiL.PelleNiaLocationId = PelleNiaLocationDictionary(PiL.LocationGroupId)
                Dim ProductAndLocationId As String = PiL.ProductId & "," & PiL.PelleNiaLocationId
                ' The key is "ProductId,PelleNiaLocationId", for example "17,3". Add throws on a
                ' repeated key, which ends the loop in the Catch, and the rows read so far are
                ' returned.
                ProductInLocationDictionary.Add(ProductAndLocationId, PiL)
            End While

            ' The reader is closed before the connection, and Finally closes the connection again
            ' on the error path.
            oFbReader.Close()
            oMyCon.Close()
        Catch ex As Exception
            ' The log includes the full SQL text, with the product ids joined into it, to help
            ' reproduce the failure.
            MyWebService.PelleNia.InsertLog("Error - GetProductsInFishbowlLocations", ex.Message & " || " & ex.StackTrace & " ||| Query: " & sCommand, My.Computer.Name, MyWebService.UserID)
            MyWebService.Reload()
        Finally
            oMyCon.Close()
        End Try

        ' After an error partway through the read loop, the entries added before it are still
        ' returned.
        Return ProductInLocationDictionary

    End Function

    ''' <summary>
    ''' Marks items as inactive rather than deleting them. This applies to every active item whose
    ''' ItemLocationID points at a location whose status is Inactive. Each item is stamped with the
    ''' UTC time and the current user, and Reload is called after each update.
    ''' </summary>
    Public Sub DeleteItemInRemovedLocations()
        Dim ItemLocations = MyWebService.PelleNia.GetItemLocations()

        Dim deletedLocations = ItemLocations.Where(Function(l) l.Status = ws.Status.Inactive).ToList()

        For Each location As ws.ItemLocation In deletedLocations
            Dim PelleNiaLocationId = location.ID
            'could probably get the items in each location individually, but this seems easier so that duplicate products can appear in other locations.
            Dim ItemsInLocation As List(Of ws.Item) = MyWebService.PelleNia.GetItems().Where(Function(i) i.ItemLocationID = PelleNiaLocationId And i.Status = ws.Status.Active).ToList()
            If ItemsInLocation.Count > 0 Then
                For Each item In ItemsInLocation
                    item.Status = ws.Status.Inactive
                    item.Modified = DateTime.UtcNow()
                    item.ModifiedUserID = MyWebService.UserID
                    MyWebService.PelleNia.UpdateItemAsync(item)
                    MyWebService.Reload()
                Next
            End If
        Next
    End Sub

    ''' <summary>
    ''' Returns the product's AVGCOST, rounded to 4 places. When the part and product units differ,
    ''' the cost is divided by multiply / factor. For example, a part cost of 2.5 with multiply 1
    ''' and factor 12 gives 2.5 / (1/12) = 30. A missing cost or conversion row gives 0 through
    ''' ifnull.
    ''' </summary>
    Public Function GetAverageCostForProduct(ByVal ProductId As Integer) As Double
        Dim sCommand As String = "SELECT Product.Id as ProductId, Product.Num as ProductNumber, 
                                CASE When (part.uomid = product.uomid) Then
	                                ROUND(ifnull(AVGCOST,0),4)
                                Else
	                                ifnull(ROUND(AVGCOST / (multiplier.multiply / multiplier.factor),4),0)
                                End As AVGCOST
                                FROM product
                                left join partcost on product.partid = partcost.partid
                                left join part on part.id = partcost.partid
                                Left Join uomconversion multiplier on multiplier.id = (Select id from uomconversion where fromuomid = part.uomid And touomid = product.uomid)
                                where product.id = " & ProductId

        Dim oMyCon As New MySqlConnection
        oMyCon.ConnectionString = MyConnectionString
        Dim _averageCost As Double
        Try
            oMyCon.Open()
            Dim oFbCom As MySqlCommand = New MySqlCommand(sCommand, oMyCon)
            Dim oFbReader As MySqlDataReader = oFbCom.ExecuteReader

            ' If partcost holds several rows for the part, each row overwrites _averageCost, so
            ' the last row read wins. No row at all leaves 0.
            While oFbReader.Read
                Dim readProductId = oFbReader(0)
                _averageCost = oFbReader(2)

            End While

            oMyCon.Close()
            oMyCon.Dispose()

            Return _averageCost

        Catch ex As Exception
            MyWebService.PelleNia.InsertLog("Error - GetProductAverageCost", "ProductId " & ProductId & " || " & ex.Message & " || " & ex.StackTrace, My.Computer.Name, MyWebService.UserID)
            MyWebService.Reload()
            Return _averageCost
        End Try
    End Function

    ''' <summary>
    ''' Same unit conversion as GetAverageCostForProduct, but it reads LASTCOST from the vendorparts
    ''' row whose defaultFlag is 1. A product with no default vendor part gives 0, and if several
    ''' rows are flagged, the last one read wins.
    ''' </summary>
    Public Function GetDefaultVendorCostForProduct(ByVal ProductId As Integer) As Double

        Dim sCommand As String = "SELECT Product.Id as ProductId, Product.Num as ProductNumber, 
                                CASE When (part.uomid = product.uomid) Then
	                                ROUND(ifnull(LASTCOST,0),4)
                                Else
	                                ifnull(ROUND(LASTCOST / (multiplier.multiply / multiplier.factor),4),0)
                                End As DefaultVendorCost
                                FROM product
                                left join vendorparts on product.partid = vendorparts.partid and vendorparts.defaultFlag = 1
                                left join part on part.id = product.partid
                                Left Join uomconversion multiplier on multiplier.id = (Select id from uomconversion where fromuomid = part.uomid And touomid = product.uomid)
                                 where product.id = " & ProductId

        Dim oMyCon As New MySqlConnection
        oMyCon.ConnectionString = MyConnectionString

        Dim _defaultVendorCost As Double
        Try
            oMyCon.Open()
            Dim oFbCom As MySqlCommand = New MySqlCommand(sCommand, oMyCon)
            Dim oFbReader As MySqlDataReader = oFbCom.ExecuteReader

            While oFbReader.Read
                Dim readProductId = oFbReader(0)
                _defaultVendorCost = oFbReader(2)

            End While

            oMyCon.Close()
            Return _defaultVendorCost
        Catch ex As Exception
            MyWebService.PelleNia.InsertLog("Error - GetProductVendorCost", "ProductId " & ProductId & " || " & ex.Message & " || " & ex.StackTrace, My.Computer.Name, MyWebService.UserID)
            MyWebService.Reload()
            Return _defaultVendorCost
        End Try
    End Function

    ''' <summary>
    ''' Reads LASTCOST from the single vendorparts row for the part with the latest lastdate. The
    ''' LIMIT 1 subquery means at most one vendor row joins. The unit conversion and the 0 fallback
    ''' match the other cost queries.
    ''' </summary>
    Public Function GetLastCostForProduct(ByVal ProductId As Integer) As Double

        Dim sCommand As String = "SELECT Product.Id as ProductId, Product.Num as ProductNumber, 
                                CASE When (part.uomid = product.uomid) Then
	                                ROUND(ifnull(LASTCOST,0),4)
                                Else
	                                ifnull(ROUND(LASTCOST / (multiplier.multiply / multiplier.factor),4),0)
                                End As LASTCOST
                                FROM product
                                left join vendorparts on vendorparts.id = (select id from vendorparts where partid = product.partid order by lastdate desc limit 1)
                                left join part on part.id = product.partid
                                Left Join uomconversion multiplier on multiplier.id = (Select id from uomconversion where fromuomid = part.uomid And touomid = product.uomid)
                                 where product.id = " & ProductId

        Dim oMyCon As New MySqlConnection
        oMyCon.ConnectionString = MyConnectionString

        Dim _defaultVendorCost As Double
        Dim readProductId As Object
        Try
            oMyCon.Open()
            Dim oFbCom As MySqlCommand = New MySqlCommand(sCommand, oMyCon)
            Dim oFbReader As MySqlDataReader = oFbCom.ExecuteReader

            While oFbReader.Read
                readProductId = oFbReader(0)
                ' Column 2 is the converted LASTCOST. readProductId is read but not used for the
                ' result.
                _defaultVendorCost = oFbReader(2)

            End While

            oMyCon.Close()
            Return _defaultVendorCost
        Catch ex As Exception
            MyWebService.PelleNia.InsertLog("Error - GetProductLastCost", "Product Id " & ProductId & " || " & ex.Message & " || " & ex.StackTrace, My.Computer.Name, MyWebService.UserID)
            MyWebService.Reload()
            Return _defaultVendorCost
        End Try
    End Function

    ''' <summary>
    ''' Reads STDCOST through the part join and applies the same part-to-product unit conversion and
    ''' 4-place rounding. It returns 0 when no product row, cost or conversion is found.
    ''' </summary>
    Public Function GetStandardCostForProduct(ByVal ProductId As Integer) As Double
        Dim sCommand As String = "SELECT Product.Id as ProductId, Product.Num as ProductNumber, 
                                CASE When (part.uomid = product.uomid) Then
	                                ROUND(ifnull(STDCOST,0),4)
                                Else
	                                ifnull(ROUND(STDCOST / (multiplier.multiply / multiplier.factor),4),0)
                                End As STANDARDCOST
                                FROM product
                                left join part on part.id = product.partid
                                Left Join uomconversion multiplier on multiplier.id = (Select id from uomconversion where fromuomid = part.uomid And touomid = product.uomid)
                                 where product.id = " & ProductId

        Dim oMyCon As New MySqlConnection
        oMyCon.ConnectionString = MyConnectionString

        Dim _standardCost As Double
        Dim readProductId As Object

        Try
            oMyCon.Open()
            Dim oFbCom As MySqlCommand = New MySqlCommand(sCommand, oMyCon)
            Dim oFbReader As MySqlDataReader = oFbCom.ExecuteReader

            While oFbReader.Read
                readProductId = oFbReader(0)
                _standardCost = oFbReader(2)

            End While

            oMyCon.Close()
            Return _standardCost
        Catch ex As Exception
            MyWebService.PelleNia.InsertLog("Error - GetProducStandardCost", "Product Id " & ProductId & " || " & ex.Message & " || " & ex.StackTrace, My.Computer.Name, MyWebService.UserID)
            MyWebService.Reload()
            Return _standardCost
        End Try
    End Function

    ''' <summary>
    ''' Must run on BackgroundWorker1's worker thread, since every status update goes through
    ''' ReportProgress. For each upload entry, the method decodes the stored product image and
    ''' resizes it to JPEG bytes. It then inserts it as a new item image or replaces the item's
    ''' first existing image. Totals of new, updated and skipped images are reported at the end.
    ''' </summary>
    Private Function UpdateProductImageFromDatabase(PelleNiaUploadList As List(Of PelleNiaProductUpload))

        BackgroundWorker1.ReportProgress(0, New ProgressUpdate(ProgressType.StatusLabel, "Uploading Product Images to PelleNia"))
        BackgroundWorker1.ReportProgress(0, New ProgressUpdate(ProgressType.AppendLogText, "Start Upload of Images to PelleNia - " & Date.Now))
        BackgroundWorker1.ReportProgress(0, New ProgressUpdate(ProgressType.ProgressBarValue, 0))
        ' The progress maximum is the entry count, and the value moves from 1 up to that count as
        ' CountCurrent rises.
        BackgroundWorker1.ReportProgress(0, New ProgressUpdate(ProgressType.ProgressBarMax, PelleNiaUploadList.Count))

        MyWebService.PelleNia.InsertLog("Upload Item Images", "Checking and uploading Item Images for " & PelleNiaUploadList.Count & " images.", My.Computer.Name, MyWebService.UserID)

        Dim sProductUpdate As String

        Dim CountTotal As Integer = PelleNiaUploadList.Count
        Dim CountCurrent As Integer = 0
        Dim CountNew As Integer = 0
        Dim CountModified As Integer = 0
        Dim CountSkipped As Integer = 0

        Dim newItemImage As ws.ItemImage
        Dim existingItemImage As ws.ItemImage

        For Each PelleNiaItem As PelleNiaProductUpload In PelleNiaUploadList
            CountCurrent = CountCurrent + 1
            BackgroundWorker1.ReportProgress(0, New ProgressUpdate(ProgressType.StatusLabel, "Uploading Product Images to PelleNia - " & CountCurrent & " of " & CountTotal))
            BackgroundWorker1.ReportProgress(0, New ProgressUpdate(ProgressType.ProgressBarValue, CountCurrent))

            ' try to update it, if something went wrong, fix it

            sProductUpdate = "SELECT imageFull, recordId as ProductId FROM image WHERE recordId = @recordId AND tableName = 'Product'"
            Dim oMyCon As New MySqlConnection
            oMyCon.ConnectionString = MyConnectionString


            Dim s64Image As String = ""

            Dim existingPelleNiaImage As ws.ItemImage
            Dim bIsNew As Boolean = False

            Dim _Image As Image
            Try
                oMyCon.Open()
                Dim oFbCom As MySqlCommand = New MySqlCommand(sProductUpdate, oMyCon)
                oFbCom.Parameters.AddWithValue("@recordId", PelleNiaItem.ProductRemoteCode)
                Dim oFbReaderProduct As MySqlDataReader = oFbCom.ExecuteReader
                'This should only read one, but there might be images associated with both the productId and the partId, so perhaps we might want to pick one or to update both separately?
                If oFbReaderProduct.HasRows Then
                    Do While oFbReaderProduct.Read
                        ' When several rows match, each non-empty one is decoded and the earlier
                        ' bitmap disposed, so the last non-empty row's image is used.
                        s64Image = oFbReaderProduct(0)
                        Dim recId As Object = oFbReaderProduct(1)
                        If Not s64Image Is Nothing AndAlso s64Image.Length > 0 Then
                            Dim b() As Byte = System.Convert.FromBase64String(s64Image)
                            If _Image IsNot Nothing Then _Image.Dispose() : _Image = Nothing
                            Using ms As New IO.MemoryStream(b)
                                Using decoded As Image = Image.FromStream(ms)
                                    ' The decoded image is copied into a new Bitmap because an
                                    ' image made by Image.FromStream needs its stream kept open.
                                    ' The copy stays valid after the MemoryStream is disposed.
                                    _Image = New Bitmap(decoded)
                                End Using
                            End Using
                        End If
                    Loop
                End If
                oMyCon.Close()

                ' This checks the last row's string, so if the last row is empty the entry is
                ' skipped even when an earlier row was decoded. Continue For still runs Finally,
                ' which disposes _Image.
                If _Image Is Nothing Or s64Image.Length = 0 Then
                    CountSkipped += 1
                    Continue For
                End If

                ' A zero PelleNiaProductId means the item id is not known yet. It is looked up by
                ' the remote code and stored back on the upload entry for later use.
                Dim pelleniaId As Integer = 0
                If PelleNiaItem.PelleNiaProductId = 0 Then
                    ' If no item matches the remote code, reading ID fails, and the outer Catch
                    ' logs the remote code and moves on to the next entry.
                    pelleniaId = MyWebService.PelleNia.GetItemByRemote_Code(PelleNiaItem.ProductRemoteCode).ID
                    PelleNiaItem.PelleNiaProductId = pelleniaId
                End If

                Dim existingItemImages As ws.ItemImage() = MyWebService.PelleNia.GetItemImagesByItemID(PelleNiaItem.PelleNiaProductId, False)

                ' Only the first existing image is ever updated, and any others on the item are
                ' left alone.
                existingItemImage = existingItemImages.FirstOrDefault

                If existingItemImage Is Nothing OrElse existingItemImages.Length = 0 Then
                    bIsNew = True
                    newItemImage = New ws.ItemImage()
                    newItemImage.ItemID = PelleNiaItem.PelleNiaProductId
                    newItemImage.CompanyID = MyWebService.CompanyID
                    newItemImage.Status = ws.Status.Active
                Else
                    'if we are updating an existing product's image, and we don't have the pellenia ID set, set it here. 
                    newItemImage = existingItemImage
                    If PelleNiaItem.PelleNiaProductId = 0 Then
                        PelleNiaItem.PelleNiaProductId = newItemImage.ItemID
                    End If
                End If

                Try
                    Dim imageToSave = ImageToBytesJPG(ResizeImage(_Image, 1024, 768))
                    If Not bIsNew Then ' if it's not new, update the file
                        ' Change is detected only by byte length. An existing image whose
                        ' File_Size equals the new JPEG's length is counted as skipped and not
                        ' uploaded.
                        If existingItemImage.File_Size = imageToSave.Length Then
                            CountSkipped += 1
                            Continue For
                        Else
                            newItemImage.File_Data = imageToSave
                        End If
                    Else 'if it's new set the file
                        newItemImage.File_Data = imageToSave
                    End If

                Catch ex As Exception
                    ' An error while resizing or encoding skips the entry with no log and no
                    ' counter change.
                    Continue For
                End Try

                newItemImage.Modified = Date.UtcNow()
                newItemImage.Remote_Code = ""

                Try
                    If bIsNew Then
                        MyWebService.PelleNia.InsertItemImage(newItemImage)
                        CountNew += 1
                    Else
                        MyWebService.PelleNia.UpdateItemImage(newItemImage)
                        CountModified += 1
                    End If
                Catch ex As Exception
                    ' This log names the product by PelleNiaItem.Product.Code, while the outer
                    ' Catch uses ProductRemoteCode.
                    MyWebService.PelleNia.InsertLog("Upload Item Images", "Error uploading item image for product " & PelleNiaItem.Product.Code & " | " & ex.Message & " | " & ex.StackTrace, My.Computer.Name, MyWebService.UserID)
                    Continue For
                End Try



            Catch ex As Exception
                MyWebService.PelleNia.InsertLog("Upload Item Images", "Error uploading item image for product remote code " & PelleNiaItem.ProductRemoteCode & " | " & ex.Message & " | " & ex.StackTrace, My.Computer.Name, MyWebService.UserID)
                Continue For
            Finally
                ' VB keeps a loop-body local such as _Image across iterations when it has no
                ' initializer. Resetting it to Nothing here stops the next entry from seeing this
                ' entry's disposed bitmap, including on each Continue For path.
                oMyCon.Close()
                If _Image IsNot Nothing Then
                    _Image.Dispose()
                    _Image = Nothing
                End If
            End Try
        Next

        MyWebService.PelleNia.InsertLog("Upload Item Images", "Completed Item Image check and upload.", My.Computer.Name, MyWebService.UserID)
        ' New plus updated plus skipped can be less than the entry count, because entries that
        ' fail with an error are not counted.
        BackgroundWorker1.ReportProgress(0, New ProgressUpdate(ProgressType.AppendLogText, "New Images: " & CountNew & " | Updated Images:" & CountModified & " | Skipped Images: " & CountSkipped))
        BackgroundWorker1.ReportProgress(0, New ProgressUpdate(ProgressType.AppendLogText, "Completed Check and Upload of Images to PelleNia - " & Date.Now))

    End Function

End Class
