' Stand-in for NHunspell.Hunspell, handing on to the managed WeCantSpell.Hunspell.
Imports WeCantSpell.Hunspell

Namespace NHunspell
    Public Class Hunspell
        Private words As WordList
        Public Sub New()
        End Sub
        Public Sub New(affFile As String, dictFile As String)
            Load(affFile, dictFile)
        End Sub
        Public Sub Load(affFile As String, dictFile As String)
            words = WordListReader.ReadFile(dictFile, affFile)
        End Sub
        Public Function Spell(word As String) As Boolean
            Return words.Check(word)
        End Function
        Public Function Suggest(word As String) As List(Of String)
            Return words.Suggest(word)
        End Function
        ' The word is accepted from now on by this instance only; the files are not changed.
        Public Function Add(word As String) As Boolean
            Return words.Add(word)
        End Function
    End Class
End Namespace
