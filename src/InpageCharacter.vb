Public Class InpageCharacter
    Public Shared ip2uc As New Dictionary(Of Integer, String)
    Public Shared ip2auc As New Dictionary(Of Integer, String)
    Public Shared ip2puc As New Dictionary(Of Integer, String)
    Public Shared Function findStartPosition(data As Byte()) As Integer
        Return 0
    End Function
    Public Shared Function findEndPosition(data As Byte(), startPos As Integer) As Integer
        Return data.Length
    End Function
End Class

Public Class updatehelper
    Public Shared updatechecker As Boolean
    Public Shared updatedtext As String
End Class
