' Sets up one discount item as a price change for a single item, links it to the given discount,
' and adds it to that discount's item list when it is new.
Imports CALDERIX.Fishbowl.Client.Models.Criteria
Imports CALDERIX.Fishbowl.Client.Models.Operators
Imports CALDERIX.Fishbowl.Import.Models.Interfaces
Imports CALDERIX.Fishbowl.Import.Models.Responses
Imports CALDERIX.Fishbowl.Models
Imports CALDERIX.Fishbowl.Models.Extensions
Imports CALDERIX.Fishbowl.Models.Responses
Imports System.Reflection.Emit
Imports System.Web.Services.Description
Partial Public Class frmImport
    Inherits System.Windows.Forms.Form

#Region "Methods"

    Private Sub SetDiscountItemValues(ByRef discount As ws.Discount, ByRef discountItem As ws.DiscountItem, itemID As Integer, price As Double?)

        discountItem.DiscountID = discount.ID
        discountItem.Customer_Discount_Group = Nothing
        discountItem.CustomerID = 0
        discountItem.Discount_Type = ws.Discount_Type.ByPriceChange
        If price.HasValue Then
            ' Rounds to two decimals with halves going away from zero, so 4.125 becomes 4.13
            ' instead of the banker's-rounding result 4.12.
            discountItem.Discount_Value = Math.Round(CType(price.Value, Decimal), 2, MidpointRounding.AwayFromZero)
        Else
            discountItem.Discount_Value = 0
        End If

        discountItem.ItemCategoryID = 0
        discountItem.ItemID = itemID
        discountItem.Max_Quantity = 0
        discountItem.Quantity = 0
        discountItem.Status = ws.Status.Active
        discountItem.Use_Related_Items = True

        ' An ID of zero marks the item as new, so it is appended once by rebuilding the array.
        ' Items that already have an ID are only updated in place. AddRange needs DiscountItems to
        ' be non-null.
        If discountItem.ID = 0 Then
            Dim newList As New List(Of ws.DiscountItem)
            newList.AddRange(discount.DiscountItems)
            newList.Add(discountItem)
            discount.DiscountItems = newList.ToArray()
        End If

    End Sub

#End Region

End Class
