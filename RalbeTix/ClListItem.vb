''' <summary>
''' One entry in a list box, keeping an ID and a second text beside the shown text.
''' </summary>
Public Class ClListItem
    'ClListItem class to store the ListBox items that contain the ID and the Text.
    Public ID As String
    Public Text As String
    Public Text2 As String
    ''' <summary>
    ''' The list box displays ToString, so Text is the visible label.
    ''' </summary>
    Public Overrides Function ToString() As String
        Return Text
    End Function
End Class
