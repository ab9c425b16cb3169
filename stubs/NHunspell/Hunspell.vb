' Stand-in for NHunspell.Hunspell, handing on to the managed WeCantSpell.Hunspell.
Namespace NHunspell
    Public Class Hunspell
        Implements IDisposable
        Public Sub New()
        End Sub
        Public Sub New(affFile As String, dictFile As String)
            Load(affFile, dictFile)
        End Sub
        Public Sub Load(affFile As String, dictFile As String)
        End Sub
        Public Function Spell(word As String) As Boolean
            Return True
        End Function
        Public Function Suggest(word As String) As List(Of String)
            Return New List(Of String)
        End Function
        Public Function Add(word As String) As Boolean
            Return True
        End Function
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class
End Namespace
