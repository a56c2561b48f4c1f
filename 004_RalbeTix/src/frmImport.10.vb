Partial Public Class frmImport
    Inherits Form

#Region "Integration steps written by later issues"
    Private Sub DownloadJobs()
        Throw New NotImplementedException("DownloadJobs is written in issue 5/8.")
    End Sub

    Private Sub UploadCustomers()
        Throw New NotImplementedException("UploadCustomers is written in issue 6/8.")
    End Sub

    Private Sub UploadItemCategories()
        Throw New NotImplementedException("UploadItemCategories is written in issue 7/8.")
    End Sub

    Private Sub GetProducts()
        Throw New NotImplementedException("GetProducts is written in issue 7/8.")
    End Sub

    Private Sub UploadItemPrices()
        Throw New NotImplementedException("UploadItemPrices is written in issue 8/8.")
    End Sub

    Private Sub UploadDiscounts()
        Throw New NotImplementedException("UploadDiscounts is written in issue 8/8.")
    End Sub

    Private Function GetNoneTaxCode(ByRef JTaxCodes As List(Of ws.TaxCode)) As ws.TaxCode
        Throw New NotImplementedException("GetNoneTaxCode is written with GetProducts in issue 7/8.")
    End Function

    Private Function GetTaxCodeByRemoteCode(ByRef JTaxCodes As List(Of ws.TaxCode), ByVal remote_code As String) As ws.TaxCode
        Throw New NotImplementedException("GetTaxCodeByRemoteCode is written with GetProducts in issue 7/8.")
    End Function

    Private Function ResizeImage(ByVal img As Image, ByVal maxWidth As Integer, ByVal maxHeight As Integer) As Image
        Throw New NotImplementedException("ResizeImage is written with GetProducts in issue 7/8.")
    End Function

    Private Function ImageToBytesJPG(ByVal img As Image) As Byte()
        Throw New NotImplementedException("ImageToBytesJPG is written with GetProducts in issue 7/8.")
    End Function

    Private Function GetStandardCostForProductsAsync(ByVal ProductIds As List(Of Integer)) As Task(Of Dictionary(Of Integer, Double))
        Throw New NotImplementedException("GetStandardCostForProductsAsync is written with GetProducts in issue 7/8.")
    End Function

    Private Function GetLastCostForProductsAsync(ByVal ProductIds As List(Of Integer)) As Task(Of Dictionary(Of Integer, Double))
        Throw New NotImplementedException("GetLastCostForProductsAsync is written with GetProducts in issue 7/8.")
    End Function

    Private Function GetUncategorisedItemCategoryID() As Integer
        Throw New NotImplementedException("GetUncategorisedItemCategoryID is written with GetProducts in issue 7/8.")
    End Function

    Private Sub AddDeletedItemsToList(ByVal InactiveProductIds As List(Of Integer), ByVal PelleNiaUploadList As List(Of PelleNiaProductUpload))
        Throw New NotImplementedException("AddDeletedItemsToList is written with GetProducts in issue 7/8.")
    End Sub

    Private Sub CheckFishbowlProductsAgainstPelleNia(ByVal PelleNiaUploadList As List(Of PelleNiaProductUpload), ByVal ProductIds As List(Of Integer), ByVal ProductInformation As Dictionary(Of Integer, FishbowlProductInfo), ByVal AverageCostOfProducts As Dictionary(Of Integer, Double), ByVal DefaultVendorCosts As Dictionary(Of Integer, Double), ByVal LastCosts As Dictionary(Of Integer, Double), ByVal StandardCosts As Dictionary(Of Integer, Double), ByVal FishbowlInventoryInLocations As Dictionary(Of String, FishbowlProductInLocation), ByVal PelleNiaProducts As Dictionary(Of String, ws.Item), ByVal PelleNiaLocations As Dictionary(Of String, Integer), ByVal PelleNiaCategories As Dictionary(Of String, Integer), ByVal pelleNiaAndFbTaxCodeDict As Dictionary(Of Integer, Integer), ByVal CustomFields As List(Of ws.CustomFields), ByVal UncategorisedID As Integer)
        Throw New NotImplementedException("CheckFishbowlProductsAgainstPelleNia is written with GetProducts in issue 7/8.")
    End Sub
#End Region

    ''' <summary>
    ''' The web service's users, read afresh.
    ''' </summary>
    Private Function GetUserList() As List(Of ws.User)
        Dim users As New List(Of ws.User)(MyWebService.PelleNia.GetUsers())
        MyWebService.Reload()
        Return users
    End Function

    ''' <summary>
    ''' Linear scan that returns the first item with this code, like GetCustomerByRemoteCode.
    ''' </summary>
    Private Function GetItemByRemoteCode(ByRef items As List(Of ws.Item), ByVal remote_code As String) As ws.Item
        For Each item As ws.Item In items
            If item.Remote_Code = remote_code Then
                Return item
            End If
        Next

        Return Nothing
    End Function

End Class
