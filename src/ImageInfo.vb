''' <summary>
''' One photo entry: its full image URI and its description text.
''' </summary>
Public Class ImageInfo
    Public Property 画像名 As String
    Public Property 説明 As String
End Class
