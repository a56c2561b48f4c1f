''' <summary>
''' Plain data holders with public fields and no behavior: a server summary, product details, custom
''' field entries and tax rates, each filled and read elsewhere. The server counts are held as
''' strings, so callers must parse them before doing arithmetic.
''' </summary>
Public Class FishbowlServerInfo
    Public FbVersion As String
    Public FbCountryId As String
    Public CustomerCount As String
    Public ProductCount As String
    Public ItemCategoryCount As String
End Class

Public Class FishbowlProductInfo
    Public ProductId As Integer
    Public ProductNumber As String
    Public Description As String
    Public Details As String
    Public AlertNote As String
    Public UoMCode As String
    Public TaxId As Integer
    Public ProductPrice As Decimal
    Public ProductCategoryId As Integer
    Public ProductStatus As Integer
    Public Length As Double
    Public Width As Double
    Public Height As Double
    Public Weight As Double
    Public WeightUom As String
    Public SizeUom As String
    Public Barcode As String
    ''' <summary>
    ''' CustomFields is one string here, kept apart from the CustomFieldInfo name, type and value
    ''' entries.
    ''' </summary>
    Public CustomFields As String
End Class

Public Class CustomFieldInfo
    Public Name As String
    Public Type As String
    Public Value As String
End Class

Public Class FishbowlTaxRate
    Public TaxRateId As Integer
    Public Status As Integer
    Public Code As String
    Public DefaultFlag As Boolean
    Public TaxCodeRate As Decimal
    Public LastModified As Date
End Class
