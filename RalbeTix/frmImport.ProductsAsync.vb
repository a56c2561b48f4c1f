' Pulls one page of products from the Fishbowl MySQL database and hands them to the routines that
' compare them against PelleNia. GetFishbowlProductsAsync reads the page and splits the products
' into active and inactive ids. Inactive ids go straight to deletion handling. Active ids drive
' several cost lookups, including the two unit-of-measure-converted cost queries below, plus the
' per-location inventory lookup, whose results all feed CheckFishbowlProductsAgainstPelleNia. Each
' step opens its own MySqlConnection from MyConnectionString, and any failure is logged through
' MyWebService before the service is reloaded.
Imports System.ComponentModel
Imports System.Web.Services.Protocols
Imports FirebirdSql.Data.FirebirdClient
Imports CALDERIX.Fishbowl.Client
Imports CALDERIX.Fishbowl.Import
Imports CALDERIX.Fishbowl.Models
Imports MySql.Data.MySqlClient
Imports Newtonsoft.Json
Imports RalbeTix.ws

Partial Public Class frmImport
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Processes one page of products; repeated calls with increasing Offset walk the whole table.
    ''' Errors are caught and logged rather than rethrown, so the returned task completes normally
    ''' even when the page fails.
    ''' </summary>
    Public Async Function GetFishbowlProductsAsync(PelleNiaUploadList As List(Of PelleNiaProductUpload), Offset As Integer, Limit As Integer, pelleNiaAndFbTaxCodeDict As Dictionary(Of Integer, Integer), PelleNiaProducts As Dictionary(Of String, ws.Item), PelleNiaLocations As Dictionary(Of String, Integer), PelleNiaCategories As Dictionary(Of String, Integer), CustomFields As List(Of ws.CustomFields)) As Task

        ' Ids are split on activeFlag: only active products get costs and inventory looked up,
        ' while inactive ones are treated as deletions.
        Dim ProductIds As New List(Of Integer)
        Dim InactiveProductIds As New List(Of Integer)
        ' Keyed by product id so later lookups can join the row data to the cost dictionaries by
        ' the same key.
        Dim ProductInformation As New Dictionary(Of Integer, FishbowlProductInfo)
        Dim FishbowlInventoryInLocations As New Dictionary(Of String, FishbowlProductInLocation)

        Dim MyConnection As New MySqlConnection
        MyConnection.ConnectionString = MyConnectionString

        ' Kit products are excluded. A missing tax id falls back to 1 and a missing category to 0.
        ' The producttotree subquery keeps only the lowest-id tree link, so a product filed under
        ' several categories still yields one row. With Offset 200 and Limit 100 the page holds
        ' rows 201 to 300 in id order.
        Dim Query = $"select product.id as ProductId, 
                        Product.Num as ProductNumber, 
                        ifnull(Product.Description, '') as Description, 
                        ifnull(Product.Details,'') as Details, 
                        Product.Alertnote, 
                        uom.code as UnitOfMeasure,
                        ifnull(product.taxId,1) as TaxId,
                        Round(product.Price,4) as ProductPrice,
                        ifnull(producttree.id,0) as ProductCategoryId,
                        Product.Len as ProductLength,
                        Product.width as ProductWidth,
                        Product.Height as ProductHeight,
                        sizeuom.Code as SizeUnitOfMeasure,
                        Product.Weight as ProductWeight,
                        weightuom.Code as WeightUnitOfMeasure,
                        product.activeFlag,
                        product.upc as Barcode,
                        product.CustomFields as ProductCustomFields
                        from product
                        left join uom on uom.id = product.uomid
                        left join uom sizeuom on sizeuom.id = product.SizeUomId
                        left join uom weightuom on weightuom.id = product.weightuomid
                        Left join producttotree on producttotree.id = (select id from producttotree where productId = product.id order by id limit 1)
                        left join producttree on producttree.id = producttotree.productTreeId
                        where product.kitFlag = 0
                        order by product.id
                        LIMIT {Offset}, {Limit}"

        Try

            MyConnection.Open()

            Dim reader As MySqlDataReader
            reader = New MySqlCommand(Query, MyConnection).ExecuteReader()

            ' Columns are read by position, so their order must match the SELECT list above.
            While reader.Read()
                Dim x As New FishbowlProductInfo
                x.ProductId = reader(0)
                x.ProductNumber = reader(1)
                x.Description = reader(2)
                x.Details = reader(3)
                ' The text columns read with ToString turn a database null into an empty string
                ' rather than failing the cast.
                x.AlertNote = reader(4).ToString()
                x.UoMCode = reader(5)
                x.TaxId = CInt(reader(6))
                x.ProductPrice = CDec(reader(7))
                x.ProductCategoryId = CInt(reader(8))
                x.Length = CDbl(reader(9))
                x.Width = CDbl(reader(10))
                x.Height = CDbl(reader(11))
                x.SizeUom = reader(12).ToString()
                x.Weight = CDbl(reader(13))
                x.WeightUom = reader(14).ToString()
                x.ProductStatus = reader(15)
                x.Barcode = reader(16).ToString()
                x.CustomFields = reader(17)

                ProductInformation.Add(x.ProductId, x)

                ' activeFlag is compared with 1; any other value, including 0, counts as inactive.
                If x.ProductStatus = 1 Then ProductIds.Add(reader(0)) Else InactiveProductIds.Add(reader(0))
            End While
            reader.Close()
            MyConnection.Close()

            ' This runs before the empty check, so deletions are still recorded for a page that
            ' holds only inactive products.
            AddDeletedItemsToList(InactiveProductIds, PelleNiaUploadList)

            ' Stopping here also keeps the cost queries from being built with an empty IN list,
            ' which would not be valid SQL.
            If ProductIds.Count = 0 Then
                MyWebService.PelleNia.InsertLog("Fishbowl integration - Querying product information", "No active items found in query || " & Query, My.Computer.Name, MyWebService.UserID)
                Exit Function
            End If

            ' The lookups run one after another. Each returns a dictionary keyed by product id
            ' that may be partial if its query failed.
            Dim AverageCosts = Await GetStandardCostForProductsAsync(ProductIds)
            Dim DefaultVendorCosts = Await GetDefaultVendorCostForProductAsync(ProductIds)
            Dim LastCosts = Await GetLastCostForProductsAsync(ProductIds)
            Dim AverageCostOfProducts = Await GetAverageCostForProductAsync(ProductIds)
            ' Inventory is limited to the location ids stored in the settings and is matched
            ' against the PelleNia location map.
            FishbowlInventoryInLocations = GetFishbowlInventoryInLocations(ProductIds, My.Settings.ItemLocationIDs, PelleNiaLocations)

            Dim UncategorisedID As Integer = GetUncategorisedItemCategoryID()

            ' All gathered data is handed over in one call; the comparison and upload-list
            ' building happen there.
            CheckFishbowlProductsAgainstPelleNia(PelleNiaUploadList, ProductIds, ProductInformation, AverageCostOfProducts, DefaultVendorCosts, LastCosts, AverageCosts, FishbowlInventoryInLocations, PelleNiaProducts, PelleNiaLocations, PelleNiaCategories, pelleNiaAndFbTaxCodeDict, CustomFields, UncategorisedID)

            ' A progress update goes to the background worker once the page has been fully
            ' processed.
            BackgroundWorker1.ReportProgress(0, New ProgressUpdate(ProgressType.ProgressBarValue, BackgroundWorker1.WorkerReportsProgress + 1))
        Catch ex As Exception
            ' The connection is closed here as well because an exception can leave it open from
            ' the read loop.
            MyConnection.Close()
            MyWebService.PelleNia.InsertLog("Error - Insert/Update ProductInfo", ex.Message & " || " & ex.StackTrace, My.Computer.Name, MyWebService.UserID)
            MyWebService.Reload()
        End Try
    End Function

    ''' <summary>
    ''' Returns the part's average cost expressed per product unit of measure, keyed by product id.
    ''' </summary>
    Public Async Function GetAverageCostForProductAsync(ProductIds As List(Of Integer)) As Task(Of Dictionary(Of Integer, Double))

        ' When the part and product units differ, the cost is divided by multiply/factor of the
        ' conversion from part unit to product unit. For example, an average cost of 24 with
        ' multiply 12 and factor 1 gives 24 / (12 / 1) = 2. If no conversion row exists the
        ' division yields null, which ifnull turns into 0.
        Dim Query As String = $"SELECT Product.Id as ProductId, Product.Num as ProductNumber, 
                                CASE When (part.uomid = product.uomid) Then
	                                ROUND(ifnull(AVGCOST,0),4)
                                Else
	                                ifnull(ROUND(AVGCOST / (multiplier.multiply / multiplier.factor),4),0)
                                End As AVGCOST
                                FROM product
                                left join partcost on product.partid = partcost.partid
                                left join part on part.id = partcost.partid
                                Left Join uomconversion multiplier on multiplier.id = (Select id from uomconversion where fromuomid = part.uomid And touomid = product.uomid)
                                where product.id in ({String.Join(",", ProductIds)})"

        Dim MyConnection As New MySqlConnection
        MyConnection.ConnectionString = MyConnectionString
        Dim AverageCosts As New Dictionary(Of Integer, Double)

        Try
            Await MyConnection.OpenAsync()

            Dim reader As MySqlDataReader
            reader = New MySqlCommand(Query, MyConnection).ExecuteReader()

            While Await reader.ReadAsync()
                Dim ID = reader(0)
                ' Column 2 is the converted cost; the product number in column 1 is selected but
                ' not read.
                Dim Cost = CDbl(reader(2))
                AverageCosts.Add(ID, Cost)
            End While
            Await MyConnection.CloseAsync()

            Return AverageCosts
        Catch ex As Exception
            MyConnection.Close()
            MyWebService.PelleNia.InsertLog("Error - GetProductAverageCost", ex.Message & " || " & ex.StackTrace, My.Computer.Name, MyWebService.UserID)
            MyWebService.Reload()
            ' On failure, whatever entries were read before the error are returned, so callers can
            ' receive fewer products than they asked for.
            Return AverageCosts
        End Try

    End Function

    ''' <summary>
    ''' Same unit conversion as the average-cost query, but the cost comes from the LASTCOST of the
    ''' part's default vendor (defaultFlag = 1).
    ''' </summary>
    Public Async Function GetDefaultVendorCostForProductAsync(ProductIds As List(Of Integer)) As Task(Of Dictionary(Of Integer, Double))
        ' Products whose part has no default vendor row still appear because of the left join, and
        ' get a cost of 0.
        Dim Query As String = $"SELECT Product.Id as ProductId, Product.Num as ProductNumber, 
                                CASE When (part.uomid = product.uomid) Then
	                                ROUND(ifnull(LASTCOST,0),4)
                                Else
	                                ifnull(ROUND(LASTCOST / (multiplier.multiply / multiplier.factor),4),0)
                                End As DefaultVendorCost
                                FROM product
                                left join vendorparts on product.partid = vendorparts.partid and vendorparts.defaultFlag = 1
                                left join part on part.id = product.partid
                                Left Join uomconversion multiplier on multiplier.id = (Select id from uomconversion where fromuomid = part.uomid And touomid = product.uomid)
                                 where product.id in ({String.Join(",", ProductIds.ToList())})"

        Dim MyConnection As New MySqlConnection
        MyConnection.ConnectionString = MyConnectionString
        Dim VendorCosts As New Dictionary(Of Integer, Double)

        Try
            Await MyConnection.OpenAsync()

            Dim reader As MySqlDataReader
            reader = New MySqlCommand(Query, MyConnection).ExecuteReader()

            While Await reader.ReadAsync()
                Dim ID = reader(0)
                Dim Cost = CDbl(reader(2))
                ' Add throws on a repeated id. If a part has more than one default vendor row, the
                ' second row ends the loop through the catch block.
                VendorCosts.Add(ID, Cost)
            End While
            Await MyConnection.CloseAsync()

            Return VendorCosts
        Catch ex As Exception
            MyConnection.Close()
            MyWebService.PelleNia.InsertLog("Error - GetProductVendorCost", ex.Message & " || " & ex.StackTrace, My.Computer.Name, MyWebService.UserID)
            MyWebService.Reload()
            ' As in the average-cost lookup, entries read before an error are kept and returned.
            Return VendorCosts
        End Try

    End Function

End Class
