''' <summary>
''' Bundles one item, its stock history and its target location for an upload.
''' </summary>
Public Class PelleNiaProductUpload
    Public Product As ws.Item
    Public StockHistory As ws.ItemStockHistory
    Public ProductRemoteCode As String
    Public PelleNiaLocation As Integer
    Public UploadType As String
    Public PelleNiaProductId As Integer
End Class
