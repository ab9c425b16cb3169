Public Class DictionaryItem
    Public Property WordNames As String()
    Public Property DictLang As String
    Public Property DictName As String
    Public Property DictData As String()
End Class
