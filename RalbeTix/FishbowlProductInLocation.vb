''' <summary>
''' Stock of one product at one location group; Decimal quantities keep fractional amounts of the
''' unit.
''' </summary>
Public Class FishbowlProductInLocation
    ''' <summary>
    ''' The Fishbowl Product identifier.
    ''' </summary>
    Public ProductId As Integer
    ''' <summary>
    ''' The Fishbowl location group identifier.
    ''' </summary>
    Public LocationGroupId As Integer
    ''' <summary>
    ''' The Fishbowl location group name.
    ''' </summary>
    Public LocationGroupName As String
    ''' <summary>
    ''' The quantity of this product on hand at this location group.
    ''' </summary>
    Public QtyOnHand As Decimal
    ''' <summary>
    ''' The quantity of this product available to be sold at this location 
    ''' group.
    ''' </summary>
    Public QtyAvailable As Decimal
    ''' <summary>
    ''' A string denoting the unit of measure 
    ''' </summary>
    Public UnitOfMeasure As String
    ''' <summary>
    ''' Stays 0 until a caller assigns it, because Integer fields default to zero.
    ''' </summary>
    Public PelleNiaLocationId As Integer
End Class
